' Describes one payment form line used when paying suppliers, such as the items in the
' CuentasPorPagar.FormaPagoProveedor list. It carries quantity, factor, amount, rate, balance and
' reference fields, plus the Boolean B flags. A Banco object is created at construction, and
' IdBanco reads and writes that object's Id.
Imports EntidadNegocio.General
Imports EntidadNegocio.RALBETO
Public Class FormaPagoProveedor
    Public Property Nombre As String
    Public Property Formapago() As Integer
    Public Property Cantidad() As Integer
    Public Property Factor() As Decimal
    Public Property Monto() As Decimal
    Public Property Documento() As String
    Public Property Banco() As Integer
    Public Property saldo() As Decimal
    Public Property Tasa() As Decimal
    Public Property BTasa() As Boolean
    Public Property BCantidad() As Boolean
    Public Property BMonto() As Boolean
    Public Property BBanco() As Boolean
    Public Property Codigo() As String
    Public Property Referencia() As String

    ''' <summary>
    ''' Creating the Banco here keeps IdBanco from hitting a null reference on a fresh instance.
    ''' Edicion starts as NONE, while StatusEdicion keeps the enum's default value.
    ''' </summary>
    Public Sub New()
        _bancos = New Banco
        _edicion = General.EnumEstatus.Edicion.NONE
    End Sub

    Private _bancos As Banco
    Public Property Bancos() As Banco
        Get
            Return _bancos
        End Get
        Set(ByVal value As Banco)
            _bancos = value
        End Set
    End Property

    ''' <summary>
    ''' IdBanco is not stored separately: it reads and writes the Id of whatever object Bancos
    ''' holds. Assigning a new Bancos changes IdBanco, and setting Bancos to Nothing makes both
    ''' accessors throw. It is also independent of the Integer Banco property.
    ''' </summary>
    Public Property IdBanco() As Integer
        Get
            Return _bancos.Id
        End Get
        Set(ByVal value As Integer)
            _bancos.Id = value
        End Set
    End Property

    'Agregado
    Private _edicion As General.EnumEstatus.Edicion
    Public Property Edicion() As General.EnumEstatus.Edicion
        Get
            Return _edicion
        End Get
        Set(ByVal value As General.EnumEstatus.Edicion)
            _edicion = value
        End Set
    End Property
    Public Property Seleccionado As Boolean
    Public Property MontoD As Decimal
    Public Property Pagado As Decimal
    Public Property PagadoD As Decimal
    Public Property SaldoD As Decimal
    Public Property IdNC As Integer
    Private _StatusEdicion As General.EnumEstatus.Edicion
    Public Property StatusEdicion() As General.EnumEstatus.Edicion
        Get
            Return _StatusEdicion
        End Get
        Set(ByVal value As General.EnumEstatus.Edicion)
            _StatusEdicion = value
        End Set
    End Property

End Class
