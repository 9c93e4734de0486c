''' <summary>
''' Holds one item of a web order: barcode, description, quantity and unit price. No line total is
''' computed here, so any total has to be formed from Cantidad and Precio outside this class.
''' </summary>
Public Class PedidosWebDetalle
    ''' <summary>
    ''' Kept as text, so leading zeros in a barcode are preserved.
    ''' </summary>
    Private _CodigoBarra As String
    Private _Descripcion As String
    Private _Cantidad As Integer
    Private _Precio As Decimal

    Public Property CodigoBarra() As String
        Get
            Return _CodigoBarra
        End Get
        Set(ByVal value As String)
            _CodigoBarra = value
        End Set
    End Property

    Public Property Descripcion() As String
        Get
            Return _Descripcion
        End Get
        Set(ByVal value As String)
            _Descripcion = value
        End Set
    End Property

    Public Property Cantidad() As Integer
        Get
            Return _Cantidad
        End Get
        Set(ByVal value As Integer)
            _Cantidad = value
        End Set
    End Property

    Public Property Precio() As Decimal
        Get
            Return _Precio
        End Get
        Set(ByVal value As Decimal)
            _Precio = value
        End Set
    End Property
End Class
