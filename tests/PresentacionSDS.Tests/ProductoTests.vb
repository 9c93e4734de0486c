''' <summary>
''' The product screens of the sales part: the price list (frmListaPrecio), the products' sale
''' priority (frmPriorizacionProducto) and the monitor of the web shop's orders
''' (frmMonitorPedidosWeb).
''' </summary>
Public Class ProductoTests

    Public Sub New()
        IniciarSesion()
    End Sub

    <Fact>
    Public Sub ListaPrecio_RecalculaElPrecioYLoGuarda()
        Dim producto As EntidadNegocio.MMS.Producto = NuevoProducto()
        Dim f As frmListaPrecio = Abrir(New frmListaPrecio())
        Assert.Empty(MensajesAlAbrir)
        Dim grid As DataGridView = Control(Of DataGridView)(f, "dgListaPrecio")
        ' The product's row in the price list is matched by Id.
        Dim fila As Integer = grid.Rows.Cast(Of DataGridViewRow)().Single(Function(r) CType(r.DataBoundItem, ListaPrecio).Id = producto.Id).Index

        ' Cost 6 at 40% profitability gives 10; the price is then typed and the profitability follows.
        Escribir(grid, fila, "colCosto", "6")
        Escribir(grid, fila, "colRentabilidad", "40")
        ' The asserted numbers fit profitability as a share of price: 6 / (1 − 0.40) = 10, and
        ' after the price is typed, (12 − 6) / 12 = 0.50, which is the 50 saved below.
        Assert.Equal(10D, CType(grid.Rows(fila).DataBoundItem, ListaPrecio).Precio)
        Escribir(grid, fila, "colPrecio", "12")
        Dim mensajes As List(Of String) = Responder(Sub() Guardar(f))

        Assert.Contains(mensajes, Function(m) m.Contains("Lista de Precios Actualizada"))
        ' Single makes sure the product has exactly one saved price entry.
        Dim guardado As ListaPrecio = New CtrlListaPrecio().ObtenerListaPrecioProducto(producto.Id).Single()
        Assert.Equal(12D, guardado.Precio)
        Assert.Equal(6D, guardado.Costo)
        Assert.Equal(50D, guardado.RentProducto)
        f.Dispose()
    End Sub

    <Fact>
    Public Sub PriorizacionProducto_CambiaLaPrioridadDelProducto()
        Dim producto As EntidadNegocio.MMS.Producto = NuevoProducto()
        Dim f As frmPriorizacionProducto = Abrir(New frmPriorizacionProducto())
        Dim grid As DataGridView = Control(Of DataGridView)(f, "dgPriorizacionProducto")

        Control(Of TextBox)(f, "txtBuscar").Text = producto.Descripcion
        ' Typing the description into txtBuscar filters the grid down to the new product's row
        ' alone.
        Assert.Equal(1, grid.Rows.Count)
        Escribir(grid, 0, "colPrioridad", "2")
        Dim mensajes As List(Of String) = Responder(Sub() Aceptar(f))

        Assert.Contains(mensajes, Function(m) m.Contains("guardada"))
        Assert.Equal(2, New CtrlPriorizacionProducto().ObtenerPriorizacionProductos().Single(Function(p) p.Codigo = producto.Id).Prioridad)
        f.Dispose()
    End Sub

    ''' <summary>
    ''' A priority below 1 typed in the context menu's box is refused at Enter, so saving keeps the
    ''' product's priority.
    ''' </summary>
    <Fact>
    Public Sub PriorizacionProducto_RechazaLaPrioridadMenorQueUnoDelMenu()
        Dim producto As EntidadNegocio.MMS.Producto = NuevoProducto()
        Dim antes As Integer = New CtrlPriorizacionProducto().ObtenerPriorizacionProductos().Single(Function(p) p.Codigo = producto.Id).Prioridad
        Dim f As frmPriorizacionProducto = Abrir(New frmPriorizacionProducto())
        ' Designer controls in VB are properties, non-public here, so the context menu item and
        ' its text box are reached by reflection on frmPriorizacionProducto.
        Dim miembro As Func(Of String, Object) = Function(n) GetType(frmPriorizacionProducto).GetProperty(n, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f)

        Control(Of TextBox)(f, "txtBuscar").Text = producto.Descripcion
        ' MarcarTodos marks the rows left after filtering, which is only this product's row.
        CType(miembro("MarcarTodosToolStripMenuItem"), ToolStripMenuItem).PerformClick()
        Dim prioridad As ToolStripTextBox = CType(miembro("tstPrioridad"), ToolStripTextBox)
        prioridad.Text = "-2"
        ' ChrW(13) is the Enter key handed to the box. The messages of this step alone are kept
        ' for the refusal check.
        Dim mensajes As List(Of String) = Responder(Sub() Caracter(prioridad.TextBox, ChrW(13)))
        ' Saving afterwards is what shows that the refused priority did not reach the product.
        Responder(Sub() Aceptar(f))

        Assert.Contains(mensajes, Function(m) m.Contains("entre 1 y 5"))
        Assert.Equal(antes, New CtrlPriorizacionProducto().ObtenerPriorizacionProductos().Single(Function(p) p.Codigo = producto.Id).Prioridad)
        f.Dispose()
    End Sub

    <Fact>
    Public Sub MonitorPedidosWeb_CambiaElEstatusDelPedido()
        Dim cliente As String = Unico("CLIENTE WEB ")
        ' A web order arrives from the web shop, which writes it straight into the database.
        Dim pedido As Integer = CInt(Fila("INSERT INTO PEDIDOWEB (VDESCRIPCION, NMONTO) VALUES (@p0, 25.5); " &
                                          "SELECT IPEDIDOWEB FROM PEDIDOWEB WHERE VDESCRIPCION = @p0", cliente)("IPEDIDOWEB"))
        Dim f As frmMonitorPedidosWeb = Abrir(New frmMonitorPedidosWeb())
        Dim grid As DataGridView = Control(Of DataGridView)(f, "dgMonitorPedidosWeb")
        Dim renglon As DataGridViewRow = grid.Rows.Cast(Of DataGridViewRow)().Single(Function(r) CType(r.DataBoundItem, PedidosWeb).NroPedidoWeb = pedido)
        Assert.Equal("PENDIENTE", renglon.Cells("colEstatus").Value)

        ' Making a cell of the order's row current selects which order btnCambiarEstatus changes.
        grid.CurrentCell = renglon.Cells("colCliente")
        ' FindStringExact gives the index of the item whose text is exactly "EN PROCESO", and that
        ' item is selected.
        Control(Of ComboBox)(f, "cmbNuevoEstatus").SelectedIndex = Control(Of ComboBox)(f, "cmbNuevoEstatus").FindStringExact("EN PROCESO")
        Dim mensajes As List(Of String) = Responder(Sub() Control(Of Button)(f, "btnCambiarEstatus").PerformClick())

        Assert.Empty(mensajes)
        ' The new status is checked in the database through the monitor query for today's dates.
        Assert.Equal("EN PROCESO", New CtrlPedidosWeb().ObtenerMonitorPedidosWeb(Date.Today, Date.Today, 0).Single(Function(p) p.NroPedidoWeb = pedido).VEstatus)
        ' The list shown is read again with the new status.
        Assert.Equal("EN PROCESO", grid.Rows.Cast(Of DataGridViewRow)().Single(Function(r) CType(r.DataBoundItem, PedidosWeb).NroPedidoWeb = pedido).Cells("colEstatus").Value)
        f.Dispose()
    End Sub

End Class
