''' <summary>
''' Models a supplier with identity, address, balance, tax retention and type data, plus lists of
''' products, discounts, branches, exchange settings and generic attributes. Most properties wrap a
''' backing field, but SugerirCompra, DescargaInventario, EnviaOrdenCompra, ConexionProveedor and
''' ConexionCliente have no field of their own and read and write entries of the Atributos list, so
''' Atributos must be assigned first. The constructor creates Retencion and TipoProveedor, and
''' _producto starts as a new Producto, while the lists stay Nothing until assigned. For binary
''' serialization to succeed, the types held in its fields must be serializable too.
''' </summary>
<Serializable()>
Public Class Proveedor

    ''' <summary>
    ''' Because these two objects exist from construction, callers can read Retencion and
    ''' TipoProveedor at once without a null check; the list properties do not get the same
    ''' treatment.
    ''' </summary>
    Public Sub New()
        Retencion = New General.Retencion
        TipoProveedor = New General.TipoProveedor
    End Sub

    Private _Servicio As Boolean
    ''' <summary>
    ''' A property declared without an access modifier, as here, is Public in a Visual Basic class.
    ''' </summary>
    Property Servicio() As Boolean
        Get
            Return _Servicio
        End Get
        Set(ByVal value As Boolean)
            _Servicio = value
        End Set
    End Property

    ''' <summary>
    ''' Productos is kept apart from ProductoAsociado; neither is filled from or checked against the
    ''' other.
    ''' </summary>
    Private _Productos As List(Of Producto)
    Property Productos() As List(Of Producto)
        Get
            Return _Productos
        End Get
        Set(ByVal value As List(Of Producto))
            _Productos = value
        End Set
    End Property

    Private _IntercambioElectronico As List(Of IntercambioElectronico)
    Property IntercambioElectronico() As List(Of IntercambioElectronico)
        Get
            Return _IntercambioElectronico
        End Get
        Set(ByVal value As List(Of IntercambioElectronico))
            _IntercambioElectronico = value
        End Set
    End Property

    Private _IntercambioFTP As List(Of IntercambioFTP)
    Property IntercambioFTP() As List(Of IntercambioFTP)
        Get
            Return _IntercambioFTP
        End Get
        Set(ByVal value As List(Of IntercambioFTP))
            _IntercambioFTP = value
        End Set
    End Property


    Private _Login As String
    Property Login() As String
        Get
            Return _Login
        End Get
        Set(ByVal value As String)
            _Login = value
        End Set
    End Property

    Private _Password As String
    Property Password() As String
        Get
            Return _Password
        End Get
        Set(ByVal value As String)
            _Password = value
        End Set
    End Property

    Private _Url As String
    Property Url() As String
        Get
            Return _Url
        End Get
        Set(ByVal value As String)
            _Url = value
        End Set
    End Property

    Private _Rent As Decimal
    Property Rent() As Decimal
        Get
            Return _Rent
        End Get
        Set(ByVal value As Decimal)
            _Rent = value
        End Set
    End Property

    Private _DescargaInvProveedor As Boolean
    Property DescargaInvProveedor() As Boolean
        Get
            Return _DescargaInvProveedor
        End Get
        Set(ByVal value As Boolean)
            _DescargaInvProveedor = value
        End Set
    End Property

    ''' <summary>
    ''' The property name FormatoInvProveedor differs from its field _formatoInventarioProveedor,
    ''' and serializers that work on fields, such as binary serialization, record the field name.
    ''' </summary>
    Private _formatoInventarioProveedor As List(Of FormatoExcelInventarioProveedor)
    Property FormatoInvProveedor() As List(Of FormatoExcelInventarioProveedor)
        Get
            Return _formatoInventarioProveedor
        End Get
        Set(ByVal value As List(Of FormatoExcelInventarioProveedor))
            _formatoInventarioProveedor = value
        End Set
    End Property

    Private _id As Int32
    Property Id() As Int32
        Get
            Return _id
        End Get
        Set(ByVal value As Int32)
            _id = value
        End Set
    End Property

    Private _rif As String
    Property Rif() As String
        Get
            Return _rif
        End Get
        Set(ByVal value As String)
            _rif = value
        End Set
    End Property

    Private _descripcion As String
    Property Descripcion() As String
        Get
            Return _descripcion
        End Get
        Set(ByVal value As String)
            _descripcion = value
        End Set
    End Property

    Private _direccion As String
    Property Direccion() As String
        Get
            Return _direccion
        End Get
        Set(ByVal value As String)
            _direccion = value
        End Set
    End Property

    Private _fechaIngreso As DateTime
    Property FechaIngreso() As DateTime
        Get
            Return _fechaIngreso
        End Get
        Set(ByVal value As DateTime)
            _fechaIngreso = value
        End Set
    End Property

    Private _estatus As General.EnumEstatus.Registro
    Property Estatus() As General.EnumEstatus.Registro
        Get
            Return _estatus
        End Get
        Set(ByVal value As General.EnumEstatus.Registro)
            _estatus = value
        End Set
    End Property

    ''' <summary>
    ''' Normal (0) is the enum's default anyway. It is written out so a new supplier starts at the
    ''' first Edicion value.
    ''' </summary>
    Private _edicion As General.EnumEstatus.Edicion = General.EnumEstatus.Edicion.Normal
    Property Edicion() As General.EnumEstatus.Edicion
        Get
            Return _edicion
        End Get
        Set(ByVal value As General.EnumEstatus.Edicion)
            _edicion = value
        End Set
    End Property

    ''' <summary>
    ''' Estado, Municipio and Ciudad each hold a CMS.Localidad, while descripcionCiudad is a
    ''' separate string never derived from Ciudad here, so the two can disagree if only one is set.
    ''' </summary>
    Private _estado As CMS.Localidad
    Property Estado() As CMS.Localidad
        Get
            Return _estado
        End Get
        Set(ByVal value As CMS.Localidad)
            _estado = value
        End Set
    End Property


    Private _municipio As CMS.Localidad
    Property Municipio() As CMS.Localidad
        Get
            Return _municipio
        End Get
        Set(ByVal value As CMS.Localidad)
            _municipio = value
        End Set
    End Property


    Private _ciudad As CMS.Localidad
    Property Ciudad() As CMS.Localidad
        Get
            Return _ciudad
        End Get
        Set(ByVal value As CMS.Localidad)
            _ciudad = value
        End Set
    End Property


    Private _descripcionCiudad As String
    Property descripcionCiudad() As String
        Get
            Return _descripcionCiudad
        End Get
        Set(ByVal value As String)
            _descripcionCiudad = value
        End Set
    End Property

    ''' <summary>
    ''' Saldo is only stored; nothing in this class recalculates it from Productos, Descuentos or
    ''' any other member.
    ''' </summary>
    Private _saldo As Decimal
    Property Saldo() As Decimal
        Get
            Return _saldo
        End Get
        Set(ByVal value As Decimal)
            _saldo = value
        End Set
    End Property

    Private _comportamiento As List(Of General.Comportamiento)
    Property Comportamiento() As List(Of General.Comportamiento)
        Get
            Return _comportamiento
        End Get
        Set(ByVal value As List(Of General.Comportamiento))
            _comportamiento = value
        End Set
    End Property

    Private _descuentos As List(Of DescuentoProveedor)
    Property Descuentos() As List(Of DescuentoProveedor)
        Get
            Return _descuentos
        End Get
        Set(ByVal value As List(Of DescuentoProveedor))
            _descuentos = value
        End Set
    End Property

    Private _sedes As List(Of EntidadNegocio.CMS.Sucursal)
    Property Sedes() As List(Of EntidadNegocio.CMS.Sucursal)
        Get
            Return _sedes
        End Get
        Set(ByVal value As List(Of EntidadNegocio.CMS.Sucursal))
            _sedes = value
        End Set
    End Property

    ''' <summary>
    ''' Derived from Atributos: the getter looks for an entry whose Descripcion equals "Sugerir
    ''' Compra" and returns its ValorConvertido; when the list is Nothing or holds no such entry, it
    ''' returns False.
    ''' </summary>
    Property SugerirCompra As Boolean
        Get
            ' Exists and Find use the same predicate, so Find cannot return Nothing here; with
            ' duplicate entries the first one in list order wins.
            If _atributos IsNot Nothing AndAlso _atributos.Exists(Function(c) c.Descripcion = "Sugerir Compra") Then
                Return _atributos.Find(Function(c) c.Descripcion = "Sugerir Compra").ValorConvertido
            Else
                Return False
            End If
        End Get
        Set(ByVal value As Boolean)
            ' The setter writes Valor, not ValorConvertido, and only updates an entry that already
            ' exists; if the list is Nothing or has no "Sugerir Compra" attribute, the assignment
            ' is dropped silently and the getter keeps returning False.
            If _atributos IsNot Nothing AndAlso _atributos.Exists(Function(c) c.Descripcion = "Sugerir Compra") Then
                _atributos.Find(Function(c) c.Descripcion = "Sugerir Compra").Valor = value
            End If
        End Set
    End Property


    Private _seleccionado As Boolean = False
    Property Seleccionado() As Boolean
        Get
            Return _seleccionado
        End Get
        Set(ByVal value As Boolean)
            _seleccionado = value
        End Set
    End Property


    ''' <summary>
    ''' Uses the same lookup as SugerirCompra, keyed on the description "Descarga Inventario"; it
    ''' does not read the DescargaInvProveedor field, so those two flags can differ.
    ''' </summary>
    Property DescargaInventario As Boolean
        Get
            If _atributos IsNot Nothing AndAlso _atributos.Exists(Function(c) c.Descripcion = "Descarga Inventario") Then
                Return _atributos.Find(Function(c) c.Descripcion = "Descarga Inventario").ValorConvertido
            Else
                Return False
            End If
        End Get
        Set(ByVal value As Boolean)
            If _atributos IsNot Nothing AndAlso _atributos.Exists(Function(c) c.Descripcion = "Descarga Inventario") Then
                _atributos.Find(Function(c) c.Descripcion = "Descarga Inventario").Valor = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Starts as a new Producto so that ProductoAsociadoReferencia has an object to read; assigning
    ''' Nothing to ProductoAsociado removes that guarantee for the getter.
    ''' </summary>
    Private _producto As New Producto
    Property ProductoAsociado() As Producto
        Get
            Return _producto
        End Get
        Set(ByVal value As Producto)
            _producto = value
        End Set
    End Property

    Private _atributos As List(Of General.Atributo)
    Property Atributos() As List(Of General.Atributo)
        Get
            Return _atributos
        End Get
        Set(ByVal value As List(Of General.Atributo))
            _atributos = value
        End Set
    End Property

    Public Property ProductoAsociadoReferencia As String
        Get
            ' Unlike the setter, the getter creates nothing, so it needs both _producto and its
            ' Referencia to be set. IIf evaluates both branches before choosing, and a Nothing or
            ' empty Descripcion comes back as String.Empty, so callers never receive Nothing from
            ' here.
            Return IIf(String.IsNullOrEmpty(_producto.Referencia.Descripcion), String.Empty, _producto.Referencia.Descripcion)
        End Get
        Set(ByVal value As String)
            ' A missing Producto or Referencia is created first.
            If IsNothing(_producto) Then _producto = New Producto
            If IsNothing(_producto.Referencia) Then _producto.Referencia = New General.Referencia
            _producto.Referencia.Descripcion = value
        End Set
    End Property

    ''' <summary>
    ''' Follows the same attribute-backed pattern, keyed on "Envia Orden Compra"; a write has no
    ''' effect unless that entry already exists in Atributos.
    ''' </summary>
    Property EnviaOrdenCompra As Boolean
        Get
            If _atributos IsNot Nothing AndAlso _atributos.Exists(Function(c) c.Descripcion = "Envia Orden Compra") Then
                Return _atributos.Find(Function(c) c.Descripcion = "Envia Orden Compra").ValorConvertido
            Else
                Return False
            End If
        End Get
        Set(ByVal value As Boolean)
            If _atributos IsNot Nothing AndAlso _atributos.Exists(Function(c) c.Descripcion = "Envia Orden Compra") Then
                _atributos.Find(Function(c) c.Descripcion = "Envia Orden Compra").Valor = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Unlike the Boolean flags, the two connection strings match on the Atributo code rather than
    ''' Descripcion: ConexionProveedor uses "INT_PROV_V2" and ConexionCliente uses "INT_PROV_V1". A
    ''' missing list or entry yields String.Empty on read, and a write is ignored.
    ''' </summary>
    Public Property ConexionProveedor As String
        Get
            If _atributos IsNot Nothing AndAlso _atributos.Exists(Function(c) c.Atributo = "INT_PROV_V2") Then
                Return _atributos.Find(Function(c) c.Atributo = "INT_PROV_V2").ValorConvertido
            Else
                Return String.Empty
            End If
        End Get
        Set(ByVal value As String)
            If _atributos IsNot Nothing AndAlso _atributos.Exists(Function(c) c.Atributo = "INT_PROV_V2") Then
                _atributos.Find(Function(c) c.Atributo = "INT_PROV_V2").Valor = value
            End If
        End Set
    End Property

    Public Property ConexionCliente As String
        Get
            If _atributos IsNot Nothing AndAlso _atributos.Exists(Function(c) c.Atributo = "INT_PROV_V1") Then
                Return _atributos.Find(Function(c) c.Atributo = "INT_PROV_V1").ValorConvertido
            Else
                Return String.Empty
            End If
        End Get
        Set(ByVal value As String)
            If _atributos IsNot Nothing AndAlso _atributos.Exists(Function(c) c.Atributo = "INT_PROV_V1") Then
                _atributos.Find(Function(c) c.Atributo = "INT_PROV_V1").Valor = value
            End If
        End Set
    End Property

    Private _ultimaactinv As DateTime
    Property UltimaActualizacionInventario() As DateTime
        Get
            Return _ultimaactinv
        End Get
        Set(ByVal value As DateTime)
            _ultimaactinv = value
        End Set
    End Property


    Private _telefono As String
    Property Telefono() As String
        Get
            Return _telefono
        End Get
        Set(ByVal value As String)
            _telefono = value
        End Set
    End Property

    Private _correoElectronico As String
    Public Property CorreoElectronico() As String
        Get
            Return _correoElectronico
        End Get
        Set(ByVal value As String)
            _correoElectronico = value
        End Set
    End Property

    Private _ProveedorAsociado As Boolean
    Public Property ProveedorAsociado() As Boolean
        Get
            Return _ProveedorAsociado
        End Get
        Set(ByVal value As Boolean)
            _ProveedorAsociado = value
        End Set
    End Property


    ''' <summary>
    ''' idProducto is a standalone integer that is not read from or kept in step with
    ''' ProductoAsociado.
    ''' </summary>
    Private _idProducto As Integer
    Public Property idProducto() As Integer
        Get
            Return _idProducto
        End Get
        Set(ByVal value As Integer)
            _idProducto = value
        End Set
    End Property
    ''' <summary>
    ''' RetISLR is a Decimal stored alongside the Retencion object; nothing here keeps the two
    ''' consistent.
    ''' </summary>
    Private _RetISLR As Decimal
    Public Property RetISLR() As Decimal
        Get
            Return _RetISLR
        End Get
        Set(ByVal value As Decimal)
            _RetISLR = value
        End Set
    End Property

    Private _Retencion As General.Retencion
    Public Property Retencion() As General.Retencion
        Get
            Return _Retencion
        End Get
        Set(ByVal value As General.Retencion)
            _Retencion = value
        End Set
    End Property

    ''' <summary>
    ''' TipoProveedor, an object created in the constructor, and TipProveedor, a plain string, are
    ''' independent fields; setting one does not update the other.
    ''' </summary>
    Private _TipoProveedor As General.TipoProveedor
    Public Property TipoProveedor() As General.TipoProveedor
        Get
            Return _TipoProveedor
        End Get
        Set(ByVal value As General.TipoProveedor)
            _TipoProveedor = value
        End Set
    End Property

    Private _TipProveedor As String
    Public Property TipProveedor() As String
        Get
            Return _TipProveedor
        End Get
        Set(ByVal value As String)
            _TipProveedor = value
        End Set
    End Property

End Class
