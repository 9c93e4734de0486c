' Maintains a manufacturer catalogue in a grid. Records are loaded through CtrlFabricante into
' _fabricantes, and the grid shows only active, editable entries. The user can add, inactivate,
' edit and filter them before the whole list is saved back. Pending changes live only in
' _fabricantes and are tagged through Edicion until GuardarFabricantes passes the list to the
' controller and reloads. The grid is bound to filtered copies, so each change to _fabricantes is
' followed by a rebind and MostrarCantidadFilas. CellBeginEdit records the previous description
' and row index, which CellEndEdit, VolverAFilaRechazada and SelectionChanged use to reject
' duplicates and return the cursor.
Imports LogicaNegocio.MMS
Imports EntidadNegocio.MMS
Imports EntidadNegocio.General
Public Class frmFabricante

#Region "Properties"
    Private _ctrlfabricante As New CtrlFabricante
    ''' <summary>
    ''' Working list holding loaded records plus pending inserts, edits and inactivations; the grid
    ''' never binds to it directly.
    ''' </summary>
    Private _fabricantes As New List(Of Fabricante)
    Private _fabricantesbusqueda As New List(Of Fabricante)
    Private _estatusRegistro As New List(Of EstatusRegistro)
    ''' <summary>
    ''' Upper-cased description captured when a cell edit starts, restored if the new value is
    ''' rejected as a duplicate.
    ''' </summary>
    Dim _descripcion As String
    ''' <summary>
    ''' Row index captured when a cell edit starts, used to move the cursor back after a rejected
    ''' edit.
    ''' </summary>
    Dim _index As Integer
    ''' <summary>
    ''' One-shot flag set after a rejected edit so the next SelectionChanged snaps the current cell
    ''' back to row _index.
    ''' </summary>
    Dim _regresar As Boolean = False

#End Region

#Region "Metodos"

    Private Sub CargarFabricantes()
        Try
            _fabricantes = _ctrlfabricante.ObtenerItems
            _fabricantesbusqueda = _ctrlfabricante.ObtenerItems
        Catch ex As Exception
            MessageBox.Show("Se produjo un error al cargar la información", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
    Private Sub MostrarFabricantes()
        Try
            dgFabricantes.AutoGenerateColumns = False
            dgFabricantes.DataSource = Nothing
            ' Inactivated records stay in _fabricantes so the save can persist their status, but
            ' they drop out of the grid here. ToList builds a separate list, so removing items
            ' from _fabricantes does not disturb the bound rows.
            dgFabricantes.DataSource = (From a In _fabricantes Where a.Estatus = EnumEstatus.Registro.Activo And a.Editable = True Select a).ToList
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
    Private Sub AñadirFabricante()
        Try
            MenuInsertarSuprimir1.txtBuscar.Text = ""
            dgFabricantes.Focus()

            ' A new record has Codigo 0 and Edicion Insertada, so the save treats it as an insert
            ' and deleting it removes it outright instead of marking it inactive.
            Dim _fabricante As New Fabricante
            _fabricante.Codigo = 0
            _fabricante.Descripcion = String.Empty
            _fabricante.Estatus = EnumEstatus.Registro.Activo
            _fabricante.Edicion = EnumEstatus.Edicion.Insertada
            _fabricante.Editable = True
            If _fabricantes.Count = 0 Then
                _fabricantes = New List(Of Fabricante)
            End If
            _fabricantes.Add(_fabricante)
            MostrarFabricantes()
            MostrarCantidadFilas()
            ' Where keeps list order and the record was appended last, so the last grid row is the
            ' new one; column 1 is the description.
            dgFabricantes.CurrentCell = dgFabricantes.Rows(dgFabricantes.Rows.Count - 1).Cells(1)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' If any row is checked, every checked row is deleted; otherwise only the current row is.
    ''' Saved records become Inactivo and Editada so the save persists them, while unsaved inserted
    ''' ones are simply dropped from the list.
    ''' </summary>
    Private Sub EliminarFabricante()
        Try
            ' Commits a pending checkbox edit so Seleccionado reflects the user's last click.
            dgFabricantes.EndEdit()
            If dgFabricantes.RowCount > 0 Then
                If Verificarchecks() Then
                    For Each Row As DataGridViewRow In dgFabricantes.Rows
                        If DirectCast(Row.DataBoundItem, Fabricante).Seleccionado Then
                            DirectCast(Row.DataBoundItem, Fabricante).Estatus = EnumEstatus.Registro.Inactivo
                            If DirectCast(Row.DataBoundItem, Fabricante).Edicion <> EnumEstatus.Edicion.Insertada Then
                                DirectCast(Row.DataBoundItem, Fabricante).Edicion = EnumEstatus.Edicion.Editada
                            Else
                                _fabricantes.Remove(DirectCast(Row.DataBoundItem, Fabricante))
                            End If
                        End If
                    Next
                Else
                    DirectCast(dgFabricantes.CurrentRow.DataBoundItem, Fabricante).Estatus = EnumEstatus.Registro.Inactivo
                    If DirectCast(dgFabricantes.CurrentRow.DataBoundItem, Fabricante).Edicion <> EnumEstatus.Edicion.Insertada Then
                        DirectCast(dgFabricantes.CurrentRow.DataBoundItem, Fabricante).Edicion = EnumEstatus.Edicion.Editada
                    Else
                        _fabricantes.Remove(DirectCast(dgFabricantes.CurrentRow.DataBoundItem, Fabricante))
                    End If
                End If
            End If
            MostrarFabricantes()
            MostrarCantidadFilas()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Returns True if at least one visible row is checked; all rows are scanned.
    ''' </summary>
    Private Function Verificarchecks() As Boolean
        Verificarchecks = False
        For Each Row As DataGridViewRow In dgFabricantes.Rows
            If (DirectCast(Row.DataBoundItem, Fabricante).Seleccionado) = True Then
                Verificarchecks = True
            End If
        Next
    End Function
    Private Sub GuardarFabricantes()
        Try
            dgFabricantes.EndEdit()
            ' "NO DEFINIDO" is reserved. The comparison is case-insensitive, only active editable
            ' records count, and one match aborts the whole save.
            If _fabricantes.Exists(Function(x) x.Descripcion.ToUpper = "NO DEFINIDO" And x.Estatus = EnumEstatus.Registro.Activo And x.Editable = True) Then
                MessageBox.Show("Dato Invalido. La Descipcion NO DEFINIDO esta reservada por el sistema ", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                dgFabricantes.Focus()
                Exit Sub
            End If

            ' The full list is sent, including unchanged and inactivated records. On success it is
            ' reloaded so Edicion flags come from fresh data; on False nothing is reloaded and no
            ' message appears.
            If _ctrlfabricante.GuardarListaFabricantes(_fabricantes) Then
                CargarFabricantes()
                MostrarFabricantes()
                MenuInsertarSuprimir1.txtBuscar.Text = ""
                MostrarCantidadFilas()
                MessageBox.Show("Información guardada con exito", "Guardar información", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            dgFabricantes.EndEdit()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub LlenarComboGrid()
        Try
            'Llenar el combo de busqueda
            Dim _listaest As New List(Of EstatusRegistro)
            ' Builds one EstatusRegistro per value of the Registro enum, using the enum name as
            ' its description.
            For Each i As Integer In [Enum].GetValues(GetType([EnumEstatus].Registro))
                Dim j As New EstatusRegistro
                j.Descripcion = [Enum].GetName(GetType([EnumEstatus].Registro), i)
                j.Estatus = i
                _listaest.Add(j)
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
    Private Sub frmFabricante_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Every close asks for confirmation, including those from the menu exit handlers;
        ' answering No cancels it.
        If MessageBox.Show("¿Está Seguro de Cerrar la Ventana?", "Salir", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
            e.Cancel = True
            Exit Sub
        End If
    End Sub

    Public Sub MostrarCantidadFilas()
        Try

            ' Counts active editable records in _fabricantes and ignores the search filter. With
            ' 10 active records and a search showing 2, the header still reads 10. Errors here are
            ' silently ignored.
            Dim str As String = CStr(
                (From a In _fabricantes Where a.Estatus = EnumEstatus.Registro.Activo And a.Editable = True Select a).ToList.Count)
            dgFabricantes.Columns(0).HeaderText = str

        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "Eventos"

    Private Sub frmFabricante_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Try
            LlenarComboGrid()
            CargarFabricantes()
            MostrarFabricantes()
            HelpTopicID = 46
            MostrarCantidadFilas()
            MenuInsertarSuprimir1.txtBuscar.Select()
            MenuInsertarSuprimir1.txtBuscar.Focus()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
    Private Sub frmFabricante_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        ' Key presses are forwarded to both menu controls, which decide what each key triggers.
        MenuGuardarCancelar1.TeclaPresionada(e.KeyCode)
        MenuInsertarSuprimir1.TeclaPresionada(e.KeyCode)
    End Sub

    Private Sub Buscar()
        dgFabricantes.AutoGenerateColumns = False
        dgFabricantes.DataSource = Nothing
        ' Case-insensitive substring match; a null description is treated as empty. For example,
        ' "ac" matches "ACME", while a blank new row appears only when the search is empty.
        dgFabricantes.DataSource = (From a In _fabricantes Where If(a.Descripcion, "").ToUpper.Contains(MenuInsertarSuprimir1.txtBuscar.Text.ToUpper) And a.Editable = True And a.Estatus = EnumEstatus.Registro.Activo Select a).ToList
    End Sub
    Private Sub LimpiarCamposBuscar()
        MenuInsertarSuprimir1.txtBuscar.Text = ""
        MenuInsertarSuprimir1.txtBuscar.Focus()
    End Sub
    Private Sub MenuMaestro1_MenuSalir(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub MenuGuardarCancelar1_MenuSalir(ByVal sender As Object, ByVal e As EventArgs) Handles MenuGuardarCancelar1.MenuSalir
        Me.Close()
    End Sub

    Private Sub MenuGuardarCancelar1_MenuCancelar(ByVal sender As Object, ByVal e As EventArgs) Handles MenuGuardarCancelar1.MenuCancelar
        ' Cancel discards every pending change by reloading from the controller.
        CargarFabricantes()
        MostrarFabricantes()
        LimpiarCamposBuscar()
        MostrarCantidadFilas()
    End Sub

    Private Sub MenuGuardarCancelar1_MenuGuardar(ByVal sender As Object, ByVal e As EventArgs) Handles MenuGuardarCancelar1.MenuGuardar
        GuardarFabricantes()
        LimpiarCamposBuscar()
        MostrarCantidadFilas()
    End Sub
    Private Sub MenuInsertarSuprimir1_MenuInsert(ByVal sender As Object, ByVal e As EventArgs) Handles MenuInsertarSuprimir1.MenuInsert
        AñadirFabricante()
        MostrarCantidadFilas()
    End Sub

    Private Sub MenuInsertarSuprimir1_MenuSuprimir(ByVal sender As Object, ByVal e As EventArgs) Handles MenuInsertarSuprimir1.MenuSuprimir
        EliminarFabricante()
        MostrarCantidadFilas()
    End Sub

    Private Sub dgFabricantes_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgFabricantes.DataError
        ' Suppresses the grid's default data-error dialog for invalid cell values.
        e.Cancel = True
    End Sub

    Private Sub dgFabricantes_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgFabricantes.CellEndEdit
        Try

            ' Only the description column is validated. It is upper-cased before the duplicate
            ' check, so the check sees the form that is stored.
            If e.ColumnIndex = 1 Then
                DirectCast(dgFabricantes.CurrentRow.DataBoundItem, Fabricante).Descripcion = If(DirectCast(dgFabricantes.CurrentRow.DataBoundItem, Fabricante).Descripcion, String.Empty).ToUpper
                If _ctrlfabricante.DatoDuplicado(_fabricantes, DirectCast(dgFabricantes.CurrentRow.DataBoundItem, Fabricante).Descripcion) Then
                    MessageBox.Show("Existen registros con datos repetidos", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    ' Both the bound object and the visible cell are reverted to the value
                    ' captured at CellBeginEdit.
                    DirectCast(dgFabricantes.CurrentRow.DataBoundItem, Fabricante).Descripcion = _descripcion
                    dgFabricantes.CurrentRow.Cells(1).Value = _descripcion
                    ' Refocusing is deferred with BeginInvoke so it runs after the grid finishes
                    ' ending the edit. _regresar also pulls the cursor back if selection moves
                    ' first.
                    Me.BeginInvoke(New MethodInvoker(AddressOf VolverAFilaRechazada))
                    _regresar = True
                End If
            End If

            ' Any finished edit marks a previously saved record as Editada. Inserted records keep
            ' Insertada so the save still inserts them.
            If DirectCast(dgFabricantes.CurrentRow.DataBoundItem, Fabricante).Edicion <> EnumEstatus.Edicion.Insertada Then
                DirectCast(dgFabricantes.CurrentRow.DataBoundItem, Fabricante).Edicion = EnumEstatus.Edicion.Editada
            End If

            dgFabricantes.Refresh()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub VolverAFilaRechazada()
        Try
            ' BeginEdit(True) selects the cell's text so the user can retype the rejected
            ' description at once.
            dgFabricantes.CurrentCell = dgFabricantes.Rows(_index).Cells(1)
            dgFabricantes.BeginEdit(True)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub txtBuscarFab_TextChanged(ByVal sender As Object, ByVal e As EventArgs)
        Buscar()
    End Sub

    Private Sub MenuInsertarSuprimir1_MenuTextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles MenuInsertarSuprimir1.MenuTextChanged
        Buscar()
    End Sub

    Private Sub MarcarTodosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MarcarTodosToolStripMenuItem.Click
        MarcarLista(True)
    End Sub

    ''' <summary>
    ''' Only rows currently shown in the grid are changed, so records hidden by the search filter
    ''' keep their Seleccionado value.
    ''' </summary>
    Private Sub MarcarLista(ByVal valor As Boolean)
        Try
            dgFabricantes.EndEdit()
            For Each Row As DataGridViewRow In dgFabricantes.Rows
                DirectCast(Row.DataBoundItem, Fabricante).Seleccionado = valor
            Next
            dgFabricantes.Refresh()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub DesmarcarTodosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DesmarcarTodosToolStripMenuItem.Click
        MarcarLista(False)
    End Sub

    Private Sub dgFabricantes_CellBeginEdit(ByVal sender As Object, ByVal e As DataGridViewCellCancelEventArgs) Handles dgFabricantes.CellBeginEdit

        ' Captured before editing starts; a null description is stored as empty so a rejected edit
        ' restores an empty string.
        If DirectCast(dgFabricantes.CurrentRow.DataBoundItem, Fabricante).Descripcion IsNot Nothing Then
            _descripcion = DirectCast(dgFabricantes.CurrentRow.DataBoundItem, Fabricante).Descripcion.ToUpper
        Else
            _descripcion = String.Empty
        End If

        _index = dgFabricantes.CurrentRow.Index

    End Sub

    Private Sub dgFabricantes_SelectionChanged(ByVal sender As Object, ByVal e As EventArgs) Handles dgFabricantes.SelectionChanged
        If _regresar Then
            _regresar = False
            dgFabricantes.CurrentCell = dgFabricantes.Rows(_index).Cells(1)
        End If
    End Sub

#End Region

End Class
