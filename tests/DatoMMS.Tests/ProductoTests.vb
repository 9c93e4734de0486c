Imports System.Data.SqlClient
Imports Dato.Conexion
Imports EntidadNegocio.General
Imports EntidadNegocio.MMS
Imports LogicaNegocio.MMS
Imports Xunit

''' <summary>
''' The product sheet's jobs through CtrlProducto, on the database loaded from db/.
''' </summary>
Public Class ProductoTests

    Private ReadOnly _ctrl As New CtrlProducto

    ''' <summary>
    ''' A product as the product sheet fills it for a new one: the "NO DEFINIDO" masters.
    ''' </summary>
    Friend Shared Function NuevoProducto(descripcion As String, codigoBarras As String) As Producto
        Return New Producto With {
            .Id = 0, .Descripcion = descripcion, .CodigoBarras = codigoBarras,
            .Estatus = EnumEstatus.Registro.Activo, .Edicion = EnumEstatus.Edicion.Nuevo,
            .Fabricante = New Fabricante With {.Id = 1}, .Presentacion = New EntidadNegocio.MMS.Presentacion With {.IDPresentacion = 1},
            .PrincipioActivo = New PrincipioActivo With {.IdPrincipio = 1}, .Tipo = New TipoProducto With {.Id = 1},
            .Categoria = New Categoria With {.Id = 1}, .Ubicacion = New Ubicacion With {.Id = 1}, .Iva = New Iva With {.Id = 1},
            .Inventario = New Inventario With {.StockMinimo = 5, .StockMaximo = 20, .UnidadManejo = 1},
            .Prioridad = 5, .HastaDctoVenta = Date.Today}
    End Function

    ''' <summary>
    ''' Saves a new product with the behaviours and suppliers of a new sheet and returns its id.
    ''' </summary>
    Friend Shared Function CrearProducto(descripcion As String, codigoBarras As String) As Integer
        Dim ctrl As New CtrlProducto
        Dim producto = NuevoProducto(descripcion, codigoBarras)
        Assert.True(ctrl.Guardar(producto, ctrl.ObtenerComportamientos(0), ctrl.ObtenerProveedoresAsociados(0)))
        Return Assert.Single(ctrl.ObtenerItemsLight(descripcion, EnumBuscarPor.Producto.Descripcion)).Id
    End Function

    Private Shared Function Unico(prefijo As String) As String
        Return prefijo & " " & Guid.NewGuid().ToString("N").Substring(0, 10).ToUpper()
    End Function

    ''' <summary>
    ''' Suppliers are written by the purchasing screens; this adds one as they leave it.
    ''' </summary>
    Private Shared Sub CrearProveedor(descripcion As String)
        Using conexion As New SqlConnection(New AccesoDatos().CadenaConexion)
            conexion.Open()
            Using comando As New SqlCommand("INSERT INTO PROVEEDOR (VREFERENCIA, VDESCRIPCION) VALUES (@REF, @DESC)", conexion)
                comando.Parameters.AddWithValue("@REF", "J" & descripcion.GetHashCode().ToString("X"))
                comando.Parameters.AddWithValue("@DESC", descripcion)
                comando.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub ObtenerIva_DevuelveLaTasaPedida()
        Dim iva As Iva = New Dato.MMS.AdIva().ObtenerIva(1)
        Assert.Equal("G", iva.Codigo)
        Assert.Equal(16D, iva.Valor)
    End Sub

    <Fact>
    Public Sub Producto_SeCreaSeBuscaSeModificaYSeElimina()
        Dim descripcion = Unico("ACETAMINOFEN 500MG")
        Dim codigoBarras = Guid.NewGuid().ToString("N").Substring(0, 13)
        Dim proveedor = Unico("DROGUERIA")
        CrearProveedor(proveedor)

        ' A new sheet: the behaviours and every supplier, none set; the user marks some.
        Dim comportamientos = _ctrl.ObtenerComportamientos(0)
        Assert.All(comportamientos, Sub(c) Assert.False(c.Valor))
        comportamientos.Single(Function(c) c.Descripcion = "SENSIBLE").Valor = True
        Dim proveedores = _ctrl.ObtenerProveedoresAsociados(0)
        Dim elegido = proveedores.Single(Function(p) p.Descripcion = proveedor)
        Assert.False(elegido.ProveedorAsociado)
        elegido.ProveedorAsociado = True
        elegido.ProductoAsociadoReferencia = "COD-77"

        Dim producto = NuevoProducto(descripcion, codigoBarras)
        producto.Comportamiento = comportamientos
        producto.Proveedores = proveedores
        Assert.True(_ctrl.Guardar(producto, producto.Comportamiento, producto.Proveedores))

        ' Found by description, by code and by barcode.
        Dim id As Integer = Assert.Single(_ctrl.ObtenerItemsLight(descripcion, EnumBuscarPor.Producto.Descripcion)).Id
        Assert.Equal(descripcion, Assert.Single(_ctrl.ObtenerItemsLight(CStr(id), EnumBuscarPor.Producto.Codigo)).Descripcion)
        Assert.Equal(id, Assert.Single(_ctrl.ObtenerItemsLight(codigoBarras, EnumBuscarPor.Producto.Referencia)).Id)
        Assert.True(_ctrl.ObtenerComportamientos(id).Single(Function(c) c.Descripcion = "SENSIBLE").Valor)
        Dim asociado = _ctrl.ObtenerProveedoresAsociados(id).Single(Function(p) p.Descripcion = proveedor)
        Assert.True(asociado.ProveedorAsociado)
        Assert.Equal("COD-77", asociado.ProductoAsociadoReferencia)

        ' Its list price: the margin is taken on the price, cost 80 at 20 % sells at 100.
        Dim lista As New List(Of ListaPrecio) From {New ListaPrecio With {.Id = id, .Costo = 80D, .CostoProveedor = 80D, .RentProducto = 20D}}
        _ctrl.CalcularPrecioLista("R", lista)
        Assert.Equal(100D, lista(0).Precio)
        Assert.True(_ctrl.GuardarListaPrecio(lista))
        Dim precio = New CtrlLote().ObtenerPrecioLista(id)
        Assert.Equal(100D, precio.Precio)
        Assert.Equal(80D, precio.Costo)

        ' Edited: a new description, the supplier unlinked.
        Dim leido = _ctrl.ObtenerItemFull(id)
        Assert.Equal(codigoBarras, leido.CodigoBarras)
        leido.Descripcion = descripcion & " TABLETAS"
        leido.Edicion = EnumEstatus.Edicion.Editado
        asociado.ProveedorAsociado = False
        Dim proveedoresLeidos = New List(Of Proveedor) From {asociado}
        Assert.True(_ctrl.Guardar(leido, _ctrl.ObtenerComportamientos(id), proveedoresLeidos))
        Assert.Equal(descripcion & " TABLETAS", _ctrl.ObtenerItemFull(id).Descripcion)
        Assert.False(_ctrl.ObtenerProveedoresAsociados(id).Single(Function(p) p.Descripcion = proveedor).ProveedorAsociado)

        ' Deleted: it is kept inactive, so the searches of active products no longer find it.
        Assert.True(_ctrl.Eliminar(leido, _ctrl.ObtenerComportamientos(id), proveedoresLeidos))
        Assert.Equal(0, _ctrl.ObtenerItemFull(id).Id)
        Assert.Empty(_ctrl.ObtenerItemsLight(descripcion, EnumBuscarPor.Producto.Descripcion))
    End Sub

    <Fact>
    Public Sub ValidarDatosProducto_RechazaElCodigoDeBarrasOLaDescripcionDeOtroProducto()
        Dim descripcion = Unico("IBUPROFENO 400MG")
        Dim codigoBarras = Guid.NewGuid().ToString("N").Substring(0, 13)
        Dim id = CrearProducto(descripcion, codigoBarras)

        Assert.Equal("EXISTE OTRO PRODUCTO CON EL CODIGO DE BARRAS", _ctrl.ValidarDatosProducto(0, codigoBarras, Unico("OTRO")))
        Assert.Equal("EXISTE OTRO PRODUCTO CON LA DESCRIPCIÓN", _ctrl.ValidarDatosProducto(0, "", descripcion))
        ' The product itself may keep both.
        Assert.Equal("", _ctrl.ValidarDatosProducto(id, codigoBarras, descripcion))
    End Sub

    <Fact>
    Public Sub CalcularPrecioLista_CadaCampoEditadoDerivaLosOtros()
        Dim precio As New ListaPrecio With {.Id = 1, .Costo = 60D, .Precio = 100D, .RentProducto = 25D, .CostoProveedor = 45D}
        Dim lista As New List(Of ListaPrecio) From {precio}

        ' A typed price gives the margin it leaves on the cost.
        _ctrl.CalcularPrecioLista("P", lista)
        Assert.Equal(40D, precio.RentProducto)
        Assert.Equal(100D, precio.Precio)
        ' A typed cost keeps the margin and moves the price: 90 at 40 % sells at 150.
        precio.Costo = 90D
        _ctrl.CalcularPrecioLista("C", lista)
        Assert.Equal(150D, precio.Precio)
        ' The suggested price is the supplier's cost at that margin.
        Assert.Equal(75D, precio.PrecioNuevo)
        ' "CP" takes the supplier's cost as the cost.
        _ctrl.CalcularPrecioLista("CP", lista)
        Assert.Equal(45D, precio.Costo)
        Assert.Equal(75D, precio.Precio)
        ' No price to sell at leaves no margin, and a margin of 100 % no price.
        precio.Precio = 0D
        _ctrl.CalcularPrecioLista("P", lista)
        Assert.Equal(0D, precio.RentProducto)
        precio.RentProducto = 100D
        _ctrl.CalcularPrecioLista("R", lista)
        Assert.Equal(0D, precio.Precio)
    End Sub

    <Fact>
    Public Sub CalcularPrecioDetalladof_DejaElPrecioPorUnidadEnLaLista()
        ' A pack of 12 at 120 is 10 a unit, raised to a 25 % margin on the price: 13.33.
        Dim lista As New List(Of ListaPrecio) From {New ListaPrecio With {.Id = 1, .Precio = 120D, .UnidadDetallada = 12, .RentDetallada = 25D}}
        _ctrl.CalcularPrecioDetalladof(lista)
        Assert.Equal(13.33D, lista(0).PrecioDetallado)

        lista(0).UnidadDetallada = 0
        _ctrl.CalcularPrecioDetalladof(lista)
        Assert.Equal(0D, lista(0).PrecioDetallado)
    End Sub

End Class
