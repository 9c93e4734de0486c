''' <summary>
''' The stock adjustment screen and the dialogs it opens: a line made for a new lot and accepted, a
''' line made without a lot, a line moved to another location, and a pack split into its retail
''' units, here and on the retail split screen.
''' </summary>
Public Class InventarioTests

    Public Sub New()
        ' A new instance is built for each Fact, so every test starts its own session.
        IniciarSesion()
    End Sub

    ''' <summary>
    ''' Picks in the stock catalogue the row of that product at that location, as the user searches
    ''' and accepts.
    ''' </summary>
    Private Shared Sub ElegirInventario(ByVal catalogo As Form, ByVal descripcion As String, ByVal ubicacion As String)
        Control(Of TextBox)(catalogo, "txtBuscar").Text = descripcion
        ' Unlike the product catalogue, this one searches with its Buscar button.
        Control(Of Button)(catalogo, "btnBuscar").PerformClick()
        Dim dg As DataGridView = Control(Of DataGridView)(catalogo, "dgCatalogo")
        ' The row is chosen by location name, because the same product can have stock rows at
        ' several locations. Locations from CrearUbicacion have unique names, so Single matches
        ' once.
        Dim fila As DataGridViewRow = dg.Rows.Cast(Of DataGridViewRow)().Single(Function(r) CStr(r.Cells("Ubicacion").Value) = ubicacion)
        dg.CurrentCell = fila.Cells("Producto")
        Control(Of Button)(catalogo, "btnAceptar").PerformClick()
    End Sub

    Private Shared Sub Aceptar(ByVal dialogo As Form)
        ' Dialogs here are accepted through their MenuAceptarCancelar menu, so every dialog
        ' handler ends the same way.
        Control(Of MenuAceptarCancelar)(dialogo, "MenuAceptarCancelar1").mstpItemAceptar.PerformClick()
    End Sub

    Private Shared Function Nuevo() As frmAjusteInventario
        Dim frm As frmAjusteInventario = Abrir(New frmAjusteInventario)
        ' The screen is put in new-document mode before it is returned, so lines can be added at
        ' once. The caller owns the form and disposes it with Using.
        Control(Of MenuMaestro)(frm, "MenuMaestro1").mstpItemNuevo.PerformClick()
        Return frm
    End Function

    Private Shared Sub Guardar(ByVal frm As frmAjusteInventario)
        Dim mensajes As List(Of String) = Confirmando(Sub() Control(Of MenuMaestro)(frm, "MenuMaestro1").mstpItemGuardar.PerformClick())
        ' A substring match is used, so any prefix or padding around the success text does not
        ' matter.
        Assert.Contains(mensajes, Function(m) m.Contains("Información guardada con exito"))
    End Sub

    <Fact>
    Public Sub frmAjusteInventario_LineaDeUnLoteNuevoSeAceptaYQuedaEnExistencia()
        Dim descripcion As String = Unico("CLARITROMICINA 250MG ")
        Dim id As Integer = CrearProducto(descripcion, 100D)
        Dim ubicacion As Ubicacion = CrearUbicacion()
        ' The lot code goes through Unico, so the lot made in the dialog is the only one with that
        ' code in the product's lot list.
        Dim lote As String = Unico("LT")
        Using frm As frmAjusteInventario = Nuevo()
            ' The stock dialog: the product from the catalogue, a new lot, the location and units.
            Confirmando(Sub() Campo(Of ToolStripMenuItem)(frm, "CrearInventarioToolStripMenuItem").PerformClick(),
                Sub(dialogo)
                    ' One handler receives every dialog the flow opens and acts by type name. The
                    ' stock dialog's btnBuscar opens the product catalogue, and btnLote opens the
                    ' lot dialog. Each of them is handled before the stock dialog goes on to its
                    ' combos.
                    Select Case dialogo.GetType().Name
                        Case "frmDatosInventario"
                            Control(Of Button)(dialogo, "btnBuscar").PerformClick()
                            Control(Of Button)(dialogo, "btnLote").PerformClick()
                            Dim cmbLote As ComboBox = Control(Of ComboBox)(dialogo, "cmbLote")
                            ' The lot created through frmDatosLote must already be in the combo at
                            ' this point. Single fails otherwise.
                            cmbLote.SelectedItem = cmbLote.Items.Cast(Of Lote)().Single(Function(l) l.Codigo = lote)
                            Control(Of ComboBox)(dialogo, "cmbUbicacion").SelectedValue = ubicacion.Id
                            Control(Of TextBox)(dialogo, "txtCantidad").Text = "10"
                            Aceptar(dialogo)
                        Case "frmCatalagoPlus"
                            FichaProductoTests.ElegirProducto(dialogo, descripcion)
                        Case "frmDatosLote"
                            Control(Of TextBox)(dialogo, "txtLote").Text = lote
                            ' The expiry text uses a year two years after the current one, so the
                            ' lot is never expired whenever the test runs.
                            Control(Of TextBox)(dialogo, "txtFechaExpiracion").Text = "12" & (Date.Today.Year + 2)
                            Aceptar(dialogo)
                    End Select
                End Sub)
            Dim dg As DataGridView = Control(Of DataGridView)(frm, "dgInventario")
            ' Accepting the dialog adds exactly one line to the adjustment grid, carrying the new
            ' lot and an adjustment of 10.
            Dim fila As DataGridViewRow = Assert.Single(dg.Rows.Cast(Of DataGridViewRow)())
            Assert.Equal(lote, fila.Cells("colLote").Value)
            Assert.Equal(10, fila.Cells("celAjuste").Value)
            ' The motive is set on the line before saving. CrearExistencia uses the same motive id
            ' 2.
            Editar(dg, 0, "celMotivo", 2)
            Guardar(frm)
            Cerrar(frm)
        End Using
        ' The units are read back through the stock controller at that location only, so other
        ' stock of the product cannot affect the count.
        Dim existencia As Inventario = Assert.Single(New CtrlInventario().ObtenerInventario(id, 0, 0, ubicacion.Id))
        Assert.Equal(10, existencia.Cantidad)
        ' The lot looked up by its code confirms that the lot typed in the dialog was stored with
        ' the product.
        Assert.Equal(lote, New CtrlProducto().ObtenerProductoLote(id, lote).Codigo)
    End Sub

    ''' <summary>
    ''' A product without lots: the line accepted with no lot chosen gets a lot of its own, with no
    ''' expiry, and its units are stored under it.
    ''' </summary>
    <Fact>
    Public Sub frmAjusteInventario_LineaSinLoteQuedaEnUnLoteSinVencimiento()
        Dim descripcion As String = Unico("IBUPROFENO 400MG ")
        Dim id As Integer = CrearProducto(descripcion, 80D)
        Dim ubicacion As Ubicacion = CrearUbicacion()
        Using frm As frmAjusteInventario = Nuevo()
            Confirmando(Sub() Campo(Of ToolStripMenuItem)(frm, "CrearInventarioToolStripMenuItem").PerformClick(),
                Sub(dialogo)
                    Select Case dialogo.GetType().Name
                        Case "frmDatosInventario"
                            Control(Of Button)(dialogo, "btnBuscar").PerformClick()
                            ' No lot button is pressed. The line goes out with no lot, and the
                            ' assertions below check which lot receives the units.
                            Control(Of ComboBox)(dialogo, "cmbUbicacion").SelectedValue = ubicacion.Id
                            Control(Of TextBox)(dialogo, "txtCantidad").Text = "7"
                            Aceptar(dialogo)
                        Case "frmCatalagoPlus"
                            FichaProductoTests.ElegirProducto(dialogo, descripcion)
                    End Select
                End Sub)
            Editar(Control(Of DataGridView)(frm, "dgInventario"), 0, "celMotivo", 2)
            Guardar(frm)
            Cerrar(frm)
        End Using
        ' Exactly one stock row at the new location, holding the 7 units typed.
        Dim existencia As Inventario = Assert.Single(New CtrlInventario().ObtenerInventario(id, 0, 0, ubicacion.Id))
        Assert.Equal(7, existencia.Cantidad)
        Assert.Equal(New CtrlProducto().ObtenerProductoLote(id, "").Id, existencia.Lote.Id)
    End Sub

    <Fact>
    Public Sub frmAjusteInventario_LineaMovidaPasaSusUnidadesAOtraUbicacion()
        Dim descripcion As String = Unico("LORATADINA 10MG ")
        Dim id As Integer = CrearProducto(descripcion, 50D)
        Dim origen As Ubicacion = CrearUbicacion()
        Dim destino As Ubicacion = CrearUbicacion()
        ' 10 units start at the origin, so the 4 moved should leave 6 there.
        CrearExistencia(id, origen, 10)
        ' Motivo makes sure a motive named MOVILIZACION exists before the screen opens.
        Motivo("MOVILIZACION")
        Using frm As frmAjusteInventario = Nuevo()
            ' Insertar opens the stock catalogue, and the origin row of the product is picked from
            ' it as the grid's first line.
            Confirmando(Sub() Control(Of MenuInsertarSuprimir)(frm, "MenuInsertarSuprimir1").mstpItemInsert.PerformClick(),
                        Sub(catalogo) ElegirInventario(catalogo, descripcion, origen.Descripcion))
            Confirmando(Sub() Campo(Of ToolStripMenuItem)(frm, "MoverAToolStripMenuItem").PerformClick(),
                Sub(mover)
                    ' The dialog receives the destination and the number of units to move from the
                    ' selected line.
                    Control(Of ComboBox)(mover, "cmbUbicacion").SelectedValue = destino.Id
                    Control(Of TextBox)(mover, "txtCantidad").Text = "4"
                    Aceptar(mover)
                End Sub)
            ' The move adds a second line, so the grid holds the original line and the moved one.
            Assert.Equal(2, Control(Of DataGridView)(frm, "dgInventario").Rows.Count)
            Guardar(frm)
            Cerrar(frm)
        End Using
        ' 10 at the origin minus the 4 moved gives 6, and the destination ends with exactly 4.
        Assert.Equal(6, Existencia(id, origen.Id))
        Assert.Equal(4, Existencia(id, destino.Id))
    End Sub

    ''' <summary>
    ''' A pack of 12 linked to its retail unit: splitting 2 of its 5 packs leaves 3 packs and 24
    ''' units of the same lot.
    ''' </summary>
    <Fact>
    Public Sub frmAjusteInventario_DetallarPasaLosEmpaquesASusUnidades()
        Dim descripcion As String = Unico("ACETAMINOFEN CAJA X 12 ")
        Dim idCaja As Integer = CrearProducto(descripcion, 120D)
        ' The retail unit is created with IUnidadDetallado 12 and no price, so one pack splits
        ' into 12 units.
        Dim idUnidad As Integer = CrearProducto(Unico("ACETAMINOFEN TABLETA "), 0D, 12)
        ' The pack is linked to its retail unit directly through the data layer rather than
        ' through the product card.
        Assert.True(New Dato.MMS.AdProducto().GuardarProductoDetallado(New Producto With {.Id = idCaja,
            .ProductoDetal = New Producto With {.Id = idUnidad, .Edicion = EnumEstatus.Edicion.Nuevo}}))
        Dim ubicacion As Ubicacion = CrearUbicacion()
        ' The pack starts with 5 at the location, and the lot id is kept to check that the units
        ' stay in the same lot.
        Dim idLote As Integer = CrearExistencia(idCaja, ubicacion, 5)
        ' Motivo makes sure a motive named DETALLADO exists before the screen opens.
        Motivo("DETALLADO")
        Using frm As frmAjusteInventario = Nuevo()
            Confirmando(Sub() Control(Of MenuInsertarSuprimir)(frm, "MenuInsertarSuprimir1").mstpItemInsert.PerformClick(),
                        Sub(catalogo) ElegirInventario(catalogo, descripcion, ubicacion.Descripcion))
            Confirmando(Sub() Campo(Of ToolStripMenuItem)(frm, "DetallarToolStripMenuItem").PerformClick(),
                Sub(detallar)
                    Control(Of ComboBox)(detallar, "cmbUbicacion").SelectedValue = ubicacion.Id
                    ' 2 of the 5 packs are split at the same location.
                    Control(Of TextBox)(detallar, "txtCantidad").Text = "2"
                    Aceptar(detallar)
                End Sub)
            ' The split adds a line for the retail units beside the pack's line, so the grid has
            ' two rows.
            Assert.Equal(2, Control(Of DataGridView)(frm, "dgInventario").Rows.Count)
            Guardar(frm)
            Cerrar(frm)
        End Using
        ' 5 packs minus the 2 split leaves 3. The units are 2 × 12 = 24, held under the pack's
        ' lot.
        Assert.Equal(3, Existencia(idCaja, ubicacion.Id))
        Dim unidades As Inventario = Assert.Single(New CtrlInventario().ObtenerInventario(idUnidad, 0, 0, ubicacion.Id))
        Assert.Equal(24, unidades.Cantidad)
        Assert.Equal(idLote, unidades.Lote.Id)
    End Sub

    ''' <summary>
    ''' A pack saved on the product card with a retail detail of 12 units is offered by the retail
    ''' split screen; 9 of its 5 packs, typed and left by a click, are refused; 2 typed then and
    ''' saved with F10 leave 3 packs and 24 units.
    ''' </summary>
    <Fact>
    Public Sub frmAjusteDetalleProducto_EmpaqueDeLaFichaSeDetallaEnSusUnidades()
        Dim descripcion As String = Unico("IBUPROFENO CAJA X 12 ")
        Dim unidad As String = Unico("IBUPROFENO TABLETA ")
        Using ficha As FrmFichaProducto = Abrir(New FrmFichaProducto)
            Dim menu As MenuMaestro = Control(Of MenuMaestro)(ficha, "MenuMaestro1")
            Confirmando(Sub() menu.mstpItemNuevo.PerformClick())
            Control(Of TextBox)(ficha, "txtDescripcionl").Text = descripcion
            Control(Of TextBox)(ficha, "txtDescProdDetallado").Text = unidad
            Control(Of NumericUpDown)(ficha, "nudUnidadDetallado").Value = 12
            ' One save on the card stores both the pack and its retail unit; both are found by
            ' description just below.
            Assert.Contains(Confirmando(Sub() menu.mstpItemGuardar.PerformClick()), Function(m) m.Contains("Información guardada con exito"))
            Cerrar(ficha)
        End Using
        Dim ctrl As New CtrlProducto
        Dim idCaja As Integer = Assert.Single(ctrl.ObtenerItemsLight(descripcion, EnumBuscarPor.Producto.Descripcion)).Id
        Dim idUnidad As Integer = Assert.Single(ctrl.ObtenerItemsLight(unidad, EnumBuscarPor.Producto.Descripcion)).Id
        Dim ubicacion As Ubicacion = CrearUbicacion()
        ' The pack is given 5 at the location, so 9 packs exceed the stock and 2 do not.
        CrearExistencia(idCaja, ubicacion, 5)
        ' A motive of the screen's own list (the adjustment motives among the attributes).
        Dim idMotivo As Integer = New CtrlAjusteInventario().ObtenerMotivos().First().Id
        Using frm As frmAjusteDetalleProducto = Abrir(New frmAjusteDetalleProducto)
            Confirmando(Sub() Control(Of MenuInsertarSuprimir)(frm, "MenuInsertarSuprimir1").mstpItemInsert.PerformClick(),
                        Sub(catalogo) FichaProductoTests.ElegirProducto(catalogo, descripcion))
            Dim dg As DataGridView = Control(Of DataGridView)(frm, "dgInventario")
            Dim fila As DataGridViewRow = Assert.Single(dg.Rows.Cast(Of DataGridViewRow)())
            ' After the pack is picked, its single line names the retail unit in Column2, showing
            ' that the card's link was stored.
            Assert.Equal(unidad, fila.Cells("Column2").Value)
            Editar(dg, 0, "celUbicacionD", ubicacion.Id)
            Editar(dg, 0, "celMotivo", idMotivo)
            ' Nine packs typed in "Cantidad a Detallar" and Lote clicked: refused. Two typed then and
            ' F10 pressed in the cell, without Enter, the key going through the message loop as the
            ' keyboard's does.
            dg.Focus()
            dg.CurrentCell = fila.Cells("Column3")
            dg.BeginEdit(True)
            dg.EditingControl.Text = "9"
            ' Moving the current cell to Column4 commits the 9. The refusal mentioning "Excede" is
            ' answered with OK through Responder.
            Assert.Contains(Responder(DialogResult.OK, Sub() dg.CurrentCell = fila.Cells("Column4")), Function(m) m.Contains("Excede"))
            Application.DoEvents()
            ' After the refusal the editor is still open on Column3, so the corrected amount is
            ' typed into the same editor.
            dg.EditingControl.Text = "2"
            ' &H100 is the Windows key-down message, built here for the F10 key and aimed at the
            ' editing control's handle.
            Dim f10 As Message = Message.Create(dg.EditingControl.Handle, &H100, New IntPtr(Keys.F10), IntPtr.Zero)
            ' PreProcessMessage sends the key through the control's keyboard preprocessing. F10
            ' can then reach the screen's save without Enter committing the cell first, and
            ' Confirmando answers the save's questions.
            Confirmando(Sub() dg.EditingControl.PreProcessMessage(f10))
            Cerrar(frm)
        End Using
        ' 5 − 2 = 3 packs remain, and 2 × 12 = 24 units appear, read through the stock controller.
        Assert.Equal(3, Existencia(idCaja, ubicacion.Id))
        Assert.Equal(24, Existencia(idUnidad, ubicacion.Id))
    End Sub

    ''' <summary>
    ''' A die-cut lot whose cost (80) is above its price (50), both of two digits, is refused and
    ''' not stored.
    ''' </summary>
    <Fact>
    Public Sub frmDatosLote_TroqueladoConCostoMayorQueElPrecioSeRechaza()
        Dim id As Integer = CrearProducto(Unico("ACETAMINOFEN 500MG "), 40D)
        Dim lote As String = Unico("LT")
        ' The lot dialog opens alone with a new empty lot, no existing lots, a product name and
        ' the id of a product priced at 40.
        Using frm As frmDatosLote = Abrir(New frmDatosLote(New Lote, New List(Of Lote), "ACETAMINOFEN", id))
            Control(Of TextBox)(frm, "txtLote").Text = lote
            Control(Of TextBox)(frm, "txtFechaExpiracion").Text = "12" & (Date.Today.Year + 2)
            ' Price and cost are checked against each other here only because the lot is marked as
            ' die-cut.
            Control(Of CheckBox)(frm, "chkTroquelado").Checked = True
            Control(Of TextBox)(frm, "txtPrecio").Text = "50"
            Control(Of TextBox)(frm, "txtCosto").Text = "80"
            ' Accepting with cost 80 above price 50 raises this refusal, which Responder answers
            ' with OK.
            Assert.Contains(Responder(DialogResult.OK, Sub() Aceptar(frm)), Function(m) m.Contains("El costo debe ser menor al precio"))
            ' A lot that was never stored is looked up with Id 0, so the refusal stopped the save.
            Assert.Equal(0, New CtrlProducto().ObtenerProductoLote(id, lote).Id)
            ' The form is closed directly here, unlike the other tests, which use Cerrar.
            frm.Close()
        End Using
    End Sub

End Class
