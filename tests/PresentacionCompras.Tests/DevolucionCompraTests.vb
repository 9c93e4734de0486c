''' <summary>
''' The purchase return screen (frmDevolucionCompra): an entered invoice chosen from its catalogue, part
''' of a line returned from its lot to a location of a returns warehouse and processed, which moves
''' those units out of the stock they were received in.
''' </summary>
Public Class DevolucionCompraTests

    Public Sub New()
        IniciarSesion()
    End Sub

    ''' <summary>
    ''' A location of a new returns warehouse (a warehouse of the purchase returns kind), made as
    ''' the warehouses and locations screens make them.
    ''' </summary>
    Private Shared Function UbicacionDeDevoluciones(ByRef almacen As Integer) As Integer
        Dim nombre As String = Unico("DEVOLUCIONES ")
        Dim nuevo As New Almacen With {.Descripcion = nombre, .Estatus = EnumEstatus.Registro.Activo, .Edicion = EnumEstatus.Edicion.Nuevo,
                                       .Editable = True, .TipoAlmacen = EnumTipos.TipoAlmacen.DevolucionCompra}
        Responder(DialogResult.Yes, Sub() Assert.True(New CtrlAlmacen().GuardarListaAlmacenes(New List(Of Almacen) From {nuevo})))
        almacen = New CtrlAlmacen().ObtenerItems().Single(Function(a) a.Descripcion = nombre).Id
        Dim ubicacion As New Ubicacion With {.Descripcion = nombre, .Estatus = EnumEstatus.Registro.Activo, .Edicion = EnumEstatus.Edicion.Nuevo, .IdAlmacen = almacen}
        Responder(DialogResult.Yes, Sub() Assert.True(New CtrlUbicacion().GuardarListaUbicaciones(New List(Of Ubicacion) From {ubicacion})))
        Return New CtrlUbicacion().ObtenerItems().Single(Function(u) u.Descripcion = nombre).Id
    End Function

    <Fact>
    Public Sub frmDevolucionCompra_DevuelveParteDeUnaFacturaASuUbicacionDeDevoluciones()
        Dim proveedor As Proveedor = NuevoProveedor({"I.E Orden Compra"})
        Dim producto As InventarioProveedor2 = ProductosImportados(proveedor.Id, Fila(Unico("LOSARTAN "), 10D, 50)).Single()
        Dim compra As Integer = RecepcionMercanciaTests.Recibir(proveedor, RecepcionMercanciaTests.OrdenEnviada(proveedor, producto, 6),
                                                               Unico("L"), 6, RecepcionMercanciaTests.UbicacionInicial)
        Dim almacen As Integer
        Dim destino As Integer = UbicacionDeDevoluciones(almacen)

        Using frm As frmDevolucionCompra = Abrir(New frmDevolucionCompra)
            ' The catalogue of the invoices that can be returned lists the received one.
            Confirmando(Sub() Control(Of Button)(frm, "btnCatalogoFact").PerformClick(), Sub(catalogo) Elegir(catalogo, compra.ToString(), "Id"))
            Dim dgProductos As DataGridView = Control(Of DataGridView)(frm, "dgProductos")
            Assert.Equal(6, CInt(Assert.Single(dgProductos.Rows.Cast(Of DataGridViewRow)()).Cells("Column5").Value))
            EscribirYEnter(frm, dgProductos, 0, "Column6", 2)
            ' The lot it leaves from, and where it goes: the returns warehouse, then its location.
            Dim dgInventario As DataGridView = Control(Of DataGridView)(frm, "dgInventario")
            Dim fila As Integer = Assert.Single(dgInventario.Rows.Cast(Of DataGridViewRow)()).Index
            Editar(dgInventario, fila, "Column10", 2)
            Editar(dgInventario, fila, "Column11", almacen)
            Editar(dgInventario, fila, "Column18", destino)
            Dim mensajes As List(Of String) = Confirmando(Sub() Control(Of MenuDevoluciones)(frm, "MenuDevoluciones1").mstpItemProcesar.PerformClick())
            Assert.Contains(mensajes, Function(m) m.Contains("Información guardada con exito"))
            Cerrar(frm)
        End Using

        Assert.Equal(4, Existencia(producto.ProductoID, RecepcionMercanciaTests.UbicacionInicial))
        Assert.Equal(2, Existencia(producto.ProductoID, destino))
        Dim ctrl As New CtrlDevolucionCompra
        Dim devolucion As DevolucionCompraCab = Assert.Single(ctrl.ObtenerItems(proveedor.Descripcion, EnumBuscarPor.DevolucionCompra.Proveedor))
        Assert.Equal(2, Assert.Single(ctrl.ObtenerProductosDev(devolucion.NumeroDevolucion, compra)).CantidadDevolucion)
        ' The invoice's line shows the units returned.
        Assert.Equal(2, Assert.Single(ctrl.ObtenerProductosCompra(compra)).CantidadDevuelta)
    End Sub

End Class
