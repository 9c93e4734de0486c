''' <summary>
''' Holds one payment type's id and description and a second code, shared by the TipoPagoImpresora
''' and ITipoPagoImpresora properties. It also carries several Boolean flags, two printer numbers, a
''' configuration code and ten numbered integer slots. A list of further instances, created empty by
''' the constructor, lets one object gather several payment types. Every member is plain storage:
''' nothing is validated, derived or kept in step, except that the two aliased properties share one
''' field.
''' </summary>
Public Class TipoPagoImpresora
    Private _TipoPago As Int32
    ''' <summary>
    ''' A property declared without an access modifier is Public by default in a class. TipoPago and
    ''' the other unmarked properties are therefore as visible as those marked Public.
    ''' </summary>
    Property TipoPago() As Int32
        Get
            Return _TipoPago
        End Get
        Set(ByVal value As Int32)
            _TipoPago = value
        End Set
    End Property
    Private _Descripcion As String
    Property Descripcion() As String
        Get
            Return _Descripcion
        End Get
        Set(ByVal value As String)
            _Descripcion = value
        End Set
    End Property


    ''' <summary>
    ''' The field is read and written as TipoPagoImpresora and, under its older name,
    ''' ITipoPagoImpresora.
    ''' </summary>
    Private _TipoPagoImpresora As Int32
    Property ITipoPagoImpresora() As Int32
        Get
            Return _TipoPagoImpresora
        End Get
        Set(ByVal value As Int32)
            _TipoPagoImpresora = value
        End Set
    End Property

    ''' <summary>
    ''' Both properties use one field, so a write through either is seen at once through the other.
    ''' For example, setting ITipoPagoImpresora to 5 makes TipoPagoImpresora read 5.
    ''' </summary>
    Property TipoPagoImpresora() As Int32
        Get
            Return _TipoPagoImpresora
        End Get
        Set(ByVal value As Int32)
            _TipoPagoImpresora = value
        End Set
    End Property


    ''' <summary>
    ''' Banco, Cantidad, Factor, Efectivo, Puntoventa and Referencia are independent flags, all
    ''' False on a new instance. The class does not stop several of them from being True at once.
    ''' </summary>
    Private _Banco As Boolean
    Property Banco() As Boolean
        Get
            Return _Banco
        End Get
        Set(ByVal value As Boolean)
            _Banco = value
        End Set
    End Property

    Private _Cantidad As Boolean
    Property Cantidad() As Boolean
        Get
            Return _Cantidad
        End Get
        Set(ByVal value As Boolean)
            _Cantidad = value
        End Set
    End Property

    Private _Factor As Boolean
    Property Factor() As Boolean
        Get
            Return _Factor
        End Get
        Set(ByVal value As Boolean)
            _Factor = value
        End Set
    End Property

    Private _Efectivo As Boolean
    Property Efectivo() As Boolean
        Get
            Return _Efectivo
        End Get
        Set(ByVal value As Boolean)
            _Efectivo = value
        End Set
    End Property

    Private _Puntoventa As Boolean
    Property Puntoventa() As Boolean
        Get
            Return _Puntoventa
        End Get
        Set(ByVal value As Boolean)
            _Puntoventa = value
        End Set
    End Property

    ''' <summary>
    ''' Inside this class the name Referencia refers to this property, so any use of the Referencia
    ''' type here would need a qualified name.
    ''' </summary>
    Private _Referencia As Boolean
    Property Referencia() As Boolean
        Get
            Return _Referencia
        End Get
        Set(ByVal value As Boolean)
            _Referencia = value
        End Set
    End Property

    Private _Editable As Boolean
    Property Editable() As Boolean
        Get
            Return _Editable
        End Get
        Set(ByVal value As Boolean)
            _Editable = value
        End Set
    End Property

    ''' <summary>
    ''' This is a third integer code, beside TipoPago and TipoPagoImpresora. Nothing links it to
    ''' either of them.
    ''' </summary>
    Private _TipopagoConfiguracion As Int32
    Property TipopagoConfiguracion() As Int32
        Get
            Return _TipopagoConfiguracion
        End Get
        Set(ByVal value As Int32)
            _TipopagoConfiguracion = value
        End Set
    End Property

    ''' <summary>
    ''' IImpresoraFiscal and NroImpresoraFiscal are two separate integers; setting one never changes
    ''' the other, and both start at 0.
    ''' </summary>
    Private _IImpresoraFiscal As Int32
    Property IImpresoraFiscal() As Int32
        Get
            Return _IImpresoraFiscal
        End Get
        Set(ByVal value As Int32)
            _IImpresoraFiscal = value
        End Set
    End Property

    ''' <summary>
    ''' A new instance starts with Activo False until a caller sets it.
    ''' </summary>
    Private _Activo As Boolean
    Public Property Activo() As Boolean
        Get
            Return _Activo
        End Get
        Set(ByVal value As Boolean)
            _Activo = value
        End Set
    End Property

    ''' <summary>
    ''' The slots TipoPago1 to TipoPago10 are independent integers that default to 0. There is no
    ''' indexer, so code that picks a slot by number must branch on the property name. The region
    ''' markers only group lines in the editor and have no effect on compiled code.
    ''' </summary>
    Private _TipoPago1 As Integer
#Region "Pago01-20"

#Region "Pago HKA"
    Public Property TipoPago1() As Integer
        Get
            Return _TipoPago1
        End Get
        Set(value As Integer)
            _TipoPago1 = value
        End Set
    End Property

    Private _TipoPago2 As Integer
    Public Property TipoPago2() As Integer
        Get
            Return _TipoPago2
        End Get
        Set(value As Integer)
            _TipoPago2 = value
        End Set
    End Property

    Private _TipoPago3 As Integer
    Public Property TipoPago3() As Integer
        Get
            Return _TipoPago3
        End Get
        Set(value As Integer)
            _TipoPago3 = value
        End Set
    End Property

    Private _TipoPago4 As Integer
    Public Property TipoPago4() As Integer
        Get
            Return _TipoPago4
        End Get
        Set(value As Integer)
            _TipoPago4 = value
        End Set
    End Property

    Private _TipoPago5 As Integer
    Public Property TipoPago5() As Integer
        Get
            Return _TipoPago5
        End Get
        Set(value As Integer)
            _TipoPago5 = value
        End Set
    End Property

    Private _TipoPago6 As Integer
    Public Property TipoPago6() As Integer
        Get
            Return _TipoPago6
        End Get
        Set(value As Integer)
            _TipoPago6 = value
        End Set
    End Property

    Private _TipoPago7 As Integer
    Public Property TipoPago7() As Integer
        Get
            Return _TipoPago7
        End Get
        Set(value As Integer)
            _TipoPago7 = value
        End Set
    End Property

    Private _TipoPago8 As Integer
    Public Property TipoPago8() As Integer
        Get
            Return _TipoPago8
        End Get
        Set(value As Integer)
            _TipoPago8 = value
        End Set
    End Property

    Private _TipoPago9 As Integer
    Public Property TipoPago9() As Integer
        Get
            Return _TipoPago9
        End Get
        Set(value As Integer)
            _TipoPago9 = value
        End Set
    End Property

    Private _TipoPago10 As Integer
    Public Property TipoPago10() As Integer
        Get
            Return _TipoPago10
        End Get
        Set(value As Integer)
            _TipoPago10 = value
        End Set
    End Property

#End Region

#End Region

    Private _NroImpresoraFiscal As Integer
    Public Property NroImpresoraFiscal() As Integer
        Get
            Return _NroImpresoraFiscal
        End Get
        Set(value As Integer)
            _NroImpresoraFiscal = value
        End Set
    End Property

    ''' <summary>
    ''' The list holds further TipoPagoImpresora objects. The setter accepts any list, including
    ''' Nothing, and replaces the one the constructor made.
    ''' </summary>
    Private _ListaTipoPagosImpresora As List(Of TipoPagoImpresora)
    Public Property ListaTipoPagosImpresora() As List(Of TipoPagoImpresora)
        Get
            Return _ListaTipoPagosImpresora
        End Get
        Set(value As List(Of TipoPagoImpresora))
            _ListaTipoPagosImpresora = value
        End Set
    End Property

    ''' <summary>
    ''' Each instance gets its own empty list, so items added to one object are not seen by another.
    ''' Only the list is created, not any items, so building an instance does not recurse.
    ''' </summary>
    Public Sub New()
        ListaTipoPagosImpresora = New List(Of TipoPagoImpresora)
    End Sub

End Class
