' Edits the expense-type list in a grid. Items are loaded from the controller, and those with
' IdPadre 0 are dropped. The grid binds straight to _lstTipoGasto, so every change to the list is
' followed by a rebind through LlenarGrid. Rows carry an Edicion flag: new rows are Nuevo, and
' edited or suspended rows become Modificado. Save hands the whole list to the controller and then
' reloads it; cancel just reloads.
Imports LogicaNegocio.FMS
Imports EntidadNegocio.General
Imports Presentacion.Plantilla

Public Class frmTipoGasto
    Private _ctrlTipoGasto As New CtrlTipoGasto
    ''' <summary>
    ''' The one list the grid shows, the menus change and Guardar receives whole.
    ''' </summary>
    Private _lstTipoGasto As New List(Of Atributo)

    Private Sub frmTipoGasto_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If MessageBox.Show("¿Está Seguro de Cerrar la Ventana?", "Salir", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
            e.Cancel = True 'Evita que pueda cerrar la ventana
        End If
    End Sub

    Private Sub frmTipoGasto_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        LlenarComboGrid()
        cargarTiposdeGasto()
        LlenarGrid()
        HelpTopicID = 26 'Numero de ayuda de tipos de gasto
    End Sub

#Region "Métodos Privados"

    Private Sub LlenarComboGrid()
        Try
            ' Column 4 is taken to be the status combo column; its items come from the registro
            ' status enum.
            Dim cboEstatus As DataGridViewComboBoxColumn = dgTipoGasto.Columns(4)
            Dim lstEstatusRegistro As New List(Of EstatusRegistro)
            Dim itemEstatus As EstatusRegistro
            ' Each enum value becomes one combo item, with its name shown and its number stored.
            For Each _estatus As Integer In [Enum].GetValues(GetType(EnumEstatus.Registro))
                itemEstatus = New EstatusRegistro
                itemEstatus.Descripcion = [Enum].GetName(GetType(EnumEstatus.Registro), _estatus)
                itemEstatus.Estatus = _estatus
                lstEstatusRegistro.Add(itemEstatus)
            Next
            cboEstatus.DataSource = lstEstatusRegistro
            cboEstatus.DisplayMember = "Descripcion"
            cboEstatus.ValueMember = "Estatus"

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub cargarTiposdeGasto()

        Try
            _lstTipoGasto = _ctrlTipoGasto.ObtenerItems(EnumTipos.TipoLista.TipoGasto, "FS_", String.Empty)
            ' Entries with IdPadre 0 are dropped, so they never reach the grid.
            _lstTipoGasto.RemoveAll(Function(p) p.IdPadre = 0)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub LlenarGrid()
        ' Only the columns already defined on the grid are used.
        dgTipoGasto.AutoGenerateColumns = False
        ' Unbinding first makes the grid read the same list instance again, because a plain List
        ' raises no change events.
        dgTipoGasto.DataSource = Nothing
        ' A fresh binding context, so the list bound again does not keep the position of a
        ' removed row.
        dgTipoGasto.BindingContext = New BindingContext
        dgTipoGasto.DataSource = _lstTipoGasto
    End Sub


#End Region

#Region "Métodos Menú Insert Suprimir"

    Private Sub MenuInsertarSuprimir1_MenuInsert(sender As Object, e As EventArgs) Handles MenuInsertarSuprimir1.MenuInsert
        Dim gastotemporal As New Atributo
        gastotemporal.Id = 0
        gastotemporal.IdPadre = EnumTipos.TipoLista.TipoGasto
        ' Addition binds tighter than &, so with 3 items the code is "FS_4".
        gastotemporal.Atributo = "FS_" & _lstTipoGasto.Count + 1
        gastotemporal.Descripcion = ""
        gastotemporal.Estatus = EnumEstatus.Registro.Activo
        gastotemporal.Edicion = EnumEstatus.Edicion.Nuevo
        _lstTipoGasto.Add(gastotemporal)
        gastotemporal = Nothing
        LlenarGrid()
        ' Moves to the new last row's column 3 and opens it for typing, with the existing text
        ' selected.
        dgTipoGasto.CurrentCell = dgTipoGasto.Rows(dgTipoGasto.Rows.Count - 1).Cells(3)
        dgTipoGasto.BeginEdit(True)
    End Sub

    Private Sub MenuInsertarSuprimir1_MenuSuprimir(sender As Object, e As EventArgs) Handles MenuInsertarSuprimir1.MenuSuprimir
        If dgTipoGasto.CurrentRow Is Nothing Then Exit Sub
        ' Saved records are not removed: they are suspended and flagged Modificado, so the save
        ' sends the new status. Rows still marked Nuevo were never stored and are simply dropped.
        If CType(dgTipoGasto.CurrentRow.DataBoundItem, Atributo).Edicion <> EnumEstatus.Edicion.Nuevo Then
            CType(dgTipoGasto.CurrentRow.DataBoundItem, Atributo).Estatus = EnumEstatus.Registro.Suspendido
            CType(dgTipoGasto.CurrentRow.DataBoundItem, Atributo).Edicion = EnumEstatus.Edicion.Modificado
        Else
            ' Commits any pending cell edit before the row is removed.
            dgTipoGasto.EndEdit()
            ' The grid row index matches the list index because the grid is bound directly to this
            ' list.
            _lstTipoGasto.RemoveAt(dgTipoGasto.CurrentRow.Index)
            LlenarGrid()
        End If
        dgTipoGasto.Refresh()
    End Sub

#End Region

    Private Sub dgTipoGasto_DataError(sender As Object, e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgTipoGasto.DataError
        e.Cancel = True 'Se agrego Para desaparecer un mensaje que no hace nada y al validar deja el estatus vacio a una columna, se puede quitar, si se captura estatus.
    End Sub

    Private Sub MenuGuardarCancelar1_MenuGuardar(sender As Object, e As EventArgs) Handles MenuGuardarCancelar1.MenuGuardar
        Try
            ' Commits the cell being edited, so its value is in the list before it is sent.
            dgTipoGasto.EndEdit()
            If _ctrlTipoGasto.Guardar(_lstTipoGasto) Then
                MessageBox.Show("Información guardada con exito", "Guardar información", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' Reloads from the controller so the grid shows the stored state, not in-memory
                ' flags.
                cargarTiposdeGasto()
                LlenarGrid()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub MenuGuardarCancelar1_MenuCancelar(sender As Object, e As EventArgs) Handles MenuGuardarCancelar1.MenuCancelar
        dgTipoGasto.EndEdit()
        ' Cancel throws away unsaved changes by reloading the list and rebinding.
        cargarTiposdeGasto()
        LlenarGrid()
    End Sub

    Private Sub MenuGuardarCancelar1_MenuSalir(sender As Object, e As EventArgs) Handles MenuGuardarCancelar1.MenuSalir
        Me.Close()
    End Sub

    Private Sub frmTipoPago_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Both menu controls get every key code, so either one can react to its shortcuts.
        MenuGuardarCancelar1.TeclaPresionada(e.KeyCode)
        MenuInsertarSuprimir1.TeclaPresionada(e.KeyCode)
    End Sub

    Private Sub dgTipoPago_CellEndEdit(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgTipoGasto.CellEndEdit
        Try
            ' A Nuevo row keeps that flag and is still treated as new. Any error here, such as
            ' having no current row, is ignored.
            If _lstTipoGasto(dgTipoGasto.CurrentRow.Index).Edicion <> EnumEstatus.Edicion.Nuevo Then
                _lstTipoGasto(dgTipoGasto.CurrentRow.Index).Edicion = EnumEstatus.Edicion.Modificado
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub dgTipoPago_EditingControlShowing(sender As Object, e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgTipoGasto.EditingControlShowing
        ' Applies the string format from the template utility to the editing control of the
        ' current column.
        UtilidadPlantilla.FormatoCeldaGrid(dgTipoGasto, e, dgTipoGasto.CurrentCell.ColumnIndex, Plantilla.UtilidadPlantilla.TipoFormato.Cadena)
    End Sub

End Class
