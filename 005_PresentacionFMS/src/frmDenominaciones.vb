' Shows denominations in an editable grid, loading them from the business controller, keeping
' every change in memory and sending the whole list back on save. Each item carries an edit flag:
' new rows are flagged inserted and edited existing rows are flagged updated. Deleting a saved row
' only marks it inactive and updated, while deleting an unsaved inserted row drops it from the
' list. Every change to the list's membership is followed by LlenarGrid, so the grid always
' rebinds to the one shared _lstDenominaciones. Cancelling, and saving when Guardar returns True,
' reload the list from the controller, which replaces all local flags.
Imports Presentacion.Plantilla

Public Class frmDenominaciones

#Region "Declaraciones"
    Private _ctrlDenominaciones As New LogicaNegocio.FMS.CtrlDenominaciones
    ''' <summary>
    ''' The list the grid is bound to; cargarDenominaciones replaces it with a new instance, so
    ''' LlenarGrid must run afterwards for the grid to show it.
    ''' </summary>
    Private _lstDenominaciones As New List(Of EntidadNegocio.FMS.Denominaciones)

#End Region

#Region "Eventos del Formulario"

    Private Sub frmDenominaciones_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        If MessageBox.Show("¿Está Seguro de Cerrar la Ventana?", "Salir", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
            e.Cancel = True
        End If

    End Sub

    Private Sub frmTipoPago_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The status column's choices are filled before the rows are bound, so each row's status
        ' value can be shown as its description.
        LlenarComboGrid()
        cargarDenominaciones()
        LlenarGrid()
        MyBase.HelpTopicID = 28

    End Sub

#End Region

#Region "Metodos"

    Private Sub LlenarComboGrid()

        Try

            ' Column 4 is assumed to be a combo column; if it is not, the cast throws and the
            ' error is shown by the handler below.
            Dim Combo As DataGridViewComboBoxColumn = CType(dgDenominaciones.Columns(4), DataGridViewComboBoxColumn)
            Dim lstEstatus As New List(Of EntidadNegocio.General.EstatusRegistro)

            ' Each member of the status enum becomes one choice, with its name as the visible text
            ' and its numeric value as the bound value, so a member named Activo shows as
            ' "Activo".
            For Each estatusItem As Integer In CType(System.Enum.GetValues(GetType(EntidadNegocio.General.EnumEstatus.Registro)), Integer())
                Dim estatus As New EntidadNegocio.General.EstatusRegistro
                estatus.Descripcion = [System].Enum.GetName(GetType(EntidadNegocio.General.EnumEstatus.Registro), estatusItem)
                estatus.Estatus = estatusItem
                lstEstatus.Add(estatus)
            Next

            Combo.DataSource = lstEstatus
            Combo.DisplayMember = "Descripcion"
            Combo.ValueMember = "Estatus"

        Catch ex As Exception

            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Sub

    Private Sub cargarDenominaciones()

        Try

            ' If loading fails, the previous list stays in place and only the message is shown.
            _lstDenominaciones = _ctrlDenominaciones.ObtenerItems()

        Catch ex As Exception

            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

    End Sub

    Private Sub LlenarGrid()

        ' Clearing the source first forces a rebind, because a List raises no change events and
        ' rebinding the same list alone would not show added or removed items. A fresh binding
        ' context keeps the position of a removed row from outliving it.
        dgDenominaciones.DataSource = Nothing
        dgDenominaciones.BindingContext = New BindingContext
        dgDenominaciones.AutoGenerateColumns = False
        dgDenominaciones.DataSource = _lstDenominaciones

    End Sub


#End Region

#Region "Grid"

    Private Sub dgDenominaciones_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgDenominaciones.DataError
        ' Handling the event stops the grid from showing its default error dialog when a cell
        ' value cannot be converted or formatted.
        e.Cancel = True
    End Sub

#End Region

#Region "Eventos de Menu Insertar y Suprimir"

    Private Sub MenuInsertarSuprimir1_MenuInsert(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuInsertarSuprimir1.MenuInsert

        ' A new item starts with id 0, an empty description, active status and the inserted flag,
        ' which marks it for creation on save.
        Dim tipoPago As New EntidadNegocio.FMS.Denominaciones
        tipoPago.IdDenominacion = 0
        tipoPago.Descripcion = ""
        tipoPago.Status = EntidadNegocio.General.EnumEstatus.Registro.Activo
        tipoPago.Edicion = EntidadNegocio.General.EnumEstatus.Edicion.Insertado
        _lstDenominaciones.Add(tipoPago)
        tipoPago = Nothing
        LlenarGrid()
        ' The item was appended to the end of the list, so after rebinding it is the last grid
        ' row; editing starts in its column 1.
        dgDenominaciones.CurrentCell = dgDenominaciones.Rows(dgDenominaciones.Rows.Count - 1).Cells(1)
        dgDenominaciones.BeginEdit(True)

    End Sub

    Private Sub MenuInsertarSuprimir1_MenuSuprimir(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuInsertarSuprimir1.MenuSuprimir

        If dgDenominaciones.CurrentRow Is Nothing Then
            Exit Sub
        End If
        ' The row index is used as the list index, which depends on the grid showing the list in
        ' its own order.
        If _lstDenominaciones(dgDenominaciones.CurrentRow.Index).Edicion <> EntidadNegocio.General.EnumEstatus.Edicion.Insertado Then
            CType(dgDenominaciones.CurrentRow.DataBoundItem, EntidadNegocio.FMS.Denominaciones).Status = EntidadNegocio.General.EnumEstatus.Registro.Inactivo
            CType(dgDenominaciones.CurrentRow.DataBoundItem, EntidadNegocio.FMS.Denominaciones).Edicion = EntidadNegocio.General.EnumEstatus.Edicion.Actualizado
        Else
            ' Pending edits are committed before the unsaved item is removed and the grid is
            ' rebound.
            dgDenominaciones.EndEdit()
            _lstDenominaciones.RemoveAt(dgDenominaciones.CurrentRow.Index)
            LlenarGrid()
        End If
        ' Repaints the grid so an inactive status set on the bound item appears without rebinding.
        dgDenominaciones.Refresh()
    End Sub

#End Region

#Region "Eventos Menu Guardar y Cancelar"

    Private Sub MenuGuardarCancelar1_MenuGuardar(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuGuardarCancelar1.MenuGuardar

        Try

            ' Ends the current cell edit so a value still being typed reaches the list before it
            ' is sent to Guardar.
            dgDenominaciones.EndEdit()
            If _ctrlDenominaciones.Guardar(_lstDenominaciones) Then
                MessageBox.Show("Información guardada con exito", "Guardar información", MessageBoxButtons.OK, MessageBoxIcon.Information)
                cargarDenominaciones()
                LlenarGrid()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub MenuGuardarCancelar1_MenuCancelar(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuGuardarCancelar1.MenuCancelar
        Try

            ' Discards all in-memory changes by reloading from the controller; any exception here
            ' is ignored without a message.
            cargarDenominaciones()
            LlenarGrid()

        Catch ex As Exception
        End Try

    End Sub

    Private Sub MenuGuardarCancelar1_MenuSalir(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuGuardarCancelar1.MenuSalir

        Me.Close()

    End Sub

#End Region

    Private Sub frmDenominaciones_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        ' Each key is passed to both menu controls, which decide for themselves whether it
        ' triggers one of their actions.
        Me.MenuGuardarCancelar1.TeclaPresionada(e.KeyCode)
        Me.MenuInsertarSuprimir1.TeclaPresionada(e.KeyCode)

    End Sub

    Private Sub dgDenominaciones_CellEndEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgDenominaciones.CellEndEdit
        Try
            If dgDenominaciones.RowCount > 0 Then
                ' An existing item becomes updated after any edit, but an inserted item keeps its
                ' inserted flag so saving still treats it as new.
                If _lstDenominaciones(dgDenominaciones.CurrentRow.Index).Edicion <> EntidadNegocio.General.EnumEstatus.Edicion.Insertado Then
                    _lstDenominaciones(dgDenominaciones.CurrentRow.Index).Edicion = EntidadNegocio.General.EnumEstatus.Edicion.Actualizado
                End If
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub dgDenominaciones_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgDenominaciones.EditingControlShowing

        ' Every column except index 3 gets decimal formatting on its editing control.
        If Not dgDenominaciones.CurrentCell.ColumnIndex = 3 Then
            UtilidadPlantilla.FormatoCeldaGrid(dgDenominaciones, e, dgDenominaciones.CurrentCell.ColumnIndex, UtilidadPlantilla.TipoFormato.Decimales)
        End If


    End Sub

    Private Sub MenuGuardarCancelar1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuGuardarCancelar1.Load

    End Sub

    Private Sub MenuInsertarSuprimir1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuInsertarSuprimir1.Load

    End Sub

    Private Sub dgDenominaciones_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgDenominaciones.CellContentClick

    End Sub
End Class
