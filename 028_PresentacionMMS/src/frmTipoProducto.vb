' A Windows Forms editor for product types, all held in memory in _tipos: the list is loaded from
' CtrlTipoProducto and saved back to it as a whole. The grid shows only active, editable items,
' optionally filtered by the search box, and its rows are bound to the same TipoProducto objects
' that sit in _tipos, so grid edits change the list directly. Adding, deleting and editing set
' Estatus and Edicion on those objects, so the save call gets new, changed and deactivated items
' together. After each change the grid is re-bound and MostrarCantidadFilas refreshes the count in
' the first column header. Cancel reloads from the controller and drops unsaved changes.
Imports LogicaNegocio.MMS
Imports EntidadNegocio.MMS
Imports EntidadNegocio.General

Public Class frmTipoProducto
    Private _ctrlTipo As New CtrlTipoProducto
    Private _tipos As New List(Of TipoProducto)
    Private _estatusRegistro As New List(Of EstatusRegistro)
    ''' <summary>
    ''' Description and row index taken in dgTipos_CellBeginEdit, used by dgTipos_CellEndEdit to
    ''' undo a rejected duplicate.
    ''' </summary>
    Private _descripcion As String
    Private _index As Integer
    Private _regresar As Boolean = False
#Region "Metodos"
    ''' <summary>
    ''' Replaces the whole list with what the controller returns; on failure the previous list
    ''' stays, and the grid is not redrawn here, so callers follow with MostrarTipos.
    ''' </summary>
    Private Sub CargarTipos()

        Try
            _tipos = _ctrlTipo.ObtenerItems()

        Catch ex As Exception
            MessageBox.Show("Se produjo un error al cargar la información", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try


    End Sub
    Private Sub MostrarTipos()

        Try
            dgTipos.AutoGenerateColumns = False
            ' Clearing DataSource first forces the grid to rebind to the freshly built list; this
            ' query ignores the search text, unlike Buscar.
            dgTipos.DataSource = Nothing
            dgTipos.DataSource = (From a In _tipos Where a.Estatus = EnumEstatus.Registro.Activo And a.Editable = True
                                 Select a).ToList

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub AñadirTipo()

        Try

            MenuInsertarSuprimir1.txtBuscar.Text = ""
            ''Foco al grid
            dgTipos.Focus()
            ' Id 0 and Edicion Creado mark an item not yet stored, which EliminarTipo removes
            ' outright instead of deactivating.
            Dim nuevoTipo As New TipoProducto
            nuevoTipo.Id = 0 ''Id del tipo
            nuevoTipo.Descripcion = String.Empty
            nuevoTipo.Estatus = EnumEstatus.Registro.Activo 'Cargo el estatus activo
            nuevoTipo.Edicion = EnumEstatus.Edicion.Creado
            nuevoTipo.Editable = True
            'Si no hay ningun tipo en la lista:
            If _tipos.Count = 0 Then
                _tipos = New List(Of TipoProducto)
            End If
            _tipos.Add(nuevoTipo)
            MostrarTipos()
            MostrarCantidadFilas()
            ' The new item was appended last and MostrarTipos applies no search filter, so it is
            ' the last grid row; column 1 is the description the user must type.
            dgTipos.CurrentCell = dgTipos.Rows(dgTipos.Rows.Count - 1).Cells(1)

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub EliminarTipo()

        Try
            ' EndEdit commits a pending checkbox edit so its tick counts below.
            dgTipos.EndEdit()
            If dgTipos.RowCount > 0 Then
                If (Verificarchecks()) Then
                    ' Removing from _tipos during this loop is possible because the grid is bound
                    ' to a separate list built by the query, not to _tipos itself.
                    For Each fila As DataGridViewRow In dgTipos.Rows
                        If (CType(fila.DataBoundItem, TipoProducto).Seleccionado = True) Then
                            ' Stored items are only deactivated and marked Editado so the save
                            ' sends the change; items still Creado were never stored and are
                            ' simply dropped from the list.
                            CType(fila.DataBoundItem, TipoProducto).Estatus = EnumEstatus.Registro.Descativado
                            If (CType(fila.DataBoundItem, TipoProducto).Edicion <> EnumEstatus.Edicion.Creado) Then
                                CType(fila.DataBoundItem, TipoProducto).Edicion = EnumEstatus.Edicion.Editado

                            Else
                                _tipos.Remove((CType(fila.DataBoundItem, TipoProducto)))
                            End If

                        End If

                    Next
                Else

                    ' With no ticked rows, only the current row is deleted.
                    CType(dgTipos.CurrentRow.DataBoundItem, TipoProducto).Estatus = EnumEstatus.Registro.Descativado
                    If CType(dgTipos.CurrentRow.DataBoundItem, TipoProducto).Edicion <> EnumEstatus.Edicion.Creado Then
                        CType(dgTipos.CurrentRow.DataBoundItem, TipoProducto).Edicion = EnumEstatus.Edicion.Editado

                    Else
                        _tipos.Remove(CType(dgTipos.CurrentRow.DataBoundItem, TipoProducto))
                    End If
                End If
            End If
            MostrarTipos()
            MostrarCantidadFilas()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Looks only at rows bound in the grid, so ticked items hidden by the search filter are not
    ''' counted.
    ''' </summary>
    Private Function Verificarchecks() As Boolean
        Dim marcado As Boolean = False
        For Each fila As DataGridViewRow In dgTipos.Rows
            If (CType(fila.DataBoundItem, TipoProducto).Seleccionado = True) Then
                marcado = True
            End If

        Next
        Verificarchecks = marcado
    End Function
    Private Sub GuardarTipos()

        Try
            dgTipos.EndEdit()
            ' The check uses an upper-case compare over the whole of _tipos, so "No definido" in
            ' any case blocks the save while it is active.
            If _tipos.Exists(Function(x) x.Descripcion.ToUpper = "NO DEFINIDO" And x.Estatus = EnumEstatus.Registro.Activo) Then
                MessageBox.Show("Dato Invalido. La Descipcion NO DEFINIDO esta reservada por el sistema ", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                dgTipos.Focus()
                Exit Sub
            End If

            ' On success the list is reloaded so ids and states come from storage; on False the
            ' in-memory list is kept as it is.
            If (_ctrlTipo.GuardarListaTipos(_tipos) = True) Then
                CargarTipos()
                MostrarTipos()
                MenuInsertarSuprimir1.txtBuscar.Text = ""
                MostrarCantidadFilas()
                MessageBox.Show("Información guardada con exito", "Guardar información", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

            dgTipos.Focus()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub LlenarComboGrid()

        Try
            Dim ColumnaEstatus As DataGridViewComboBoxColumn = CType(dgTipos.Columns(2), DataGridViewComboBoxColumn)
            Dim EstatusRegistro As New List(Of EstatusRegistro)
            Dim EstatuR As EstatusRegistro
            ' One combo entry per enum member: the member name is shown and its integer value is
            ' stored in column 2, which must be a combo column or the cast fails into the Catch.
            For Each estatus As Integer In [Enum].GetValues(GetType(EnumEstatus.Registro))
                EstatuR = New EntidadNegocio.General.EstatusRegistro
                EstatuR.Descripcion = [Enum].GetName(GetType(EnumEstatus.Registro), estatus)
                EstatuR.Estatus = estatus
                EstatusRegistro.Add(EstatuR)
            Next
            ColumnaEstatus.DataSource = EstatusRegistro
            ColumnaEstatus.DisplayMember = "Descripcion"
            ColumnaEstatus.ValueMember = "Estatus"

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
#End Region
#Region "Eventos"
    Private Sub frmTipoProducto_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Asks for any close, including the one from MenuSalir; answering No keeps the form open.
        If (MessageBox.Show("¿Está Seguro de Cerrar la Ventana?", "Salir", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No) Then
            e.Cancel = True
        End If
    End Sub
    Sub MostrarCantidadFilas()
        Dim valGrid As String
        Try

            ' The count shown in the header of the tick column is the number of active, editable
            ' items in _tipos whose description contains the search text.
            valGrid = (From a In _tipos Where a.Descripcion.ToUpper.Contains(MenuInsertarSuprimir1.txtBuscar.Text.ToUpper) And a.Estatus = EnumEstatus.Registro.Activo And a.Editable = True
                        Select a).ToList.Count
            ' For example, five active editable items of which two contain "CA" set the header to
            ' "2". An exception here leaves the header unchanged.
            dgTipos.Columns(0).HeaderText = valGrid

        Catch ex As Exception
        End Try


    End Sub
    Private Sub frmTipoProducto_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            ' Loading must come before binding and counting, which both read _tipos.
            CargarTipos()
            MostrarTipos()
            MyBase.HelpTopicID = 44
            MostrarCantidadFilas()
            MenuInsertarSuprimir1.txtBuscar.Select()
            MenuInsertarSuprimir1.txtBuscar.Focus()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try


    End Sub
    Private Sub frmTipoProducto_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Each key goes to both menu controls; what they do with it is decided in those controls.
        MenuGuardarCancelar1.TeclaPresionada(e.KeyCode)
        MenuInsertarSuprimir1.TeclaPresionada(e.KeyCode)
    End Sub
    Private Sub Buscar()
        ' Once this filtered list is bound, EliminarTipo, Verificarchecks and MarcarLista see only
        ' the matching rows.
        dgTipos.AutoGenerateColumns = False
        dgTipos.DataSource = Nothing
        ' The search filters the active, editable types of _tipos by description.
        dgTipos.DataSource = (From a In _tipos Where a.Descripcion.ToUpper.Contains(MenuInsertarSuprimir1.txtBuscar.Text.ToUpper) And a.Estatus = EnumEstatus.Registro.Activo And a.Editable = True
                           Select a).ToList
    End Sub
    Private Sub LimpiarCamposBuscar()

        MenuInsertarSuprimir1.txtBuscar.Text = ""
        MenuInsertarSuprimir1.txtBuscar.Focus()
    End Sub
    Private Sub MenuInsertarSuprimir1_MenuInsert(sender As System.Object, e As System.EventArgs) Handles MenuInsertarSuprimir1.MenuInsert
        AñadirTipo()
        MostrarCantidadFilas()
    End Sub
    Private Sub MenuInsertarSuprimir1_MenuSuprimir(sender As System.Object, e As System.EventArgs) Handles MenuInsertarSuprimir1.MenuSuprimir
        EliminarTipo()
        MostrarCantidadFilas()
    End Sub
    Private Sub MenuGuardarCancelar1_MenuGuardar(sender As System.Object, e As System.EventArgs) Handles MenuGuardarCancelar1.MenuGuardar
        GuardarTipos()
        LimpiarCamposBuscar()
        MostrarCantidadFilas()
    End Sub
    Private Sub MenuGuardarCancelar1_MenuCancelar(sender As System.Object, e As System.EventArgs) Handles MenuGuardarCancelar1.MenuCancelar
        ' Reloading replaces _tipos, so any edits, additions and deletions not yet saved are lost.
        CargarTipos()
        MostrarTipos()
        MostrarCantidadFilas()
        LimpiarCamposBuscar()
    End Sub
    Private Sub MenuGuardarCancelar1_MenuSalir(sender As System.Object, e As System.EventArgs) Handles MenuGuardarCancelar1.MenuSalir
        Me.Close()
    End Sub
    Private Sub dgTipos_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgTipos.DataError
        ' Handling this event keeps the grid from showing its default error dialog for bad cell
        ' values.
        e.Cancel = True
    End Sub
    Private Sub dgTipos_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgTipos.CellEndEdit

        Try


            ' The description is kept upper case. If the controller reports it as a duplicate in
            ' _tipos, the value saved at begin-edit is restored and editing reopens on the same
            ' row. For example, changing "BOLSA" to "caja" while "CAJA" exists gives "CAJA", then
            ' it is set back to "BOLSA".
            If e.ColumnIndex = 1 Then
                CType(dgTipos.CurrentRow.DataBoundItem, TipoProducto).Descripcion = CType(dgTipos.CurrentRow.DataBoundItem, TipoProducto).Descripcion.ToUpper
                If (_ctrlTipo.DatoDuplicado(_tipos, CType(dgTipos.CurrentRow.DataBoundItem, TipoProducto).Descripcion) = True) Then
                    MessageBox.Show("Existen registros con datos repetidos", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    CType(dgTipos.CurrentRow.DataBoundItem, TipoProducto).Descripcion = _descripcion
                    dgTipos.CurrentRow.Cells(1).Value = _descripcion
                    dgTipos.CurrentCell = dgTipos.Rows(_index).Cells(1)
                    dgTipos.BeginEdit(True)
                    _regresar = True
                End If
            End If

            ' An edit in any column, tick column included, marks a stored item Editado; items
            ' still Creado keep that state so they are inserted on save.
            If (CType(dgTipos.CurrentRow.DataBoundItem, TipoProducto).Edicion <> EnumEstatus.Edicion.Creado) Then
                CType(dgTipos.CurrentRow.DataBoundItem, TipoProducto).Edicion = EnumEstatus.Edicion.Editado
            End If
            dgTipos.Refresh()

        Catch ex As Exception

        End Try


    End Sub
    Private Sub dgTipos_CellBeginEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles dgTipos.CellBeginEdit
        ' Taken before the user types, so dgTipos_CellEndEdit has the previous value; a Nothing
        ' description is kept as an empty string.
        If Not CType(dgTipos.CurrentRow.DataBoundItem, TipoProducto).Descripcion Is Nothing Then
            _descripcion = CType(dgTipos.CurrentRow.DataBoundItem, TipoProducto).Descripcion.ToUpper
        Else
            _descripcion = String.Empty
        End If
        _index = dgTipos.CurrentRow.Index

    End Sub
    Private Sub txtBuscartipoProd_TextChanged(sender As System.Object, e As System.EventArgs)
        Buscar()

    End Sub
    Private Sub MenuInsertarSuprimir1_MenuTextChanged(sender As System.Object, e As System.EventArgs) Handles MenuInsertarSuprimir1.MenuTextChanged
        ' Each change of the search text re-filters the grid and recounts.
        Buscar()
        MostrarCantidadFilas()
    End Sub

#Region "Menu Contextual"
    Private Sub MarcarTodosToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles MarcarTodosToolStripMenuItem.Click
        MarcarLista(True)
    End Sub
    Private Sub MarcarLista(ByVal valor As Boolean)
        ' Committing a pending edit first stops it from overwriting the new tick values.
        dgTipos.EndEdit()
        For Each fila As DataGridViewRow In dgTipos.Rows
            ' Sets the flag on the bound items of the visible rows only; Refresh then redraws the
            ' rows so the ticks match.
            CType(fila.DataBoundItem, TipoProducto).Seleccionado = valor
        Next

        dgTipos.Refresh()
    End Sub

    Private Sub DesmarcarTodosToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles DesmarcarTodosToolStripMenuItem.Click
        MarcarLista(False)
    End Sub
#End Region


#End Region



End Class
