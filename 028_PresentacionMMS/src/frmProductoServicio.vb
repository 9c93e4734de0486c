' Maintains the product and service catalogue for one supplier type in an editable grid, and holds
' every edit in memory until the user accepts. The supplier-type combo decides which items
' CtrlProducto loads into _listaProductoServicios. The grid is bound to a new list that holds only
' the active items, so each change is made on the master list and then shown again. Inserts and
' edits set each item's Edicion flag (Insertar or Actualizar), and deletes also set Estatus to
' Eliminado, so one save call sends the whole list. Cancel and a successful save both reload from
' the data layer, which discards anything unsaved.
Imports EntidadNegocio.General
Imports EntidadNegocio.MMS
Imports LogicaNegocio.MMS
Imports Presentacion.Plantilla

Public Class frmProductoServicio

#Region "Variables"

    ''' <summary>
    ''' Master list for the current supplier type. It keeps items marked Eliminado; the grid shows a
    ''' filtered copy of it, and this list is what gets saved.
    ''' </summary>
    Dim _listaProductoServicios As New List(Of EntidadNegocio.MMS.Producto)
    Dim _ctrlProductoServicio As New LogicaNegocio.MMS.CtrlProducto

    ''' <summary>
    ''' Tax rates bound to the colIva combo column. AñadirProductoServicio also looks up the rate
    ''' coded N/A here.
    ''' </summary>
    Dim _listaIvas As New List(Of EntidadNegocio.MMS.Iva)
    Dim _ctrlIva As New LogicaNegocio.MMS.CtrlIva

    Dim _listaTipoProveedor As New List(Of EntidadNegocio.General.TipoProveedor)

    ''' <summary>
    ''' The description and row index captured in CellBeginEdit, so that CellEndEdit can restore
    ''' them when the new description is a duplicate.
    ''' </summary>
    Private _descripcion As String
    Private _index As Integer
    Private _regresar As Boolean = False

    Private _ctrlProveedor As New LogicaNegocio.MMS.CtrlProveedor

#End Region

#Region "Metodos"

    ''' <summary>
    ''' Order matters: the IVA column gets its list before rows are bound, and the supplier-type
    ''' combo is filled before items are fetched with its SelectedValue.
    ''' </summary>
    Private Sub frmProductoServicio_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Presentacion.Plantilla.CeldaComboValor.Aplicar(dgProductoServicios)
        CargarComboIva()
        ObtenerTipoProveedor()
        MostrarTipoProveedor()
        ObtenerItemsProductoServicios()
        MostrarItemsProductoServicios()
        MostrarCantidadFilas()

        MenuInsertarSuprimir1.txtBuscar.Select()
        MenuInsertarSuprimir1.txtBuscar.Focus()
    End Sub

    Private Sub ObtenerItemsProductoServicios()

        Try
            ' CInt of an empty SelectedValue (Nothing) gives 0, and that 0 is passed as the
            ' supplier type.
            _listaProductoServicios = _ctrlProductoServicio.ObtenerItemsProductoServicios(CInt(cmbTipoProveedor.SelectedValue))

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub MostrarItemsProductoServicios()
        Try
            ' With automatic columns off, the grid keeps its designer columns and their indexes,
            ' which the edit handlers below rely on.
            dgProductoServicios.AutoGenerateColumns = False
            dgProductoServicios.DataSource = Nothing

            ' ToList builds a new list, so items added to or removed from the master list only
            ' appear after this runs again.
            dgProductoServicios.DataSource = _listaProductoServicios.Where(Function(a) a.Estatus = EnumEstatus.Registro.Activo).Select(Function(a) a).ToList()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub ObtenerTipoProveedor()
        Try
            _listaTipoProveedor = _ctrlProveedor.ObtenerTipoProveedor()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Sub MostrarTipoProveedor()
        Try
            cmbTipoProveedor.DisplayMember = "Descripcion"
            ' After binding, SelectedValue is the ITipoProveedor of the chosen item, and the item
            ' fetch uses that value.
            cmbTipoProveedor.ValueMember = "ITipoProveedor"
            cmbTipoProveedor.DataSource = _listaTipoProveedor
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub cmbTipoProveedor_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbTipoProveedor.KeyPress
        ' Swallows typed characters, so a supplier type can only be chosen from the dropdown list.
        e.Handled = True
    End Sub

    Private Function Validar() As Boolean
        Try

            ' Checks the whole master list, not only the visible rows. Any active item whose
            ' uppercased description equals NO DEFINIDO blocks the save; for example, an item
            ' typed as no definido fails here.
            If _listaProductoServicios.Exists(Function(x) x.Descripcion.ToUpper = "NO DEFINIDO" And x.Estatus = EnumEstatus.Registro.Activo) Then
                MessageBox.Show("Dato Invalido. La Descipcion NO DEFINIDO esta reservada por el sistema ", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                dgProductoServicios.Focus()

                Return False

            Else
                Return True

            End If

        Catch ex As Exception
            Throw ex
        End Try

    End Function

    Private Sub ObtenerIvas()
        Try
            _listaIvas = _ctrlIva.ObtenerIvas()
        Catch ex As Exception
            MessageBox.Show("Se produjo un error al cargar la información", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub CargarComboIva()
        Try
            ObtenerIvas()
            ObtenerItemsProductoServicios()
            ' Fetched by name. Whatever the variable is called, this is the IVA column; its cells
            ' store the Id of an Iva and show its Descripcion.
            Dim columnaMoneda = CType(dgProductoServicios.Columns.Item("colIva"), DataGridViewComboBoxColumn)

            columnaMoneda.DisplayMember = "Descripcion"
            columnaMoneda.ValueMember = "Id"

            columnaMoneda.DataSource = _listaIvas
        Catch ex As Exception
            MessageBox.Show("Se produjo un error al cargar la información", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' An empty handler still replaces the grid's default error dialog, so cell values the grid
    ''' cannot handle are ignored without a message.
    ''' </summary>
    Private Sub dgProductoServicios_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles dgProductoServicios.DataError

    End Sub

    Private Sub LimpiarCamposBuscar()
        MenuInsertarSuprimir1.txtBuscar.Text = ""
        MenuInsertarSuprimir1.txtBuscar.Focus()
    End Sub

    Public Sub MostrarCantidadFilas()
        Try
            ' Counts every active item in the master list, not only the rows a search leaves
            ' visible. For example, 12 active items filtered down to 3 rows still show 12.
            Dim valor As String = _listaProductoServicios.Where(Function(x) x.Estatus = EnumEstatus.Registro.Activo).Select(Function(a) a).ToList.Count

            ' The first column's header shows this count in place of a caption.
            dgProductoServicios.Columns(0).HeaderText = valor
        Catch ex As Exception

        End Try
    End Sub

    Private Sub dgProductoServicios_PreviewKeyDown(sender As Object, e As PreviewKeyDownEventArgs) Handles dgProductoServicios.PreviewKeyDown
        ' The form's KeyDown (KeyPreview) also gets every key the grid gets, so Insert and Delete
        ' reach MenuInsertarSuprimir1 there, once; this menu acts once on a key given it twice.
        MenuAceptarCancelar1.TeclaPresionada(e.KeyCode)
    End Sub

    Private Sub Buscar()

        dgProductoServicios.AutoGenerateColumns = False
        dgProductoServicios.DataSource = Nothing
        ' Case-insensitive substring match on Descripcion among active items. An empty search text
        ' matches every active item, because Contains of an empty string is true.
        dgProductoServicios.DataSource = _listaProductoServicios.Where(Function(a) a.Descripcion.ToUpper().Contains(MenuInsertarSuprimir1.txtBuscar.Text.ToUpper) And a.Estatus = EnumEstatus.Registro.Activo).Select(Function(a) a).ToList

    End Sub

    Private Sub MarcarTodosToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MarcarTodosToolStripMenuItem.Click
        MarcarLista(True)
    End Sub

    Private Sub DesmarcarTodosToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DesmarcarTodosToolStripMenuItem.Click
        MarcarLista(False)
    End Sub

    Private Sub MarcarLista(ByVal valor As Boolean)
        ' Commits the edit in progress, so a checkbox being edited is not written back over the
        ' loop's values.
        dgProductoServicios.EndEdit()

        For Each row As DataGridViewRow In dgProductoServicios.Rows
            ' Marks only the rows bound to the grid, that is, the active items left by the current
            ' filter.
            CType(row.DataBoundItem, EntidadNegocio.MMS.Producto).Seleccionado = valor
        Next

        ' The items were changed directly rather than through the cells, so Refresh repaints the
        ' checkboxes.
        dgProductoServicios.Refresh()
    End Sub

    Private Sub AñadirProductoServicio()
        Try
            ' Clears the search first so the filter cannot hide the new row.
            MenuInsertarSuprimir1.txtBuscar.Text = ""

            dgProductoServicios.Focus()

            ' Codigo 0 and Edicion Insertar mark an item that has never been saved. The tax rate
            ' defaults to the Iva coded N/A; if there is none, Find returns Nothing, reading Id
            ' throws, and the Catch shows that as a message.
            Dim _nuevoRegistro As New EntidadNegocio.MMS.Producto With {
                .Codigo = 0,
                .Descripcion = String.Empty,
                .Estatus = EnumEstatus.Registro.Activo,
                .Edicion = EnumEstatus.Edicion.Insertar,
                .IdAlicuota = _listaIvas.Find(Function(x) x.Codigo = "N/A").Id,
                .IdTipoProveedor = CInt(cmbTipoProveedor.SelectedValue)
            }




            If _listaProductoServicios.Count = 0 Then
                _listaProductoServicios = New List(Of EntidadNegocio.MMS.Producto)
            End If

            ' Appended at the end, so once the grid is rebound the new item is its last row.
            _listaProductoServicios.Add(_nuevoRegistro)

            MostrarItemsProductoServicios()
            MostrarCantidadFilas()

            ' Puts the cursor on column 1 of that last row; with 5 active items before the insert,
            ' that is row index 5.
            dgProductoServicios.CurrentCell = dgProductoServicios.Rows(dgProductoServicios.Rows.Count - 1).Cells(1)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub EliminarProductoServicio()
        Try
            dgProductoServicios.EndEdit()

            If dgProductoServicios.RowCount > 0 Then
                ' If any row is checked, every checked row is deleted; otherwise only the current
                ' row is.
                If Verificarchecks() Then
                    For Each row As DataGridViewRow In dgProductoServicios.Rows
                        If CType(row.DataBoundItem, EntidadNegocio.MMS.Producto).Seleccionado Then
                            ' Deletion is soft: the item stays in the master list with Estatus
                            ' Eliminado so that the save can send it.
                            CType(row.DataBoundItem, EntidadNegocio.MMS.Producto).Estatus = EnumEstatus.Registro.Eliminado
                            If CType(row.DataBoundItem, EntidadNegocio.MMS.Producto).Edicion = EnumEstatus.Edicion.Insertar Then

                                ' An item that was never saved (Insertar) is dropped outright.
                                ' This does not disturb the loop, because the grid is bound to the
                                ' separate list built by ToList.
                                _listaProductoServicios.Remove(CType(row.DataBoundItem, EntidadNegocio.MMS.Producto))
                            Else
                                ' Saved items are flagged Actualizar so that the status change is
                                ' sent on save.
                                CType(row.DataBoundItem, EntidadNegocio.MMS.Producto).Edicion = EnumEstatus.Edicion.Actualizar
                            End If
                        End If
                    Next
                Else
                    CType(dgProductoServicios.CurrentRow.DataBoundItem, EntidadNegocio.MMS.Producto).Estatus = EnumEstatus.Registro.Eliminado
                    If CType(dgProductoServicios.CurrentRow.DataBoundItem, EntidadNegocio.MMS.Producto).Edicion = EnumEstatus.Edicion.Insertar Then
                        _listaProductoServicios.Remove(CType(dgProductoServicios.CurrentRow.DataBoundItem, EntidadNegocio.MMS.Producto))
                    Else
                        CType(dgProductoServicios.CurrentRow.DataBoundItem, EntidadNegocio.MMS.Producto).Edicion = EnumEstatus.Edicion.Actualizar
                    End If
                End If
            End If
            MostrarItemsProductoServicios()
            MostrarCantidadFilas()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
    ''' <summary>
    ''' Returns True if any bound row is checked. It scans every row without stopping early.
    ''' </summary>
    Private Function Verificarchecks() As Boolean
        Dim valor As Boolean = False
        For Each row As DataGridViewRow In dgProductoServicios.Rows
            If CType(row.DataBoundItem, EntidadNegocio.MMS.Producto).Seleccionado Then
                valor = True
            End If
        Next
        Return valor
    End Function

    Private Sub frmProductoServicio_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        ' Passes each key to both menus, which decide which keys trigger accept, cancel, insert or
        ' delete.
        MenuAceptarCancelar1.TeclaPresionada(e.KeyCode)
        MenuInsertarSuprimir1.TeclaPresionada(e.KeyCode)
    End Sub

    Private Sub cmbTipoProveedor_SelectedValueChanged(sender As Object, e As EventArgs) Handles cmbTipoProveedor.SelectedValueChanged
        ' Switching the supplier type fetches again from the data layer, which drops unsaved edits
        ' made for the previous type.
        ObtenerItemsProductoServicios()
        MostrarItemsProductoServicios()
        LimpiarCamposBuscar()
    End Sub

    Private Sub MenuInsertarSuprimir1_MenuInsert(sender As Object, e As EventArgs) Handles MenuInsertarSuprimir1.MenuInsert
        AñadirProductoServicio()
        MostrarCantidadFilas()
    End Sub

    Private Sub MenuInsertarSuprimir1_MenuSuprimir(sender As Object, e As EventArgs) Handles MenuInsertarSuprimir1.MenuSuprimir
        EliminarProductoServicio()
        MostrarCantidadFilas()
    End Sub

    Private Sub MenuInsertarSuprimir1_MenuTextChanged(sender As Object, e As EventArgs) Handles MenuInsertarSuprimir1.MenuTextChanged
        ' Each change to the search text filters the grid again.
        Buscar()
        MostrarCantidadFilas()

    End Sub


    Private Sub MenuAceptarCancelar1_MenuCancelar(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuCancelar
        ' Cancel reloads the combo and the items from the data layer, throwing away every change
        ' held in memory.
        ObtenerTipoProveedor()
        MostrarTipoProveedor()
        ObtenerItemsProductoServicios()
        MostrarItemsProductoServicios()
        MenuInsertarSuprimir1.txtBuscar.Text = String.Empty
        MenuInsertarSuprimir1.txtBuscar.Focus()
        LimpiarCamposBuscar()
        MostrarCantidadFilas()
    End Sub

    Private Sub MenuAceptarCancelar1_MenuSalir(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuSalir
        Me.Close()
    End Sub

    Private Sub MenuAceptarCancelar1_MenuAceptar(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuAceptar
        Try
            ' EndEdit runs first so that a value still being typed in a cell reaches its item
            ' before validation and saving.
            dgProductoServicios.EndEdit()
            If Validar() Then
                ' Sends the whole master list, including Eliminado and untouched items, with each
                ' item's Edicion flag showing whether it was inserted or updated. The data is
                ' reloaded and success reported only when this returns True.
                If _ctrlProductoServicio.GuardarProductoServicios(_listaProductoServicios) Then
                    ObtenerTipoProveedor()
                    MostrarTipoProveedor()
                    ObtenerItemsProductoServicios()
                    MostrarItemsProductoServicios()
                    LimpiarCamposBuscar()
                    MostrarCantidadFilas()

                    MessageBox.Show("Información guardada con exito", "Guardar información", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub dgProductoServicios_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles dgProductoServicios.CellEndEdit
        Try
            dgProductoServicios.EndEdit()

            ' Column 2 holds the description: it is uppercased, then checked against the master
            ' list with DatoDuplicado.
            If e.ColumnIndex = 2 Then
                CType(dgProductoServicios.CurrentRow.DataBoundItem, EntidadNegocio.MMS.Producto).Descripcion = CType(dgProductoServicios.CurrentRow.DataBoundItem, EntidadNegocio.MMS.Producto).Descripcion.ToUpper
                If _ctrlProductoServicio.DatoDuplicado(_listaProductoServicios, CType(dgProductoServicios.CurrentRow.DataBoundItem, EntidadNegocio.MMS.Producto).Descripcion) Then

                    MessageBox.Show("Existen registros con datos repetidos", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

                    ' Restores the description captured in CellBeginEdit, moves the cursor back to
                    ' that cell and reopens it for editing, so the user has to enter another
                    ' value.
                    CType(dgProductoServicios.CurrentRow.DataBoundItem, EntidadNegocio.MMS.Producto).Descripcion = _descripcion
                    dgProductoServicios.CurrentRow.Cells(2).Value = _descripcion
                    dgProductoServicios.CurrentCell = dgProductoServicios.Rows(_index).Cells(2)

                    dgProductoServicios.BeginEdit(True)

                    _regresar = True
                End If
            End If

            ' Any edit to a saved item flags it Actualizar; new items keep Insertar so that they
            ' are still inserted on save.
            If CType(dgProductoServicios.CurrentRow.DataBoundItem, EntidadNegocio.MMS.Producto).Edicion <> EnumEstatus.Edicion.Insertar Then
                CType(dgProductoServicios.CurrentRow.DataBoundItem, EntidadNegocio.MMS.Producto).Edicion = EnumEstatus.Edicion.Actualizar
            End If
            dgProductoServicios.Refresh()

        Catch ex As Exception

        End Try

    End Sub

    Private Sub dgProductoServicios_CellBeginEdit(sender As Object, e As DataGridViewCellCancelEventArgs) Handles dgProductoServicios.CellBeginEdit
        ' Captures the description as it was before the edit, uppercased, or an empty string when
        ' it is Nothing, together with the row index, for the duplicate rollback in CellEndEdit.
        If Not CType(dgProductoServicios.CurrentRow.DataBoundItem, EntidadNegocio.MMS.Producto).Descripcion Is Nothing Then
            _descripcion = CType(dgProductoServicios.CurrentRow.DataBoundItem, EntidadNegocio.MMS.Producto).Descripcion.ToUpper
        Else
            _descripcion = String.Empty
        End If
        _index = dgProductoServicios.CurrentRow.Index
    End Sub

#End Region

    Private Sub MenuInsertarSuprimir1_MenuTextKeyPress(sender As Object, e As KeyPressEventArgs) Handles MenuInsertarSuprimir1.MenuTextKeyPress

        ' Uppercases each character typed in the search box, matching the uppercased descriptions.
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub

    Private Sub dgProductoServicios_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs) Handles dgProductoServicios.EditingControlShowing
        ' Columns 1, 3 and 4 get the shared text formatting for their editing control; the other
        ' columns keep the default editor.
        If dgProductoServicios.CurrentCell.ColumnIndex = 1 Then
            UtilidadPlantilla.FormatoCeldaGrid(dgProductoServicios, e, 1, UtilidadPlantilla.TipoFormato.Texto)

        End If

        If dgProductoServicios.CurrentCell.ColumnIndex = 3 Then
            UtilidadPlantilla.FormatoCeldaGrid(dgProductoServicios, e, 3, UtilidadPlantilla.TipoFormato.Texto)

        End If

        If dgProductoServicios.CurrentCell.ColumnIndex = 4 Then
            UtilidadPlantilla.FormatoCeldaGrid(dgProductoServicios, e, 4, UtilidadPlantilla.TipoFormato.Texto)
        End If
    End Sub

End Class
