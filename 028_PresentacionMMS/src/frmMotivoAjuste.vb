''' <summary>
''' Edits the list of adjustment reasons in a grid: the list is loaded from the controller, shown
''' filtered to active editable items, and changed only in memory until saved. Adding appends an
''' item marked for insertion. Deleting retires saved items as Baja or drops unsaved ones. Editing a
''' saved item marks it as modified, and Guardar receives the whole list, hidden items included. The
''' grid is bound to a new filtered copy each time, so every change to the list must be followed by
''' a rebind and MostrarCantidadFilas to appear. CellBeginEdit saves the old description and row so
''' a duplicate can be undone in CellEndEdit and SelectionChanged.
''' </summary>
Public Class frmMotivoAjuste
    Inherits Plantilla.FrmPlantilla

    'Variables
    Dim _ctrlMotivoAjuste As New LogicaNegocio.MMS.CtrlMotivoAjuste

    ''' <summary>
    ''' Working list holding every item, including retired and non-editable ones the grid never
    ''' shows; removal looks items up here by the grid's DataBoundItem.
    ''' </summary>
    Private _listmotivoajustes As New List(Of EntidadNegocio.MMS.MotivoAjuste)
    Private _estatusRegistro As New List(Of EntidadNegocio.General.EstatusRegistro)
    ''' <summary>
    ''' Uppercased description captured when a cell edit starts; it is written back if the new value
    ''' is reported as duplicate.
    ''' </summary>
    Private _descripcion As String
    ''' <summary>
    ''' Row index captured at edit start, used to return the cursor after a rejected duplicate.
    ''' </summary>
    Private _index As Integer
    ''' <summary>
    ''' One-shot flag set after a duplicate is rejected; the next SelectionChanged clears it and
    ''' moves the cursor back to row _index.
    ''' </summary>
    Private _regresar As Boolean = False
    'Constructor de la forma
    Public Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().

    End Sub

    'Carga
    Private Sub ObtenerMotivoAjuste()
        Try
            ' On failure the previous list is kept and only a generic message is shown.
            _listmotivoajustes = _ctrlMotivoAjuste.ObtenerItems()

        Catch ex As Exception
            MessageBox.Show("Se produjo un error al cargar la información", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    'Procedimientos sobre la barra de navegacion

    Private Sub MostrarMotivoAjuste()
        Try

            dgMotivoAjuste.AutoGenerateColumns = False 'La grilla se genera a partir de las columnas creadas
            ' Clearing DataSource first forces the grid to rebind to the newly built list.
            dgMotivoAjuste.DataSource = Nothing
            ' Retired and non-editable items stay in the working list for saving but are hidden
            ' here; the search text is not applied.
            dgMotivoAjuste.DataSource = (From a In _listmotivoajustes Where a.Estatus = EntidadNegocio.General.EnumEstatus.Registro.Activo And a.Editable Select a).ToList


        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Returns False at the first row whose uppercased description is one of six reserved names,
    ''' after warning and blanking that cell; e.g. "buen estado" becomes "BUEN ESTADO" and is
    ''' rejected. Exceptions are rethrown to the caller's handler.
    ''' </summary>
    Private Function ValidarGrid() As Boolean
        Try
            dgMotivoAjuste.EndEdit()
            For Each fila As DataGridViewRow In dgMotivoAjuste.Rows
                If fila.Cells("colDescripcion").Value.ToString().ToUpper = "VENTA" Or _
                    fila.Cells("colDescripcion").Value.ToString.ToUpper = "COMPRA" Or
                    fila.Cells("colDescripcion").Value.ToString.ToUpper = "BUEN ESTADO" Or
                    fila.Cells("colDescripcion").Value.ToString.ToUpper = "MAL ESTADO" Or
                    fila.Cells("colDescripcion").Value.ToString.ToUpper = "SOBRANTE" Or
                    fila.Cells("colDescripcion").Value.ToString.ToUpper = "FALTANTE" Then

                    MessageBox.Show("Dato Invalido.  Este Nombre Pertenece al Sistema!! ", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    fila.Cells("colDescripcion").Value = ""

                    Return False

                End If

            Next
            Return True

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' True when at least one displayed row is checked, which makes deletion act on checked rows
    ''' instead of the current row.
    ''' </summary>
    Private Function Verificarchecks() As Boolean
        Dim resultado As Boolean = False
        For Each fila As DataGridViewRow In dgMotivoAjuste.Rows
            If CType(fila.DataBoundItem, EntidadNegocio.MMS.MotivoAjuste).Seleccionado Then
                resultado = True
            End If
        Next
        Return resultado
    End Function
    'Añadir
    Private Sub AñadirMotivoAjuste()
        Try
            ' Clears the search so an old filter does not narrow the row count; the blank
            ' description of the new item matches only an empty search.
            MenuInsertarSuprimir1.txtBuscar.Text = ""
            dgMotivoAjuste.Focus()

            Dim MotivoAjuste As New EntidadNegocio.MMS.MotivoAjuste

            ' Id 0 plus Insercion mark an item that was never saved, so deletion removes it
            ' outright instead of retiring it.
            MotivoAjuste.Id = 0
            MotivoAjuste.Descripcion = String.Empty
            MotivoAjuste.Estatus = EntidadNegocio.General.EnumEstatus.Registro.Activo
            MotivoAjuste.Edicion = EntidadNegocio.General.EnumEstatus.Edicion.Insercion
            MotivoAjuste.Editable = True

            If _listmotivoajustes.Count = 0 Then
                _listmotivoajustes = New List(Of EntidadNegocio.MMS.MotivoAjuste)
            End If

            _listmotivoajustes.Add(MotivoAjuste)
            MostrarMotivoAjuste()
            MostrarCantidadFilas()
            ' Column 1 holds the description; the new item is appended last, so the cursor lands
            ' on it ready for typing.
            dgMotivoAjuste.CurrentCell = dgMotivoAjuste.Rows(dgMotivoAjuste.Rows.Count - 1).Cells(1)

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

    End Sub
    'Suprimir
    Private Sub EliminarMotivoAjuste()
        Try

            If dgMotivoAjuste.RowCount > 0 Then
                dgMotivoAjuste.EndEdit()

                If Verificarchecks() Then
                    ' Removing items from the working list inside this loop does not disturb the
                    ' rows, because the grid is bound to a separate filtered copy until the rebind
                    ' below.
                    For Each fila As DataGridViewRow In dgMotivoAjuste.Rows
                        If CType(fila.DataBoundItem, EntidadNegocio.MMS.MotivoAjuste).Seleccionado Then
                            CType(fila.DataBoundItem, EntidadNegocio.MMS.MotivoAjuste).Estatus = EntidadNegocio.General.EnumEstatus.Registro.Baja
                            ' Saved items are kept as Baja with Modificacion so Guardar can record
                            ' the retirement.
                            If CType(fila.DataBoundItem, EntidadNegocio.MMS.MotivoAjuste).Edicion <> EntidadNegocio.General.EnumEstatus.Edicion.Insercion Then
                                CType(fila.DataBoundItem, EntidadNegocio.MMS.MotivoAjuste).Edicion = EntidadNegocio.General.EnumEstatus.Edicion.Modificacion
                            Else
                                _listmotivoajustes.Remove(CType(fila.DataBoundItem, EntidadNegocio.MMS.MotivoAjuste))
                            End If
                        End If
                    Next

                Else
                    ' With nothing checked, only the current row is deleted, using the same
                    ' retire-or-drop rule.
                    CType(dgMotivoAjuste.CurrentRow.DataBoundItem, EntidadNegocio.MMS.MotivoAjuste).Estatus = EntidadNegocio.General.EnumEstatus.Registro.Baja
                    If CType(dgMotivoAjuste.CurrentRow.DataBoundItem, EntidadNegocio.MMS.MotivoAjuste).Edicion <> EntidadNegocio.General.EnumEstatus.Edicion.Insercion Then
                        CType(dgMotivoAjuste.CurrentRow.DataBoundItem, EntidadNegocio.MMS.MotivoAjuste).Edicion = EntidadNegocio.General.EnumEstatus.Edicion.Modificacion
                    Else
                        _listmotivoajustes.Remove(CType(dgMotivoAjuste.CurrentRow.DataBoundItem, EntidadNegocio.MMS.MotivoAjuste))
                    End If
                End If
            End If
            MostrarMotivoAjuste()
            MostrarCantidadFilas()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    'Guardar Información
    Private Sub GuardarLista()
        Try
            dgMotivoAjuste.EndEdit()
            ' The reserved-name check runs before anything is sent to the controller.
            If ValidarGrid() = True Then
                ' The whole working list, retired and hidden items included, is passed; on success
                ' it is reloaded so the in-memory copy matches what the controller returns.
                If _ctrlMotivoAjuste.Guardar(_listmotivoajustes) Then
                    ObtenerMotivoAjuste()
                    MostrarMotivoAjuste()
                    MostrarCantidadFilas()
                    MessageBox.Show("Información guardada con exito", "Guardar información", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
            ' Runs whether or not the save happened, so the search is always cleared afterwards.
            dgMotivoAjuste.Focus()
            dgMotivoAjuste.EndEdit()
            LimpiarCamposBuscar()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Sub

    Private Sub frmMotivoAjuste_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Every close, including the Salir menu, goes through this confirmation; answering No
        ' keeps the form open.
        If MessageBox.Show("¿Está Seguro de Cerrar la Ventana?", "Salir", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
            e.Cancel = True
        End If
    End Sub
    Sub MostrarCantidadFilas()
        Try
            Dim totalRegistros As String
            ' Counts active, editable items whose description contains the search text, ignoring
            ' case; e.g. 5 such items with search "ma" matching 2 gives "2" as the header of
            ' column 0. Any error is ignored and the old header stays.
            totalRegistros = (From a In _listmotivoajustes Where a.Descripcion.ToUpper.Contains(MenuInsertarSuprimir1.txtBuscar.Text.ToUpper) And a.Editable And a.Estatus = EntidadNegocio.General.EnumEstatus.Registro.Activo Select a).ToList.Count
            dgMotivoAjuste.Columns(0).HeaderText = totalRegistros
        Catch ex As Exception
        End Try
    End Sub
    Private Sub frmMotivoAjuste_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ObtenerMotivoAjuste()
            MostrarMotivoAjuste()
            Me.HelpTopicID = 51
            MostrarCantidadFilas()
            MenuInsertarSuprimir1.txtBuscar.Select()
            MenuInsertarSuprimir1.txtBuscar.Focus()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub dgMotivoAjuste_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles dgMotivoAjuste.DataError
        ' Cancelling suppresses the grid's default error dialog for values it cannot convert.
        e.Cancel = True
    End Sub

    Private Sub dgMotivoAjuste_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles dgMotivoAjuste.CellEndEdit
        Try
            ' Column 1 is the description; it is uppercased before the duplicate check, so
            ' comparisons run on the stored uppercase form.
            If e.ColumnIndex = 1 Then
                CType(dgMotivoAjuste.CurrentRow.DataBoundItem, EntidadNegocio.MMS.MotivoAjuste).Descripcion = CType(dgMotivoAjuste.CurrentRow.DataBoundItem, EntidadNegocio.MMS.MotivoAjuste).Descripcion.ToUpper
                If _ctrlMotivoAjuste.DatoDuplicado(_listmotivoajustes, CType(dgMotivoAjuste.CurrentRow.DataBoundItem, EntidadNegocio.MMS.MotivoAjuste).Descripcion) Then
                    MessageBox.Show("Existen registros con datos repetidos", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    ' Restores the value captured at CellBeginEdit both in the item and in the
                    ' cell, then reopens the edit on the original row.
                    CType(Me.dgMotivoAjuste.CurrentRow.DataBoundItem, EntidadNegocio.MMS.MotivoAjuste).Descripcion = _descripcion
                    Me.dgMotivoAjuste.CurrentRow.Cells(1).Value = _descripcion
                    Me.dgMotivoAjuste.CurrentCell = Me.dgMotivoAjuste.Rows(_index).Cells(1)
                    dgMotivoAjuste.BeginEdit(True)
                    _regresar = True
                End If
            End If

            ' Any finished edit on a saved item flags it as modified, even if the value was
            ' restored or unchanged.
            If CType(dgMotivoAjuste.CurrentRow.DataBoundItem, EntidadNegocio.MMS.MotivoAjuste).Edicion <> EntidadNegocio.General.EnumEstatus.Edicion.Insercion Then
                CType(dgMotivoAjuste.CurrentRow.DataBoundItem, EntidadNegocio.MMS.MotivoAjuste).Edicion = EntidadNegocio.General.EnumEstatus.Edicion.Modificacion
            End If

            ' Redraws so the uppercased value appears at once.
            dgMotivoAjuste.Refresh()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub MenuGuardarCancelar1_MenuGuardar(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuGuardarCancelar1.MenuGuardar
        GuardarLista()
        MostrarCantidadFilas()
    End Sub

    Private Sub MenuGuardarCancelar1_MenuCancelar(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuGuardarCancelar1.MenuCancelar
        ' Cancel discards all unsaved changes by reloading from the controller.
        ObtenerMotivoAjuste()
        MostrarMotivoAjuste()
        MostrarCantidadFilas()
        LimpiarCamposBuscar()
    End Sub

    Private Sub MenuGuardarCancelar1_MenuSalir(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuGuardarCancelar1.MenuSalir
        Close()
    End Sub

    Private Sub frmMotivoAjuste_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Each key goes to both menu controls, which decide whether it triggers their actions.
        MenuGuardarCancelar1.TeclaPresionada(e.KeyCode)
        MenuInsertarSuprimir1.TeclaPresionada(e.KeyCode)
    End Sub

    Private Sub MenuInsertarSuprimir1_MenuInsert(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuInsertarSuprimir1.MenuInsert
        AñadirMotivoAjuste()
        MostrarCantidadFilas()
    End Sub

    Private Sub MenuInsertarSuprimir1_MenuSuprimir(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuInsertarSuprimir1.MenuSuprimir
        EliminarMotivoAjuste()
        MostrarCantidadFilas()
    End Sub

    Private Sub MenuInsertarSuprimir1_MenuTextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuInsertarSuprimir1.MenuTextChanged
        Try
            dgMotivoAjuste.AutoGenerateColumns = False 'La grilla se genera a partir de las columnas creadas
            dgMotivoAjuste.DataSource = Nothing
            ' Same filter as the row count, but a missing description counts as empty, so new
            ' unsaved rows still match an empty search. Errors are ignored.
            dgMotivoAjuste.DataSource = (From a In _listmotivoajustes Where If(a.Descripcion, "").ToUpper.Contains(MenuInsertarSuprimir1.txtBuscar.Text.ToUpper) And a.Editable And a.Estatus = EntidadNegocio.General.EnumEstatus.Registro.Activo Select a).ToList


        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Checks or unchecks only the rows currently displayed; items hidden by the search keep their
    ''' previous state.
    ''' </summary>
    Private Sub MarcarListaMotivoAjuste(ByVal valor As Boolean)
        Try

            ' Commits a pending edit before changing the bound items.
            dgMotivoAjuste.EndEdit()
            For Each fila As DataGridViewRow In dgMotivoAjuste.Rows
                CType(fila.DataBoundItem, EntidadNegocio.MMS.MotivoAjuste).Seleccionado = valor
            Next
            dgMotivoAjuste.Refresh()

        Catch ex As Exception

        End Try
    End Sub
    Private Sub MarcarTodosToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MarcarTodosToolStripMenuItem.Click
        MarcarListaMotivoAjuste(True)
    End Sub
    Private Sub DesmarcarTodosToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DesmarcarTodosToolStripMenuItem.Click
        MarcarListaMotivoAjuste(False)
    End Sub

    Private Sub dgMotivoAjuste_CellBeginEdit(sender As Object, e As DataGridViewCellCancelEventArgs) Handles dgMotivoAjuste.CellBeginEdit

        ' A missing description is captured as empty, so a rejected duplicate on a new row
        ' restores it to blank.
        If CType(dgMotivoAjuste.CurrentRow.DataBoundItem, EntidadNegocio.MMS.MotivoAjuste).Descripcion IsNot Nothing Then
            _descripcion = CType(dgMotivoAjuste.CurrentRow.DataBoundItem, EntidadNegocio.MMS.MotivoAjuste).Descripcion.ToUpper
        Else
            _descripcion = String.Empty
        End If

        ' The index is recorded so a rejected duplicate can return to this row even after the
        ' cursor moves.
        _index = dgMotivoAjuste.CurrentRow.Index

    End Sub

    Private Sub dgMotivoAjuste_SelectionChanged(sender As Object, e As EventArgs) Handles dgMotivoAjuste.SelectionChanged
        ' Fires once per rejected duplicate; clearing the flag first keeps the cursor move below
        ' from looping back into this handler.
        If _regresar Then
            _regresar = False
            Me.dgMotivoAjuste.CurrentCell = Me.dgMotivoAjuste.Rows(_index).Cells(1)
        End If
    End Sub

    Private Sub LimpiarCamposBuscar()
        MenuInsertarSuprimir1.txtBuscar.Text = ""
        MenuInsertarSuprimir1.txtBuscar.Focus()
    End Sub

End Class
