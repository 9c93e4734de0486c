' Edits a grid of company records held in memory and sends them to the controller in one batch. On
' load, the status combo column is filled, the list is fetched and it is bound to the grid. Insert
' adds a row flagged for adding, delete marks a row inactive or drops an unsaved one, and cell
' edits flag rows as modified. Save commits pending edits and passes the whole list to Guardar;
' cancel reloads without saving. Every method works on _empresas as the grid's data source, so
' each change to the list is followed by MostrarEmpresas.
Imports LogicaNegocio.CMS
Imports EntidadNegocio.CMS
Imports EntidadNegocio.General
Imports Presentacion.Plantilla.UtilidadPlantilla

Public Class frmEmpresa

    Private _ctrlEmpresa As New CtrlEmpresa
    ''' <summary>
    ''' Replaced wholesale by CargarEmpresas and rebound to the grid through MostrarEmpresas after
    ''' every change.
    ''' </summary>
    Private _empresas As New List(Of Empresa)

    Private Sub CargarEmpresas()
        Try
            ' On failure the previous list stays in place and only a generic message is shown, so
            ' the grid keeps its old rows.
            _empresas = _ctrlEmpresa.ObtenerItems
        Catch ex As Exception
            MessageBox.Show("Se produjo un error al cargar la información", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub MostrarEmpresas()
        Try
            ' Only the columns defined on the grid are shown, including colEstatus, which
            ' LlenarComboGrid fills.
            dgEmpresas.AutoGenerateColumns = False
            ' A plain List raises no change events, so the grid only picks up added or removed
            ' items when the source is cleared and set again.
            dgEmpresas.DataSource = Nothing
            ' A fresh binding context, so the list bound again does not keep the position of a
            ' removed row.
            dgEmpresas.BindingContext = New BindingContext
            dgEmpresas.DataSource = _empresas
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub AgregarEmpresa()
        Try
            Dim nuevoItem As New Empresa
            ' New rows start active and flagged Agregar, which later lets EliminarEmpresa drop
            ' them outright instead of marking them.
            nuevoItem.Status = EnumEstatus.Registro.Activo
            nuevoItem.Edicion = EnumEstatus.Edicion.Agregar

            If _empresas.Count = 0 Then
                _empresas = New List(Of Empresa)
            End If
            _empresas.Add(nuevoItem)
            MostrarEmpresas()
            ' Add appends, so the last row is the item just added and the cursor lands on its
            ' first cell.
            dgEmpresas.CurrentCell = dgEmpresas.Rows(dgEmpresas.Rows.Count - 1).Cells(0)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub EliminarEmpresa()
        Try
            ' A row that was loaded stays in the list, marked Inactivo and flagged Modificado so
            ' the save can record it. A row added since the last load is removed from the list
            ' instead. With no current row the exception is caught and shown.
            CType(dgEmpresas.CurrentRow.DataBoundItem, Empresa).Status = EnumEstatus.Registro.Inactivo
            If CType(dgEmpresas.CurrentRow.DataBoundItem, Empresa).Edicion <> EnumEstatus.Edicion.Agregar Then
                CType(dgEmpresas.CurrentRow.DataBoundItem, Empresa).Edicion = EnumEstatus.Edicion.Modificado
            Else
                _empresas.Remove(CType(dgEmpresas.CurrentRow.DataBoundItem, Empresa))
            End If
            MostrarEmpresas()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub GuardarEmpresas()
        Try
            ' Commits a cell still being edited into its bound object before the list is handed to
            ' Guardar.
            dgEmpresas.EndEdit()
            ' Only a True result reloads and rebinds. On False the edited list and its flags stay
            ' as they are.
            If _ctrlEmpresa.Guardar(_empresas) Then
                CargarEmpresas()
                MostrarEmpresas()
                MessageBox.Show("Información guardada con exito", "Guardar información", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            dgEmpresas.Focus()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub LlenarComboGrid()
        Try
            ' Builds one EstatusRegistro per member of EnumEstatus.Registro, showing the member
            ' name and binding its integer value, so a member Activo shows "Activo" and stores its
            ' number.
            Dim columnaEstatus As DataGridViewComboBoxColumn = dgEmpresas.Columns("colEstatus")
            Dim listStatus As New List(Of EstatusRegistro)
            Dim item As EstatusRegistro
            For Each valor As Integer In [Enum].GetValues(GetType(EnumEstatus.Registro))
                item = New EstatusRegistro
                item.Descripcion = [Enum].GetName(GetType(EnumEstatus.Registro), valor)
                item.Estatus = valor
                listStatus.Add(item)
            Next
            columnaEstatus.DataSource = listStatus
            columnaEstatus.DisplayMember = "Descripcion"
            columnaEstatus.ValueMember = "Estatus"

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub MenuGuardarCancelar1_MenuCancelar(sender As Object, e As EventArgs) Handles MenuGuardarCancelar1.MenuCancelar
        ' Discards in-memory changes by fetching the list again.
        CargarEmpresas()
        MostrarEmpresas()
    End Sub

    Private Sub MenuGuardarCancelar1_MenuGuardar(sender As Object, e As EventArgs) Handles MenuGuardarCancelar1.MenuGuardar
        GuardarEmpresas()
    End Sub

    Private Sub MenuGuardarCancelar1_MenuSalir(sender As Object, e As EventArgs) Handles MenuGuardarCancelar1.MenuSalir
        Me.Close()
    End Sub

    Private Sub MenuInsertarSuprimir1_MenuInsert(sender As Object, e As EventArgs) Handles MenuInsertarSuprimir1.MenuInsert
        AgregarEmpresa()
    End Sub

    Private Sub MenuInsertarSuprimir1_MenuSuprimir(sender As Object, e As EventArgs) Handles MenuInsertarSuprimir1.MenuSuprimir
        EliminarEmpresa()
    End Sub

    Private Sub dgEmpresas_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles dgEmpresas.DataError
        ' Suppresses the grid's default error dialog when a cell value cannot be formatted or
        ' parsed.
        e.Cancel = True
    End Sub

    Private Sub frmEmpresa_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Every close, including MenuSalir, asks for confirmation. Answering No keeps the form
        ' open.
        If MessageBox.Show("¿Está Seguro de Cerrar la Ventana?", "Salir", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
            e.Cancel = True
        End If
    End Sub

    Private Sub frmEmpresa_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        MenuGuardarCancelar1.TeclaPresionada(e.KeyCode)
        MenuInsertarSuprimir1.TeclaPresionada(e.KeyCode)
    End Sub


    Private Sub dgEmpresas_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles dgEmpresas.CellEndEdit
        Try
            ' An edit in column 0 checks the current row's Rif against the whole list. A duplicate
            ' is cleared to an empty string.
            If e.ColumnIndex = 0 Then
                If _ctrlEmpresa.DatoDuplicado(_empresas, CType(dgEmpresas.CurrentRow.DataBoundItem, Empresa).Rif) Then
                    MessageBox.Show("Existen registros con datos repetidos", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    CType(dgEmpresas.CurrentRow.DataBoundItem, Empresa).Rif = String.Empty
                End If
            End If

            ' Loaded rows become Modificado on any edit, while rows flagged Agregar keep that flag
            ' so they are still treated as new.
            If CType(dgEmpresas.CurrentRow.DataBoundItem, Empresa).Edicion <> EnumEstatus.Edicion.Agregar Then
                CType(dgEmpresas.CurrentRow.DataBoundItem, Empresa).Edicion = EnumEstatus.Edicion.Modificado
            End If
            ' Repaints so a Rif cleared above shows at once.
            dgEmpresas.Refresh()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub frmEmpresa_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' The combo column gets its data source before rows are bound, so status values can be
            ' displayed.
            LlenarComboGrid()
            CargarEmpresas()
            MostrarEmpresas()
            Me.HelpTopicID = 73
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub dgEmpresas_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs) Handles dgEmpresas.EditingControlShowing
        ' Only the editing control of column index 2 gets the Mayuscula format applied.
        If dgEmpresas.CurrentCell.ColumnIndex = 2 Then
            FormatoCeldaGrid(dgEmpresas, e, dgEmpresas.CurrentCell.ColumnIndex, TipoFormato.Mayuscula)
        End If
    End Sub

End Class
