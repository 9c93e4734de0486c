''' <summary>
''' The product card the main window's "Producto" button opens: a product created with its
''' supplier, found again through the product catalogue, given a behaviour and a price, and
''' deleted.
''' </summary>
Public Class FichaProductoTests

    Public Sub New()
        ' xUnit builds a new instance of the class for each Fact, so the session is started again
        ' before every test in this class.
        IniciarSesion()
    End Sub

    ''' <summary>
    ''' A supplier saved as the supplier screen saves one.
    ''' </summary>
    Friend Shared Function NuevoProveedor() As Proveedor
        ' Rif and name go through Unico because the supplier is later found in the card's supplier
        ' grid with Single, which throws if two rows share the name.
        Dim proveedor As New Proveedor With {.Rif = Unico("J"), .Descripcion = Unico("DROGUERIA "),
            .Direccion = "AV. PRINCIPAL", .descripcionCiudad = "CARACAS", .Estatus = EnumEstatus.Registro.Activo}
        ' Filled inside the lambda because Responder takes a Sub. The save runs while Responder
        ' answers Yes to the question it raises.
        Dim guardado As Boolean
        ' The supplier is saved with no behaviours, products, electronic exchanges, Excel formats
        ' or FTP entries, so only its own fields are stored.
        Responder(DialogResult.Yes, Sub() guardado = New CtrlProveedor().Guardar(proveedor, New List(Of Comportamiento), New List(Of Producto),
            New List(Of IntercambioElectronico), New List(Of FormatoExcelInventarioProveedor), New List(Of IntercambioFTP)))
        Assert.True(guardado)
        ' The same object is returned, and callers use only its Descripcion, which is the text the
        ' product card shows in its supplier grid.
        Return proveedor
    End Function

    ''' <summary>
    ''' Picks in the open product catalogue the product of that description, as the user searches
    ''' and accepts.
    ''' </summary>
    Friend Shared Sub ElegirProducto(ByVal catalogo As Form, ByVal descripcion As String)
        Dim txtBuscar As TextBox = Control(Of TextBox)(catalogo, "txtBuscar")
        Dim dg As DataGridView = Control(Of DataGridView)(catalogo, "dgCatalago")
        txtBuscar.Text = descripcion
        ' The search is started by sending a carriage return to the search box, as a user would
        ' press Enter, not by clicking a button.
        Caracter(txtBuscar, ChrW(13))
        ' Single fails the test if no row, or more than one row, carries the description, so
        ' callers pass descriptions made with Unico.
        Dim fila As DataGridViewRow = dg.Rows.Cast(Of DataGridViewRow)().Single(Function(r) CStr(r.Cells("Descripcion").Value) = descripcion)
        ' Both the current cell and the row selection are set, so the accepted row is the matched
        ' one whichever of the two the catalogue reads.
        dg.CurrentCell = fila.Cells("Descripcion")
        fila.Selected = True
        Control(Of Button)(catalogo, "btnAceptar").PerformClick()
    End Sub

    ''' <summary>
    ''' Gives the index of the one row whose cell in the given column reads as valor. As with
    ''' ElegirProducto, zero or several matches throw.
    ''' </summary>
    Private Shared Function Fila(ByVal dg As DataGridView, ByVal columna As String, ByVal valor As String) As Integer
        Return dg.Rows.Cast(Of DataGridViewRow)().Single(Function(r) CStr(r.Cells(columna).Value) = valor).Index
    End Function

    <Fact>
    Public Sub FrmFichaProducto_CreaElProductoConProveedorComportamientoYPrecio_LoEncuentraYLoElimina()
        Dim proveedor As Proveedor = NuevoProveedor()
        Dim descripcion As String = Unico("AMOXICILINA 500MG ")
        Dim barras As String = Guid.NewGuid().ToString("N").Substring(0, 13).ToUpper()
        Dim ctrl As New CtrlProducto
        ' Cerrar is called before End Using in each test, so the form is closed through the helper
        ' and then disposed.
        Using frm As FrmFichaProducto = Abrir(New FrmFichaProducto)
            Dim menu As MenuMaestro = Control(Of MenuMaestro)(frm, "MenuMaestro1")
            Dim tab As TabControl = Control(Of TabControl)(frm, "tabProducto")
            Dim dgProveedores As DataGridView = Control(Of DataGridView)(frm, "dgProveedores")
            ' The search click and the catalogue pick are kept as one Action, because the same
            ' product is looked up twice: once after saving and once before deleting.
            Dim buscar As Action = Sub() Confirmando(Sub() menu.mstpItemBuscar.PerformClick(), Sub(c) ElegirProducto(c, descripcion))

            ' New: the names typed, one supplier marked with its code for the product.
            Confirmando(Sub() menu.mstpItemNuevo.PerformClick())
            ' The barcode is 13 upper-case hex characters from a fresh Guid, so no other product
            ' shares it. It is read back after the search to prove the same record came back.
            Control(Of TextBox)(frm, "txtCodbarras").Text = barras
            Control(Of TextBox)(frm, "txtDescripcionl").Text = descripcion
            tab.SelectedTab = tab.TabPages("tpProveedores")
            ' Pending window messages run after the tab change, before the supplier grid's rows
            ' are read and edited.
            Application.DoEvents()
            Dim fProveedor As Integer = Fila(dgProveedores, "Column1", proveedor.Descripcion)
            Editar(dgProveedores, fProveedor, "ColProveedorAsociado", True)
            Editar(dgProveedores, fProveedor, "ColProductoAsociadoReferencia", "REF-77")
            ' Messages are trimmed before the exact comparison, so the padding around the text
            ' shown to the user does not matter.
            Assert.Contains("Guardar información: Información guardada con exito", Confirmando(Sub() menu.mstpItemGuardar.PerformClick()).Select(Function(m) m.Trim()))
            ' The id is read through the controller rather than from the form. Assert.Single also
            ' proves the save made exactly one product of that description.
            Dim id As Integer = Assert.Single(ctrl.ObtenerItemsLight(descripcion, EnumBuscarPor.Producto.Descripcion)).Id

            ' Found again through the catalogue, with its supplier.
            buscar()
            ' After the search the code box holds the id as text, which links the screen to the
            ' record saved above.
            Assert.Equal(CStr(id), Control(Of TextBox)(frm, "txtCodigo").Text)
            Assert.Equal(barras, Control(Of TextBox)(frm, "txtCodbarras").Text)
            tab.SelectedTab = tab.TabPages("tpProveedores")
            Application.DoEvents()
            ' The row index is looked up again because the search loads the grid afresh, and the
            ' earlier index need not still point at the same supplier.
            fProveedor = Fila(dgProveedores, "Column1", proveedor.Descripcion)
            Assert.True(CBool(dgProveedores.Rows(fProveedor).Cells("ColProveedorAsociado").Value))
            Assert.Equal("REF-77", dgProveedores.Rows(fProveedor).Cells("ColProductoAsociadoReferencia").Value)

            ' Modified: a behaviour set, and the price typed in the local price list.
            Confirmando(Sub() menu.mstpItemModificar.PerformClick())
            tab.SelectedTab = tab.TabPages("tpGenerales")
            Application.DoEvents()
            Dim dgComportamiento As DataGridView = Control(Of DataGridView)(frm, "dgComportamiento")
            ' Only the SENSIBLE behaviour row is ticked, so the check after saving shows that this
            ' change reached the database.
            Editar(dgComportamiento, Fila(dgComportamiento, "DataGridViewTextBoxColumn1", "SENSIBLE"), "DataGridViewCheckBoxColumn1", True)
            Dim dgListaPrecio As DataGridView = Control(Of DataGridView)(frm, "dgListaPrecio")
            ' A new product has exactly one row in its local price list, so row 0 is the one whose
            ' price is typed.
            Assert.Equal(1, dgListaPrecio.Rows.Count)
            Editar(dgListaPrecio, 0, "ColPrecioF", "125")
            Confirmando(Sub() menu.mstpItemGuardar.PerformClick())
            ' Behaviour, list price and supplier link are all read back through controllers, so
            ' each is checked as stored and not as the screen shows it.
            Assert.True(ctrl.ObtenerComportamientos(id).Single(Function(c) c.Descripcion = "SENSIBLE").Valor)
            Assert.Equal(125D, New CtrlLote().ObtenerPrecioLista(id).Precio)
            Assert.True(ctrl.ObtenerProveedoresAsociados(id).Single(Function(p) p.Descripcion = proveedor.Descripcion).ProveedorAsociado)

            ' Deleted once confirmed: no longer found.
            buscar()
            ' The product was loaded by buscar just before, so the delete acts on it and not on an
            ' empty screen.
            Assert.Contains("Eliminar información: Información eliminada con exito", Confirmando(Sub() menu.mstpItemEliminar.PerformClick()).Select(Function(m) m.Trim()))
            ' A product that is no longer stored comes back from ObtenerItemFull with Id 0, which
            ' is what this assertion expects.
            Assert.Equal(0, ctrl.ObtenerItemFull(id).Id)
            Assert.Empty(ctrl.ObtenerItemsLight(descripcion, EnumBuscarPor.Producto.Descripcion))
            Cerrar(frm)
        End Using
    End Sub

    <Fact>
    Public Sub FrmFichaProducto_ElPrecioTecleadoConTabSeGuarda()
        Dim descripcion As String = Unico("IBUPROFENO 400MG ")
        ' CrearProducto with 50 leaves a list price of 50, so the value checked at the end can
        ' only come from the typed 80.
        Dim id As Integer = CrearProducto(descripcion, 50D)
        Using frm As FrmFichaProducto = Abrir(New FrmFichaProducto)
            Dim menu As MenuMaestro = Control(Of MenuMaestro)(frm, "MenuMaestro1")
            Confirmando(Sub() menu.mstpItemBuscar.PerformClick(), Sub(c) ElegirProducto(c, descripcion))
            Confirmando(Sub() menu.mstpItemModificar.PerformClick())
            Dim dg As DataGridView = Control(Of DataGridView)(frm, "dgListaPrecio")
            ' The price typed in its cell and left with Tab, as the grid gets it from its editor.
            dg.CurrentCell = dg.Rows(0).Cells("ColPrecioF")
            ' Text is set in the editing control, not in the cell's Value. The new price then
            ' reaches the grid only when the edit is committed.
            dg.BeginEdit(True)
            dg.EditingControl.Text = "80"
            ' The cell is marked dirty so the grid treats the editor's text as a pending change to
            ' commit.
            dg.NotifyCurrentCellDirty(True)
            ' ProcessDialogKey is protected, so it is called through reflection. Handing it Tab
            ' makes the grid commit the edit and move on, as the key would on the keyboard.
            GetType(DataGridView).GetMethod("ProcessDialogKey", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(dg, New Object() {Keys.Tab})
            Application.DoEvents()

            Confirmando(Sub() menu.mstpItemGuardar.PerformClick())
            ' The stored list price goes from 50 to 80, showing that the Tab commit reached the
            ' price list that Guardar saves.
            Assert.Equal(80D, New CtrlLote().ObtenerPrecioLista(id).Precio)
            Cerrar(frm)
        End Using
    End Sub

    ''' <summary>
    ''' A product picked in the catalogue but deleted at another station before it is read: the
    ''' product on screen stays, so it is modified and saved as itself and its price history opens.
    ''' </summary>
    <Fact>
    Public Sub FrmFichaProducto_BuscarUnProductoYaEliminadoConservaElMostrado()
        Dim descripcion As String = Unico("CETIRIZINA 10MG ")
        Dim id As Integer = CrearProducto(descripcion, 50D)
        Dim otro As String = Unico("RANITIDINA 150MG ")
        ' The second product is given no price, since it only has to be chosen in the catalogue
        ' and then deleted.
        Dim idOtro As Integer = CrearProducto(otro)
        Dim ctrl As New CtrlProducto
        Using frm As FrmFichaProducto = Abrir(New FrmFichaProducto)
            Dim menu As MenuMaestro = Control(Of MenuMaestro)(frm, "MenuMaestro1")
            Confirmando(Sub() menu.mstpItemBuscar.PerformClick(), Sub(c) ElegirProducto(c, descripcion))
            Dim eliminar As Action(Of Form) =
                Sub(c)
                    ' The delete is hooked to the catalogue's FormClosed, so it runs after the
                    ' pick is accepted and before the card reads the picked product.
                    AddHandler c.FormClosed, Sub() Assert.True(ctrl.Eliminar(ctrl.ObtenerItemFull(idOtro), ctrl.ObtenerComportamientos(idOtro), New List(Of Proveedor)))
                    ElegirProducto(c, otro)
                End Sub
            ' The card must refuse the missing product with this message, while the first product
            ' stays on screen.
            Assert.Contains(Confirmando(Sub() menu.mstpItemBuscar.PerformClick(), eliminar), Function(m) m.Contains("Debe buscar el producto original"))
            Assert.Equal(CStr(id), Control(Of TextBox)(frm, "txtCodigo").Text)

            ' Starting at -1 makes the assertion below fail if the history dialog never opens and
            ' the handler never runs.
            Dim filas As Integer = -1
            ' The menu item is fetched with Campo, not Control, because a ToolStripMenuItem is not
            ' a Control.
            Confirmando(Sub() Campo(Of ToolStripMenuItem)(frm, "VerHistóricoListaDePrecioToolStripMenuItem").PerformClick(),
                Sub(h)
                    filas = Control(Of DataGridView)(h, "dgHistoricoListaPrecio").Rows.Count
                    ' The history window is closed inside the handler so that the click which
                    ' opened it can return.
                    h.Close()
                End Sub)
            ' CrearProducto stored a price of 50 for this product, so its history holds at least
            ' one row.
            Assert.True(filas > 0)
            Confirmando(Sub() menu.mstpItemModificar.PerformClick())
            Assert.Contains("Guardar información: Información guardada con exito", Confirmando(Sub() menu.mstpItemGuardar.PerformClick()).Select(Function(m) m.Trim()))
            ' The stored description is unchanged, so the save wrote the product on screen and not
            ' the one deleted elsewhere.
            Assert.Equal(descripcion, ctrl.ObtenerItemFull(id).Descripcion)
            Cerrar(frm)
        End Using
    End Sub

End Class
