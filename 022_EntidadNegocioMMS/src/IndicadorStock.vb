''' <summary>
''' Holds one product's stock indicators for display and selection: units sold, days of inventory,
''' current and suggested minimum and maximum stock, on-hand quantity, a condition text and a
''' selection flag. Every value is a plain stored field set by the caller, and no member computes
''' one from another. ProductoID and ProductoDescripcion are read-only views of the assigned
''' Producto.
''' </summary>
Public Class IndicadorStock

    Private _producto As Producto
    Private _cantvendida As Integer
    Private _diasdeinv As Integer
    Private _stockminsug As Integer
    Private _stockmaxsug As Integer
    Private _stockmin As Integer
    Private _stockmax As Integer
    Private _existencia As Integer
    Private _condicion As String
    Private _seleccion As Boolean

    Public Sub New()
    End Sub

    Public Property Producto() As Producto
        Set(value As Producto)
            _producto = value
        End Set
        Get
            Return _producto
        End Get
    End Property

    Public Property CantidadVendida() As Integer
        Set(value As Integer)
            _cantvendida = value
        End Set
        Get
            Return _cantvendida
        End Get
    End Property

    Public Property DiasDeInventario() As Integer
        Set(value As Integer)
            _diasdeinv = value
        End Set
        Get
            Return _diasdeinv
        End Get
    End Property

    ''' <summary>
    ''' Suggested limits are kept apart from StockMinimo and StockMaximo, so setting one pair never
    ''' changes the other.
    ''' </summary>
    Public Property StockMinimoSugerido() As Integer
        Set(value As Integer)
            _stockminsug = value
        End Set
        Get
            Return _stockminsug
        End Get
    End Property

    Public Property StockMaximoSugerido() As Integer
        Set(value As Integer)
            _stockmaxsug = value
        End Set
        Get
            Return _stockmaxsug
        End Get
    End Property

    ''' <summary>
    ''' Both this and ProductoDescripcion read through _producto, so Producto must be assigned
    ''' first; with it unset they throw NullReferenceException instead of returning a default.
    ''' </summary>
    Public ReadOnly Property ProductoID As Integer
        Get
            Return _producto.Id
        End Get
    End Property

    Public ReadOnly Property ProductoDescripcion As String
        Get
            Return _producto.Descripcion
        End Get
    End Property

    Public Property StockMinimo As Integer
        Set(value As Integer)
            _stockmin = value
        End Set
        Get
            Return _stockmin
        End Get
    End Property

    Public Property StockMaximo As Integer
        Set(value As Integer)
            _stockmax = value
        End Set
        Get
            Return _stockmax
        End Get
    End Property

    Public Property Existencia As Integer
        Set(value As Integer)
            _existencia = value
        End Set
        Get
            Return _existencia
        End Get
    End Property

    ''' <summary>
    ''' Free text; nothing here checks it against the stock values.
    ''' </summary>
    Public Property Condicion As String
        Set(value As String)
            _condicion = value
        End Set
        Get
            Return _condicion
        End Get
    End Property

    Public Property Seleccion As Boolean
        Set(value As Boolean)
            _seleccion = value
        End Set
        Get
            Return _seleccion
        End Get
    End Property

End Class
