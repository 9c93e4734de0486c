''' <summary>
''' The purchase return screen (frmDevolucionCompra): an entered invoice chosen from its catalogue, part
''' of a taxed line returned from its lot to the location of the returns warehouse and processed,
''' which moves those units out of the stock they were received in.
''' </summary>
Public Class DevolucionCompraTests

    ''' <summary>
    ''' The returns warehouse and its location every installation has.
    ''' </summary>
    Private Const AlmacenDevoluciones As Integer = 2
    Private Const UbicacionDevoluciones As Integer = 2

    Public Sub New()
        IniciarSesion()
    End Sub

    ''' <summary>
    ''' Picks the item with that Id in a grid's combo cell through its editing combo, as a click
    ''' on its list does.
    ''' </summary>
    Private Shared Sub ElegirEnCombo(ByVal dg As DataGridView, ByVal fila As Integer, ByVal columna As String, ByVal id As Integer)
        dg.CurrentCell = dg.Rows(fila).Cells(columna)
        dg.BeginEdit(True)
        Dim combo As ComboBox = CType(dg.EditingControl, ComboBox)
        combo.SelectedIndex = combo.Items.Cast(Of Object)().ToList().FindIndex(Function(i) CInt(CallByName(i, "Id", CallType.Get)) = id)
        Assert.Equal(id, CInt(CallByName(combo.SelectedItem, "Id", CallType.Get)))
        dg.EndEdit()
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Loads the saved return numero from the returns' catalogue, searched by its number.
    ''' </summary>
    Private Shared Sub Cargar(ByVal frm As frmDevolucionCompra, ByVal numero As Integer)
        Confirmando(Sub() Control(Of Button)(frm, "btnCatalogoDev").PerformClick(),
                    Sub(catalogo)
                        Dim buscarPor As ComboBox = Control(Of ComboBox)(catalogo, "cboBuscarPor")
                        buscarPor.SelectedIndex = buscarPor.FindStringExact("NumeroDevolucion")
                        Elegir(catalogo, numero.ToString(), "NumeroDevolucion")
                    End Sub)
    End Sub

    <Fact>
    Public Sub frmDevolucionCompra_DevuelveParteDeUnaFacturaASuUbicacionDeDevoluciones()
        Dim proveedor As Proveedor = NuevoProveedor({"I.E Orden Compra"})
        Dim producto As InventarioProveedor2 = ProductosImportados(proveedor.Id, Fila(Unico("LOSARTAN "), 10D, 50)).Single()
        ' Its sale price, which the purchase line and the return carry to a stock adjustment.
        Assert.True(New CtrlProducto().GuardarListaPrecio(New List(Of ListaPrecio) From {New ListaPrecio With {.Id = producto.ProductoID, .Costo = 10D, .Precio = 12D}}))
        ' An earlier lot of the product, listed before the one the return takes.
        RecepcionMercanciaTests.Recibir(proveedor, RecepcionMercanciaTests.OrdenEnviada(proveedor, producto, 6), Unico("L"), 6, RecepcionMercanciaTests.UbicacionInicial, 16D)
        Dim lote As String = Unico("L")
        Dim compra As Integer = RecepcionMercanciaTests.Recibir(proveedor, RecepcionMercanciaTests.OrdenEnviada(proveedor, producto, 6),
                                                               lote, 6, RecepcionMercanciaTests.UbicacionInicial, 16D)

        Using frm As frmDevolucionCompra = Abrir(New frmDevolucionCompra)
            ' The catalogue of the invoices that can be returned lists the received one.
            Confirmando(Sub() Control(Of Button)(frm, "btnCatalogoFact").PerformClick(), Sub(catalogo) Elegir(catalogo, compra.ToString(), "Id"))
            Dim dgProductos As DataGridView = Control(Of DataGridView)(frm, "dgProductos")
            Assert.Equal(6, CInt(Assert.Single(dgProductos.Rows.Cast(Of DataGridViewRow)()).Cells("Column5").Value))
            Assert.Equal(16D, CDec(dgProductos.Rows(0).Cells("Column16").Value))
            ' The line starts with the purchase return reason every installation has.
            Assert.Equal("PRODUCTO VENCIDO", CStr(dgProductos.Rows(0).Cells("Motivo").FormattedValue))
            EscribirYEnter(frm, dgProductos, 0, "Column6", 2)
            ' Two units at 10.00 with 16 % VAT.
            Assert.Equal("3.20", Control(Of Label)(frm, "lblImpuesto").Text)
            ' The lot it leaves from, and where it goes: the returns warehouse, then its location.
            Dim dgInventario As DataGridView = Control(Of DataGridView)(frm, "dgInventario")
            Dim fila As Integer = dgInventario.Rows.Cast(Of DataGridViewRow)().Single(Function(r) CStr(r.Cells("Column13").Value) = lote).Index
            Editar(dgInventario, fila, "Column10", 2)
            ElegirEnCombo(dgInventario, fila, "Column11", AlmacenDevoluciones)
            ElegirEnCombo(dgInventario, fila, "Column18", UbicacionDevoluciones)
            Dim mensajes As List(Of String) = Confirmando(Sub() Control(Of MenuDevoluciones)(frm, "MenuDevoluciones1").mstpItemProcesar.PerformClick())
            Assert.Contains(mensajes, Function(m) m.Contains("Información guardada con exito"))
            Cerrar(frm)
        End Using

        Assert.Equal(10, Existencia(producto.ProductoID, RecepcionMercanciaTests.UbicacionInicial))
        Assert.Equal(2, Existencia(producto.ProductoID, UbicacionDevoluciones))
        Dim ctrl As New CtrlDevolucionCompra
        Dim devolucion As DevolucionCompraCab = Assert.Single(ctrl.ObtenerItems(proveedor.Descripcion, EnumBuscarPor.DevolucionCompra.Proveedor))
        Assert.Equal(3.2D, devolucion.MontoImpuesto)
        Assert.Equal(2, Assert.Single(ctrl.ObtenerProductosDev(devolucion.NumeroDevolucion, compra)).CantidadDevolucion)
        ' The invoice's line shows the units returned.
        Assert.Equal(2, Assert.Single(ctrl.ObtenerProductosCompra(compra)).CantidadDevuelta)

        ' As the screen saved it, the return is loaded again from its catalogue, with its note date and its line, still editable.
        Using frm As frmDevolucionCompra = Abrir(New frmDevolucionCompra)
            Cargar(frm, devolucion.NumeroDevolucion)
            Assert.Equal(devolucion.FechaNota.Date, Control(Of DateTimePicker)(frm, "dtpFechaNota").Value.Date)
            Assert.Equal(2, CInt(Assert.Single(Control(Of DataGridView)(frm, "dgProductos").Rows.Cast(Of DataGridViewRow)()).Cells("Column6").Value))
            Assert.True(Control(Of DataGridView)(frm, "dgProductos").Enabled)
            ' Three typed and Enter: the total shown is the sum of its parts, 30.00 + 4.80.
            Dim dgProductos As DataGridView = Control(Of DataGridView)(frm, "dgProductos")
            EscribirYEnter(frm, dgProductos, 0, "Column6", 3)
            Assert.Equal("34.80", Control(Of Label)(frm, "lblTotalDev").Text)
            ' Then one typed and F10 pressed in the cell, the key going through the message loop as
            ' the keyboard's does: the return is saved with one, and the stock adjustment window
            ' opens with the unit that leaves the returns location, saved there with a motive.
            dgProductos.Focus()
            dgProductos.CurrentCell = dgProductos.Rows(0).Cells("Column6")
            dgProductos.BeginEdit(True)
            dgProductos.EditingControl.Text = "1"
            Dim f10 As Message = Message.Create(dgProductos.EditingControl.Handle, &H100, New IntPtr(Keys.F10), IntPtr.Zero)
            Confirmando(Sub() dgProductos.EditingControl.PreProcessMessage(f10),
                        Sub(ajuste)
                            Dim dg As DataGridView = Control(Of DataGridView)(ajuste, "dgInventario")
                            Assert.Equal(1, CInt(Assert.Single(dg.Rows.Cast(Of DataGridViewRow)()).Cells("colCantidad").Value))
                            Assert.Equal(lote, CStr(dg.Rows(0).Cells("colLote").Value))
                            Editar(dg, 0, "celMotivo", 2)
                            Control(Of MenuMaestro)(ajuste, "MenuMaestro1").mstpItemGuardar.PerformClick()
                            ajuste.Close()
                        End Sub)
            Cerrar(frm)
        End Using
        Dim editada As DevolucionCompraCab = Assert.Single(ctrl.ObtenerItems(proveedor.Descripcion, EnumBuscarPor.DevolucionCompra.Proveedor))
        Assert.Equal(1.6D, editada.MontoImpuesto)
        Assert.Equal(11.6D, editada.Total)
        Assert.Equal(1, New CtrlInventario().ObtenerInventario(producto.ProductoID, 0, 0, UbicacionDevoluciones).Where(Function(i) i.Lote.Codigo = lote).Sum(Function(i) i.Cantidad))
    End Sub

    ''' <summary>
    ''' Begins a return of the purchase from the invoice button and saves its units, from the line's
    ''' lot to the returns location, as a first return is saved: no stock adjustment window opens.
    ''' </summary>
    Private Shared Sub Devolver(ByVal frm As frmDevolucionCompra, ByVal compra As Integer, ByVal unidades As Integer)
        Confirmando(Sub() Control(Of Button)(frm, "btnCatalogoFact").PerformClick(), Sub(catalogo) Elegir(catalogo, compra.ToString(), "Id"))
        EscribirYEnter(frm, Control(Of DataGridView)(frm, "dgProductos"), 0, "Column6", unidades)
        Dim dgInventario As DataGridView = Control(Of DataGridView)(frm, "dgInventario")
        Editar(dgInventario, 0, "Column10", unidades)
        ElegirEnCombo(dgInventario, 0, "Column11", AlmacenDevoluciones)
        ElegirEnCombo(dgInventario, 0, "Column18", UbicacionDevoluciones)
        Assert.Contains(Confirmando(Sub() Control(Of MenuDevoluciones)(frm, "MenuDevoluciones1").mstpItemProcesar.PerformClick(),
                                    Sub(ajuste) Assert.Fail("Ajuste de inventario abierto")), Function(m) m.Contains("Información guardada con exito"))
    End Sub

    <Fact>
    Public Sub frmDevolucionCompra_UnaDevolucionNuevaTrasUnaCargadaEsOtra()
        Dim proveedor As Proveedor = NuevoProveedor({"I.E Orden Compra"})
        Dim productos As List(Of InventarioProveedor2) = ProductosImportados(proveedor.Id, Fila(Unico("LOSARTAN "), 10D, 50), Fila(Unico("ATENOLOL "), 10D, 50))
        Dim compras As Integer() = productos.Select(Function(p) RecepcionMercanciaTests.Recibir(proveedor, RecepcionMercanciaTests.OrdenEnviada(proveedor, p, 6),
                                                                                                 Unico("L"), 6, RecepcionMercanciaTests.UbicacionInicial)).ToArray()
        Dim ctrl As New CtrlDevolucionCompra
        ' In one opening: a return saved, loaded from its catalogue and saved again, then a return of the other purchase.
        Using frm As frmDevolucionCompra = Abrir(New frmDevolucionCompra)
            Devolver(frm, compras(0), 2)
            Dim primera As DevolucionCompraCab = Assert.Single(ctrl.ObtenerItems(proveedor.Descripcion, EnumBuscarPor.DevolucionCompra.Proveedor))
            Cargar(frm, primera.NumeroDevolucion)
            Confirmando(Sub() Control(Of MenuDevoluciones)(frm, "MenuDevoluciones1").mstpItemProcesar.PerformClick())
            Devolver(frm, compras(1), 3)
            Cerrar(frm)
        End Using

        ' Both stored, each with its purchase and its own line, and the second moved its units.
        Dim devoluciones As List(Of DevolucionCompraCab) = ctrl.ObtenerItems(proveedor.Descripcion, EnumBuscarPor.DevolucionCompra.Proveedor)
        For Each i As Integer In {0, 1}
            Dim linea As DevolucionCompraDet = Assert.Single(ctrl.ObtenerProductosDev(Assert.Single(devoluciones, Function(d) d.Id = compras(i)).NumeroDevolucion, compras(i)))
            Assert.Equal({productos(i).ProductoID, 2 + i}, {linea.Producto.Id, linea.CantidadDevolucion})
            Assert.Equal(2 + i, Existencia(productos(i).ProductoID, UbicacionDevoluciones))
            Assert.Equal(4 - i, Existencia(productos(i).ProductoID, RecepcionMercanciaTests.UbicacionInicial))
        Next
    End Sub

    ''' <summary>
    ''' A processed return loaded again and saved as Eliminado: its stock adjustment takes the
    ''' returned units back out of the returns location.
    ''' </summary>
    <Fact>
    Public Sub frmDevolucionCompra_EliminadaSacaLasUnidadesDeLaUbicacionDeDevoluciones()
        Dim proveedor As Proveedor = NuevoProveedor({"I.E Orden Compra"})
        Dim producto As InventarioProveedor2 = ProductosImportados(proveedor.Id, Fila(Unico("ENALAPRIL "), 10D, 50)).Single()
        Assert.True(New CtrlProducto().GuardarListaPrecio(New List(Of ListaPrecio) From {New ListaPrecio With {.Id = producto.ProductoID, .Costo = 10D, .Precio = 12D}}))
        Dim compra As Integer = RecepcionMercanciaTests.Recibir(proveedor, RecepcionMercanciaTests.OrdenEnviada(proveedor, producto, 6),
                                                               Unico("L"), 6, RecepcionMercanciaTests.UbicacionInicial)
        Using frm As frmDevolucionCompra = Abrir(New frmDevolucionCompra)
            Devolver(frm, compra, 2)
            Assert.Equal(2, Existencia(producto.ProductoID, UbicacionDevoluciones))
            Cargar(frm, New CtrlDevolucionCompra().ObtenerItems(proveedor.Descripcion, EnumBuscarPor.DevolucionCompra.Proveedor).Single().NumeroDevolucion)
            Control(Of ComboBox)(frm, "cmbStatus").SelectedValue = CInt(EnumEstatus.EstadoDevolucion.Eliminado)
            Confirmando(Sub() Control(Of MenuDevoluciones)(frm, "MenuDevoluciones1").mstpItemProcesar.PerformClick(),
                        Sub(ajuste)
                            Editar(Control(Of DataGridView)(ajuste, "dgInventario"), 0, "celMotivo", 2)
                            Control(Of MenuMaestro)(ajuste, "MenuMaestro1").mstpItemGuardar.PerformClick()
                            ajuste.Close()
                        End Sub)
            Cerrar(frm)
        End Using
        Assert.Equal(0, Existencia(producto.ProductoID, UbicacionDevoluciones))
    End Sub

End Class
