''' <summary>
''' The purchase order screen of the second generation (frmOrdenCompra2): a new order among the
''' suppliers ticked in its grid, filled from the suggestion, a line's units changed in the grid
''' and the order sent, which leaves one order per supplier for the monitor.
''' </summary>
Public Class OrdenCompra2Tests

    ''' <summary>
    ''' xUnit builds a new instance for each test, so the session is started again before every one
    ''' of them.
    ''' </summary>
    Public Sub New()
        IniciarSesion()
    End Sub

    ''' <summary>
    ''' Returns the index of the one row whose cell in the named column reads the given text. Single
    ''' throws when no row or more than one row matches, so a test fails here if its product or
    ''' supplier is missing or listed twice.
    ''' </summary>
    Private Shared Function FilaDe(ByVal dg As DataGridView, ByVal columna As String, ByVal texto As String) As Integer
        Return dg.Rows.Cast(Of DataGridViewRow)().Single(Function(r) CStr(r.Cells(columna).Value) = texto).Index
    End Function

    <Fact>
    Public Sub frmOrdenCompra2_SugeridaParaElProveedorTildadoSeEditaYSeEnvia()
        ' The supplier is given the behaviour frmOrdenCompra2 lists for orders. Its product is
        ' imported next so the suggestion has something to bring.
        Dim proveedor As Proveedor = NuevoProveedor({"I.E Orden Compra"})
        Dim producto As String = Unico("CETIRIZINA ")
        ProductosImportados(proveedor.Id, Fila(producto, 8D, 30))
        ' Using disposes the form even when an assertion inside the block fails.
        Using frm As frmOrdenCompra2 = Abrir(New frmOrdenCompra2)
            Confirmando(Sub() Control(Of MenuMaestro)(frm, "MenuMaestro1").mstpItemNuevo.PerformClick())
            ' A new order opens its suppliers, Insert/Supr and its tool strip.
            Assert.True(Control(Of DataGridView)(frm, "dgProveedores").Enabled)
            Assert.True(Campo(Of ToolStripButton)(frm, "TSBtnSugerir").Enabled)
            ' Only this test's supplier stays ticked.
            Confirmando(Sub() Campo(Of ToolStripMenuItem)(frm, "DesmarcarTodosToolStripMenuProveedorItem").PerformClick())
            Dim dgProveedores As DataGridView = Control(Of DataGridView)(frm, "dgProveedores")
            ' It is ticked after everything was unticked, so the suggestion and the saved orders
            ' touch only this supplier.
            ProveedorTests.Marcar(dgProveedores, FilaDe(dgProveedores, "colDesProd", proveedor.Descripcion), "conSeleccionado")
            Confirmando(Sub() Campo(Of ToolStripButton)(frm, "TSBtnSugerir").PerformClick(),
                Sub(sugerir)
                    ' This asks for failures with a 30-day average and 7 suggested days. The
                    ' assertion below expects it to bring one unit of the product.
                    Control(Of RadioButton)(sugerir, "rbtnFallas").Checked = True
                    Control(Of TextBox)(sugerir, "txtPromdioDias").Text = "30"
                    Control(Of TextBox)(sugerir, "txtDiasSugerido").Text = "7"
                    Control(Of MenuAceptarCancelar)(sugerir, "MenuAceptarCancelar1").mstpItemAceptar.PerformClick()
                End Sub)
            Dim dg As DataGridView = Control(Of DataGridView)(frm, "dgProductos")
            Dim fila As Integer = FilaDe(dg, "Column7", producto)
            Assert.Equal(1, CInt(dg.Rows(fila).Cells("colCantidadOC").Value))
            ' Changing the cell to 6 must update the order total at once: 48.00 is 6 units at the
            ' 8 passed to Fila.
            Editar(dg, fila, "colCantidadOC", 6)
            Assert.Equal("48.00", Control(Of TextBox)(frm, "TxtMonto").Text)
            Dim mensajes As List(Of String) = Confirmando(Sub() Control(Of MenuMaestro)(frm, "MenuMaestro1").mstpItemGuardar.PerformClick())
            Assert.Contains(mensajes, Function(m) m.Contains("Información guardada con exito"))
            Cerrar(frm)
        End Using

        ' Single checks that saving left exactly one order in the monitor for this supplier.
        Dim hija As OrdenCompraCab2 = New CtrlOrdenCompra2().ObtenerMonitorOrdenCompra().Single(Function(o) o.Proveedor.Id = proveedor.Id)
        Assert.Equal(EnumEstatus.EstadoOrdenCompra.ACTIVO, hija.Estatus)
        ' The monitor detail holds a single line with the edited 6 units, not the suggested 1.
        Assert.Equal(6, Assert.Single(New CtrlOrdenCompra3().ObtenerDetalleMonitor(hija.Id)).Cantidad)
    End Sub

    <Fact>
    Public Sub frmOrdenCompra2_InsertaDelCatalogoProductosDeLosProveedoresTildados()
        ' Each of the two suppliers gets its own product, so each saved order can be checked to
        ' hold only its supplier's line.
        Dim proveedores As Proveedor() = {NuevoProveedor({"I.E Orden Compra"}), NuevoProveedor({"I.E Orden Compra"})}
        Dim productos As String() = {Unico("IBUPROFENO "), Unico("OMEPRAZOL ")}
        ProductosImportados(proveedores(0).Id, Fila(productos(0), 5D, 30))
        ProductosImportados(proveedores(1).Id, Fila(productos(1), 7D, 30))
        Using frm As frmOrdenCompra2 = Abrir(New frmOrdenCompra2)
            Confirmando(Sub() Control(Of MenuMaestro)(frm, "MenuMaestro1").mstpItemNuevo.PerformClick())
            Confirmando(Sub() Campo(Of ToolStripMenuItem)(frm, "DesmarcarTodosToolStripMenuProveedorItem").PerformClick())
            Dim dgProveedores As DataGridView = Control(Of DataGridView)(frm, "dgProveedores")
            For Each proveedor As Proveedor In proveedores
                ProveedorTests.Marcar(dgProveedores, FilaDe(dgProveedores, "colDesProd", proveedor.Descripcion), "conSeleccionado")
            Next
            ' Insert opens the catalogue of the ticked suppliers' products; each pick becomes a line.
            For Each producto As String In productos
                ' Insert is pressed once per product, and each time that product is picked from
                ' the catalogue dialog.
                Confirmando(Sub() Control(Of MenuInsertarSuprimir)(frm, "MenuInsertarSuprimir1").mstpItemInsert.PerformClick(),
                            Sub(catalogo) Elegir(catalogo, producto))
            Next
            Dim dg As DataGridView = Control(Of DataGridView)(frm, "dgProductos")
            ' Both lists are sorted before they are compared, since the grid's row order is not
            ' what is checked.
            Assert.Equal(productos.OrderBy(Function(p) p), dg.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells("Column7").Value)).OrderBy(Function(p) p))
            Dim mensajes As List(Of String) = Confirmando(Sub() Control(Of MenuMaestro)(frm, "MenuMaestro1").mstpItemGuardar.PerformClick())
            Assert.Contains(mensajes, Function(m) m.Contains("Información guardada con exito"))
            Cerrar(frm)
        End Using
        Dim ordenes As List(Of OrdenCompraCab2) = New CtrlOrdenCompra2().ObtenerMonitorOrdenCompra()
        For Each proveedor As Proveedor In proveedores
            ' Each supplier's order has exactly one detail line, the product imported for it.
            Assert.Single(New CtrlOrdenCompra3().ObtenerDetalleMonitor(ordenes.Single(Function(o) o.Proveedor.Id = proveedor.Id).Id))
        Next
    End Sub

    ''' <summary>
    ''' Sugerir opens its dialog with the suggested days the screen shows (7, from the last
    ''' suggestion), not with zero.
    ''' </summary>
    <Fact>
    Public Sub frmOrdenCompra2_SugerirAbreConLosDiasSugeridosDeLaPantalla()
        Dim proveedor As Proveedor = NuevoProveedor({"I.E Orden Compra"})
        ProductosImportados(proveedor.Id, Fila(Unico("LORATADINA "), 8D, 30))
        Using frm As frmOrdenCompra2 = Abrir(New frmOrdenCompra2)
            Confirmando(Sub() Control(Of MenuMaestro)(frm, "MenuMaestro1").mstpItemNuevo.PerformClick())
            Confirmando(Sub() Campo(Of ToolStripMenuItem)(frm, "DesmarcarTodosToolStripMenuProveedorItem").PerformClick())
            Dim dgProveedores As DataGridView = Control(Of DataGridView)(frm, "dgProveedores")
            ProveedorTests.Marcar(dgProveedores, FilaDe(dgProveedores, "colDesProd", proveedor.Descripcion), "conSeleccionado")
            Dim dias As New List(Of String)
            ' The dialog opens twice: it is accepted with 7 and then with 5, and each opening
            ' first records the days it shows.
            For Each valor As String In {"7", "5"}
                Confirmando(Sub() Campo(Of ToolStripButton)(frm, "TSBtnSugerir").PerformClick(),
                    Sub(sugerir)
                        dias.Add(Control(Of TextBox)(sugerir, "txtDiasSugerido").Text)
                        Control(Of RadioButton)(sugerir, "rbtnFallas").Checked = True
                        Control(Of TextBox)(sugerir, "txtPromdioDias").Text = "30"
                        Control(Of TextBox)(sugerir, "txtDiasSugerido").Text = valor
                        Control(Of MenuAceptarCancelar)(sugerir, "MenuAceptarCancelar1").mstpItemAceptar.PerformClick()
                    End Sub)
            Next
            ' The second opening must show the 7 accepted the first time. The first reading in
            ' dias is not checked.
            Assert.Equal("7", dias(1))
            Cerrar(frm)
        End Using
    End Sub

End Class
