''' <summary>
''' Describes a product lot: its code, quantity, price, cost, a Troquelado flag and expiration data,
''' together with links to a product, a list of products, a purchase detail and a location. The
''' constructor and the field initializers give every object reference a starting instance. Because
''' of that, the Id pass-through properties UbicacionId and IdcompraDet can be read and written on a
''' fresh lot without setup. The location object is reachable only through UbicacionId.
''' </summary>
Public Class Lote
    Sub New()
        ' Gives Producto a new instance so it is not Nothing after construction; the other
        ' reference fields get theirs from initializers.
        Me.Producto = New Producto()
    End Sub
    ''' <summary>
    ''' Acumula Todos los Lotes Asociados a un Producto, puesto un Mismo Lote puede esta asociado a diferentes producto
    ''' </summary>
    ''' <remarks></remarks>
    Private _productos As New List(Of Producto)
    Private _id As Integer
    Private _codigo As String
    ''' <summary>
    ''' Expiration is kept in three independent fields: this Date plus the strings behind
    ''' FechaExpira and LoteFechaExp. Nothing here keeps them in agreement.
    ''' </summary>
    Private _fechaexp As Date
    Private _cantidad As Integer
    ''' <summary>
    ''' Created with the lot; the compradet setter can replace it, including with Nothing, and
    ''' IdcompraDet then reads or writes that new object.
    ''' </summary>
    Private _compradet As New CompraDet
    Private _ubicacion As New Ubicacion
    Private _FechaExpira As String
    Private _Producto As Producto
    Private _Precio As Decimal
    Private _Costo As Decimal
    Private _Troquelado As Boolean
    Public Property FechaExpira() As String
        Get
            Return _FechaExpira
        End Get
        Set(ByVal value As String)
            _FechaExpira = value
        End Set
    End Property

    Public Property UbicacionId As Integer
        Get
            ' Any exception from reading the location's Id is turned into 0.
            Try
                Return Me._ubicacion.Id
            Catch ex As Exception
                Return 0
            End Try

        End Get
        Set(ByVal value As Integer)
            ' A failed assignment is swallowed, leaving the stored Id unchanged with no signal to
            ' the caller.
            Try
                Me._ubicacion.Id = value
            Catch ex As Exception

            End Try

        End Set
    End Property
    Public Property Producto() As Producto
        Get
            Return _Producto
        End Get
        Set(ByVal value As Producto)
            _Producto = value
        End Set
    End Property
    ''' <summary>
    ''' Returns the live list, so items a caller adds or removes change the lot itself; the setter
    ''' may also store Nothing.
    ''' </summary>
    Public Property Productos() As List(Of Producto)
        Get
            Return _productos
        End Get
        Set(ByVal value As List(Of Producto))
            _productos = value
        End Set
    End Property
    Public Property compradet() As CompraDet
        Get
            Return _compradet
        End Get
        Set(ByVal value As CompraDet)
            _compradet = value
        End Set
    End Property

    Public Property Id() As Integer
        Get
            Return _id
        End Get
        Set(ByVal value As Integer)
            _id = value
        End Set
    End Property
    Public Property Codigo() As String
        Get
            Return _codigo
        End Get
        Set(ByVal value As String)
            _codigo = value
        End Set
    End Property
    Public Property FechaExpiracion() As Date
        Get
            Return _fechaexp
        End Get
        Set(ByVal value As Date)
            _fechaexp = value
        End Set
    End Property
    Public Property Cantidad() As Integer
        Get
            Return _cantidad
        End Get
        Set(ByVal value As Integer)
            _cantidad = value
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

    Public Property Costo() As Decimal
        Get
            Return _Costo
        End Get
        Set(ByVal value As Decimal)
            _Costo = value
        End Set
    End Property
    Public Property IdcompraDet() As Integer
        Get
            ' If compradet was set to Nothing, the read fails and 0 is returned instead.
            Try
                Return Me._compradet.Id
            Catch ex As Exception
                Return 0
            End Try

        End Get
        Set(ByVal value As Integer)
            ' With compradet set to Nothing, the assignment is silently dropped.
            Try
                Me._compradet.Id = value
            Catch ex As Exception

            End Try

        End Set
    End Property

    Private _LoteFechaExp As String

    Public Property Troquelado As Boolean
        Get
            Return _Troquelado
        End Get
        Set(value As Boolean)
            Me._Troquelado = value
        End Set
    End Property

    Public Property LoteFechaExp As String
        Get
            Return _LoteFechaExp
        End Get
        Set(value As String)
            Me._LoteFechaExp = value
        End Set
    End Property

End Class
