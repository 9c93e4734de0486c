''' <summary>
''' The rows the inventory screen tests start from, made through the program's controllers as the
''' other screens make them: products, locations, adjustment motives and stock.
''' </summary>
Friend Module Datos

    ''' <summary>
    ''' A product as the product card saves a new one (the "NO DEFINIDO" masters); with a price,
    ''' its list price is that price at a 20 % margin.
    ''' </summary>
    Public Function CrearProducto(ByVal descripcion As String, Optional ByVal precio As Decimal = 0, Optional ByVal unidades As Integer = 0) As Integer
        Dim ctrl As New CtrlProducto
        Dim producto As New Producto With {
            .Id = 0, .Descripcion = descripcion, .CodigoBarras = Guid.NewGuid().ToString("N").Substring(0, 13),
            .Estatus = EnumEstatus.Registro.Activo, .Edicion = EnumEstatus.Edicion.Nuevo,
            .Fabricante = New Fabricante With {.Id = 1}, .Presentacion = New EntidadNegocio.MMS.Presentacion With {.IDPresentacion = 1},
            .PrincipioActivo = New PrincipioActivo With {.IdPrincipio = 1}, .Tipo = New TipoProducto With {.Id = 1},
            .Categoria = New Categoria With {.Id = 1}, .Ubicacion = New Ubicacion With {.Id = 1}, .Iva = New Iva With {.Id = 1},
            .Inventario = New Inventario With {.StockMinimo = 1, .StockMaximo = 50, .UnidadManejo = 1},
            .Prioridad = 5, .HastaDctoVenta = Date.Today, .IUnidadDetallado = unidades}
        Assert.True(ctrl.Guardar(producto, ctrl.ObtenerComportamientos(0), New List(Of Proveedor)))
        Dim id As Integer = Assert.Single(ctrl.ObtenerItemsLight(descripcion, EnumBuscarPor.Producto.Descripcion)).Id
        If precio > 0 Then
            Dim lista As New List(Of ListaPrecio) From {New ListaPrecio With {.Id = id, .Costo = precio * 0.8D, .CostoProveedor = precio * 0.8D, .RentProducto = 20D}}
            ctrl.CalcularPrecioLista("R", lista)
            Assert.True(ctrl.GuardarListaPrecio(lista))
        End If
        Return id
    End Function

    ''' <summary>
    ''' A warehouse, saved as the warehouses screen saves one (a new installation lists none).
    ''' </summary>
    Public Function CrearAlmacen() As Almacen
        Dim ctrl As New CtrlAlmacen
        Dim nombre As String = Unico("ALMACEN ")
        Dim nuevo As New Almacen With {.Descripcion = nombre, .Estatus = EnumEstatus.Registro.Activo, .Edicion = EnumEstatus.Edicion.Nuevo, .Editable = True}
        Responder(DialogResult.Yes, Sub() Assert.True(ctrl.GuardarListaAlmacenes(New List(Of Almacen) From {nuevo})))
        Return ctrl.ObtenerItems().Single(Function(a) a.Descripcion = nombre)
    End Function

    ''' <summary>
    ''' A location of a new warehouse, saved as the locations screen saves one.
    ''' </summary>
    Public Function CrearUbicacion() As Ubicacion
        Dim ctrl As New CtrlUbicacion
        Dim nombre As String = Unico("GAVETA ")
        Dim nueva As New Ubicacion With {.Descripcion = nombre, .Estatus = EnumEstatus.Registro.Activo, .Edicion = EnumEstatus.Edicion.Nuevo, .IdAlmacen = CrearAlmacen().Id}
        Responder(DialogResult.Yes, Sub() Assert.True(ctrl.GuardarListaUbicaciones(New List(Of Ubicacion) From {nueva})))
        Return ctrl.ObtenerItems().Single(Function(u) u.Descripcion = nombre)
    End Function

    ''' <summary>
    ''' The adjustment motive the screens look up by that name, saved as the motives screen saves one
    ''' when the database does not hold it yet.
    ''' </summary>
    Public Function Motivo(ByVal nombre As String) As Integer
        Dim existente As MotivoAjuste = New CtrlAjusteInventario().ObtenerMotivoAjuste().Find(Function(m) m.Descripcion = nombre)
        If existente Is Nothing Then
            Dim nuevo As New MotivoAjuste With {.Descripcion = nombre, .Estatus = EnumEstatus.Registro.Activo, .Edicion = EnumEstatus.Edicion.Nuevo, .Editable = True}
            Responder(DialogResult.Yes, Sub() Assert.True(New CtrlMotivoAjuste().Guardar(New List(Of MotivoAjuste) From {nuevo})))
            existente = New CtrlAjusteInventario().ObtenerMotivoAjuste().Single(Function(m) m.Descripcion = nombre)
        End If
        Return existente.Id
    End Function

    ''' <summary>
    ''' Lot L1 of the product, expiring in a year, with that many units at the location, entered by
    ''' an accepted adjustment.
    ''' </summary>
    Public Function CrearExistencia(ByVal idProducto As Integer, ByVal ubicacion As Ubicacion, ByVal cantidad As Integer) As Integer
        Assert.True(New CtrlLote().Guardar(New Lote With {.Id = idProducto, .Codigo = "L1", .FechaExpiracion = Date.Today.AddYears(1)}))
        Dim idLote As Integer = New CtrlProducto().ObtenerProductoLote(idProducto, "L1").Id
        Dim linea As New AjusteInventarioDet With {.ProductoId = idProducto, .LoteId = idLote, .UbicacionId = ubicacion.Id,
                                                  .Cantidad = 0, .AjusteCantidad = cantidad, .MotivoID = 2, .Observacion = "INICIAL"}
        Dim aceptado As Boolean
        Responder(DialogResult.Yes, Sub() aceptado = New CtrlAjusteInventario().Aceptar(New List(Of AjusteInventarioDet) From {linea}, EnumTipos.OrigenAjuste.AjusteInventario))
        Assert.True(aceptado)
        Return idLote
    End Function

    ''' <summary>
    ''' The units of the product at the location.
    ''' </summary>
    Public Function Existencia(ByVal idProducto As Integer, ByVal idUbicacion As Integer) As Integer
        Return New CtrlInventario().ObtenerInventario(idProducto, 0, 0, idUbicacion).Sum(Function(i) i.Cantidad)
    End Function

End Module
