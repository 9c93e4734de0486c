''' <summary>
''' Holds one summary row of a web order: a selection flag, order number, order date, customer text,
''' amount, status as both a number and a text, and a user name. All values are plain stored fields
''' with no checks and nothing derived from one another.
''' </summary>
Public Class PedidosWeb
    Private _Seleccionado As Boolean
    Private _NroPedidoWeb As Integer
    ''' <summary>
    ''' The date is kept as a String, so nothing here parses or validates it, and sorting on it
    ''' compares text rather than dates.
    ''' </summary>
    Private _FechaPedido As String
    Private _Cliente As String
    Private _Monto As Decimal
    ''' <summary>
    ''' IEstatus and VEstatus are independent; setting the number does not update the text.
    ''' </summary>
    Private _IEstatus As Integer
    Private _VEstatus As String
    Private _VUsuario As String

    Public Property Seleccionado() As Boolean
        Get
            Return _Seleccionado
        End Get
        Set(ByVal value As Boolean)
            _Seleccionado = value
        End Set
    End Property

    Public Property NroPedidoWeb() As Integer
        Get
            Return _NroPedidoWeb
        End Get
        Set(ByVal value As Integer)
            _NroPedidoWeb = value
        End Set
    End Property

    Public Property FechaPedido() As String
        Get
            Return _FechaPedido
        End Get
        Set(ByVal value As String)
            _FechaPedido = value
        End Set
    End Property

    Public Property Cliente() As String
        Get
            Return _Cliente
        End Get
        Set(ByVal value As String)
            _Cliente = value
        End Set
    End Property

    Public Property Monto() As Decimal
        Get
            Return _Monto
        End Get
        Set(ByVal value As Decimal)
            _Monto = value
        End Set
    End Property

    Public Property IEstatus() As Integer
        Get
            Return _IEstatus
        End Get
        Set(ByVal value As Integer)
            _IEstatus = value
        End Set
    End Property

    Public Property VEstatus() As String
        Get
            Return _VEstatus
        End Get
        Set(ByVal value As String)
            _VEstatus = value
        End Set
    End Property

    Public Property VUsuario() As String
        Get
            Return _VUsuario
        End Get
        Set(ByVal value As String)
            _VUsuario = value
        End Set
    End Property
End Class
