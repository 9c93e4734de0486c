''' <summary>
''' Links one product to one supplier with the supplier's price data for it: price per quantity and
''' per package, minimum quantity, gross cost, discount, an update date, a sort value and selection
''' flags. Product and supplier objects are created by the field initializers, so the read-only id
''' and description shortcuts, which read through them, work on an instance built with New(). The
''' full constructor replaces both objects with its arguments; passing Nothing for either makes
''' those shortcuts throw NullReferenceException when read.
''' </summary>
Public Class CatalogoProductosProveedor
    Private _producto As New Producto
    Private _Proveedor As New Proveedor
    Private _provee As Boolean = False
    ''' <summary>
    ''' Evaluated when the object is created, so a default instance carries its creation time; the
    ''' full constructor then overwrites it with its _fecha argument.
    ''' </summary>
    Private _fecha As DateTime = DateTime.Now
    Private _cantidad As Integer = 0
    ''' <summary>
    ''' Assigning Nothing to a Decimal gives 0, so both prices start at 0.
    ''' </summary>
    Private _precio As Decimal = Nothing
    Private _precioEmpaque As Decimal = Nothing
    Private _seleccionado As Boolean = False
    ''' <summary>
    ''' Byte limits Ordenar to 0–255; it starts at 1, and the full constructor also defaults it to 1
    ''' when the argument is omitted.
    ''' </summary>
    Private _ordenar As Byte = 1
    Private _costobruto As Decimal
    Private _dcto As Decimal
    Private _ComprarA As Boolean
    Public Property Proveedor() As Proveedor
        Get
            Return _Proveedor
        End Get
        Set(ByVal value As Proveedor)
            _Proveedor = value
        End Set
    End Property
    Public Property CostoBruto() As Decimal
        Get
            Return _costobruto
        End Get
        Set(ByVal value As Decimal)
            _costobruto = value
        End Set
    End Property
    Public Property Dcto() As Decimal
        Get
            Return _dcto
        End Get
        Set(ByVal value As Decimal)
            _dcto = value
        End Set
    End Property
    Public Property ComprarA() As Boolean
        Get
            Return _ComprarA
        End Get
        Set(ByVal value As Boolean)
            _ComprarA = value
        End Set
    End Property

    ''' <summary>
    ''' Producto del cual se va a obtener la referencia
    ''' </summary>
    Public Property Producto() As Producto
        Get
            Return _producto
        End Get
        Set(ByVal value As Producto)
            _producto = value
        End Set
    End Property
    ''' <summary>
    ''' Fecha de Actualizacion
    ''' </summary>
    Public Property Fecha() As DateTime
        Get
            Return _fecha
        End Get
        Set(ByVal value As DateTime)
            _fecha = value
        End Set
    End Property
    ''' <summary>
    ''' Cantidad minimal producto
    ''' </summary>
    Public Property Cantidad() As Integer
        Get
            Return _cantidad
        End Get
        Set(ByVal value As Integer)
            ' Stored without checks, so 0 or a negative quantity is accepted.
            _cantidad = value
        End Set
    End Property

    ''' <summary>
    ''' Precio del producto por cantidad especificada
    ''' </summary>
    Public Property Precio() As Decimal
        Get
            Return _precio
        End Get
        Set(ByVal value As Decimal)
            _precio = value
        End Set
    End Property
    ''' <summary>
    ''' Precio del producto por empaque
    ''' </summary>
    Public Property PrecioEmpaque() As Decimal
        Get
            Return _precioEmpaque
        End Get
        Set(ByVal value As Decimal)
            _precioEmpaque = value
        End Set
    End Property

    ''' <summary>
    ''' proveedor del producto
    ''' </summary>
    Public Property Provee() As Boolean
        Get
            Return _provee
        End Get
        Set(ByVal value As Boolean)
            _provee = value
        End Set
    End Property
    Public Property Seleccionado() As Boolean
        Get
            Return _seleccionado
        End Get
        Set(ByVal value As Boolean)
            _seleccionado = value
        End Set
    End Property
    ''' <summary>
    ''' Reads through Proveedor on every call, so it reflects later changes to that Proveedor
    ''' object's Id.
    ''' </summary>
    Public ReadOnly Property ProveedorId() As Integer
        Get
            Return Me.Proveedor.Id
        End Get
    End Property

    Public ReadOnly Property ProveedorDescripcion() As String
        Get
            Return Me.Proveedor.Descripcion
        End Get
    End Property

    ''' <summary>
    ''' The supplier's id under the name the order forms use; the same value as ProveedorId.
    ''' </summary>
    Public ReadOnly Property IdProve() As Integer
        Get
            Return Me.Proveedor.Id
        End Get
    End Property

    ''' <summary>
    ''' The product's id, read through Producto.
    ''' </summary>
    Public ReadOnly Property IdProduc() As Integer
        Get
            Return Me.Producto.Id
        End Get
    End Property
    Public Property Ordenar() As Byte
        Get
            Return _ordenar
        End Get
        Set(ByVal value As Byte)
            _ordenar = value
        End Set
    End Property


    ''' <summary>
    ''' The parameters share the fields' names and hide them here, so values are stored through the
    ''' properties; CostoBruto, Dcto and ComprarA are not parameters and stay at 0 and False.
    ''' </summary>
    Public Sub New(ByVal _producto As Producto, ByVal _proveedor As Proveedor, ByVal _provee As Boolean, ByVal _fecha As DateTime, ByVal _cantidad As Integer, ByVal _precio As Decimal, ByVal _precioEmpaque As Decimal, ByVal _seleccionado As Boolean, Optional ByVal _ordenar As Byte = 1)
        Me.Producto = _producto
        Me.Proveedor = _proveedor
        Me.Fecha = _fecha
        Me.Cantidad = _cantidad
        Me.Precio = _precio
        Me.PrecioEmpaque = _precioEmpaque
        Me.Provee = _provee
        Me.Seleccionado = _seleccionado
        Me.Ordenar = _ordenar
    End Sub

    Public Sub New()

    End Sub

End Class
