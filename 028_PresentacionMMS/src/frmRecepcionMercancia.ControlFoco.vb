' Drives keyboard navigation and data entry on a goods-receiving form with three grids: products,
' inventory and discounts. ProcessCmdKey intercepts Enter and Tab. For Enter it calls
' MoverFocoEnProductos or MoverFocoEnInventario, which pick the next column from the current
' column's name. Both hand off to DirigirFoco to clear selections and move focus. Header controls
' pass focus along on Enter, and the three radio buttons decide which header inputs are usable
' through ActualizarModalidadDeCarga. Inserting and deleting products change
' _compra.DetalleCompra, after which the detail and totals are redisplayed.
Imports EntidadNegocio.CMS
Imports EntidadNegocio.General
Imports EntidadNegocio.MMS
Imports Presentacion.Plantilla
Imports Presentacion.Plantilla.MenuMaestro
Imports Presentacion.Plantilla.UtilidadPlantilla

Partial Public Class frmRecepcionMercancia
    Inherits FrmPlantilla


    ''' <summary>
    ''' Resets the controls for the cancel action before putting the menu buttons into their cancel
    ''' state; any exception from either step is discarded.
    ''' </summary>
    Private Sub MenuMaestro1_MenuCancelar(sender As Object, e As System.EventArgs) Handles MenuMaestro1.MenuCancelar
        Try
            InicializarControles(Accion.Cancelar)
            MenuMaestro1.ControlBotonesMenu(AccionMenu.Cancelar)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Every KeyDown reaching the form is passed to both menus, so each can react to its own
    ''' shortcut keys.
    ''' </summary>
    Private Sub frmRecepcionMercancia_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        MenuMaestro1.TeclaPresionada(e.KeyCode)
        MenuInsertarSuprimir1.TeclaPresionada(e.KeyCode)
    End Sub

    Private Sub MenuInsertarSuprimir1_MenuInsert(sender As Object, e As System.EventArgs) Handles MenuInsertarSuprimir1.MenuInsert
        Try
            Dim valor As New Object()
            ' Insertion needs both a loaded purchase and its supplier; the product catalog is
            ' opened with the supplier's Id, so the choices are tied to that supplier.
            If Not IsNothing(_compra) Then
                Dim id = _compra.Id
                If Not IsNothing(_compra.Proveedor) Then
                    Dim frmCatalogo As New Plantilla.frmCatalagoPlus(EntidadNegocio.General.EnumCatalago.Catalogo.Producto, 3, False, Nothing, Nothing, _compra.Proveedor.Id, Nothing)
                    frmCatalogo.ShowDialog()
                    If (frmCatalogo.DialogResult = System.Windows.Forms.DialogResult.OK) Then

                        ' Each chosen product has its own Try, so a failure shows a message for
                        ' that product and the loop carries on with the next one.
                        For Each item As Producto In frmCatalogo.Productos
                            Try

                                item = (New LogicaNegocio.MMS.CtrlProducto).ObtenerItemFull(item.Id)
                                MostrarDetalleFactura()
                                MostrarTotalesFactura()
                                ' After redrawing, the current cell is set to column 2 of the last
                                ' row, so the CurrentRow read below picks up the newest detail
                                ' line for inventory validation.
                                dgProductos.CurrentCell = dgProductos.Item(2, dgProductos.Rows.Count - 1)

                                Dim renglon As CompraDet = dgProductos.CurrentRow.DataBoundItem
                                ValidarInventario(renglon)
                                ' Focus goes back to the product grid so Enter navigation through
                                ' ProcessCmdKey continues from there.
                                dgProductos.Focus()
                            Catch ex As Exception
                                System.Windows.Forms.MessageBox.Show(ex.Message, "Error", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
                            End Try

                        Next


                    End If

                End If
            End If

        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(ex.Message, "Error", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Loads the chosen supplier's branches and binds only those whose status is Activo, shown by
    ''' Descripcion and keyed by Id. DisplayMember and ValueMember are set before DataSource so the
    ''' binding uses them immediately. When the selection is cleared (SelectedItem is Nothing),
    ''' nothing is reloaded.
    ''' </summary>
    Private Sub cmbProveedor_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbProveedor.SelectedValueChanged

        Try

            If Not IsNothing(cmbProveedor.SelectedItem) Then
                _ctrlProveedor = New LogicaNegocio.MMS.CtrlProveedor()
                Dim _listaSedes As New List(Of Sucursal)
                _listaSedes = _ctrlProveedor.ObtenerSedes(DirectCast(cmbProveedor.SelectedItem, Proveedor).Id)

                Me.cmbSede.DisplayMember = "Descripcion"
                Me.cmbSede.ValueMember = "Id"
                Me.cmbSede.DataSource = _listaSedes.FindAll(Function(p) p.Estatus = EnumEstatus.Registro.Activo)

            End If
        Catch ex As Exception

            Throw
        End Try

    End Sub


    ''' <summary>
    ''' Deletion only acts when the product grid itself has focus; the delete key elsewhere does
    ''' nothing.
    ''' </summary>
    Private Sub MenuInsertarSuprimir1_MenuSuprimir(sender As Object, e As System.EventArgs) Handles MenuInsertarSuprimir1.MenuSuprimir
        Try
            If dgProductos.Focused Then
                ' Removes the bound CompraDet of the current row from the purchase detail list.
                _compra.DetalleCompra.Remove(dgProductos.CurrentRow.DataBoundItem)
                ' All three grids are unbound and refreshed before the detail, totals and total
                ' display are recomputed from the shortened list.
                dgDescuentos.DataSource = Nothing
                dgInventario.DataSource = Nothing
                dgProductos.DataSource = Nothing
                dgDescuentos.Refresh()
                dgInventario.Refresh()
                dgProductos.Refresh()
                MostrarDetalleFactura()
                TotalizarFactura()
                MostrarTotalesFactura()
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Handling DataError stops the grid's default error dialog; setting Cancel rejects the value
    ''' that failed instead of committing it.
    ''' </summary>
    Private Sub dgProductos_DataError(sender As Object, e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgProductos.DataError
        e.Cancel = True
    End Sub

    Private Sub dgDescuentos_DataError(sender As Object, e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgDescuentos.DataError
        e.Cancel = True
    End Sub


#Region "Funciones para el control del Foco en las tres Grid"

    ''' <summary>
    ''' Moves the current cell to column nombreCelda in _grid's current row and focuses the grid,
    ''' but only when its current cell holds a value. Selections in all three grids are cleared
    ''' first, so only the target cell shows as selected. A null CurrentCell throws, which the
    ''' caller's Try has to absorb.
    ''' </summary>
    Private Sub DirigirFoco(_grid As DataGridView, nombreCelda As String)
        If _grid.CurrentCell.Value IsNot Nothing Then

            dgProductos.ClearSelection()
            dgInventario.ClearSelection()
            dgDescuentos.ClearSelection()

            ' The row check keeps an empty grid from having its CurrentRow indexed.
            If _grid.Rows.Count > 0 Then

                _grid.CurrentCell = CType(_grid.CurrentRow.Cells(nombreCelda), DataGridViewCell)
                _grid.CurrentCell.Selected = True
            End If

            _grid.Focus()

        End If


    End Sub

    ''' <summary>
    ''' On Enter in the product grid, focus moves celProducto, then celCantidadFacturada, then
    ''' celCantidadRecibida, then to the inventory grid's celUbicacion. Any other column also jumps
    ''' to inventory, but only when no edit is in progress.
    ''' </summary>
    Private Sub MoverFocoEnProductos()

        If _compra.DetalleCompra.Count > 0 AndAlso _compra.DetalleCompra.Count > 0 AndAlso dgProductos.CurrentCell.Value IsNot Nothing Then

            Dim nombreCelda As String = dgProductos.Columns(dgProductos.CurrentCell.ColumnIndex).Name
            Select Case nombreCelda
                Case "celProducto"
                    DirigirFoco(dgProductos, "celCantidadFacturada")
                    Exit Sub

                Case "celCantidadFacturada"
                    DirigirFoco(dgProductos, "celCantidadRecibida")
                    Exit Sub

                Case "celCantidadRecibida"
                    ' EndEdit commits the typed quantity first, so CurrentCell.Value holds the new
                    ' number and not the previous one.
                    dgProductos.EndEdit()
                    ' Copies the received quantity into column 3 of the first inventory row; for
                    ' example, receiving 10 writes 10 there before
                    ' ActualizarCantidadDetalladaInventario runs. At least one inventory row has
                    ' to exist.
                    Me.dgInventario.Rows(0).Cells(3).Value = dgProductos.CurrentCell.Value
                    ActualizarCantidadDetalladaInventario()
                    dgInventario.EndEdit()
                    DirigirFoco(dgInventario, "celUbicacion")
                    Exit Sub

                Case Else
                    If Not dgProductos.IsCurrentCellInEditMode Then
                        DirigirFoco(dgInventario, "celUbicacion")
                        ' SendWait sends a space keystroke to the newly focused inventory grid and
                        ' blocks until it is processed.
                        SendKeys.SendWait(" ")
                    End If

            End Select
        End If

    End Sub

    ''' <summary>
    ''' Inventory Enter order is celUbicacion, celLote, celFecha, celCantidad, skipping lot and date
    ''' when celLote is hidden. From celCantidad focus returns to the product grid's celCostoB. The
    ''' guard checks the product grid's current cell, not the inventory grid's.
    ''' </summary>
    Private Sub MoverFocoEnInventario()
        If _compra.DetalleCompra.Count > 0 AndAlso dgProductos.CurrentCell.Value IsNot Nothing Then
            Dim nombreCelda As String = dgInventario.Columns(dgInventario.CurrentCell.ColumnIndex).Name
            Select Case nombreCelda

                Case "celUbicacion"
                    If dgInventario.CurrentRow.Cells("celLote").Visible Then
                        DirigirFoco(dgInventario, "celLote")
                        Exit Sub
                    Else
                        DirigirFoco(dgInventario, "celCantidad")
                        Exit Sub
                    End If


                Case "celLote"
                    DirigirFoco(dgInventario, "celFecha")
                    Exit Sub
                Case "celFecha"
                    DirigirFoco(dgInventario, "celCantidad")
                    Exit Sub

                Case "celCantidad"
                    ' ProcessCmdKey calls this before EndEdit, so a first Enter while editing
                    ' quantity only commits it and a second Enter leaves the grid.
                    If Not dgInventario.IsCurrentCellInEditMode Then
                        DirigirFoco(dgProductos, "celCostoB")
                        Exit Sub
                    End If
            End Select
        End If
    End Sub


#End Region


    ''' <summary>
    ''' Handles Enter and Tab before the focused control sees them. Returning True consumes the key,
    ''' so the grid's own row or cell movement does not run. Returning False lets normal processing
    ''' continue.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, keyData As System.Windows.Forms.Keys) As Boolean

        Try
            Select Case keyData

                Case Keys.Enter
                    If dgProductos.Focused Or dgProductos.IsCurrentCellInEditMode Then
                        ' b records whether an edit was open before focus moves. While editing,
                        ' False is returned so the grid also processes the Enter; otherwise the
                        ' key is consumed.
                        Dim b = dgProductos.IsCurrentCellInEditMode
                        MoverFocoEnProductos()
                        dgProductos.EndEdit()
                        dgProductos.Refresh()
                        Return Not b

                    ElseIf dgInventario.Focused Or dgInventario.IsCurrentCellInEditMode Then
                        MoverFocoEnInventario()

                        dgInventario.EndEdit()
                        dgInventario.Refresh()


                        ' Sums Cantidad over the current product line's inventory entries and
                        ' compares it with column 3 of the product row. For example, entries of 6
                        ' and 5 against 10 received give 11 > 10, so the message appears; the
                        ' entries are left as typed.
                        Dim Cantidad = CType(dgProductos.CurrentRow.DataBoundItem, CompraDet).Inventarios.Select(Function(c) c.Cantidad).Sum
                        If Cantidad > dgProductos.CurrentRow.Cells(3).Value Then
                            MessageBox.Show("Cantidad a Inventario Excede la Cantidad Recibida", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)

                        End If
                        Return True
                    End If

                ' Tab switches between the product grid and the discount grid's celValor, and
                ' coming back lands on celCantidadRecibida. From any other control Tab falls
                ' through to the default.
                Case Keys.Tab
                    If dgProductos.Focused Or dgProductos.IsCurrentCellInEditMode Then
                        DirigirFoco(dgDescuentos, "celValor")
                        Return True

                    ElseIf dgDescuentos.Focused Or dgDescuentos.IsCurrentCellInEditMode Then

                        DirigirFoco(dgProductos, "celCantidadRecibida")
                        Return True


                    End If

            End Select
            ' Keys other than Enter and Tab, and Enter or Tab outside the grids, are left
            ' unconsumed.
            Return False


        Catch ex As Exception
            ' Navigation errors are shown and the key is left unconsumed.
            MessageBox.Show(ex.Message, "Error", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
            Return False
        End Try


    End Function

    ''' <summary>
    ''' Leaving the discount grid clears the highlight in both it and the inventory grid.
    ''' </summary>
    Private Sub dgDescuentos_Leave(sender As Object, e As System.EventArgs) Handles dgDescuentos.Leave
        Try

            dgDescuentos.ClearSelection()
            dgInventario.ClearSelection()

        Catch ex As Exception


        End Try
    End Sub

    ''' <summary>
    ''' Same clearing as for the discount grid, done when the inventory grid loses focus.
    ''' </summary>
    Private Sub dgInventario_Leave(sender As Object, e As System.EventArgs) Handles dgInventario.Leave
        Try

            dgDescuentos.ClearSelection()
            dgInventario.ClearSelection()

        Catch ex As Exception


        End Try
    End Sub

    ''' <summary>
    ''' Opens the purchase-order catalog with filter values 2 and 4. The first chosen order's Id is
    ''' written into txtOrden before CargarOrdenCompra is called, and focus then moves to the
    ''' document type.
    ''' </summary>
    Private Sub btnCargarOrden_Click(sender As Object, e As System.EventArgs) Handles btnCargarOrden.Click
        Try
            Dim frmCatalogo As New frmCatalagoPlus(EnumCatalago.Catalogo.OrdenCompra, 1, False, New Integer() {2, 4}, Nothing, 0, Nothing)
            frmCatalogo.ShowDialog()
            If (frmCatalogo.DialogResult = System.Windows.Forms.DialogResult.OK) Then
                txtOrden.Text = frmCatalogo.OrdenesCompra(0).Id
                CargarOrdenCompra()
                cmbTipoDocumento.Focus()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub txtOrden_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtOrden.KeyPress

        Try
            ' Chr(13) is the Enter character. Enter with an order number loads it, Enter on an
            ' empty box only advances, and other keys pass through the integer-only filter.
            If e.KeyChar = Chr(13) AndAlso txtOrden.Text <> String.Empty Then
                CargarOrdenCompra()
                cmbTipoDocumento.Focus()

            ElseIf e.KeyChar = Chr(13) Then
                cmbTipoDocumento.Focus()
            Else
                Presentacion.Plantilla.UtilidadPlantilla.FormatoNumeroEntero(e)
            End If


        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Every mode clears the order number and the supplier and branch selections. Orden enables
    ''' order lookup with supplier and branch locked, and leaves control number and document type
    ''' untouched. Factura enables only invoice lookup and also locks control number and document
    ''' type. Manual opens all header fields and disables both lookups.
    ''' </summary>
    Private Sub ActualizarModalidadDeCarga()

        If (rbtnOrden.Checked) Then
            txtOrden.Enabled = True
            txtOrden.Text = String.Empty
            btnCargarOrden.Enabled = True
            btnCargarFactura.Enabled = False
            ' Clearing the supplier raises SelectedValueChanged, whose handler does nothing when
            ' SelectedItem is Nothing.
            cmbProveedor.SelectedItem = Nothing
            cmbSede.SelectedItem = Nothing
            cmbProveedor.Enabled = False
            cmbSede.Enabled = False
        End If
        If (rbtnFactura.Checked) Then
            txtOrden.Enabled = True
            txtOrden.Text = String.Empty
            btnCargarOrden.Enabled = False
            btnCargarFactura.Enabled = True
            cmbProveedor.SelectedItem = Nothing
            cmbProveedor.Enabled = False
            cmbSede.SelectedItem = Nothing
            cmbSede.Enabled = False
            txtNroControl.Enabled = False
            cmbTipoDocumento.Enabled = False
        End If
        If (rbtnManual.Checked) Then
            txtOrden.Enabled = False
            txtOrden.Text = String.Empty
            btnCargarOrden.Enabled = False
            btnCargarFactura.Enabled = False
            cmbProveedor.SelectedItem = Nothing
            cmbSede.SelectedItem = Nothing
            cmbProveedor.Enabled = True
            cmbSede.Enabled = True
            txtNroControl.Enabled = True
            cmbTipoDocumento.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' CheckedChanged also fires on the button being unchecked; ActualizarModalidadDeCarga only
    ''' acts on the checked button.
    ''' </summary>
    Private Sub rbtnOrden_CheckedChanged(sender As Object, e As System.EventArgs) Handles rbtnOrden.CheckedChanged
        ActualizarModalidadDeCarga()
        txtOrden.Focus()
    End Sub

    Private Sub rbtnFactura_CheckedChanged(sender As Object, e As System.EventArgs) Handles rbtnFactura.CheckedChanged
        ActualizarModalidadDeCarga()
        ' Invoice mode then disables txtOrden, overriding the True set a line earlier.
        txtOrden.Enabled = False
        txtFactura.Focus()
    End Sub

    Private Sub rbtnManual_CheckedChanged(sender As Object, e As System.EventArgs) Handles rbtnManual.CheckedChanged
        ActualizarModalidadDeCarga()

        cmbProveedor.Focus()
    End Sub

    ''' <summary>
    ''' Any character other than Enter is discarded, so the branch cannot be changed by typing.
    ''' Enter advances to the document type if it is enabled.
    ''' </summary>
    Private Sub cmbSede_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles cmbSede.KeyPress
        If (e.KeyChar = Chr(13)) Then
            If cmbTipoDocumento.Enabled = True Then
                cmbTipoDocumento.Focus()
            End If
        Else
            e.Handled = True
            Return
        End If

    End Sub

    ''' <summary>
    ''' Same pattern for the supplier: typing is blocked and Enter moves to the branch when it is
    ''' enabled.
    ''' </summary>
    Private Sub cmbProveedor_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles cmbProveedor.KeyPress
        If (e.KeyChar = Chr(13)) Then
            If cmbSede.Enabled = True Then
                cmbSede.Focus()
            End If
        Else
            e.Handled = True
            Return
        End If
    End Sub

    ''' <summary>
    ''' Enter moves from the invoice date to the entry date, and from there to the accept button.
    ''' </summary>
    Private Sub dtpFecha_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles dtpFecha.KeyPress
        If (e.KeyChar = Chr(13)) Then
            dtpFechaIng.Focus()
        End If
    End Sub

    Private Sub dtpFechaIng_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles dtpFechaIng.KeyPress
        If (e.KeyChar = Chr(13)) Then
            btnAceptarDocumento.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Every selection change in the discount grid redraws the discount details; errors during the
    ''' redraw are ignored.
    ''' </summary>
    Private Sub dgDescuentos_SelectionChanged(sender As Object, e As System.EventArgs) Handles dgDescuentos.SelectionChanged

        Try
            MostrarInfoDescuentos()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Discards every character of any KeyPress routed to it.
    ''' </summary>
    Private Sub BloquearTecla(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        e.Handled = True

    End Sub

    ''' <summary>
    ''' Decimal input format is applied to the editing control of the two discount value columns.
    ''' </summary>
    Private Sub dgDescuentos_EditingControlShowing(sender As Object, e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgDescuentos.EditingControlShowing
        Try
            If dgDescuentos.Columns(dgDescuentos.CurrentCell.ColumnIndex).Name = "celValorTraslado" Then
                FormatoCeldaGrid(dgDescuentos, e, dgDescuentos.CurrentCell.ColumnIndex, TipoFormato.Decimal)
            End If

            If dgDescuentos.Columns(dgDescuentos.CurrentCell.ColumnIndex).Name = "celValor" Then
                FormatoCeldaGrid(dgDescuentos, e, dgDescuentos.CurrentCell.ColumnIndex, TipoFormato.Decimal)
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Quantities take integer format, while cost and tax take decimal format; other columns keep
    ''' unrestricted input.
    ''' </summary>
    Private Sub dgProductos_EditingControlShowing(sender As Object, e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgProductos.EditingControlShowing
        Try
            If dgProductos.Columns(dgProductos.CurrentCell.ColumnIndex).Name = "celCantidadFacturada" Then
                FormatoCeldaGrid(dgProductos, e, dgProductos.CurrentCell.ColumnIndex, TipoFormato.Entero)
            End If
            If dgProductos.Columns(dgProductos.CurrentCell.ColumnIndex).Name = "celCantidadRecibida" Then
                FormatoCeldaGrid(dgProductos, e, dgProductos.CurrentCell.ColumnIndex, TipoFormato.Entero)
            End If
            If dgProductos.Columns(dgProductos.CurrentCell.ColumnIndex).Name = "celCostoB" Then
                FormatoCeldaGrid(dgProductos, e, dgProductos.CurrentCell.ColumnIndex, TipoFormato.Decimal)
            End If
            If dgProductos.Columns(dgProductos.CurrentCell.ColumnIndex).Name = "celImpuesto" Then
                FormatoCeldaGrid(dgProductos, e, dgProductos.CurrentCell.ColumnIndex, TipoFormato.Decimal)
            End If

        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Inventory quantity is integer-only and the lot column uses the code format.
    ''' </summary>
    Private Sub dgInventario_EditingControlShowing(sender As Object, e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgInventario.EditingControlShowing
        Try
            If dgInventario.Columns(dgInventario.CurrentCell.ColumnIndex).Name = "celCantidad" Then
                FormatoCeldaGrid(dgInventario, e, dgInventario.CurrentCell.ColumnIndex, TipoFormato.Entero)
            End If
            If dgInventario.Columns(dgInventario.CurrentCell.ColumnIndex).Name = "celLote" Then
                FormatoCeldaGrid(dgInventario, e, dgInventario.CurrentCell.ColumnIndex, TipoFormato.Codigo)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Fills the header from the first chosen invoice. The supplier is set before the branch so the
    ''' supplier handler rebinds cmbSede to that supplier's active branches before SedeId is
    ''' selected. Focus returns to txtFactura whether or not a choice was made.
    ''' </summary>
    Private Sub btnCargarFactura_Click(sender As Object, e As System.EventArgs) Handles btnCargarFactura.Click
        Try
            Dim frmCatalogo As New frmCatalagoPlus(EnumCatalago.Catalogo.CompraCab, 2, False, Nothing, "Recepcion", 0, Nothing)
            frmCatalogo.ShowDialog()
            If (frmCatalogo.DialogResult = System.Windows.Forms.DialogResult.OK) Then

                Dim FacturaCab As CompraCab = frmCatalogo.ComprasCab(0)

                txtFactura.Text = FacturaCab.NumeroFactura
                cmbTipoDocumento.Text = FacturaCab.TipoDocumento
                txtNroControl.Text = FacturaCab.NumeroControl
                dtpFecha.Value = FacturaCab.FechaFactura
                cmbProveedor.SelectedValue = FacturaCab.ProveedorID
                cmbSede.SelectedValue = FacturaCab.SedeId
                FacturaCab = Nothing


            End If
            txtFactura.Focus()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Enter advances to the invoice date only when that picker is enabled.
    ''' </summary>
    Private Sub txtNroControl_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtNroControl.KeyPress
        Try
            If e.KeyChar = Chr(13) AndAlso dtpFecha.Enabled = True Then
                dtpFecha.Focus()
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Enter writes the typed units into the selected discount's UnidadEmpaque, then recomputes the
    ''' current product line, the invoice totals and their display, in that order. Other keys go
    ''' through the integer filter.
    ''' </summary>
    Private Sub txtUnidades_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtUnidades.KeyPress
        If e.KeyChar = Chr(13) Then
            Try
                DirectCast(dgDescuentos.CurrentRow.DataBoundItem, DescuentoProveedor).UnidadEmpaque = txtUnidades.Text
                TotalizarRenglon(dgProductos.CurrentRow.DataBoundItem)
                TotalizarFactura()
                MostrarTotalesFactura()
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Error", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
            End Try

        Else
            Presentacion.Plantilla.UtilidadPlantilla.FormatoNumeroEntero(e)
        End If

    End Sub

    ''' <summary>
    ''' Column editability is reset each time the discount grid is rebound. Column 0 is always
    ''' read-only; in invoice mode only column 2 is editable, otherwise columns 1 and 2 are.
    ''' </summary>
    Private Sub dgDescuentos_DataSourceChanged(sender As Object, e As System.EventArgs) Handles dgDescuentos.DataSourceChanged
        If (rbtnFactura.Checked = True) Then
            dgDescuentos.Columns(0).ReadOnly = True
            dgDescuentos.Columns(1).ReadOnly = True
            dgDescuentos.Columns(2).ReadOnly = False
        Else
            dgDescuentos.Columns(0).ReadOnly = True
            dgDescuentos.Columns(1).ReadOnly = False
            dgDescuentos.Columns(2).ReadOnly = False
        End If

    End Sub

    ''' <summary>
    ''' Enter on an empty invoice box shows a warning; Enter with text triggers the lookup.
    ''' </summary>
    Private Sub txtFactura_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtFactura.KeyDown

        If (e.KeyCode = Keys.Enter And txtFactura.Text = "") Then
            MessageBox.Show("Llene el Campo con el Codigo del Documento", "Error", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
        End If
        If (e.KeyCode = Keys.Enter And txtFactura.Text <> "") Then
            CargarFacturaporTeclado()
        End If
    End Sub

    ''' <summary>
    ''' Looks up the typed invoice number in _codigo and fills the header from the match. Any
    ''' failure, including no match, goes to the Catch. There the user is asked whether to include
    ''' the invoice, and on Yes focus moves to the control number or else the invoice box.
    ''' </summary>
    Private Sub CargarFacturaporTeclado()
        Try
            Dim FacturaCab As CompraCab = _codigo.Find(Function(a) a.NumeroFactura = txtFactura.Text)
            Dim OrdenCab As OrdenCompraCab = _codigo.Find(Function(a) a.NumeroFactura = txtFactura.Text)


            cmbTipoDocumento.Text = FacturaCab.TipoDocumento
            txtNroControl.Text = FacturaCab.NumeroControl
            dtpFecha.Value = FacturaCab.FechaFactura
            cmbProveedor.SelectedValue = OrdenCab.ProveedorID
            cmbSede.SelectedValue = OrdenCab.SedeId
        Catch ex As Exception
            If MessageBox.Show("Desea Incluirla", "No existe informacion para mostrar", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                If txtNroControl.Enabled = True Then
                    txtNroControl.Focus()
                ElseIf txtFactura.Enabled = True Then
                    txtFactura.Focus()
                End If

            End If
        End Try
    End Sub

    ''' <summary>
    ''' A Factura needs a control number, so the field is cleared and enabled. A Nota de Entrega
    ''' gets 0 and is locked. Other selections leave the field as it is.
    ''' </summary>
    Private Sub cmbTipoDocumento_SelectedValueChanged(sender As Object, e As System.EventArgs) Handles cmbTipoDocumento.SelectedValueChanged

        Try
            If (cmbTipoDocumento.SelectedItem = "Factura") Then
                txtNroControl.Text = ""
                txtNroControl.Enabled = True

            ElseIf cmbTipoDocumento.SelectedItem = "Nota de Entrega" Then
                txtNroControl.Text = 0
                txtNroControl.Enabled = False
            End If
        Catch ex As Exception

            Throw
        End Try


    End Sub

    ''' <summary>
    ''' Typing is blocked in the document-type combo; Enter moves to the invoice box when it is
    ''' enabled.
    ''' </summary>
    Private Sub cmbTipoDocumento_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles cmbTipoDocumento.KeyPress
        If (e.KeyChar = Chr(13)) Then
            If txtFactura.Enabled = True Then
                txtFactura.Focus()
            End If
        Else
            e.Handled = True
            Return
        End If
    End Sub


End Class
