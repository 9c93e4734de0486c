''' <summary>
''' Holds a reduced set of product fields as plain read-write properties, with no validation,
''' conversion or link between any two of them, so whatever a caller stores is returned unchanged. A
''' new instance has Nothing in Descripcion, Codigo and FechaDescueno, zero in every numeric field
''' and False in every Boolean flag. Callers that read text fields must therefore allow for Nothing.
''' </summary>
Public Class ProductoLight

#Region "Variables Privadas"
    ' Propiedades
    Private _Id As Int32
    Private _Descripcion As String
    Private _Codigo As String
    Private _IdTipoProducto As Int32
    Private _IdFabricante As Int32
    Private _Prioridad As Int32
    ''' <summary>
    ''' Decimal keeps exact decimal digits. No range is enforced, so zero, negative or very large
    ''' discounts are stored as given.
    ''' </summary>
    Private _Descuento As Decimal
    ''' <summary>
    ''' The date is kept as text and never parsed or checked, so any string, including Nothing or an
    ''' empty one, is stored and returned as is. Code that compares or sorts these dates must agree
    ''' on one text format.
    ''' </summary>
    Private _FechaDescueno As String
    Private _BloqVentas As Boolean
    Private _Sensible As Boolean
    Private _Dolarizado As Boolean
    Private _Seleccionado As Boolean
    Private _Editable As Boolean
    Private _BInvFar As Boolean
    Private _BInvProv As Boolean
    ''' <summary>
    ''' InvFar and InvProv expose these as Integer, which is the same type as Int32 in Visual Basic,
    ''' so no conversion takes place.
    ''' </summary>
    Private _InvFar As Int32
    Private _InvProv As Int32
#End Region

#Region "Propiedades"
    Public Property Id() As Int32
        Get
            Return _Id
        End Get
        Set(ByVal Value As Int32)
            _Id = Value
        End Set
    End Property

    ''' <summary>
    ''' Unlike Referencia.Descripcion, this getter returns Nothing when no value was ever set.
    ''' Calling a string method on the result without a check can therefore throw.
    ''' </summary>
    Public Property Descripcion() As String
        Get
            Return _Descripcion
        End Get
        Set(ByVal Value As String)
            _Descripcion = Value
        End Set
    End Property

    Public Property Codigo() As String
        Get
            Return _Codigo
        End Get
        Set(ByVal Value As String)
            _Codigo = Value
        End Set
    End Property

    Public Property IdTipoProducto() As Int32
        Get
            Return _IdTipoProducto
        End Get
        Set(value As Int32)
            _IdTipoProducto = value
        End Set
    End Property

    Public Property IdFabricante() As Int32
        Get
            Return _IdFabricante
        End Get
        Set(value As Int32)
            _IdFabricante = value
        End Set
    End Property

    Public Property Prioridad() As Int32
        Get
            Return _Prioridad
        End Get
        Set(value As Int32)
            _Prioridad = value
        End Set
    End Property

    Public Property Descuento() As Decimal
        Get
            Return _Descuento
        End Get
        Set(value As Decimal)
            _Descuento = value
        End Set
    End Property

    Public Property FechaDescueno() As String
        Get
            Return _FechaDescueno
        End Get
        Set(value As String)
            _FechaDescueno = value
        End Set
    End Property

    Public Property BloqVentas() As Boolean
        Get
            Return _BloqVentas
        End Get
        Set(value As Boolean)
            _BloqVentas = value
        End Set
    End Property

    Public Property Sensible() As Boolean
        Get
            Return _Sensible
        End Get
        Set(value As Boolean)
            _Sensible = value
        End Set
    End Property

    Public Property Dolarizado() As Boolean
        Get
            Return _Dolarizado
        End Get
        Set(value As Boolean)
            _Dolarizado = value
        End Set
    End Property

    ''' <summary>
    ''' Set is written before Get here and in the properties that follow; the order of the accessors
    ''' has no effect on behaviour.
    ''' </summary>
    Public Property Seleccionado() As Boolean
        Set(value As Boolean)
            _Seleccionado = value
        End Set
        Get
            Return _Seleccionado
        End Get
    End Property

    Public Property Editable() As Boolean
        Set(value As Boolean)
            _Editable = value
        End Set
        Get
            Return _Editable
        End Get
    End Property

    ''' <summary>
    ''' This flag and the count InvFar are stored independently, so setting either one never changes
    ''' the other; the same holds for BInvProv and InvProv. For example, BInvFar can be False while
    ''' InvFar holds 25.
    ''' </summary>
    Public Property BInvFar() As Boolean
        Set(value As Boolean)
            _BInvFar = value
        End Set
        Get
            Return _BInvFar
        End Get
    End Property

    Public Property BInvProv() As Boolean
        Set(value As Boolean)
            _BInvProv = value
        End Set
        Get
            Return _BInvProv
        End Get
    End Property

    Public Property InvFar() As Integer
        Set(value As Integer)
            _InvFar = value
        End Set
        Get
            Return _InvFar
        End Get
    End Property

    Public Property InvProv() As Integer
        Set(value As Integer)
            _InvProv = value
        End Set
        Get
            Return _InvProv
        End Get
    End Property
#End Region

End Class
