' A Windows Forms editor for a list of banks that is held in memory, shown in a grid and saved in
' one batch through CtrlBanco. The shared list _bancos is loaded when the form opens, after a
' successful save and on cancel, and it is bound to the grid again after every add or delete. Each
' row carries an Edicion flag (new or edited) and an Estatus flag. A deleted row that was already
' saved stays in the list with its flags changed, while a new one is dropped. The status combo
' column is filled before any data is bound.
Imports LogicaNegocio.FMS
Imports EntidadNegocio.FMS
Imports EntidadNegocio.General
Public Class frmBanco
    Dim _ctrlBanco As New CtrlBanco
    ''' <summary>
    ''' The one list that every method reads and changes. It is replaced whenever CargarBancos
    ''' succeeds, so any unsaved rows are lost at that point.
    ''' </summary>
    Dim _bancos As New List(Of Banco)
    Dim _estatusRegistro As New List(Of EstatusRegistro)

#Region "Metodos"
    Private Sub CargarBancos()
        Try
            ' If the call throws, _bancos keeps its previous contents and only a generic message
            ' is shown.
            _bancos = _ctrlBanco.ObtenerItems
        Catch ex As Exception
            MessageBox.Show("Se produjo un error al cargar la información", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub MostrarBancos()
        Try
            dgBancos.AutoGenerateColumns = False
            dgBancos.DataSource = Nothing
            ' A fresh binding context, so the list bound again does not keep the position of a
            ' removed row.
            dgBancos.BindingContext = New BindingContext
            dgBancos.DataSource = _bancos
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub LlenarComboGrid()
        Try
            ' This assumes the third grid column is a combo column; if it is not, the cast fails
            ' and the error message is shown.
            Dim ComboGrid As DataGridViewComboBoxColumn = dgBancos.Columns(2)

            Dim lstestatus As New List(Of EstatusRegistro)
            Dim EstatusRegistro As EstatusRegistro
            ' Adds one entry per member of EnumEstatus.Registro, shown by its name and valued by
            ' its integer, so a row's Estatus value appears as that name.
            For Each Estatus As Integer In [Enum].GetValues(GetType(EnumEstatus.Registro))
                EstatusRegistro = New EstatusRegistro()
                EstatusRegistro.Descripcion = [Enum].GetName(GetType(EnumEstatus.Registro), Estatus)
                EstatusRegistro.Estatus = Estatus
                lstestatus.Add(EstatusRegistro)
            Next
            ComboGrid.DataSource = lstestatus
            ComboGrid.DisplayMember = "Descripcion"
            ComboGrid.ValueMember = "Estatus"

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub AñadirBanco()
        Try
            Dim Banco As New Banco
            Banco.Estatus = EnumEstatus.Registro.Activo
            Banco.Edicion = EnumEstatus.Edicion.Registro_Nuevo
            If _bancos.Count = 0 Then
                _bancos = New List(Of Banco)
            End If
            _bancos.Add(Banco)
            MostrarBancos()
            ' The new bank is last in the list, so after rebinding the cursor moves to the first
            ' cell of the last row.
            dgBancos.CurrentCell = dgBancos.Rows(dgBancos.Rows.Count - 1).Cells(0)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub EliminarBanco()
        Try
            ' Needs a current row; with none, CurrentRow is Nothing and the error goes to the
            ' message box.
            CType(dgBancos.CurrentRow.DataBoundItem, Banco).Estatus = EnumEstatus.Registro.Eliminado
            ' A saved row stays in the list, marked Eliminado and edited, so it is still passed to
            ' GuardarBancos. A row that was never saved is simply removed.
            If CType(dgBancos.CurrentRow.DataBoundItem, Banco).Edicion <> EnumEstatus.Edicion.Registro_Nuevo Then
                CType(dgBancos.CurrentRow.DataBoundItem, Banco).Edicion = EnumEstatus.Edicion.registro_editado
            Else
                _bancos.Remove(CType(dgBancos.CurrentRow.DataBoundItem, Banco))
            End If
            MostrarBancos()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub GuardarBancos()
        Try
            ' Commits the cell still being edited into its Banco, so the last typed value is
            ' included in the list that gets saved.
            dgBancos.EndEdit()
            ' On success the list is reloaded, which replaces all flags and marked rows. If the
            ' call returns False, nothing is reloaded and the edits stay in place.
            If _ctrlBanco.GuardarBancos(_bancos) Then
                CargarBancos()
                MostrarBancos()
                MessageBox.Show("Información guardada con exito", "Guardar información", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            dgBancos.Focus()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
#End Region

    Private Sub frmBanco_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If MessageBox.Show("¿Está Seguro de Cerrar la Ventana?", "Salir", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
            e.Cancel = True
            Exit Sub
        End If
    End Sub
    Private Sub frmBanco_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ' The combo column is filled before the rows are bound, so status values can be
            ' matched to names.
            LlenarComboGrid()
            CargarBancos()
            MostrarBancos()
            Me.HelpTopicID = 24
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub dgBancos_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgBancos.DataError
        ' Handling this event stops the grid from showing its own error dialog for a cell value it
        ' cannot convert.
        e.Cancel = True
    End Sub
    Private Sub dgBancos_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgBancos.CellEndEdit
        Try
            ' Only the first column, Codigo, is checked for duplicates; a repeated code is cleared
            ' to an empty string.
            If e.ColumnIndex = 0 Then
                If _ctrlBanco.DatoDuplicado(_bancos, CType(dgBancos.CurrentRow.DataBoundItem, Banco).Codigo) Then
                    MessageBox.Show("Existen registros con datos repetidos", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    CType(dgBancos.CurrentRow.DataBoundItem, Banco).Codigo = String.Empty
                End If
            End If
            ' Any edit to a saved row marks it as edited, while new rows keep the new flag. Errors
            ' in this handler are ignored silently.
            If CType(dgBancos.CurrentRow.DataBoundItem, Banco).Edicion <> EnumEstatus.Edicion.Registro_Nuevo Then
                CType(dgBancos.CurrentRow.DataBoundItem, Banco).Edicion = EnumEstatus.Edicion.registro_editado
            End If
            ' Repaints the grid so changes made straight to the Banco object, such as a cleared
            ' code, become visible.
            dgBancos.Refresh()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub MenuInsertarSuprimir1_MenuInsert(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuInsertarSuprimir1.MenuInsert
        AñadirBanco()
    End Sub
    Private Sub MenuInsertarSuprimir1_MenuSuprimir(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuInsertarSuprimir1.MenuSuprimir
        EliminarBanco()
    End Sub
    Private Sub MenuGuardarCancelar1_MenuGuardar(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuGuardarCancelar1.MenuGuardar
        GuardarBancos()
    End Sub
    Private Sub MenuGuardarCancelar1_MenuCancelar(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuGuardarCancelar1.MenuCancelar
        ' Cancel throws away unsaved changes by loading the list again and rebinding it.
        CargarBancos()
        MostrarBancos()
    End Sub
    Private Sub MenuGuardarCancelar1_MenuSalir(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuGuardarCancelar1.MenuSalir
        Me.Close()
    End Sub
    Private Sub frmBanco_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Every key code is passed to both menu controls.
        MenuGuardarCancelar1.TeclaPresionada(e.KeyCode)
        MenuInsertarSuprimir1.TeclaPresionada(e.KeyCode)
    End Sub
End Class
