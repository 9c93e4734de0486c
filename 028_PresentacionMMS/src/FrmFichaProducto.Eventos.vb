' Event handlers for the product record form. The master menu drives search, edit, save, cancel
' and delete, all working on the shared _producto object through the _ctrlProducto controller.
' Save and delete first copy the form into _producto with AsociarDatosProducto, then validate,
' persist and reset the tabs to an empty, disabled state. Key-press handlers filter or block
' typing in individual fields. The retail price boxes and the dollar price grid recalculate prices
' through the controller and redisplay the result.
Imports EntidadNegocio.General
Imports EntidadNegocio.MMS
Imports EntidadNegocio.RALBETO
Imports LogicaNegocio.MMS
Imports Presentacion.Plantilla


Partial Public Class FrmFichaProducto
    Inherits FrmPlantilla

#Region "Propiedades"
#End Region

#Region "Controles"
#End Region

#Region "Eventos Menu Maestro"
    ''' <summary>
    ''' Running a search re-enables the tab control. Cancel, delete and save do not disable it again
    ''' here.
    ''' </summary>
    Private Sub MenuMaestro1_MenuBuscar(sender As Object, e As EventArgs) Handles MenuMaestro1.MenuBuscar
        BuscarProductos()
        tabProducto.Enabled = True
    End Sub

    ''' <summary>
    ''' Switches the form into edit mode. The price grids and the behaviour grid stay editable only
    ''' for user codes 1 and 2, or for users whose role list grants access to the
    ''' LISTAPRECIOFICHAPRODUCTO group. Every other user gets all three grids disabled.
    ''' </summary>
    Private Sub MenuMaestro1_MenuModificar(sender As Object, e As EventArgs) Handles MenuMaestro1.MenuModificar
        Habilitar()
        tabProducto.SelectTab(0)
        gbEstatus.Enabled = True
        'Hay funciones ocultas para los usuarios ADMINISTRADOR y PRESIDENTE
        If EntidadNegocio.CMS.Configuracion.Usuario.Codigo = 1 Or EntidadNegocio.CMS.Configuracion.Usuario.Codigo = 2 Then
            ValidarGridListaPrecio() 'Visualización de columnas en el grid de la listaprecio
        Else
            ' Both conditions must hold on the same role entry: a matching group name with Acceso
            ' False still falls to the disabling branch.
            If _listaRolUsuario.Exists(Function(a) a.NomGrupo = "LISTAPRECIOFICHAPRODUCTO" And a.Acceso) Then
                ValidarGridListaPrecio() 'Visualización de columnas en el grid de la listaprecio
            Else
                dgListaPrecio.Enabled = False
                dgListaPrecioDolar.Enabled = False
                dgComportamiento.Enabled = False
            End If

        End If


        ' The inventory text boxes are only ever enabled here, and only when their checkbox is
        ' already ticked; an unticked box leaves the field in whatever state Habilitar left it.
        If chkInvFar.Checked Then
            txtInvFar.Enabled = True
        End If
        If ChkInvProv.Checked Then
            txtInvProv.Enabled = True

        End If
        MenuMaestro1.ControlBotonesMenu(MenuMaestro.AccionMenu.Modificar)

    End Sub

    ''' <summary>
    ''' Save flow: copy form data into _producto, check for duplicates, run the detail and discount
    ''' validations, then save the product with its behaviour and supplier lists. The form is
    ''' cleared only when every step succeeds. Any exception is shown as an error message and leaves
    ''' the form as it was.
    ''' </summary>
    Private Sub MenuMaestro1_MenuGuardar(sender As Object, e As EventArgs) Handles MenuMaestro1.MenuGuardar
        Try
            AsociarDatosProducto()
            Dim mensajeValidado As String = String.Empty
            ' An empty result means no duplicates were found; any other text is the warning shown
            ' to the user at the end of the method.
            mensajeValidado = ValidarRepetidos()
            If mensajeValidado = String.Empty Then

                ' AndAlso short-circuits, so Guardar runs only when both validations return True.
                ' If any of the three returns False, nothing is cleared and no success message
                ' appears.
                If ValidarDetallado() AndAlso ValidarDescuentoVenta() AndAlso _ctrlProducto.Guardar(_producto, _producto.Comportamiento, _producto.Proveedores) Then
                    ' The only difference between the two branches is that the price list is saved
                    ' separately when the grid has at least one row. After that, both reset the
                    ' same controls, dates and inventory checkboxes.
                    If dgListaPrecio.RowCount = 0 Then
                        UtilidadPlantilla.LimpiarControles(Me.tabProducto)
                        Inhabilitar()
                        MenuMaestro1.ControlBotonesMenu(MenuMaestro.AccionMenu.CancelarGuardar)
                        MessageBox.Show("Información guardada con exito", "Guardar información", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        tabProducto.SelectTab(0)
                        DctoHasta.Value = Date.Now
                        txtInvFar.Enabled = False
                        txtInvProv.Enabled = False
                        txtInvProv.Text = ""
                        txtInvFar.Text = ""
                        chkInvFar.Checked = False
                        ChkInvProv.Checked = False
                    Else
                        ' Runs only after the product itself was saved successfully; its return
                        ' value is not checked before the success message.
                        _ctrlProducto.GuardarListaPrecio(_producto.ListaPrecio)
                        UtilidadPlantilla.LimpiarControles(Me.tabProducto)
                        Inhabilitar()
                        MenuMaestro1.ControlBotonesMenu(MenuMaestro.AccionMenu.CancelarGuardar)
                        MessageBox.Show("Información guardada con exito", "Guardar información", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        tabProducto.SelectTab(0)
                        DctoHasta.Value = Date.Now
                        txtInvFar.Enabled = False
                        txtInvProv.Enabled = False
                        txtInvProv.Text = ""
                        txtInvFar.Text = ""
                        chkInvFar.Checked = False
                        ChkInvProv.Checked = False
                    End If
                End If

            Else
                MessageBox.Show(mensajeValidado, "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Cancel discards the edit by clearing the tabs and returning the menu to its initial state.
    ''' Clearing unticks the checkboxes, so the active flag is re-ticked afterwards as the default
    ''' for the next record.
    ''' </summary>
    Private Sub MenuMaestro1_MenuCancelar(sender As Object, e As EventArgs) Handles MenuMaestro1.MenuCancelar
        Try
            UtilidadPlantilla.LimpiarControles(Me.tabProducto)
            Inhabilitar()
            chkActivo.Checked = True 'Restablecer chechbox desmarcado
            MenuMaestro1.ControlBotonesMenu(MenuMaestro.AccionMenu.IniciarCancelar)
            tabProducto.SelectTab(0)
            txtInvFar.Enabled = False
            txtInvProv.Enabled = False
            chkInvFar.Checked = False
            ChkInvProv.Checked = False
            txtInvProv.Text = ""
            txtInvFar.Text = ""
            DctoHasta.Value = Date.Now
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub MenuMaestro1_MenuSalir(sender As Object, e As EventArgs) Handles MenuMaestro1.MenuSalir
        Me.Close()
    End Sub

    ''' <summary>
    ''' The form data is copied into _producto before the confirmation prompt, so _producto reflects
    ''' the form even when the user answers No.
    ''' </summary>
    Private Sub MenuMaestro1_MenuEliminar(sender As Object, e As EventArgs) Handles MenuMaestro1.MenuEliminar
        Try
            AsociarDatosProducto()
            If MessageBox.Show("¿Está seguro de eliminar la información?", "Eliminar información", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                ' Both the record status and the edit status are set to Eliminar before the object
                ' is handed to the controller's delete.
                _producto.Estatus = EntidadNegocio.General.EnumEstatus.Registro.Eliminar
                _producto.Edicion = EntidadNegocio.General.EnumEstatus.Edicion.Eliminar

                If _ctrlProducto.Eliminar(_producto, _producto.Comportamiento, _producto.Proveedores) Then
                    UtilidadPlantilla.LimpiarControles(Me.tabProducto)
                    DctoHasta.Value = Date.Now
                    Inhabilitar()
                    MenuMaestro1.ControlBotonesMenu(MenuMaestro.AccionMenu.Eliminar)
                    MessageBox.Show("Información eliminada con exito", "Eliminar información", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
#End Region

#Region "Eventos"

    ''' <summary>
    ''' On every click, each supplier row's reference cell is made editable only when that row's
    ''' associated checkbox holds True. The read-only state therefore catches up on the next click,
    ''' not when the checkbox changes.
    ''' </summary>
    Private Sub dgProveedores_Click(sender As Object, e As EventArgs) Handles dgProveedores.Click
        Try
            For Each fila As DataGridViewRow In dgProveedores.Rows
                If fila.Cells("ColProveedorAsociado").Value = True Then
                    fila.Cells("ColProductoAsociadoReferencia").ReadOnly = False
                Else
                    fila.Cells("ColProductoAsociadoReferencia").ReadOnly = True
                End If
            Next

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' The report form is built before the check. It is shown only when the product Id differs from
    ''' Nothing, which for a numeric Id means anything but zero, i.e. a loaded product.
    ''' </summary>
    Private Sub btnRptAjusteInventario_Click(sender As Object, e As EventArgs) Handles btnRptAjusteInventario.Click
        Try
            Dim rpt As New frmRptAjusteInventario(_producto)
            If _producto.Id <> Nothing Then
                rpt.Show()
            Else
                MessageBox.Show("Seleccione un producto", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
#End Region

#Region "Eventos KeyPress"

    ''' <summary>
    ''' Setting Handled to True discards every typed character, so the code box can only be filled
    ''' by the form's own code.
    ''' </summary>
    Private Sub txtCodigo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCodigo.KeyPress
        e.Handled = True
    End Sub

    Private Sub cmbPrioridad_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbPrioridad.KeyPress
        e.Handled = True
    End Sub


    ''' <summary>
    ''' Accepts digits and control keys such as Backspace; there is no decimal separator, so only
    ''' whole percentages can be typed.
    ''' </summary>
    Private Sub txtDctoVenta_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtDctoVenta.KeyPress
        If Char.IsDigit(e.KeyChar) Then
            e.Handled = False
        ElseIf Char.IsControl(e.KeyChar) Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Val reads the leading number, so "150" gives 150 and triggers the warning. The text stays in
    ''' the box; only focus is returned to it.
    ''' </summary>
    Private Sub txtDctoVenta_TextChanged(sender As Object, e As EventArgs) Handles txtDctoVenta.TextChanged
        If Val(txtDctoVenta.Text) > 100 Then
            MessageBox.Show("Numero ingresado fuera del rango", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            txtDctoVenta.Focus()
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Letters, control keys and separators such as space pass through; anything else is discarded.
    ''' The character is upper-cased even when discarded, so typing "a" enters "A".
    ''' </summary>
    Private Sub cmbFabricante_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbFabricante.KeyPress
        If Char.IsLetter(e.KeyChar) Then
            e.Handled = False
        ElseIf Char.IsControl(e.KeyChar) Then
            e.Handled = False
        ElseIf Char.IsSeparator(e.KeyChar) Then
            e.Handled = False
        Else
            e.Handled = True
        End If
        e.KeyChar = UCase(e.KeyChar)
    End Sub

    ''' <summary>
    ''' Same filter as the manufacturer box: letters, control keys and separators, upper-cased.
    ''' </summary>
    Private Sub cmbPresentacion_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbPresentacion.KeyPress
        If Char.IsLetter(e.KeyChar) Then
            e.Handled = False
        ElseIf Char.IsControl(e.KeyChar) Then
            e.Handled = False
        ElseIf Char.IsSeparator(e.KeyChar) Then
            e.Handled = False
        Else
            e.Handled = True
        End If
        e.KeyChar = UCase(e.KeyChar)
    End Sub

    ''' <summary>
    ''' Same filter as the manufacturer box: letters, control keys and separators, upper-cased.
    ''' </summary>
    Private Sub cmbPrincipio_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbPrincipio.KeyPress
        If Char.IsLetter(e.KeyChar) Then
            e.Handled = False
        ElseIf Char.IsControl(e.KeyChar) Then
            e.Handled = False
        ElseIf Char.IsSeparator(e.KeyChar) Then
            e.Handled = False
        Else
            e.Handled = True
        End If
        e.KeyChar = UCase(e.KeyChar)
    End Sub

    ''' <summary>
    ''' Same filter as the manufacturer box: letters, control keys and separators, upper-cased.
    ''' </summary>
    Private Sub cmbTipo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbTipo.KeyPress
        If Char.IsLetter(e.KeyChar) Then
            e.Handled = False
        ElseIf Char.IsControl(e.KeyChar) Then
            e.Handled = False
        ElseIf Char.IsSeparator(e.KeyChar) Then
            e.Handled = False
        Else
            e.Handled = True
        End If
        e.KeyChar = UCase(e.KeyChar)
    End Sub

    ''' <summary>
    ''' Has no Handles clause, so it blocks typing only if attached elsewhere with AddHandler; the
    ''' same applies to the read-only handlers below without one.
    ''' </summary>
    Private Sub txtExistencia_KeyPress(sender As Object, e As KeyPressEventArgs)
        e.Handled = True
    End Sub

    Private Sub txtUltMov_KeyPress(sender As Object, e As KeyPressEventArgs)
        e.Handled = True
    End Sub

    Private Sub txtUltFechaMov_KeyPress(sender As Object, e As KeyPressEventArgs)
        e.Handled = True
    End Sub

    Private Sub txtUltUserMov_KeyPress(sender As Object, e As KeyPressEventArgs)
        e.Handled = True
    End Sub

    Private Sub txtUltCant_KeyPress(sender As Object, e As KeyPressEventArgs)
        e.Handled = True
    End Sub

    Private Sub txtFechaM_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtFechaM.KeyPress
        e.Handled = True
    End Sub

    ''' <summary>
    ''' Not wired by Handles; cmbTipoFalla_KeyPress_1 further down is the handler bound to this
    ''' combo box.
    ''' </summary>
    Private Sub cmbTipoFalla_KeyPress(sender As Object, e As KeyPressEventArgs)
        e.Handled = True
    End Sub

    Private Sub cmbTipoReposicion_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        e.Handled = True
    End Sub

    Private Sub cmbIva_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles cmbIva.KeyPress
        e.Handled = True
    End Sub

    Private Sub cmbCategoria_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbCategoria.KeyPress
        e.Handled = True
    End Sub

    Private Sub cmbUbicacion_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbUbicacion.KeyPress
        e.Handled = True
    End Sub

#End Region

#Region "Eventos Detallado"
    ''' <summary>
    ''' Recalculates the retail price when the unit count changes. Both boxes show 0,00 when the
    ''' price list is missing or empty, when any entry has price 0, or when the unit count is 0.
    ''' Otherwise the units are written to the first entry and the controller recalculates the list.
    ''' For example, 1234.5 is shown as 1.234,50 when the culture uses comma decimals.
    ''' </summary>
    Private Sub nudUnidadDetallado_ValueChanged(sender As Object, e As EventArgs) Handles nudUnidadDetallado.ValueChanged
        Try
            If _producto.ListaPrecio Is Nothing Then
                txtPrecioDetallado.Text = "0,00"
                txtDolar.Text = "0,00"
            Else
                ' A single entry with price 0 is enough to block the calculation for the whole
                ' list.
                If _producto.ListaPrecio.Count = 0 OrElse _producto.ListaPrecio.Exists(Function(x) x.Precio = 0) Then
                    txtPrecioDetallado.Text = "0,00"
                    txtDolar.Text = "0,00"
                Else
                    If nudUnidadDetallado.Value = 0 Then
                        txtPrecioDetallado.Text = "0,00"
                        txtDolar.Text = "0,00"
                    Else
                        _producto.ListaPrecio(0).UnidadDetallada = nudUnidadDetallado.Value
                        _ctrlProducto.CalcularPrecioDetalladof(_producto.ListaPrecio)
                        ' The Find predicate compares a field with itself, so it matches the first
                        ' entry, the same one ListaPrecio(0) was updated on.
                        txtPrecioDetallado.Text = Format(_producto.ListaPrecio.Find(Function(a) a.IProductoDet = a.IProductoDet).PrecioDetallado, "##,##0.00")
                        txtDolar.Text = Format(_producto.ListaPrecio.Find(Function(a) a.IProductoDet = a.IProductoDet).PrecioDetalladoDolar, "##,##0.00")
                    End If
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub cmbRentabilidadDetallado_KeyPress(sender As Object, e As KeyPressEventArgs)
        e.Handled = True
    End Sub

    Private Sub cmbPorcentajeDetalladoAuto_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbPorcentajeDetalladoAuto.KeyPress
        e.Handled = True
    End Sub

    ''' <summary>
    ''' This is the handler actually bound to cmbTipoFalla; it blocks all typing so a value can only
    ''' be picked from the list.
    ''' </summary>
    Private Sub cmbTipoFalla_KeyPress_1(sender As Object, e As KeyPressEventArgs) Handles cmbTipoFalla.KeyPress
        e.Handled = True
    End Sub

    ''' <summary>
    ''' Forwards each key code to the master menu so its keyboard shortcuts work from anywhere on
    ''' the form; any exception is ignored.
    ''' </summary>
    Private Sub FrmFichaProducto_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try
            MenuMaestro1.TeclaPresionada(e.KeyCode)
        Catch ex As Exception
        End Try
    End Sub

#End Region
    ''' <summary>
    ''' Character filtering is delegated to the shared template helper; if it throws, the keystroke
    ''' is left as it was.
    ''' </summary>
    Private Sub txtCodbarras_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCodbarras.KeyPress
        Try
            UtilidadPlantilla.FormatoLetraNumero(e)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Only digits and control keys are accepted, so the handling unit is a whole number.
    ''' </summary>
    Private Sub txtUnidadManejo_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtUnidadManejo.KeyPress
        Try
            If Char.IsDigit(e.KeyChar) Then
                e.Handled = False
            ElseIf Char.IsControl(e.KeyChar) Then
                e.Handled = False
            Else
                e.Handled = True
            End If
        Catch ex As Exception
        End Try
    End Sub


#Region "GridListaPrecio"
    ''' <summary>
    ''' Handling the event with Cancel set keeps the grid from raising its default data-error dialog
    ''' for values that fail to convert.
    ''' </summary>
    Private Sub dgListaPrecio_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles dgListaPrecio.DataError
        e.Cancel = True
    End Sub

    ''' <summary>
    ''' Same calculation as the unit-count handler, but it also writes the margin to the first
    ''' entry. The zero check is still on the unit count, so a margin change with 0 units shows
    ''' 0,00.
    ''' </summary>
    Private Sub nudRentabilidad_ValueChanged(sender As Object, e As EventArgs) Handles nudRentabilidad.ValueChanged
        Try
            If _producto.ListaPrecio Is Nothing Then
                txtPrecioDetallado.Text = "0,00"
                txtDolar.Text = "0,00"
            Else
                If _producto.ListaPrecio.Count = 0 OrElse _producto.ListaPrecio.Exists(Function(x) x.Precio = 0) Then
                    txtPrecioDetallado.Text = "0,00"
                    txtDolar.Text = "0,00"
                Else
                    If nudUnidadDetallado.Value = 0 Then
                        txtPrecioDetallado.Text = "0,00"
                        txtDolar.Text = "0,00"
                    Else
                        _producto.ListaPrecio(0).RentDetallada = nudRentabilidad.Value
                        _producto.ListaPrecio(0).UnidadDetallada = nudUnidadDetallado.Value
                        _ctrlProducto.CalcularPrecioDetalladof(_producto.ListaPrecio)
                        txtPrecioDetallado.Text = Format(_producto.ListaPrecio.Find(Function(a) a.IProductoDet = a.IProductoDet).PrecioDetallado, "##,##0.00")
                        txtDolar.Text = Format(_producto.ListaPrecio.Find(Function(a) a.IProductoDet = a.IProductoDet).PrecioDetalladoDolar, "##,##0.00")
                    End If
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub TableLayoutPanel9_Paint(sender As Object, e As PaintEventArgs)

    End Sub
#End Region

#Region "GridListaPrecioDolar"
    ''' <summary>
    ''' Applies the shared price input format to the editing control, but only for the dollar cost,
    ''' price and margin columns, matched by column name. Errors, for example when there is no
    ''' current cell, are ignored.
    ''' </summary>
    Private Sub dgListaPrecioDolar_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs) Handles dgListaPrecioDolar.EditingControlShowing
        Try
            If dgListaPrecioDolar.Columns(dgListaPrecioDolar.CurrentCell.ColumnIndex).Name = "ColCostoD" Then
                UtilidadPlantilla.FormatoCeldaGrid(dgListaPrecioDolar, e, dgListaPrecioDolar.CurrentCell.ColumnIndex, UtilidadPlantilla.TipoFormato.Precio)
            End If

            If dgListaPrecioDolar.Columns(dgListaPrecioDolar.CurrentCell.ColumnIndex).Name = "ColPrecioD" Then
                UtilidadPlantilla.FormatoCeldaGrid(dgListaPrecioDolar, e, dgListaPrecioDolar.CurrentCell.ColumnIndex, UtilidadPlantilla.TipoFormato.Precio)
            End If

            If dgListaPrecioDolar.Columns(dgListaPrecioDolar.CurrentCell.ColumnIndex).Name = "ColRentD" Then
                UtilidadPlantilla.FormatoCeldaGrid(dgListaPrecioDolar, e, dgListaPrecioDolar.CurrentCell.ColumnIndex, UtilidadPlantilla.TipoFormato.Precio)
            End If

        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Suppresses the grid's default data-error dialog, as for the bolívar grid.
    ''' </summary>
    Private Sub dgListaPrecioDolar_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles dgListaPrecioDolar.DataError
        e.Cancel = True
    End Sub
    ''' <summary>
    ''' After a cell edit, the edit is committed and the bound row is marked as dollar-priced. The
    ''' whole list is then recalculated according to which column changed and redisplayed. Selection
    ''' then moves one cell to the right on the same row. All exceptions are swallowed, so a failed
    ''' recalculation leaves the grid silently unchanged.
    ''' </summary>
    Private Sub dgListaPrecioDolar_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles dgListaPrecioDolar.CellEndEdit
        Try
            dgListaPrecioDolar.EndEdit()
            Dim listap As New ListaPrecio
            Dim a = CType(dgListaPrecioDolar.CurrentRow.DataBoundItem, ListaPrecio)
            a.ProductoDolarizado = True
            'COSTO DOLARIZADO
            If e.ColumnIndex = 2 Then
                ' Column 2 is the dollar cost. The one-letter code tells CalcularPrecioLista which
                ' field was edited, and its returned list replaces _producto.ListaPrecio.
                _campoEditado = "C"
                _producto.ListaPrecio = _ctrlProducto.CalcularPrecioLista(_campoEditado, _producto.ListaPrecio)
                MostrarListadeprecios()

            End If

            'PRECIO
            If e.ColumnIndex = 3 Then
                ' Column 3 is the price; code "P" is passed with the list.
                _campoEditado = "P"
                _producto.ListaPrecio = _ctrlProducto.CalcularPrecioLista(_campoEditado, _producto.ListaPrecio)
                MostrarListadeprecios()
            End If


            'RENTABILIDAD
            If e.ColumnIndex = 4 Then
                ' The margin is capped before recalculation, so an entry of 150 is stored as 99
                ' and then sent with code "R".
                If CType(dgListaPrecioDolar.CurrentRow.DataBoundItem, ListaPrecio).RentProducto > 99 Then
                    CType(dgListaPrecioDolar.CurrentRow.DataBoundItem, ListaPrecio).RentProducto = 99
                End If
                _campoEditado = "R"
                _producto.ListaPrecio = _ctrlProducto.CalcularPrecioLista(_campoEditado, _producto.ListaPrecio)
                MostrarListadeprecios()
            End If

            ' Row and column are remembered with the return flag set. The current cell is then
            ' moved to the next column so editing continues to the right, e.g. from cost at 2 to
            ' price at 3.
            _regresarAFilaActual = True
            _filaAtual = e.RowIndex
            _celdaAtual = e.ColumnIndex
            dgListaPrecioDolar.CurrentCell = dgListaPrecioDolar.Rows(_filaAtual).Cells(_celdaAtual + 1)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Chooses which price grid is editable from the product's DOLARIZADO behaviour entry. True
    ''' enables the dollar grid and disables the bolívar one; False does the opposite. The disabled
    ''' grid's margin column gets white text. The flag is also copied to the first price entry when
    ''' the list has one. With no DOLARIZADO entry, neither branch runs and the grids keep their
    ''' state.
    ''' </summary>
    Private Sub ValidarGridListaPrecio()
        Try
            If _producto.Comportamiento.Exists(Function(a) a.Descripcion = "DOLARIZADO" And a.Valor = True) Then
                If _producto.ListaPrecio IsNot Nothing AndAlso _producto.ListaPrecio.Count > 0 Then
                    _producto.ListaPrecio(0).ProductoDolarizado = True
                End If
                'Si es dolarizado mostrar el gris Precio dólares
                dgListaPrecioDolar.Enabled = True
                dgListaPrecio.Enabled = False
                dgListaPrecio.Columns("ColRent").DefaultCellStyle.ForeColor = Color.White
                dgListaPrecioDolar.Columns("ColRentD").DefaultCellStyle.ForeColor = Color.Black
            ElseIf _producto.Comportamiento.Exists(Function(a) a.Descripcion = "DOLARIZADO" And a.Valor = False) Then
                If _producto.ListaPrecio IsNot Nothing AndAlso _producto.ListaPrecio.Count > 0 Then
                    _producto.ListaPrecio(0).ProductoDolarizado = False
                End If
                'si no es dolarizado mostrar el azul suave Precio bolivares 
                dgListaPrecio.Enabled = True
                dgListaPrecioDolar.Enabled = False
                dgListaPrecioDolar.Columns("ColRentD").DefaultCellStyle.ForeColor = Color.White
                dgListaPrecio.Columns("ColRent").DefaultCellStyle.ForeColor = Color.Black
            End If
        Catch ex As Exception
        End Try
    End Sub
#End Region

End Class
