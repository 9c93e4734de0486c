' Maintains a grid-based catalogue of active ingredients: the list is loaded from
' CtrlPrincipioActivo into _lstPrincipios, edited in memory, and sent back whole on save. Every
' view of the grid is a fresh filtered copy of _lstPrincipios showing only active, editable items.
' Each item's Edicion flag records whether it is a new insert or a modification of a stored row.
' Adds, deletes, merges and cell edits all change _lstPrincipios first, then rebind the grid and
' refresh the row count shown in the header of column 0.
Imports EntidadNegocio.MMS
Imports LogicaNegocio.MMS
Imports EntidadNegocio.General
Public Class frmPrincipioActivo
    Inherits Presentacion.Plantilla.FrmPlantilla

    Private _ctrlPrincipioActivo As New CtrlPrincipioActivo
    ''' <summary>
    ''' Working copy of every item from the controller, including inactive and non-editable ones
    ''' that the grid never shows.
    ''' </summary>
    Private _lstPrincipios As New List(Of PrincipioActivo)
    Private _principioA As New PrincipioActivo
    ''' <summary>
    ''' Uppercased description captured when an edit begins, so a duplicate value can be rolled back
    ''' in CellEndEdit.
    ''' </summary>
    Private _descripcion As String
    ''' <summary>
    ''' Row index captured when an edit begins; used to return the cursor to that row after a
    ''' rejected duplicate.
    ''' </summary>
    Private _index As Integer
    ''' <summary>
    ''' One-shot flag set after a duplicate is rejected; the next SelectionChanged consumes it and
    ''' moves the cursor back to _index.
    ''' </summary>
    Private _regresar As Boolean = False

    ''' <summary>
    ''' The count comes from the full list, not from the grid, so after a search it still counts
    ''' every active editable item, not just the matching rows.
    ''' </summary>
    Public Sub MostrarCantidadFilas()
        Try
            Dim filas As String = CType(_lstPrincipios.FindAll(Function(a) a.Estatus = EnumEstatus.Registro.Activo And a.Editable).Select(Function(a) a).ToList.Count, String)
            dgPrincipioActivo.Columns(0).HeaderText = filas
        Catch ex As Exception

        End Try
    End Sub
    Private Sub frmPrincipioActivo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Loading must come before MostrarPrincipioActivo and MostrarCantidadFilas, because both
        ' read _lstPrincipios.
        Try
            ObtenerPrincipioActivo()
            MostrarPrincipioActivo()
            HelpTopicID = EnumComponentes.PrincipioActivo
            MostrarCantidadFilas()
            MenuInsertarSuprimir1.txtBuscar.Select()
            MenuInsertarSuprimir1.txtBuscar.Focus()
        Catch ex As Exception

        End Try
    End Sub
#Region "Metodos"
    Private Sub ObtenerPrincipioActivo()
        Try
            _lstPrincipios = _ctrlPrincipioActivo.ObtenerItems
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
    Private Sub MostrarPrincipioActivo()
        Try
            ' Columns are defined in the designer; auto-generation is off so binding does not add
            ' extra columns.
            dgPrincipioActivo.AutoGenerateColumns = False
            ' Clearing the source first forces the grid to rebind to the new list instance instead
            ' of keeping the old one.
            dgPrincipioActivo.DataSource = Nothing
            dgPrincipioActivo.DataSource = _lstPrincipios.FindAll(Function(a) a.Estatus = EnumEstatus.Registro.Activo And a.Editable).Select(Function(a) a).ToList
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Sub
    Private Sub AñadirPrincipioActivo()
        Try

            ' The search is cleared so the new row is not hidden by a filter it cannot match.
            MenuInsertarSuprimir1.txtBuscar.Text = ""
            dgPrincipioActivo.Focus()
            Dim principo As New PrincipioActivo
            ' Id 0 together with Edicion Inserccion marks an item that has never been stored.
            principo.IdPrincipio = 0
            principo.Descripcion = String.Empty
            principo.Estatus = EnumEstatus.Registro.Activo
            principo.Edicion = EnumEstatus.Edicion.Inserccion
            principo.Editable = True
            If _lstPrincipios.Count = 0 Then
                _lstPrincipios = New List(Of PrincipioActivo)
            End If
            _lstPrincipios.Add(principo)
            MostrarPrincipioActivo()
            MostrarCantidadFilas()
            ' The new item was added last, so it is the last grid row; column 1 is the description
            ' cell, where typing starts.
            dgPrincipioActivo.CurrentCell = dgPrincipioActivo.Rows(dgPrincipioActivo.Rows.Count - 1).Cells(1)

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub EliminarPrincipioActivo()
        Try

            ' If any rows are checked, all of them are removed; otherwise only the current row is
            ' removed.
            If dgPrincipioActivo.RowCount > 0 Then
                dgPrincipioActivo.EndEdit()
                If Verificarchecks() = True Then
                    For Each row As DataGridViewRow In dgPrincipioActivo.Rows
                        If CType(row.DataBoundItem, PrincipioActivo).Seleccionado = True Then
                            CType(row.DataBoundItem, PrincipioActivo).Estatus = EnumEstatus.Registro.Inactivo
                            ' A stored item is only marked Inactivo and Modificacion so the save
                            ' can send the deletion. An unsaved insert is dropped from the list,
                            ' because there is nothing stored to delete.
                            If CType(row.DataBoundItem, PrincipioActivo).Edicion <> EnumEstatus.Edicion.Inserccion Then
                                CType(row.DataBoundItem, PrincipioActivo).Edicion = EnumEstatus.Edicion.Modificacion
                            Else
                                _lstPrincipios.Remove(CType(row.DataBoundItem, PrincipioActivo))
                            End If
                        End If
                    Next
                Else
                    CType(dgPrincipioActivo.CurrentRow.DataBoundItem, PrincipioActivo).Estatus = EnumEstatus.Registro.Inactivo
                    If CType(dgPrincipioActivo.CurrentRow.DataBoundItem, PrincipioActivo).Edicion <> EnumEstatus.Edicion.Inserccion Then
                        CType(dgPrincipioActivo.CurrentRow.DataBoundItem, PrincipioActivo).Edicion = EnumEstatus.Edicion.Modificacion
                    Else
                        _lstPrincipios.Remove(CType(dgPrincipioActivo.CurrentRow.DataBoundItem, PrincipioActivo))
                    End If
                End If
            End If
            ' The grid rows are only read during the loop; the rebind here is what makes removed
            ' and inactivated items disappear.
            MostrarPrincipioActivo()
            MostrarCantidadFilas()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Returns True when any bound row has Seleccionado set; it always scans every row.
    ''' </summary>
    Private Function Verificarchecks() As Boolean
        Dim result As Boolean = False
        For Each row As DataGridViewRow In dgPrincipioActivo.Rows
            If CType(row.DataBoundItem, PrincipioActivo).Seleccionado = True Then
                result = True
            End If
        Next
        Return result
    End Function
    Private Function Validar() As Boolean
        Try
            ' The comparison is case-insensitive and only counts active items, so a deleted "no
            ' definido" does not block the save.
            If _lstPrincipios.Exists(Function(x) x.Descripcion.ToUpper = "NO DEFINIDO" And x.Estatus = EnumEstatus.Registro.Activo) Then
                MessageBox.Show("Dato Invalido. La Descipcion NO DEFINIDO esta reservada por el sistema ", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                dgPrincipioActivo.Focus()
                Return False
            Else
                Return True
            End If
        Catch ex As Exception
            ' Validation errors are passed on to GuardarPrincipioActivo, which shows them in its
            ' own message box.
            Throw ex
        End Try
    End Function
    Private Sub Combinar()
        Try
            ' EndEdit commits a checkbox that is still being edited, so Seleccionado is current
            ' before it is read.
            dgPrincipioActivo.EndEdit()
            If Verificarchecks() = True Then
                Dim principio As New PrincipioActivo
                Dim nombre As String = ""
                ' The names are taken from the list, not from the grid. For example, checked items
                ' "IBUPROFENO" and "CODEINA" give "\IBUPROFENO\CODEINA", with a leading backslash
                ' before the first name.
                For Each item In _lstPrincipios.FindAll(Function(x) x.Estatus = EnumEstatus.Registro.Activo And x.Editable = True And x.Seleccionado = True)
                    nombre &= "\" & item.Descripcion
                Next
                ' The merged entry is a new insert. The source items stay active and checked;
                ' nothing here changes them.
                principio.IdPrincipio = 0
                principio.Descripcion = nombre
                principio.Estatus = EnumEstatus.Registro.Activo
                principio.Edicion = EnumEstatus.Edicion.Inserccion
                principio.Editable = True
                If _lstPrincipios.Count = 0 Then
                    _lstPrincipios = New List(Of PrincipioActivo)
                End If
                _lstPrincipios.Add(principio)
                MostrarPrincipioActivo()
                LimpiarCamposBuscar()
                MostrarCantidadFilas()
                dgPrincipioActivo.CurrentCell = dgPrincipioActivo.Rows(dgPrincipioActivo.Rows.Count - 1).Cells(1)
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub GuardarPrincipioActivo()
        Try
            ' Commits the cell being edited so its value is included in the list that is saved.
            dgPrincipioActivo.EndEdit()
            If Validar() Then
                If _ctrlPrincipioActivo.GuardarPrincipioActivo(_lstPrincipios) Then
                    ' After a successful save, the list is reloaded from the controller so inserts
                    ' and deletions reflect the stored state.
                    ObtenerPrincipioActivo()
                    MostrarPrincipioActivo()
                    LimpiarCamposBuscar()
                    MostrarCantidadFilas()
                    MessageBox.Show("Información guardada con exito", "Guardar información", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub Buscar()

        dgPrincipioActivo.AutoGenerateColumns = False
        dgPrincipioActivo.DataSource = Nothing
        ' A null description is treated as empty. Matching is case-insensitive, and an empty
        ' search text matches every active editable item.
        dgPrincipioActivo.DataSource = _lstPrincipios.Where(Function(a) If(a.Descripcion, "").ToUpper.Contains(MenuInsertarSuprimir1.txtBuscar.Text.ToUpper) And a.Editable = True And a.Estatus = EnumEstatus.Registro.Activo).Select(Function(a) a).ToList

    End Sub
    Private Sub MarcarLista(ByVal valor As Boolean)
        dgPrincipioActivo.EndEdit()
        For Each row As DataGridViewRow In dgPrincipioActivo.Rows
            ' Only rows currently shown are changed, so after a search, "mark all" affects just
            ' the matching items.
            CType(row.DataBoundItem, PrincipioActivo).Seleccionado = valor
        Next
        ' Refresh redraws the checkboxes, because changing the bound objects does not repaint the
        ' grid by itself.
        dgPrincipioActivo.Refresh()
    End Sub
#End Region

#Region "Eventos"
    Private Sub frmPrincipioActivo_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If MessageBox.Show("¿Está Seguro de Cerrar la Ventana?", "Salir", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
            e.Cancel = True
        End If
    End Sub
    Private Sub frmPrincipioActivo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' The key code is passed to both menu controls; each one decides whether the key is one of
        ' its own shortcuts.
        MenuGuardarCancelar1.TeclaPresionada(e.KeyCode)
        MenuInsertarSuprimir1.TeclaPresionada(e.KeyCode)
    End Sub
    Private Sub MenuGuardarCancelar1_MenuGuardar(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuGuardarCancelar1.MenuGuardar
        GuardarPrincipioActivo()
    End Sub
    Private Sub MenuGuardarCancelar1_MenuCancelar(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuGuardarCancelar1.MenuCancelar
        ' Cancel discards every unsaved change by reloading from the controller and clearing the
        ' search.
        ObtenerPrincipioActivo()
        MostrarPrincipioActivo()
        MostrarCantidadFilas()
        MenuInsertarSuprimir1.txtBuscar.Text = String.Empty
        MenuInsertarSuprimir1.txtBuscar.Focus()
    End Sub
    Private Sub MenuGuardarCancelar1_MenuSalir(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuGuardarCancelar1.MenuSalir
        Me.Close()
    End Sub
    Private Sub MenuInsertarSuprimir1_MenuInsert(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuInsertarSuprimir1.MenuInsert
        AñadirPrincipioActivo()
        MostrarCantidadFilas()
    End Sub
    Private Sub MenuInsertarSuprimir1_MenuSuprimir(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuInsertarSuprimir1.MenuSuprimir
        EliminarPrincipioActivo()
        MostrarCantidadFilas()
    End Sub
    Private Sub MenuInsertarSuprimir1_MenuTextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuInsertarSuprimir1.MenuTextChanged
        Buscar()
        MostrarCantidadFilas()
    End Sub
    Private Sub dgPrincipioActivo_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgPrincipioActivo.SelectionChanged
        ' The flag is cleared before the cursor moves, because setting CurrentCell raises
        ' SelectionChanged again and would otherwise loop.
        If _regresar = True Then
            _regresar = False
            dgPrincipioActivo.CurrentCell = dgPrincipioActivo.Rows(_index).Cells(1)
        End If
    End Sub
    Private Sub dgPrincipioActivo_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgPrincipioActivo.DataError
        ' Cancelling stops the grid from showing its default error dialog for values that cannot
        ' be formatted or parsed.
        e.Cancel = True
    End Sub
    Private Sub dgPrincipioActivo_CellBeginEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles dgPrincipioActivo.CellBeginEdit
        ' A new row has an empty description, and other items may have null, so a null value is
        ' stored as an empty string.
        If CType(dgPrincipioActivo.CurrentRow.DataBoundItem, PrincipioActivo).Descripcion IsNot Nothing Then
            _descripcion = CType(dgPrincipioActivo.CurrentRow.DataBoundItem, PrincipioActivo).Descripcion.ToUpper
        Else
            _descripcion = String.Empty
        End If
        _index = dgPrincipioActivo.CurrentRow.Index
    End Sub
    Private Sub MarcarTodosToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MarcarTodosToolStripMenuItem.Click
        MarcarLista(True)
    End Sub
    Private Sub DesmarcarTodosToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DesmarcarTodosToolStripMenuItem.Click
        MarcarLista(False)
    End Sub
    Private Sub CombinarToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CombinarToolStripMenuItem.Click
        Combinar()
    End Sub
    Private Sub dgPrincipioActivo_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgPrincipioActivo.CellEndEdit
        Try
            ' Only the description column is uppercased and checked for duplicates. For example,
            ' typing "paracetamol" becomes "PARACETAMOL", then DatoDuplicado checks it against the
            ' whole list.
            If e.ColumnIndex = 1 Then
                CType(dgPrincipioActivo.CurrentRow.DataBoundItem, PrincipioActivo).Descripcion = CType(dgPrincipioActivo.CurrentRow.DataBoundItem, PrincipioActivo).Descripcion.ToUpper
                If _ctrlPrincipioActivo.DatoDuplicado(_lstPrincipios, CType(dgPrincipioActivo.CurrentRow.DataBoundItem, PrincipioActivo).Descripcion) = True Then
                    MessageBox.Show("Existen registros con datos repetidos", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    ' Both the bound item and the cell are reset to the prior value, the cursor
                    ' returns to the row, and editing reopens so the user can correct it.
                    CType(dgPrincipioActivo.CurrentRow.DataBoundItem, PrincipioActivo).Descripcion = _descripcion
                    dgPrincipioActivo.CurrentRow.Cells(1).Value = _descripcion
                    dgPrincipioActivo.CurrentCell = dgPrincipioActivo.Rows(_index).Cells(1)
                    dgPrincipioActivo.BeginEdit(True)
                    _regresar = True
                End If
            End If
            ' Any edit to a stored item marks it Modificacion; new inserts keep Inserccion so the
            ' save still treats them as inserts.
            If CType(dgPrincipioActivo.CurrentRow.DataBoundItem, PrincipioActivo).Edicion <> EnumEstatus.Edicion.Inserccion Then
                CType(dgPrincipioActivo.CurrentRow.DataBoundItem, PrincipioActivo).Edicion = EnumEstatus.Edicion.Modificacion
            End If
            dgPrincipioActivo.Refresh()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub LimpiarCamposBuscar()
        ' Clearing the text restores the unfiltered search box, and focus returns there for the
        ' next search.
        MenuInsertarSuprimir1.txtBuscar.Text = ""
        MenuInsertarSuprimir1.txtBuscar.Focus()
    End Sub
#End Region

End Class
