''' <summary>
''' Maintains a grid of presentation entries that the user can add, edit, search, mark, deactivate
''' and then save in one batch or discard. The controller returns the full list into
''' _lstPresentacion, and every grid view is a fresh filtered copy holding only active, editable
''' items, so the grid rows share their objects with that list but not the list itself. Edits only
''' change StatusEdicion and Estatus in memory until Guardar receives the whole list. After a
''' successful save or a cancel, the list is reloaded from the controller and rebound. CellBeginEdit
''' saves the old description and row index, which CellEndEdit needs to undo a duplicate name.
''' </summary>
Public Class frmPresentacion

    Dim _presentacion As LogicaNegocio.MMS.CtrlPresentacion
    Dim _lstPresentacion As List(Of EntidadNegocio.MMS.Presentacion)

    Sub New()

        ' Llamada requerida por el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        _presentacion = New LogicaNegocio.MMS.CtrlPresentacion
        _lstPresentacion = New List(Of EntidadNegocio.MMS.Presentacion)

    End Sub

    Private Sub MenuMaestro1_MenuSalir(sender As Object, e As EventArgs)
        Close()
    End Sub

    Private Sub frmPresentacion_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        _presentacion = Nothing
        _lstPresentacion = Nothing
    End Sub

    Private Sub frmPresentacion_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If MessageBox.Show("¿Está Seguro de Cerrar la Ventana?", "Salir", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
            e.Cancel = True
        End If
    End Sub

    Private Sub frmPresentacion_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        'Atajos del teclado
        MenuInsertarSuprimir1.TeclaPresionada(e.KeyCode)
        MenuGuardarCancelar1.TeclaPresionada(e.KeyCode)

    End Sub

    Public Sub MostrarCantidadFilas()

        Try
            ' Counts the same items MostrarPresentacion binds (active and editable) and puts the
            ' number in the first column's header; e.g. 5 loaded items with one inactive show "4".
            ' The count ignores the search filter, so it can differ from the visible rows after
            ' Buscar.
            Dim txtCantidadFilas As String = _lstPresentacion.Where(Function(x) x.Estatus = EntidadNegocio.General.EnumEstatus.Registro.Activo And x.Editable = True).Select(Function(x) x).ToList.Count
            dgPresentacion.Columns(0).HeaderText = txtCantidadFilas
        Catch ex As Exception

        End Try

    End Sub

    Private Sub frmPresentacion_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        Try

            ' The list must be loaded before it is bound and counted; the calls below read
            ' _lstPresentacion.
            ObtenerListaPresentacion()
            MostrarPresentacion()

            Me.HelpTopicID = 45
            MostrarCantidadFilas()

            MenuInsertarSuprimir1.txtBuscar.Select()
            MenuInsertarSuprimir1.txtBuscar.Focus()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    Private Sub ObtenerListaPresentacion()

        _lstPresentacion = _presentacion.ObtenerItems

    End Sub

    Private Sub MostrarPresentacion()


        Try

            ' Rebinding to Nothing first makes the grid take the new list even when the previous
            ' source was an equal-looking list; AutoGenerateColumns stays off so only designer
            ' columns appear.
            dgPresentacion.AutoGenerateColumns = False
            dgPresentacion.DataSource = Nothing

            ' ToList makes a new list, so later removals from _lstPresentacion do not change rows
            ' already bound until this method runs again.
            dgPresentacion.DataSource = _lstPresentacion.Where(Function(x) x.Estatus = EntidadNegocio.General.EnumEstatus.Registro.Activo And x.Editable = True).Select(Function(x) x).ToList

        Catch ex As Exception

        End Try

    End Sub

    Private Function ValidarGrid() As Boolean
        Try

            ' Checks every item in the list, editable or not, but only active ones, so a
            ' deactivated "NO DEFINIDO" entry does not block saving.
            If _lstPresentacion.Exists(Function(x) x.Descripcion.ToUpper = "NO DEFINIDO" And x.Estatus = EntidadNegocio.General.EnumEstatus.Registro.Activo) Then
                MessageBox.Show("Dato Invalido. La Descipcion NO DEFINIDO esta reservada por el sistema ", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                dgPresentacion.Focus()
                Return False
            End If

            Return True

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Private Sub MenuInsertarSuprimir1_MenuInsert(sender As Object, e As EventArgs) Handles MenuInsertarSuprimir1.MenuInsert

        Try

            ' Clears the search so the full active list is shown when the new row is bound.
            MenuInsertarSuprimir1.txtBuscar.Text = ""
            dgPresentacion.Focus()

            ' A new entry starts with ID 0, an empty description and status Nuevo; Suprimir relies
            ' on Nuevo to drop it from the list instead of marking it.
            Dim objUnidadMedida As New EntidadNegocio.MMS.Presentacion
            objUnidadMedida.IDPresentacion = 0
            objUnidadMedida.Descripcion = String.Empty
            objUnidadMedida.Estatus = EntidadNegocio.General.EnumEstatus.Registro.Activo
            objUnidadMedida.StatusEdicion = EntidadNegocio.General.EnumEstatus.Edicion.Nuevo
            objUnidadMedida.Editable = True
            ' An empty list is replaced by a fresh one before the add.
            If _lstPresentacion.Count = 0 Then
                _lstPresentacion = New List(Of EntidadNegocio.MMS.Presentacion)
            End If
            _lstPresentacion.Add(objUnidadMedida)

            MostrarPresentacion()

            ' The new item was appended last, and the filtered copy keeps list order, so the last
            ' grid row is the one just added; column 1 is the description.
            dgPresentacion.CurrentCell = dgPresentacion.Rows(dgPresentacion.Rows.Count - 1).Cells(1)

            MostrarCantidadFilas()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Old description (uppercased) and row index saved by CellBeginEdit for CellEndEdit to restore
    ''' after a duplicate.
    ''' </summary>
    Dim _descripcion As String
    Dim _index As Integer

    ''' <summary>
    ''' Uppercases the description, then undoes the edit if the name is duplicated: it restores the
    ''' value saved in CellBeginEdit, goes back to the same row and reopens the editor.
    ''' </summary>
    Private Sub dgPresentacion_CellEndEdit(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgPresentacion.CellEndEdit

        Try

            ' Column 1 holds the description; other columns skip the uppercase and duplicate
            ' check.
            If e.ColumnIndex = 1 Then

                CType(dgPresentacion.CurrentRow.DataBoundItem, EntidadNegocio.MMS.Presentacion).Descripcion = CType(dgPresentacion.CurrentRow.DataBoundItem, EntidadNegocio.MMS.Presentacion).Descripcion.ToUpper


                If _presentacion.DatoDuplicado(_lstPresentacion, CType(dgPresentacion.CurrentRow.DataBoundItem, EntidadNegocio.MMS.Presentacion).Descripcion) Then
                    MessageBox.Show("Existen registros con datos repetidos", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    CType(dgPresentacion.CurrentRow.DataBoundItem, EntidadNegocio.MMS.Presentacion).Descripcion = _descripcion
                    dgPresentacion.CurrentRow.Cells(1).Value = _descripcion
                    ' Posted, so it runs after the grid has finished its own move; no pull-back
                    ' by SelectionChanged is needed then.
                    Me.BeginInvoke(New MethodInvoker(Sub()
                                                         Try
                                                             dgPresentacion.CurrentCell = dgPresentacion.Rows(_index).Cells(1)

                                                             dgPresentacion.BeginEdit(True)
                                                         Catch exDiferida As Exception
                                                         End Try
                                                     End Sub))
                End If

            End If

            ' Any finished cell edit on an existing item marks it Modificado so Guardar knows to
            ' write it; new items keep Nuevo.
            If CType(dgPresentacion.CurrentRow.DataBoundItem, EntidadNegocio.MMS.Presentacion).StatusEdicion <> EntidadNegocio.General.EnumEstatus.Edicion.Nuevo Then _
                CType(dgPresentacion.CurrentRow.DataBoundItem, EntidadNegocio.MMS.Presentacion).StatusEdicion = EntidadNegocio.General.EnumEstatus.Edicion.Modificado

            dgPresentacion.Refresh()

        Catch ex As Exception
        End Try

    End Sub

    Private Sub dgvPresentacion_DataError(sender As System.Object, e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgPresentacion.DataError
        ' Handling this event keeps the grid from showing its default error dialog for bad cell
        ' values, and Cancel leaves the failing change undone.
        e.Cancel = True
    End Sub

    ''' <summary>
    ''' Returns True if at least one bound row is checked; only rows in the current view are looked
    ''' at.
    ''' </summary>
    Private Function Verificarchecks() As Boolean

        Dim valor As Boolean = False

        For Each row As DataGridViewRow In dgPresentacion.Rows
            If CType(row.DataBoundItem, EntidadNegocio.MMS.Presentacion).Seleccionado Then
                valor = True
            End If
        Next
        Return valor

    End Function

    Private Sub MenuInsertarSuprimir1_MenuSuprimir(sender As System.Object, e As System.EventArgs) Handles MenuInsertarSuprimir1.MenuSuprimir

        Try

            'Verificamos si no deja ningun checked marcado 
            dgPresentacion.EndEdit()

            If dgPresentacion.RowCount > 0 Then

                ' With checked rows, all of them are deactivated; with none checked, only the
                ' current row is.
                If Verificarchecks() Then
                    'Itera los registro seleccionados
                    For Each row As DataGridViewRow In dgPresentacion.Rows
                        If CType(row.DataBoundItem, EntidadNegocio.MMS.Presentacion).Seleccionado Then

                            ' Existing items stay in the list as Inactivo and Modificado so the
                            ' save can record the change; Nuevo items were never stored, so they
                            ' are simply removed. Removing from _lstPresentacion is possible while
                            ' looping because the grid is bound to a separate copy.
                            CType(row.DataBoundItem, EntidadNegocio.MMS.Presentacion).Estatus = EntidadNegocio.General.EnumEstatus.Registro.Inactivo
                            'Validamos si esta en estado para edicion o necesita eliminarse de la colleccion
                            If CType(row.DataBoundItem, EntidadNegocio.MMS.Presentacion).StatusEdicion <> EntidadNegocio.General.EnumEstatus.Edicion.Nuevo Then
                                CType(row.DataBoundItem, EntidadNegocio.MMS.Presentacion).StatusEdicion = EntidadNegocio.General.EnumEstatus.Edicion.Modificado
                            Else
                                _lstPresentacion.Remove(row.DataBoundItem)
                            End If
                        End If
                    Next
                Else

                    CType(dgPresentacion.CurrentRow.DataBoundItem, EntidadNegocio.MMS.Presentacion).Estatus = EntidadNegocio.General.EnumEstatus.Registro.Inactivo
                    'Validamos si esta en estado para edicion o necesita eliminarse de la colleccion
                    If CType(dgPresentacion.CurrentRow.DataBoundItem, EntidadNegocio.MMS.Presentacion).StatusEdicion <> EntidadNegocio.General.EnumEstatus.Edicion.Nuevo Then
                        CType(dgPresentacion.CurrentRow.DataBoundItem, EntidadNegocio.MMS.Presentacion).StatusEdicion = EntidadNegocio.General.EnumEstatus.Edicion.Modificado
                    Else
                        _lstPresentacion.Remove(dgPresentacion.CurrentRow.DataBoundItem)
                    End If

                End If

            End If

            ' Rebinding hides the items just made inactive and updates the count.
            MostrarPresentacion()

            MostrarCantidadFilas()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub MenuGuardarCancelar1_MenuCancelar(sender As Object, e As EventArgs) Handles MenuGuardarCancelar1.MenuCancelar
        Try
            ' Discards all in-memory edits by reloading from the controller.
            ObtenerListaPresentacion()
            MostrarPresentacion()
            MenuInsertarSuprimir1.txtBuscar.Text = String.Empty
            MenuInsertarSuprimir1.txtBuscar.Focus()
            MostrarCantidadFilas()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub MenuGuardarCancelar1_MenuGuardar(sender As System.Object, e As System.EventArgs) Handles MenuGuardarCancelar1.MenuGuardar

        Try

            ' Commits the cell being edited so its value reaches the bound item before validation
            ' and save.
            dgPresentacion.EndEdit()


            If ValidarGrid() Then
                ' The whole list, including inactive and unchanged items, is passed; the reload
                ' after success brings back the stored state.
                If _presentacion.Guardar(_lstPresentacion) Then
                    ObtenerListaPresentacion()
                    MostrarPresentacion()
                    LimpiarCamposBuscar()
                    MostrarCantidadFilas()
                    MessageBox.Show("Información guardada con exito", "Guardar información", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub dgPresentacion_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgPresentacion.CellContentClick

    End Sub

    Private Sub MenuGuardarCancelar1_MenuSalir(sender As Object, e As EventArgs) Handles MenuGuardarCancelar1.MenuSalir
        Close()
    End Sub
    Private Sub Buscar()

        Try

            dgPresentacion.AutoGenerateColumns = False
            dgPresentacion.DataSource = Nothing

            ' Same filter as MostrarPresentacion plus a case-insensitive substring match; e.g.
            ' typing "caj" keeps "CAJA". A Nothing description is treated as empty, so it matches
            ' only an empty search.
            dgPresentacion.DataSource = _lstPresentacion.Where(Function(a) If(a.Descripcion, String.Empty).ToUpper.Contains(MenuInsertarSuprimir1.txtBuscar.Text.ToUpper) And a.Editable = True And a.Estatus = EntidadNegocio.General.EnumEstatus.Registro.Activo).Select(Function(a) a).ToList

        Catch ex As Exception

        End Try

    End Sub

    Private Sub MenuInsertarSuprimir1_MenuTextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuInsertarSuprimir1.MenuTextChanged
        Buscar()
    End Sub
    ''' <summary>
    ''' Sets or clears Seleccionado only on rows in the current view, so items hidden by a search
    ''' keep their flag; EndEdit first keeps a pending checkbox edit from overwriting the new value.
    ''' </summary>
    Private Sub MarcarLista(ByVal valor As Boolean)

        dgPresentacion.EndEdit()

        For Each row As DataGridViewRow In dgPresentacion.Rows
            CType(row.DataBoundItem, EntidadNegocio.MMS.Presentacion).Seleccionado = valor
        Next

        dgPresentacion.Refresh()

    End Sub

    Private Sub MarcarTodosToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles MarcarTodosToolStripMenuItem.Click

        MarcarLista(True)

    End Sub

    Private Sub DesmarcarTodosToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles DesmarcarTodosToolStripMenuItem.Click
        MarcarLista(False)
    End Sub

    Private Sub dgPresentacion_CellBeginEdit(sender As Object, e As DataGridViewCellCancelEventArgs) Handles dgPresentacion.CellBeginEdit
        ' A new row has an empty or Nothing description, which is saved as an empty string.
        If CType(dgPresentacion.CurrentRow.DataBoundItem, EntidadNegocio.MMS.Presentacion).Descripcion IsNot Nothing Then
            _descripcion = CType(dgPresentacion.CurrentRow.DataBoundItem, EntidadNegocio.MMS.Presentacion).Descripcion.ToUpper
        Else
            _descripcion = String.Empty
        End If

        _index = dgPresentacion.CurrentRow.Index

    End Sub

    Private Sub LimpiarCamposBuscar()
        MenuInsertarSuprimir1.txtBuscar.Text = ""
        MenuInsertarSuprimir1.txtBuscar.Focus()
    End Sub

End Class
