''' <summary>
''' Holds one purchase order detail tied to a single supplier, as plain data. Every property reads
''' or writes its own backing field with no calculation, except the read-only description and code
''' properties, which read through the Producto and Proveedor objects. Quantities and amounts start
''' at 0, the status starts at Registro.AC, and a new line is neither selected nor manual.
''' </summary>
Public Class OrdenCompraDet2

    Private _id As Integer
    Private _idOrden As Integer
    ''' <summary>
    ''' Created up front so ProductoDescripcion and ProductoCodigo can be read on a new instance.
    ''' Assigning Nothing to Producto makes both of them throw.
    ''' </summary>
    Private _producto As Producto = New Producto
    Private _esnuevo As Boolean
    ''' <summary>
    ''' Created up front for the same reason, so ProveedorDescripcion works on a new instance.
    ''' </summary>
    Private _proveedor As Proveedor = New Proveedor
    Private _cantidadSugerida As Integer = 0
    Private _cantidadTransito As Integer = 0

    ''' <summary>
    ''' Cantidad and CantidadRecibida are independent fields; nothing here keeps the received count
    ''' within the ordered count.
    ''' </summary>
    Private _cantidad As Integer = 0
    Private _cantidadRecibida As Integer = 0
    Private _costo As Decimal = 0
    Private _precio As Decimal = 0
    Private _precioProveedor As Decimal = 0
    Private _descuento As Decimal = 0
    ''' <summary>
    ''' MontoNeto is stored as given and is not computed from Cantidad, Precio or Descuento.
    ''' </summary>
    Private _montoNeto As Decimal = 0
    Private _manual As Boolean = False
    ''' <summary>
    ''' New details start with the AC registro status unless a caller changes it.
    ''' </summary>
    Private _estatus As General.EnumEstatus.Registro = General.EnumEstatus.Registro.AC
    ''' <summary>
    ''' Nothing on an enum field gives its zero member.
    ''' </summary>
    Private _edicion As General.EnumEstatus.Edicion = Nothing
    Private _seleccionado As Boolean = False
    Private _existencia As Integer = 0

    Public Property Id As Integer
        Get
            Return _id
        End Get
        Set(ByVal value As Integer)
            _id = value
        End Set
    End Property

    Public Property IdOrden As Integer
        Get
            Return _idOrden
        End Get
        Set(ByVal value As Integer)
            _idOrden = value
        End Set
    End Property

    Public Property Producto As Producto
        Get
            Return _producto
        End Get
        Set(ByVal value As Producto)
            _producto = value
        End Set
    End Property

    Public Property EsNuevo() As Boolean
        Get
            Return _esnuevo
        End Get
        Set(ByVal value As Boolean)
            _esnuevo = value
        End Set
    End Property

    Public Property Proveedor As Proveedor
        Get
            Return _proveedor
        End Get
        Set(ByVal value As Proveedor)
            _proveedor = value
        End Set
    End Property

    Public Property CantidadSugerida As Integer
        Get
            Return _cantidadSugerida
        End Get
        Set(ByVal value As Integer)
            _cantidadSugerida = value
        End Set
    End Property

    Public Property CantidadTransito As Integer
        Get
            Return _cantidadTransito
        End Get
        Set(ByVal value As Integer)
            _cantidadTransito = value
        End Set
    End Property

    Public Property Cantidad As Integer
        Get
            Return _cantidad
        End Get
        Set(ByVal value As Integer)
            _cantidad = value
        End Set
    End Property

    Public Property CantidadRecibida As Integer
        Get
            Return _cantidadRecibida
        End Get
        Set(ByVal value As Integer)
            _cantidadRecibida = value
        End Set
    End Property

    Public Property Costo As Decimal
        Get
            Return _costo
        End Get
        Set(ByVal value As Decimal)
            _costo = value
        End Set
    End Property

    Public Property Precio As Decimal
        Get
            Return _precio
        End Get
        Set(ByVal value As Decimal)
            _precio = value
        End Set
    End Property
    Public Property Descuento As Decimal
        Get
            Return _descuento
        End Get
        Set(ByVal value As Decimal)
            _descuento = value
        End Set
    End Property

    Public Property MontoNeto As Decimal
        Get
            Return _montoNeto
        End Get
        Set(ByVal value As Decimal)
            _montoNeto = value
        End Set
    End Property

    Public Property Manual As Boolean
        Get
            Return _manual
        End Get
        Set(ByVal value As Boolean)
            _manual = value
        End Set
    End Property

    Public Property Estatus As General.EnumEstatus.Registro
        Get
            Return _estatus
        End Get
        Set(ByVal value As General.EnumEstatus.Registro)
            _estatus = value
        End Set
    End Property

    Public Property Edicion As General.EnumEstatus.Edicion
        Get
            Return _edicion
        End Get
        Set(ByVal value As General.EnumEstatus.Edicion)
            _edicion = value
        End Set
    End Property

    Public Property Seleccionado As Boolean
        Get
            Return _seleccionado
        End Get
        Set(ByVal value As Boolean)
            _seleccionado = value
        End Set
    End Property

    ''' <summary>
    ''' Reads through the Proveedor property, so it follows whichever supplier object was last
    ''' assigned.
    ''' </summary>
    Public ReadOnly Property ProveedorDescripcion As String
        Get
            Return Me.Proveedor.Descripcion
        End Get
    End Property

    Public ReadOnly Property ProductoDescripcion As String
        Get
            Return Me.Producto.Descripcion
        End Get
    End Property

    Public ReadOnly Property ProductoCodigo As String
        Get
            Return Me.Producto.Codigo
        End Get
    End Property

    ''' <summary>
    ''' Existencia is stored directly, unlike OrdenCompraDet, which reads stock from the product's
    ''' inventory.
    ''' </summary>
    Public Property Existencia As Integer
        Get
            Return _existencia
        End Get
        Set(ByVal value As Integer)
            _existencia = value
        End Set
    End Property

    ''' <summary>
    ''' PrecioProveedor is kept separate from Precio and Costo; nothing in this class derives one
    ''' from another.
    ''' </summary>
    Public Property PrecioProveedor() As Decimal
        Get
            Return _precioProveedor
        End Get
        Set(ByVal value As Decimal)
            _precioProveedor = value
        End Set
    End Property
End Class
