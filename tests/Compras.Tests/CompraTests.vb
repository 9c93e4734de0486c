' Exercises the purchase cycle against the program's database, from a sent order through
' reception, save and return. OrdenEnviada builds a third-generation order for one supplier
' product, and Recepcion turns it into a purchase with one line, one lot and a filled invoice
' header. The tests save that header and check the stock through Existencia, with the initial
' location as the starting point. UbicacionDeDevoluciones makes a fresh destination for returned
' units. The constructor sets the acting user first, because the controllers run under
' Configuracion.Usuario.
Imports EntidadNegocio.CMS
Imports EntidadNegocio.General
Imports EntidadNegocio.MMS
Imports LogicaNegocio.MMS
Imports Xunit

''' <summary>
''' Goods received from an order through CtrlCompra and returned through CtrlDevolucionCompra,
''' with the stock they move.
''' </summary>
Public Class CompraTests

    ''' <summary>
    ''' The location every installation has (warehouse and location "NO DEFINIDO").
    ''' </summary>
    Private Const UbicacionInicial As Integer = 1

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test runs with user code 1 already set.
    ''' </summary>
    Public Sub New()
        Configuracion.Usuario = New EntidadNegocio.RALBETO.Usuario With {.Codigo = 1}
    End Sub

    ''' <summary>
    ''' An order of the supplier for the product, sent, as the third generation screen makes it.
    ''' </summary>
    Private Shared Function OrdenEnviada(ByVal producto As InventarioProveedor2, ByVal unidades As Integer) As Integer
        ' The order is created empty, filled and then sent; the purchase's CrearDetalleSegunOrden
        ' reads it only after it is sent.
        Dim ctrl As New CtrlOrdenCompra3()
        Dim orden As New OrdenCompraCab3
        orden.Proveedor.Id = producto.ProveedorID
        Dim id As Integer = ctrl.CrearOrden(orden)
        ' This writes the quantity into the caller's product object, so a later call with the same
        ' object overwrites it (the duplicate-invoice test relies on passing a new count).
        producto.Pedido = unidades
        ctrl.AgregarProductos(id, New List(Of InventarioProveedor2) From {producto})
        ctrl.GrabarOrden(id, EnumEstatus.EstadoOrdenCompra.Enviada)
        Return id
    End Function

    ''' <summary>
    ''' A purchase received from the order with its line at a 10% discount and 16% tax, and the
    ''' units received in one lot at the location given.
    ''' </summary>
    Private Shared Function Recepcion(ByVal idProveedor As Integer, ByVal idOrden As Integer, ByVal lote As String,
                                      ByVal unidadesLote As Integer) As CompraCab
        ' Only the supplier is needed to open the purchase; its lines come from the order in the
        ' next step.
        Dim ctrl As New CtrlCompra()
        Dim idCompra As Integer = ctrl.CrearCompra(idProveedor)
        Assert.True(ctrl.CrearDetalleSegunOrden(idCompra, idOrden))
        Dim linea As CompraDet = Assert.Single(ctrl.ObtenerDetalleCompra(idCompra))
        linea.Descuento = 10
        linea.porcentajeIVA = 16
        ctrl.ActualizarDetalleCompra(linea)
        ' The line is read back after the update so that Subtotal and MontoAlicuota hold the
        ' values the controller recalculated with the discount and tax, not the stale ones.
        linea = Assert.Single(ctrl.ObtenerDetalleCompra(idCompra))
        ' Id 0 makes a new lot, tied to the purchase line and placed in the initial location; a
        ' lot quantity below the received quantity lets a test trigger the lot-sum check.
        ctrl.ActualizarLote(New Lote With {.Id = 0, .compradet = linea, .UbicacionId = UbicacionInicial, .Codigo = lote,
                                           .FechaExpira = "31/12/2029", .Cantidad = unidadesLote})
        Dim compra As CompraCab = ctrl.ObtenerCompra(idCompra)
        ' Invoice and control numbers are unique on each call, so the duplicate-invoice rule
        ' rejects only the case the test sets up on purpose.
        compra.NumeroFactura = Unico("F")
        compra.NumeroControl = Unico("C")
        compra.FechaFactura = Date.Today
        compra.FechaVencimiento = Date.Today.AddDays(30)
        ' The header totals are copied from the single line; with cost 10, discount 10% and 6
        ' units: subtotal 54, tax 8.64, total 62.64.
        compra.SubtotalGravado = linea.Subtotal
        compra.MontoImpuesto = linea.MontoAlicuota
        compra.Total = linea.Subtotal + linea.MontoAlicuota
        Return compra
    End Function

    <Fact>
    Public Sub Guardar_LaCompraDeUnaOrdenConSuLoteEntraAlInventario()
        ' With 75% IVA withholding, the retention later expected is 75% of 8.64, which is 6.48.
        Dim proveedor As Proveedor = NuevoProveedor(retencionIva:=75)
        Dim producto As InventarioProveedor2 = ProductosImportados(proveedor.Id, Fila(Unico("ATORVASTATINA "), 10D, 100)).Single()
        Dim idOrden As Integer = OrdenEnviada(producto, 6)
        Dim ctrl As New CtrlCompra()

        Dim compra As CompraCab = Recepcion(proveedor.Id, idOrden, Unico("L"), 6)
        Dim linea As CompraDet = Assert.Single(ctrl.ObtenerDetalleCompra(compra.Id))
        Assert.Equal(6, linea.CantidadOrden)
        Assert.Equal(6, linea.CantidadRecibida)
        Assert.Equal(10D, linea.CostoBruto)
        ' Net cost is gross cost less the 10% discount: 10 − 1 = 9; 9 × 6 = 54, and 16% of 54 =
        ' 8.64.
        Assert.Equal(9D, linea.CostoNeto)
        Assert.Equal(54D, linea.Subtotal)
        Assert.Equal(8.64D, linea.MontoAlicuota)
        Assert.Equal(6, ctrl.ObtenerLotes(linea.Id).Sum(Function(l) l.Cantidad))

        ' Guardar returns a validation message, and an empty string means the purchase was
        ' accepted and closed.
        Assert.Equal(String.Empty, ctrl.Guardar(True, compra))

        ' Stock enters only on a successful save, into the location the lot named.
        Assert.Equal(6, Existencia(producto.ProductoID, UbicacionInicial))
        Dim guardada As CompraCab = ctrl.ObtenerCompra(compra.Id)
        Assert.Equal(EnumEstatus.EstadoCompra.Cerrada, guardada.EstatusCompra)
        Assert.Equal(62.64D, guardada.Total)
        ' All 6 ordered units were received, so the order moves to fully received.
        Assert.Equal(EnumEstatus.EstadoOrdenCompra.IngresadaTotal, New CtrlOrdenCompra3().ObtenerOrden(idOrden).Estatus)
        Dim retencion As CompraCab = Assert.Single(ctrl.ObtenerMonitorCompraRetencion(Date.Today, Date.Today, proveedor.Id, True, "IVA"))
        Assert.Equal(6.48D, retencion.MontoRetenido)
        ' A date search with no date lists every purchase.
        Assert.Contains(ctrl.ObtenerItems(String.Empty, EnumBuscarPor.Compra.Fecha), Function(c) c.Id = compra.Id)

        ' The same invoice of the supplier cannot come in twice.
        Dim otra As CompraCab = Recepcion(proveedor.Id, OrdenEnviada(producto, 1), Unico("L"), 1)
        ' The new purchase comes from a separate order but reuses the first invoice number for the
        ' same supplier.
        otra.NumeroFactura = compra.NumeroFactura
        Assert.Equal("LA FACTURA YA FUE REGISTRADA PARA ESTE PROVEEDOR", ctrl.Guardar(True, otra))
    End Sub

    <Fact>
    Public Sub Guardar_SinFacturaOConLotesIncompletosNoEntraAlInventario()
        Dim proveedor As Proveedor = NuevoProveedor()
        Dim producto As InventarioProveedor2 = ProductosImportados(proveedor.Id, Fila(Unico("METFORMINA "), 5D, 40)).Single()
        Dim ctrl As New CtrlCompra()
        ' Four units are ordered but the lot holds only 3, so the lots fall short of the quantity
        ' received.
        Dim compra As CompraCab = Recepcion(proveedor.Id, OrdenEnviada(producto, 4), Unico("L"), 3)

        Dim sinFactura As String = compra.NumeroFactura
        compra.NumeroFactura = String.Empty
        ' The invoice check runs before the lot check, since both faults are present here and the
        ' invoice message wins.
        Assert.Equal("DEBE INDICAR EL NUMERO DE FACTURA", ctrl.Guardar(True, compra))
        compra.NumeroFactura = sinFactura
        Assert.Equal("LOS LOTES DEL PRODUCTO " & producto.ProductoDescripcion & " NO SUMAN LA CANTIDAD RECIBIDA", ctrl.Guardar(True, compra))

        ' A rejected save neither moves stock nor closes the purchase.
        Assert.Equal(0, Existencia(producto.ProductoID, UbicacionInicial))
        Assert.Equal(EnumEstatus.EstadoCompra.Recepcion, ctrl.ObtenerCompra(compra.Id).EstatusCompra)
    End Sub

    <Fact>
    Public Sub RecalcularCompraDet_UnCostoEnDolaresSigueLaTasaDeLaFactura()
        Dim proveedor As Proveedor = NuevoProveedor()
        Dim producto As InventarioProveedor2 = ProductosImportados(proveedor.Id, Fila(Unico("ENALAPRIL "), 12D, 10)).Single()
        Dim ctrl As New CtrlCompra()
        Dim compra As CompraCab = Recepcion(proveedor.Id, OrdenEnviada(producto, 2), Unico("L"), 2)
        ' Saving with False stores the header, including the rate, without closing the purchase
        ' (status stays Recepcion).
        compra.TasaFactura = 40
        ctrl.Guardar(False, compra)
        Dim linea As CompraDet = Assert.Single(ctrl.ObtenerDetalleCompra(compra.Id))
        linea.CostoBruto = 2
        linea.CostoDolar = True
        ctrl.ActualizarDetalleCompra(linea)
        ' A dollar cost is converted at the invoice rate: 2 × 40 = 80.
        Assert.Equal(80D, Assert.Single(ctrl.ObtenerDetalleCompra(compra.Id)).CostoBruto)

        compra.TasaFactura = 50
        ctrl.Guardar(False, compra)
        ' Recalculation reapplies the rate saved on the header: 2 × 50 = 100 gross, and after the
        ' 10% discount, 90 net; the dollar cost 2 is kept in CostoBrutoD.
        ctrl.RecalcularCompraDet(compra.Id)

        linea = Assert.Single(ctrl.ObtenerDetalleCompra(compra.Id))
        Assert.Equal(2D, linea.CostoBrutoD)
        Assert.Equal(100D, linea.CostoBruto)
        Assert.Equal(90D, linea.CostoNeto)
        Assert.Equal(EnumEstatus.EstadoCompra.Recepcion, ctrl.ObtenerCompra(compra.Id).EstatusCompra)
    End Sub

    <Fact>
    Public Sub Guardar_LaDevolucionDeUnaFacturaSacaDelInventarioLoDevuelto()
        Dim proveedor As Proveedor = NuevoProveedor()
        Dim producto As InventarioProveedor2 = ProductosImportados(proveedor.Id, Fila(Unico("LOSARTAN "), 10D, 50)).Single()
        Dim codigoLote As String = Unico("L")
        Dim compra As CompraCab = Recepcion(proveedor.Id, OrdenEnviada(producto, 6), codigoLote, 6)
        ' The purchase must be saved and closed before its products can be returned.
        Assert.Equal(String.Empty, New CtrlCompra().Guardar(True, compra))
        Dim destino As Integer = UbicacionDeDevoluciones()
        Dim ctrl As New CtrlDevolucionCompra()

        Dim linea As DevolucionCompraDet = Assert.Single(ctrl.ObtenerProductosCompra(compra.Id))
        Assert.Equal(6, linea.CantidadRecibida)
        ' The return line lists the stock of the purchased product per lot and location; the lot
        ' received is picked by its code.
        Dim origen As Inventario = linea.Inventarios.Single(Function(i) i.Lote.Codigo = codigoLote)
        Assert.Equal(6, origen.Ubicacion.Cantidad)
        ' Both the per-lot quantity to take out and the line's return quantity are set to 2, and
        ' the destination receives them.
        origen.CantASacar = 2
        origen.UbicacionDestinoId = destino
        linea.CantidadDevolucion = 2
        ' The return header carries the purchase's Id; the return gets its own NumeroDevolucion
        ' when it is saved.
        Dim devolucion As New DevolucionCompraCab With {.Id = compra.Id, .FechaNota = Date.Now,
                                                        .EstatusDev = EnumEstatus.EstadoDevolucion.Registrado,
                                                        .DetalleDevolucion = New List(Of DevolucionCompraDet) From {linea}}

        Assert.True(ctrl.Guardar(devolucion))

        ' 2 of the 6 units leave the initial location (6 − 2 = 4) and land in the destination
        ' location.
        Assert.Equal(4, Existencia(producto.ProductoID, UbicacionInicial))
        Assert.Equal(2, Existencia(producto.ProductoID, destino))
        Dim guardada As DevolucionCompraCab = Assert.Single(ctrl.ObtenerItems(proveedor.Descripcion, EnumBuscarPor.DevolucionCompra.Proveedor))
        Assert.Equal(compra.Id, guardada.Id)
        Dim devuelta As DevolucionCompraDet = Assert.Single(ctrl.ObtenerProductosDev(guardada.NumeroDevolucion, compra.Id))
        Assert.Equal(2, devuelta.CantidadDevolucion)
        Assert.Equal(2, devuelta.CantidadDevuelta)
        ' The stored return keeps the amount taken from the initial location on that location's
        ' entry.
        Assert.Equal(2, devuelta.Inventarios.Single(Function(i) i.Ubicacion.Id = UbicacionInicial).CantASacar)
    End Sub

    <Fact>
    Public Sub Guardar_NoSeDevuelveMasDeLoRecibidoNiSinDestino()
        Dim proveedor As Proveedor = NuevoProveedor()
        Dim producto As InventarioProveedor2 = ProductosImportados(proveedor.Id, Fila(Unico("PREDNISONA "), 4D, 20)).Single()
        Dim codigoLote As String = Unico("L")
        Dim compra As CompraCab = Recepcion(proveedor.Id, OrdenEnviada(producto, 3), codigoLote, 3)
        Assert.Equal(String.Empty, New CtrlCompra().Guardar(True, compra))
        Dim ctrl As New CtrlDevolucionCompra()
        Dim linea As DevolucionCompraDet = Assert.Single(ctrl.ObtenerProductosCompra(compra.Id))
        Dim origen As Inventario = linea.Inventarios.Single(Function(i) i.Lote.Codigo = codigoLote)
        linea.CantidadDevolucion = 3
        origen.CantASacar = 3
        Dim devolucion As New DevolucionCompraCab With {.Id = compra.Id, .FechaNota = Date.Now,
                                                        .DetalleDevolucion = New List(Of DevolucionCompraDet) From {linea}}

        ' The lot has no destination location set, so the save throws.
        Assert.Throws(Of Exception)(Sub() ctrl.Guardar(devolucion))

        origen.UbicacionDestinoId = UbicacionDeDevoluciones()
        ' With a destination set, returning 4 of the 3 received is refused with a message about
        ' exceeding the received quantity.
        linea.CantidadDevolucion = 4
        origen.CantASacar = 4
        Dim ex As Exception = Assert.ThrowsAny(Of Exception)(Sub() ctrl.Guardar(devolucion))
        Assert.Contains("SUPERA LA RECIBIDA", ex.Message)
        ' Neither failed attempt moved stock: all 3 units remain in the initial location.
        Assert.Equal(3, Existencia(producto.ProductoID, UbicacionInicial))
    End Sub

    ''' <summary>
    ''' A location the returned units go to, made as the locations screen makes it.
    ''' </summary>
    Private Shared Function UbicacionDeDevoluciones() As Integer
        Dim ctrl As New CtrlUbicacion()
        Dim nombre As String = Unico("DEVOLUCIONES ")
        Dim ubicacion As New Ubicacion With {.Id = 0, .Descripcion = nombre, .Estatus = EnumEstatus.Registro.Activo,
                                             .Edicion = EnumEstatus.Edicion.Nuevo}
        ' Warehouse 1 holds the new location; the save raises confirmation boxes, which
        ' ConfirmandoMensajes answers.
        ubicacion.IdAlmacen = 1
        ConfirmandoMensajes(Sub() ctrl.GuardarListaUbicaciones(New List(Of Ubicacion) From {ubicacion}))
        ' The save returns no id, so the new location is found again by its unique name.
        Return ctrl.ObtenerItems().Single(Function(u) u.Descripcion = nombre).Id
    End Function

End Class
