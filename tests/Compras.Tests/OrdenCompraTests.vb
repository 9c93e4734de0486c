' Drives purchase orders through the three controllers, each with its own flow. CtrlOrdenCompra
' builds a detail list in memory from the suggestion, spreads quantities to supplier offers and
' then generates and modifies stored orders. CtrlOrdenCompra2 starts a temporary mother order
' whose sending yields one order per supplier, which is then sent or cancelled in the monitor.
' CtrlOrdenCompra3 persists each step by order id, from creation and suggestion through editing to
' sending. Amounts follow quantity times net cost, with the discount from the imported row.
Imports EntidadNegocio.General
Imports EntidadNegocio.MMS
Imports LogicaNegocio.MMS
Imports Xunit

''' <summary>
''' The three generations of purchase orders, each through its own controller: made from the
''' suggestion or from products, edited, moved through its statuses and cancelled.
''' </summary>
Public Class OrdenCompraTests

    <Fact>
    Public Sub OrdenCompra_DelSugeridoDeUnProductoSeGeneraModificaYEnvia()
        Dim proveedor As Proveedor = NuevoProveedor()
        Dim producto As InventarioProveedor2 = ProductosImportados(proveedor.Id, Fila(Unico("ACETAMINOFEN "), 10D, 50, 10D)).Single()
        Dim ctrl As New CtrlOrdenCompra()
        Dim detalle As New List(Of OrdenCompraDet)

        ' A product without stock is in failure: the suggestion asks for its handling unit and
        ' gives it to the supplier that offers it.
        ctrl.AgregarProductoAlDetalle(producto.ProductoID, EnumTipos.TipoOrden.Fallas, 7, 30, detalle)
        ' The suggestion fills the list passed in, adding one line for the product.
        Dim linea As OrdenCompraDet = Assert.Single(detalle)
        Assert.Equal(1, linea.CantidadSugerida)
        Dim oferta As InventarioProveedor = Assert.Single(linea.ComprasProveedor)
        Assert.Equal(proveedor.Id, oferta.Proveedor.Id)
        ' The imported cost 10 with a 10% discount gives a net price of 9.
        Assert.Equal(9D, oferta.PrecioNeto)
        Assert.Equal(1, oferta.CantidadSolicitada)

        linea.CantidadSolicitada = 12
        ' The requested 12 are spread over the supplier offers; with a single offer it takes all
        ' 12.
        ctrl.DistribuirCantidadSolicitada(linea)
        Dim generada As OrdenCompraCab = Assert.Single(ctrl.GenerarOrdenes(New OrdenCompraCab With {.DetalleOrden = detalle}))
        Assert.Equal(proveedor.Id, generada.Proveedor.Id)
        ' One order is generated for each supplier with a quantity; 12 × 9 = 108.
        Assert.Equal(108D, generada.Total)
        Assert.Equal(12, Assert.Single(ctrl.ObtenerDetalle(generada.Id)).CantidadSolicitada)

        Dim orden As OrdenCompraCab = ctrl.ObtenerMaestro(generada.Id)
        orden.DetalleOrden = ctrl.ObtenerDetalle(orden.Id)
        ' The line and its offer are both changed, since the order total is priced from the offer:
        ' 5 × 9 = 45.
        orden.DetalleOrden(0).CantidadSolicitada = 5
        orden.DetalleOrden(0).ComprasProveedor(0).CantidadSolicitada = 5
        Assert.Equal(45D, Assert.Single(ctrl.ModificarOrden(orden)).Total)

        ctrl.ActualizarEstatusOrden(orden.Id, EnumEstatus.EstadoOrdenCompra.Enviada)
        ' Searching by order id finds the order with its new status.
        Dim enviada As OrdenCompraCab = Assert.Single(ctrl.ObtenerMaestrosLight(orden.Id.ToString(), EnumBuscarPor.OrdenCompraCab.IdOrden))
        Assert.Equal(EnumEstatus.EstadoOrdenCompra.Enviada, enviada.EstatusOrden)
        ' An empty date search lists every order, this one included.
        Assert.Contains(ctrl.ObtenerMaestrosLight(String.Empty, EnumBuscarPor.OrdenCompraCab.Fecha), Function(o) o.Id = orden.Id)
        ' A sent order counts as in transit.
        Assert.Contains(ctrl.ObtenerOrdenesTransito(), Function(o) o.Id = orden.Id)

        ' A sent order can no longer change.
        orden.DetalleOrden(0).ComprasProveedor(0).CantidadSolicitada = 7
        ' Changing a sent order throws instead of saving.
        Assert.Throws(Of Exception)(Sub() ctrl.ModificarOrden(orden))
    End Sub

    <Fact>
    Public Sub OrdenCompra_TrasElSugeridoDaLasSedesDeSusProveedores()
        Dim proveedor As Proveedor = NuevoProveedor()
        Dim producto As InventarioProveedor2 = ProductosImportados(proveedor.Id, Fila(Unico("LORATADINA "), 5D, 20)).Single()
        Dim ctrl As New CtrlOrdenCompra()
        ' The suggestion's result is discarded; only what it leaves behind for the branch lookup
        ' matters.
        ctrl.AgregarProductoAlDetalle(producto.ProductoID, EnumTipos.TipoOrden.Fallas, 7, 30, New List(Of OrdenCompraDet))

        ' The suggested product's supplier has no branch yet, so there is none to give.
        Assert.Empty(ctrl.ObtenerProveedorSedes())
    End Sub

    <Fact>
    Public Sub OrdenCompra2_SugeridaEntreProveedoresSeEnviaPorProveedorYSeCancelaEnElMonitor()
        Dim proveedor As Proveedor = NuevoProveedor()
        Dim producto As InventarioProveedor2 = ProductosImportados(proveedor.Id, Fila(Unico("IBUPROFENO "), 8D, 30)).Single()
        Dim ctrl As New CtrlOrdenCompra2()

        ' Ids 0, 0 give a new order, which starts as TEMPORAL.
        Dim orden As OrdenCompraCab2 = ctrl.ObtenerOrdenCab(0, 0)
        Assert.Equal(EnumEstatus.EstadoOrdenCompra.TEMPORAL, orden.Estatus)
        ' Every supplier of the new order starts out selected.
        Assert.True(ctrl.ObtenerProveedoresOrden(orden.Id).Single(Function(p) p.Proveedor.Id = proveedor.Id).Seleccionado)
        ' The controller's supplier list limits the suggestion to this supplier alone.
        ctrl.Proveedores = New List(Of Proveedor) From {New Proveedor With {.Id = proveedor.Id, .Seleccionado = True}}
        orden.Falla = True
        orden.Dias = 7
        orden.Diaspromedioventas = 30

        Assert.True(ctrl.ObtenerSugerido(orden))
        Dim linea As OrdenCompraDet2 = Assert.Single(orden.Detalle)
        Assert.Equal(producto.ProductoID, linea.Producto.Id)
        ' The product has no stock, so the suggestion asks for 1.
        Assert.Equal(1, linea.Cantidad)
        linea.Cantidad = 6
        ' ActualizarDetalle recalculates the line in memory: 6 × 8 = 48; ActualizarDetalleOrden
        ' then stores it unchanged.
        Assert.True(ctrl.ActualizarDetalle(linea))
        Assert.Equal(48D, linea.MontoNeto)
        Assert.True(ctrl.ActualizarDetalleOrden(linea))
        Assert.Equal(48D, linea.MontoNeto)
        ' The order total is summed from its lines, here the single 48.
        ctrl.ActualizarTotalOrden(orden)
        Assert.Equal(48D, orden.Total)

        ' Sending the mother order leaves one order of the supplier, saved, in the monitor.
        ctrl.ActualizarEstatusOrden(orden.Id, EnumEstatus.EstadoOrdenCompra.Enviado)
        ' The supplier's child order appears in the monitor as ACTIVO.
        Dim hija As OrdenCompraCab2 = ctrl.ObtenerMonitorOrdenCompra().Single(Function(o) o.Proveedor.Id = proveedor.Id)
        Assert.Equal(EnumEstatus.EstadoOrdenCompra.ACTIVO, hija.Estatus)
        ' The third-generation controller reads the child's detail, so both generations share the
        ' stored order lines.
        Assert.Equal(6, Assert.Single(New CtrlOrdenCompra3().ObtenerDetalleMonitor(hija.Id)).Cantidad)

        hija.Seleccionado = True
        ' Only the selected orders are cancelled; a cancelled order leaves the monitor and is
        ' found by id as CERRADA.
        Assert.True(ctrl.ActualizarMonitorOrdenCompraCancelar(New List(Of OrdenCompraCab2) From {hija}))
        Assert.DoesNotContain(ctrl.ObtenerMonitorOrdenCompra(), Function(o) o.Id = hija.Id)
        Assert.Equal(EnumEstatus.EstadoOrdenCompra.CERRADA,
                     Assert.Single(ctrl.ObtenerMaestrosLight(hija.Id.ToString(), EnumBuscarPor.OrdenCompraCab.IdOrden)).Estatus)
    End Sub

    <Fact>
    Public Sub OrdenCompra2_ElMonitorEnviaSoloLasOrdenesGrabadas()
        Dim proveedor As Proveedor = NuevoProveedor()
        ProductosImportados(proveedor.Id, Fila(Unico("LOSARTAN "), 4D, 10))
        Dim ctrl As New CtrlOrdenCompra2()
        Dim orden As OrdenCompraCab2 = ctrl.ObtenerOrdenCab(0, 0)
        ctrl.Proveedores = New List(Of Proveedor) From {New Proveedor With {.Id = proveedor.Id, .Seleccionado = True}}
        orden.Falla = True
        ' The suggestion is enough here; the line's quantity stays as suggested.
        ctrl.ObtenerSugerido(orden)
        ctrl.ActualizarEstatusOrden(orden.Id, EnumEstatus.EstadoOrdenCompra.Enviado)
        Dim hija As OrdenCompraCab2 = ctrl.ObtenerMonitorOrdenCompra().Single(Function(o) o.Proveedor.Id = proveedor.Id)

        hija.Seleccionado = True
        ' Sending from the monitor moves selected ACTIVO orders to EMITIDA and stamps the send
        ' date.
        ctrl.ActualizarMonitorOrdenCompra(New List(Of OrdenCompraCab2) From {hija})
        Dim enviada As OrdenCompraCab2 = ctrl.ObtenerMonitorOrdenCompra().Single(Function(o) o.Id = hija.Id)
        Assert.Equal(EnumEstatus.EstadoOrdenCompra.EMITIDA, enviada.Estatus)
        Assert.NotEqual(String.Empty, enviada.Fechaenvio)

        ' Sending it again changes nothing: only saved orders are sent.
        enviada.Seleccionado = True
        ctrl.ActualizarMonitorOrdenCompra(New List(Of OrdenCompraCab2) From {enviada})
        ' An unchanged send date shows the second send skipped the order already emitted.
        Assert.Equal(enviada.Fechaenvio, ctrl.ObtenerMonitorOrdenCompra().Single(Function(o) o.Id = hija.Id).Fechaenvio)
    End Sub

    <Fact>
    Public Sub OrdenCompra3_DelSugeridoYAManoSeEditaGrabaYNoSeEliminaEnviada()
        Dim proveedor As Proveedor = NuevoProveedor()
        ' The first product carries a 50% discount, so its net cost is 6 × 0.5 = 3.
        Dim productos As List(Of InventarioProveedor2) = ProductosImportados(proveedor.Id, Fila(Unico("OMEPRAZOL "), 6D, 20, 50D),
                                                                             Fila(Unico("DICLOFENAC "), 3D, 8))
        Dim ctrl As New CtrlOrdenCompra3()
        Dim orden As New OrdenCompraCab3
        orden.Proveedor.Id = proveedor.Id
        ' CrearOrden returns the new id; reading the order back shows it is open and tied to the
        ' supplier.
        orden.Id = ctrl.CrearOrden(orden)
        orden = ctrl.ObtenerOrden(orden.Id)
        Assert.Equal(proveedor.Id, orden.Proveedor.Id)
        Assert.Equal(EnumEstatus.EstadoOrdenCompra.Abierta, orden.Estatus)

        orden.Falla = True
        orden.DiasSugerido = 7
        orden.PromedioDias = 30
        ' The suggestion writes a line for every product of the supplier, both of them here, each
        ' suggesting 1 for lack of stock.
        ctrl.ActualizarSugerido(orden)
        Dim detalle As List(Of OrdenCompraDet3) = ctrl.ObtenerDetalle(orden.Id)
        Assert.Equal(productos.Select(Function(p) p.ProductoID).OrderBy(Function(i) i), detalle.Select(Function(d) d.ProductoId).OrderBy(Function(i) i))
        Assert.All(detalle, Sub(d) Assert.Equal(1, d.Sugerido))
        Assert.Equal(3D, detalle.Single(Function(d) d.ProductoId = productos(0).ProductoID).CostoF)

        Dim primera As OrdenCompraDet3 = detalle.Single(Function(d) d.ProductoId = productos(0).ProductoID)
        primera.Cantidad = 9
        ' Each edit is stored at once by order id; no separate save of the detail is needed.
        ctrl.ActualizarProducto(orden.Id, primera)
        ctrl.EliminarProducto(detalle.Single(Function(d) d.ProductoId = productos(1).ProductoID))
        Dim linea As OrdenCompraDet3 = Assert.Single(ctrl.ObtenerDetalle(orden.Id))
        Assert.Equal(9, linea.Cantidad)

        productos(1).Pedido = 4
        ' The quantity added comes from the product's Pedido, here 4.
        ctrl.AgregarProductos(orden.Id, New List(Of InventarioProveedor2) From {productos(1)})
        Assert.Equal(4, ctrl.ObtenerDetalle(orden.Id).Single(Function(d) d.ProductoId = productos(1).ProductoID).Cantidad)

        ctrl.GrabarOrden(orden.Id, EnumEstatus.EstadoOrdenCompra.Enviada)
        Assert.Equal(EnumEstatus.EstadoOrdenCompra.Enviada, ctrl.ObtenerOrden(orden.Id).Estatus)
        ' Deleting is allowed only while the order is open; the failed delete leaves both lines in
        ' place.
        Dim ex As Exception = Assert.ThrowsAny(Of Exception)(Sub() ctrl.EliminarOrden(orden.Id))
        Assert.Contains("SOLO SE PUEDE ELIMINAR UNA ORDEN ABIERTA", ex.Message)
        Assert.Equal(2, ctrl.ObtenerDetalle(orden.Id).Count)
    End Sub

End Class
