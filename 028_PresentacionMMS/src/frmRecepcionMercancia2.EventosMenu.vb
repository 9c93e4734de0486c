' Event handlers for a goods-receipt form. The form loads a purchase header through a catalog
' search, adds lines from a purchase order or from a single product, and edits lines and their
' lots in two grids, dgDetalle and dgInventario. Each change goes through a new CtrlCompra. When
' the call reports success, the form reloads the header, lines, totals or lots through its Obtener
' and Mostrar helpers, always fetching before displaying. The handlers that add or remove lines or
' lots stop early when _compra is completed or voided, and three of them also when it is
' automatic. The row and cell fields record grid positions so the key handlers can move focus
' between the grids and back.
Imports LogicaNegocio.General.UtilidadLogica
Imports EntidadNegocio.General
Imports EntidadNegocio.MMS
Imports LogicaNegocio.MMS
Imports LogicaNegocio.General
Imports Presentacion.Plantilla
Imports Presentacion.Plantilla.MenuMaestro

Partial Public Class frmRecepcionMercancia2
    Inherits FrmPlantilla


#Region "EVENTOS MENU"

    ''' <summary>
    ''' The Automatico button, lit while receipts made from suppliers' invoices are open, opens this
    ''' same search, whose list shows which receipts are automatic.
    ''' </summary>
    Private Sub MenuMaestro1_MenuBuscar(sender As Object, e As EventArgs) Handles MenuMaestro1.MenuBuscar, tsbAutomatico.Click
        Try
            Dim ordenCompraID As Integer
            ' The dialog returns the chosen headers in ComprasCab, and only the first item is
            ' used; it is cast to OrdenCompraCab to read its Id.
            Dim frmBusqueda As New Plantilla.frmCatalagoPlus(EntidadNegocio.General.EnumCatalago.Catalogo.CompraCab, 2, False, {4}, "Recepcion", 0, Nothing)
            frmBusqueda.ShowDialog()

            If frmBusqueda.DialogResult = DialogResult.OK Then
                ordenCompraID = CType(frmBusqueda.ComprasCab.Item(0), OrdenCompraCab).Id
                ' The automatic description is kept in the form field _automatico, apart from
                ' _compra.
                _automatico = frmBusqueda.ComprasCab.Item(0).AutomaticoDescrip

                ' BloquearPantalla runs before the reload, and MenuModificar is the handler that
                ' calls DesbloquearPantalla, so a receipt opened here stays in that state until
                ' the user chooses to edit.
                BloquearPantalla()
                ' Header first, then lines, then totals and row count; each Mostrar call displays
                ' what the Obtener call just before it fetched.
                ObtenerCompra(ordenCompraID)   'CARGAR DATA EN CABECERA
                Mostrarcompra() 'MOSTRAR DATA EN LA CARECERA
                ObtenerDetalleCompra() 'CARGAR DATA EN DETALLE 
                MostrarDetalleCompra() ' MOSTRAR DATA EN EL DETALLE
                MostrarTotalesFactura() 'CARGAR VALORES DE MONTO IVA TOTAL y SUBTOTAL
                MostrarCantidadFilas()

                ' Guards an empty receipt, where Rows(0) would throw; otherwise focus starts on
                ' column 2 of the first line.
                If dgDetalle.RowCount > 0 Then
                    dgDetalle.CurrentCell = dgDetalle.Rows(0).Cells(2)
                End If
                ' tsbOpciones starts disabled and is turned back on only for the two states tested
                ' below.
                tsbOpciones.Enabled = False

                MenuMaestro1.ControlBotonesMenu(AccionMenu.MOVER)

                ' The status is compared against the text shown in txtEstatus, so it depends on
                ' those exact display strings. For these two states the whole ToolStrip1 is
                ' enabled, and then the order and supplier controls are switched off again.
                If (txtEstatus.Text = "Eliminada") Or (txtEstatus.Text = "Ingresada") Then
                    UtilidadPlantilla.HabilitarControles(ToolStrip1, True)
                    tsbOpciones.Enabled = True
                    tsbOrdenCompra.Enabled = False
                    tslProveedor.Enabled = False
                    tsProveedor.Enabled = False
                Else
                    tsbOpciones.Enabled = False
                    tsbOrdenCompra.Enabled = True
                    tslProveedor.Enabled = True
                    tsProveedor.Enabled = True
                End If

            End If

        Catch ex As Exception
            ' A failure partway through the reload is only shown; parts already loaded stay on
            ' screen.
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try


    End Sub

    ''' <summary>
    ''' Fills the current receipt's lines from one of its supplier's purchase orders.
    ''' </summary>
    Private Sub tsbOrdenCompra_Click(sender As Object, e As EventArgs) Handles tsbOrdenCompra.Click
        Try
            Dim ordenCompraID As Integer

            ' Completed or voided receipts take no lines from an order, and Exit Sub here also
            ' skips the focus code at the end.
            If (_compra.EstatusCompra = EnumEstatus.EstadoCompra.COMPLETADA) Or (_compra.EstatusCompra = EnumEstatus.EstadoCompra.ANULADA) Then
                Exit Sub
            End If

            ' Automatic receipts are left unchanged as well.
            If _compra.Automatico Then
                Exit Sub
            End If

            ' Needs both a saved header and a supplier; the supplier's ID is passed to the catalog
            ' search.
            If (_compra.Id > 0) And (_compra.Proveedor.Id > 0) Then
                Dim ctrlCompra As New CtrlCompra
                Dim frmBusqueda As New Plantilla.frmCatalagoPlus(EntidadNegocio.General.EnumCatalago.Catalogo.OrdenCompraCab, 1, False, {2, 5}, "Orden Compra Proveedor", _compra.ProveedorID, Nothing)
                frmBusqueda.ShowDialog()

                If frmBusqueda.DialogResult = DialogResult.OK Then
                    ' Only the first selected order is used.
                    ordenCompraID = CType(frmBusqueda.OrdenesCompra.Item(0), OrdenCompraCab2).Id

                    ' The lines are built by CrearDetalleSegunOrden, and the screen reloads only
                    ' when it returns True; on False nothing on screen changes.
                    If ctrlCompra.CrearDetalleSegunOrden(_compra.Id, ordenCompraID) Then
                        ObtenerCompra(_compra.Id)   'CARGAR DATA EN CABECERA
                        Mostrarcompra() 'MOSTRAR DATA EN LA CARECERA
                        ObtenerDetalleCompra() 'CARGAR DATA EN DETALLE 
                        MostrarDetalleCompra() ' MOSTRAR DATA EN EL DETALLE
                        MostrarTotalesFactura() 'MOSTRAR MONTOS

                        ' The lot grid and product-card menu are enabled only after a successful
                        ' load.
                        dgInventario.Enabled = True
                        FichaProductoToolStripMenuItem.Enabled = True

                    End If
                End If
            End If
            ' Reached on every path except the early exits above, including a cancelled dialog, so
            ' an existing first line gets focus on column 4.
            If dgDetalle.RowCount > 0 Then
                dgDetalle.CurrentCell = dgDetalle.Rows(0).Cells(4)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub MenuMaestro1_MenuSalir(sender As Object, e As EventArgs) Handles MenuMaestro1.MenuSalir
        Me.Close()
    End Sub

    ''' <summary>
    ''' Resets the form to an empty receipt. The screen is cleared and locked, and _compra,
    ''' _detalleCompra and _lotes are replaced with new empty objects, so later handlers no longer
    ''' see the discarded receipt.
    ''' </summary>
    Private Sub MenuMaestro1_MenuCancelar(sender As Object, e As EventArgs) Handles MenuMaestro1.MenuCancelar
        LimpiarPantalla()
        ' The first column's header text is cleared here, in addition to whatever LimpiarPantalla
        ' does.
        dgDetalle.Columns(0).HeaderText = ""

        BloquearPantalla()

        _compra = New CompraCab()
        _detalleCompra = New List(Of CompraDet)()
        _lotes = New List(Of Lote)()

        ' Called after the new objects are created, so whatever it sets is not replaced by the
        ' reset.
        ObtenerValorAutomatico()
        MenuMaestro1.ControlBotonesMenu(AccionMenu.CANCELAR)
    End Sub

    ''' <summary>
    ''' Only unlocks the screen and switches the menu to edit mode; no data is reloaded.
    ''' </summary>
    Private Sub MenuMaestro1_MenuModificar(sender As Object, e As EventArgs) Handles MenuMaestro1.MenuModificar
        DesbloquearPantalla()
        MenuMaestro1.ControlBotonesMenu(AccionMenu.EDITAR)
    End Sub

    ''' <summary>
    ''' Adds one product of the receipt's supplier as a new line.
    ''' </summary>
    Private Sub MenuInsertarSuprimir1_MenuInsert(sender As Object, e As EventArgs) Handles MenuInsertarSuprimir1.MenuInsert
        Try
            Dim productoID As Integer

            If (_compra.EstatusCompra = EnumEstatus.EstadoCompra.COMPLETADA) Or (_compra.EstatusCompra = EnumEstatus.EstadoCompra.ANULADA) Then
                Exit Sub
            End If

            If _compra.Automatico Then
                Exit Sub
            End If

            Dim ctrlCompra As New CtrlCompra

            ' Without a supplier no product list is offered, and the handler does nothing.
            If _compra.Proveedor.Id > 0 Then
                Dim frmBusquedaProducto As New Plantilla.frmCatalagoPlus(EntidadNegocio.General.EnumCatalago.Catalogo.ProductoProv, 3, False, {6, 7, 9}, Nothing, _compra.Proveedor.Id, Nothing)
                frmBusquedaProducto.ShowDialog()

                If frmBusquedaProducto.DialogResult = DialogResult.OK Then
                    productoID = CType(frmBusquedaProducto.Productos.Item(0), Producto).Id


                    ' Duplicates are checked against the in-memory _detalleCompra, so a product
                    ' already on the receipt is refused before any server call. Focus then returns
                    ' to the line grid.
                    If _detalleCompra.Exists(Function(x) x.ProductoID = productoID) Then
                        MessageBox.Show("Dato Invalido. Producto Repetido", "Alerta",
                                MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        dgDetalle.Focus()
                        Exit Sub

                    End If

                    ' _compra.IOrdencompra is passed with the receipt and product IDs. After
                    ' success the lines are fetched again rather than appended locally.
                    If ctrlCompra.CrearDetalleSegunProducto(_compra.Id, productoID, _compra.IOrdencompra) Then
                        ObtenerDetalleCompra()
                        MostrarDetalleCompra()
                        MostrarTotalesFactura()

                        MostrarCantidadFilas()

                        ' The last row is taken as the new line: focus goes to its column 4, and
                        ' that line's lots are loaded into the lot grid.
                        If dgDetalle.RowCount > 0 Then
                            dgDetalle.CurrentCell = dgDetalle.Rows(dgDetalle.Rows.Count - 1).Cells(4)
                            Dim compraDetId = CType(dgDetalle.CurrentRow.DataBoundItem, CompraDet).Id
                            ObtenerLotes(compraDetId)
                            MostrarLotes()
                        End If


                        ' For a service supplier the lot grid and order button are disabled and
                        ' _compra.Bservicio is set. Otherwise both are enabled, along with the
                        ' product-card menu.
                        If _compra.Proveedor.Servicio Then
                            dgDetalle.Focus()

                            dgInventario.Enabled = False
                            tsbOrdenCompra.Enabled = False

                            _compra.Bservicio = True

                        Else
                            dgDetalle.Focus()

                            dgInventario.Enabled = True
                            tsbOrdenCompra.Enabled = True
                            FichaProductoToolStripMenuItem.Enabled = True

                        End If


                    End If
                End If

            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the whole receipt header. This is allowed only in INGRESADO or BORRADOR status and
    ''' after a Yes answer.
    ''' </summary>
    Private Sub MenuMaestro1_MenuEliminar(sender As Object, e As EventArgs) Handles MenuMaestro1.MenuEliminar

        Try

            Dim ctrlCompra As New CtrlCompra

            If (_compra.EstatusCompra = EnumEstatus.EstadoCompra.INGRESADO) Or (_compra.EstatusCompra = EnumEstatus.EstadoCompra.BORRADOR) Then
                If MessageBox.Show("¿Desea  eliminar?", "Eliminar información", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then

                    ' The screen is cleared and the menu set to insert mode once this call returns
                    ' without throwing; a thrown error skips both steps and the catch shows the
                    ' message.
                    ctrlCompra.EliminarCompraCabecera(_compra.Id)
                    LimpiarPantalla()

                    MenuMaestro1.ControlBotonesMenu(AccionMenu.INSERTAR)
                End If
            Else
                MessageBox.Show("Operación invalida", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region


#Region "DETALLE RECEPCION"

    Private Sub dgDetalle_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles dgDetalle.CellEndEdit
        ' Posted, as the lot grid's edits are, so the grid finishes the key that ended the edit
        ' (Enter) before the line is saved and the lines are bound again.
        BeginInvoke(New Action(Of DataGridViewCellEventArgs)(AddressOf GuardarDetalleEditado), e)
    End Sub

    ''' <summary>
    ''' Saves one edited line after the post from CellEndEdit. Only columns 4 to 8 and 14 are saved;
    ''' edits in any other column do nothing.
    ''' </summary>
    Private Sub GuardarDetalleEditado(ByVal e As DataGridViewCellEventArgs)
        Try
            Dim ctrlCompra As New CtrlCompra()
            Dim compraDetalle As CompraDet


            If (e.ColumnIndex = 4) Or (e.ColumnIndex = 5) Or (e.ColumnIndex = 6) Or (e.ColumnIndex = 7) Or (e.ColumnIndex = 8) Or (e.ColumnIndex = 14) Then

                ' A discount above 100 is rejected: the value in _dctoant is put back on the bound
                ' object, the position is recorded, and the method leaves without saving. For
                ' example, 150 is restored from _dctoant, while 100 itself passes.
                If e.ColumnIndex = 8 Then
                    compraDetalle = CType(dgDetalle.Rows(e.RowIndex).DataBoundItem, CompraDet)
                    If compraDetalle.Descuento > 100 Then
                        _celdadcto = True

                        MessageBox.Show("Dato Invalido", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

                        CType(dgDetalle.Rows(e.RowIndex).DataBoundItem, CompraDet).Descuento = _dctoant
                        dgDetalle.Refresh()

                        _regresarAFilaActual = True
                        _filaAtual = e.RowIndex
                        _celdaAtual = e.ColumnIndex
                        Exit Sub
                    End If
                    ' _celdadcto is cleared for a valid discount and for every other saved column,
                    ' so it is True only right after a rejection.
                    _celdadcto = False
                Else
                    _celdadcto = False
                End If

                ' Editing column 6 marks the cost as edited and clears CostoDolar.
                If e.ColumnIndex = 6 Then
                    compraDetalle = CType(dgDetalle.Rows(e.RowIndex).DataBoundItem, CompraDet)
                    compraDetalle.CostoEditado = True
                    compraDetalle.CostoDolar = False
                End If

                ' Editing column 7 copies CostoBrutoD into CostoBruto and sets CostoDolar, so the
                ' save carries the flag for which cost was typed.
                If e.ColumnIndex = 7 Then
                    compraDetalle = CType(dgDetalle.Rows(e.RowIndex).DataBoundItem, CompraDet)
                    compraDetalle.CostoEditado = True
                    compraDetalle.CostoBruto = 0
                    compraDetalle.CostoBruto = compraDetalle.CostoBrutoD
                    compraDetalle.CostoDolar = True
                End If

                ' The bound object is read again after the column-specific changes so the save
                ' sends them.
                compraDetalle = CType(dgDetalle.Rows(e.RowIndex).DataBoundItem, CompraDet)

                ' On success both grids are refreshed and the lines and totals fetched again. If
                ' the call returns False, the edit stays only on the bound object.
                If ctrlCompra.ActualizarDetalleCompra(compraDetalle) Then
                    dgDetalle.Refresh()
                    dgInventario.Refresh()

                    ObtenerDetalleCompra()
                    MostrarDetalleCompra()
                    MostrarTotalesFactura()

                    _regresarAFilaActual = True
                    _filaAtual = e.RowIndex
                    _celdaAtual = e.ColumnIndex
                    ' Focus moves one cell to the right of the edited cell, in the same row index.
                    ' This assumes the reloaded list keeps its row order. A hidden cell (right of
                    ' the tax column) cannot be made current, so focus then stays where it is.
                    If dgDetalle.Columns(_celdaAtual + 1).Visible Then dgDetalle.CurrentCell = dgDetalle.Rows(_filaAtual).Cells(_celdaAtual + 1)


                End If

            End If

        Catch ex As Exception
            ' Save errors are shown, and the grid keeps the edited value.
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region


#Region "INVENTARIO"

    Private Sub dgInventario_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles dgInventario.CellEndEdit
        ' Posted, so the grid finishes the key that ended the edit (Tab, Enter) and holds the
        ' typed value before the lot is saved and the lots are bound again.
        BeginInvoke(New Action(Of DataGridViewCellEventArgs)(AddressOf GuardarLoteEditado), e)
    End Sub

    ''' <summary>
    ''' Saves an edited lot and fetches that line's lots again by IdcompraDet. After columns 0 to 2,
    ''' focus moves one cell right at the same row index. After column 3, focus stays on the edited
    ''' cell.
    ''' </summary>
    Private Sub GuardarLoteEditado(ByVal e As DataGridViewCellEventArgs)
        Try
            Dim ctrlCompra As New CtrlCompra()
            Dim loteActual As Lote

            If e.ColumnIndex = 0 Or e.ColumnIndex = 1 Or e.ColumnIndex = 2 Then
                loteActual = CType(dgInventario.Rows(e.RowIndex).DataBoundItem, Lote)
                If ctrlCompra.ActualizarLote(loteActual) Then
                    dgInventario.Refresh()

                    ObtenerLotes(loteActual.IdcompraDet)
                    MostrarLotes()

                    _regresarAFilaActualLote = True
                    _filaAtualLote = e.RowIndex
                    _celdaAtualLote = e.ColumnIndex
                    dgInventario.CurrentCell = dgInventario.Rows(_filaAtualLote).Cells(_celdaAtualLote + 1)

                End If
            ElseIf e.ColumnIndex = 3 Then
                loteActual = CType(dgInventario.Rows(e.RowIndex).DataBoundItem, Lote)
                If ctrlCompra.ActualizarLote(loteActual) Then
                    dgInventario.Refresh()

                    ObtenerLotes(loteActual.IdcompraDet)
                    MostrarLotes()

                    _regresarAFilaActualLote = True
                    _filaAtualLote = e.RowIndex
                    _celdaAtualLote = e.ColumnIndex
                    dgInventario.CurrentCell = dgInventario.Rows(_filaAtualLote).Cells(_celdaAtualLote)

                End If

            End If


        Catch ex As Exception

        End Try
    End Sub

#End Region


#Region "EDITAR COLUMNAS"

    ''' <summary>
    ''' Chooses an input format for the editing control by column name rather than by index. ENTERO
    ''' is used for the two quantity columns, and DECIMAL_1 for discount, cost, IVA and dollar cost.
    ''' Moving columns therefore does not affect this handler, unlike the index-based save.
    ''' </summary>
    Private Sub dgDetalle_EditingControlShowing(sender As Object,
         e As DataGridViewEditingControlShowingEventArgs) Handles dgDetalle.EditingControlShowing
        Try

            If dgDetalle.Columns(dgDetalle.CurrentCell.ColumnIndex).Name = "ColCantidadFacturada" Then
                UtilidadPlantilla.FormatoCeldaGrid(dgDetalle, e, dgDetalle.CurrentCell.ColumnIndex, UtilidadPlantilla.TipoFormato.ENTERO)
            End If

            If dgDetalle.Columns(dgDetalle.CurrentCell.ColumnIndex).Name = "ColCantidadRecibida" Then
                UtilidadPlantilla.FormatoCeldaGrid(dgDetalle, e, dgDetalle.CurrentCell.ColumnIndex, UtilidadPlantilla.TipoFormato.ENTERO)
            End If

            If dgDetalle.Columns(dgDetalle.CurrentCell.ColumnIndex).Name = "ColDescuento" Then
                UtilidadPlantilla.FormatoCeldaGrid(dgDetalle, e, dgDetalle.CurrentCell.ColumnIndex, UtilidadPlantilla.TipoFormato.DECIMAL_1) 'DECIMAL
            End If

            If dgDetalle.Columns(dgDetalle.CurrentCell.ColumnIndex).Name = "ColCostoBruto" Then
                UtilidadPlantilla.FormatoCeldaGrid(dgDetalle, e, dgDetalle.CurrentCell.ColumnIndex, UtilidadPlantilla.TipoFormato.DECIMAL_1)
            End If

            If dgDetalle.Columns(dgDetalle.CurrentCell.ColumnIndex).Name = "ColumIVA" Then
                UtilidadPlantilla.FormatoCeldaGrid(dgDetalle, e, dgDetalle.CurrentCell.ColumnIndex, UtilidadPlantilla.TipoFormato.DECIMAL_1)
            End If

            If dgDetalle.Columns(dgDetalle.CurrentCell.ColumnIndex).Name = "ColCostoBrutoD" Then
                UtilidadPlantilla.FormatoCeldaGrid(dgDetalle, e, dgDetalle.CurrentCell.ColumnIndex, UtilidadPlantilla.TipoFormato.DECIMAL_1)
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Lot codes use MAYUSCULA_ANGLOSAJON, while the expiry date and the quantity both use ENTERO.
    ''' </summary>
    Private Sub dgInventario_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs) Handles dgInventario.EditingControlShowing
        Try
            If dgInventario.Columns(dgInventario.CurrentCell.ColumnIndex).Name = "ColLote" Then
                UtilidadPlantilla.FormatoCeldaGrid(dgInventario, e, dgInventario.CurrentCell.ColumnIndex, UtilidadPlantilla.TipoFormato.MAYUSCULA_ANGLOSAJON)
            End If

            If dgInventario.Columns(dgInventario.CurrentCell.ColumnIndex).Name = "ColFechaExpira" Then
                UtilidadPlantilla.FormatoCeldaGrid(dgInventario, e, dgInventario.CurrentCell.ColumnIndex, UtilidadPlantilla.TipoFormato.ENTERO)
            End If

            If dgInventario.Columns(dgInventario.CurrentCell.ColumnIndex).Name = "ColCantidad" Then
                UtilidadPlantilla.FormatoCeldaGrid(dgInventario, e, dgInventario.CurrentCell.ColumnIndex, UtilidadPlantilla.TipoFormato.ENTERO)
            End If


        Catch ex As Exception

        End Try
    End Sub

#End Region


#Region "BUSCAR TEXTO"
    ''' <summary>
    ''' Every change in the menu's text box runs Buscar at once.
    ''' </summary>
    Private Sub MenuInsertarSuprimir1_MenuTextChanged(sender As Object, e As EventArgs) Handles MenuInsertarSuprimir1.MenuTextChanged
        Buscar()

    End Sub

#End Region


#Region "ELIMINAR"
    ''' <summary>
    ''' Deletes lines: every checked line, or the current line when none is checked.
    ''' </summary>
    Private Sub MenuInsertarSuprimir1_MenuSuprimir(sender As Object, e As EventArgs) Handles MenuInsertarSuprimir1.MenuSuprimir
        Try

            ' Acts only while the line grid has focus, so the command does nothing from the lot
            ' grid or other controls.
            If dgDetalle.Focused = False Then
                Exit Sub
            End If

            If (_compra.EstatusCompra = EnumEstatus.EstadoCompra.COMPLETADA) Or (_compra.EstatusCompra = EnumEstatus.EstadoCompra.ANULADA) Then
                Exit Sub
            End If

            If _compra.Automatico Then
                Exit Sub
            End If

            ' With a single row the pending edit is cancelled, and the lot grid and product-card
            ' menu are disabled ahead of the deletion that would empty the list. With more rows
            ' the edit is committed first.
            If dgDetalle.RowCount = 1 Then
                dgDetalle.CancelEdit()

                dgInventario.Enabled = False
                FichaProductoToolStripMenuItem.Enabled = False
            Else
                dgDetalle.EndEdit()

            End If

            If dgDetalle.RowCount > 0 Then

                Dim ctrlCompra As New CtrlCompra
                Dim compraID As Integer
                ' Verificarchecks runs before the Exists test, which reads Seleccionado from
                ' _detalleCompra.
                Verificarchecks()


                If _detalleCompra.Exists(Function(x) x.Seleccionado = True) Then
                    ' Each checked line is deleted by its Id. A call that throws stops the loop,
                    ' keeps the earlier deletions and skips the reload.
                    For Each det In _detalleCompra.FindAll(
                     Function(x) x.Seleccionado = True)
                        compraID = det.Id
                        ctrlCompra.EliminarCompraDetalle(compraID)
                    Next
                Else
                    ' With nothing checked, the current row's line is deleted.
                    compraID = CType(dgDetalle.CurrentRow.DataBoundItem, CompraDet).Id
                    ctrlCompra.EliminarCompraDetalle(compraID)

                End If


                ObtenerDetalleCompra()
                MostrarDetalleCompra()
                MostrarTotalesFactura()
                MostrarCantidadFilas()
                dgDetalle.Refresh()

                ' If the reload leaves no lines, the lot grid and product-card menu are disabled
                ' again.
                If dgDetalle.RowCount = 0 Then
                    dgInventario.Enabled = False
                    FichaProductoToolStripMenuItem.Enabled = False
                End If

            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
#End Region


#Region "ELIMINAR FILA LOTE"
    ''' <summary>
    ''' Adds a blank lot to the line whose lots are shown, saving it through the same ActualizarLote
    ''' used for edits.
    ''' </summary>
    Private Sub InsertarToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles InsertarToolStripMenuItem1.Click
        Try
            If (_compra.EstatusCompra = EnumEstatus.EstadoCompra.COMPLETADA) Or (_compra.EstatusCompra = EnumEstatus.EstadoCompra.ANULADA) Then
                Exit Sub
            End If

            Dim compraDet As New CompraDet

            ' Commits any pending line edit before the current line is read.
            dgDetalle.EndEdit()

            compraDet = CType(dgDetalle.CurrentRow.DataBoundItem, CompraDet)
            ' Lines for a service product are skipped.
            If compraDet.Producto.Servicio Then
                Exit Sub
            End If

            ' The line ID is taken from the current lot row, so at least one lot row must exist;
            ' with none, CurrentRow is Nothing and the catch shows the error.
            Dim ctrlCompra As New CtrlCompra

            'CAPTURANDO LOTE
            Dim CompraID As Integer = CType(dgInventario.CurrentRow.DataBoundItem, Lote).IdcompraDet

            Dim nuevoLote As New Lote

            ' The new lot starts with UbicacionId 1, an empty code and expiry, and quantity 0.
            nuevoLote.UbicacionId = 1
            nuevoLote.IdcompraDet = CompraID
            nuevoLote.Codigo = ""
            nuevoLote.FechaExpira = ""
            nuevoLote.Cantidad = 0

            ' Lots are fetched again for the line so the new row appears.
            If ctrlCompra.ActualizarLote(nuevoLote) Then
                ObtenerLotes(CompraID)
                MostrarLotes()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the current lot of the current line.
    ''' </summary>
    Private Sub SuprimirToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles SuprimirToolStripMenuItem2.Click
        Try

            If (_compra.EstatusCompra = EnumEstatus.EstadoCompra.COMPLETADA) Or (_compra.EstatusCompra = EnumEstatus.EstadoCompra.ANULADA) Then
                Exit Sub
            End If

            Dim compraDet As New CompraDet

            dgDetalle.EndEdit()

            compraDet = CType(dgDetalle.CurrentRow.DataBoundItem, CompraDet)
            ' Lines for a service product are skipped.
            If compraDet.Producto.Servicio Then
                Exit Sub
            End If

            Dim ctrlCompra As New CtrlCompra

            ' The last remaining lot cannot be deleted: with one row the edit is committed and the
            ' user is told the operation is invalid.
            If dgInventario.RowCount = 1 Then
                dgInventario.EndEdit()
                MessageBox.Show("Operación invalida", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If


            ' IdcompraDet is read before the deletion so that line's lots can be fetched again
            ' afterwards.
            Dim CompraID As Integer = CType(dgInventario.CurrentRow.DataBoundItem, Lote).IdcompraDet
            Dim loteID As Integer = CType(dgInventario.CurrentRow.DataBoundItem, Lote).Id

            If ctrlCompra.EliminarCompraLote(loteID) Then
                ObtenerLotes(CompraID)
                MostrarLotes()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Handling DataError, even with an empty body, keeps the grid from showing its default error
    ''' dialog when a typed value cannot be converted.
    ''' </summary>
    Private Sub dgDetalle_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles dgDetalle.DataError

    End Sub


#End Region


#Region "CORREGIR TAB"
    ''' <summary>
    ''' Each key press records the current line cell in _filaAtual and _celdaAtual; the lot grid's
    ''' Enter and Tab handlers use these to return.
    ''' </summary>
    Private Sub dgDetalle_KeyDown(sender As Object, e As KeyEventArgs) Handles dgDetalle.KeyDown
        Try
            _filaAtual = dgDetalle.CurrentRow.Index
            _celdaAtual = dgDetalle.CurrentCell.ColumnIndex

            ' Tab jumps to the first cell of the first lot instead of the next line cell. SendKeys
            ' then sends a space, which reaches the lot grid because it now has focus.
            If e.KeyCode = Keys.Tab Then
                e.SuppressKeyPress = True
                dgInventario.Focus()
                dgInventario.CurrentCell = dgInventario.Rows(0).Cells(0)
                SendKeys.Send(" ")
                dgInventario.CurrentCell.Selected = True
                dgDetalle.ClearSelection()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub dgInventario_KeyDown(sender As Object, e As KeyEventArgs) Handles dgInventario.KeyDown
        Try
            ' The lot position is also set by GuardarLoteEditado, and PreviewKeyDown moves
            ' relative to it.
            _filaAtualLote = dgInventario.CurrentRow.Index
            _celdaAtualLote = dgInventario.CurrentCell.ColumnIndex

            ' Enter commits the pending batch edit, so CellEndEdit saves it before focus leaves
            ' the grid; any other key is left to the grid, which starts an edit with it.
            If e.KeyCode = Keys.Enter Then
                dgInventario.EndEdit()
                e.SuppressKeyPress = True
                dgDetalle.Focus()
                ' Returns to the line cell recorded by dgDetalle_KeyDown.
                dgDetalle.CurrentCell = dgDetalle.Rows(_filaAtual).Cells(_celdaAtual)

                dgDetalle.CurrentCell.Selected = True
                dgInventario.ClearSelection()
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Setting IsInputKey lets the grid receive Tab instead of the form's focus navigation. Tab in
    ''' lot columns 0 to 2 moves one cell right of the recorded lot position, not of the current
    ''' cell. Tab in column 3 returns to the recorded line cell.
    ''' </summary>
    Private Sub dgInventario_PreviewKeyDown(sender As Object, e As PreviewKeyDownEventArgs) Handles dgInventario.PreviewKeyDown
        Try

            If e.KeyCode = Keys.Tab And dgInventario.CurrentCell.ColumnIndex = 0 Then
                e.IsInputKey = True
                dgInventario.Focus()
                dgInventario.CurrentCell = dgInventario.Rows(_filaAtualLote).Cells(_celdaAtualLote + 1)
            ElseIf e.KeyCode = Keys.Tab And dgInventario.CurrentCell.ColumnIndex = 1 Then
                e.IsInputKey = True
                dgInventario.Focus()
                dgInventario.CurrentCell = dgInventario.Rows(_filaAtualLote).Cells(_celdaAtualLote + 1)

            ElseIf e.KeyCode = Keys.Tab And dgInventario.CurrentCell.ColumnIndex = 2 Then
                e.IsInputKey = True
                dgInventario.Focus()
                dgInventario.CurrentCell = dgInventario.Rows(_filaAtualLote).Cells(_celdaAtualLote + 1)

            ElseIf e.KeyCode = Keys.Tab And dgInventario.CurrentCell.ColumnIndex = 3 Then
                e.IsInputKey = True
                dgDetalle.Focus()
                dgDetalle.CurrentCell = dgDetalle.Rows(_filaAtual).Cells(_celdaAtual)
                dgDetalle.CurrentCell.Selected = True
                dgInventario.ClearSelection()
            End If
        Catch ex As Exception
        End Try
    End Sub

#End Region

End Class
