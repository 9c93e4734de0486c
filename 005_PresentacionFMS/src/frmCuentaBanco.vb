' Edits the bank accounts in a grid, with combo columns for bank, account type and status. Rows
' added, deleted or edited change only the in-memory list _cuentas. Each entry's Estatus and
' Edicion (Insert or Update) record what the save must do, and the whole list goes to
' GuardarCuentasBancos only on save. Every rebind of the grid goes through MostrarCuentas. On
' load, the banks are fetched before their combo column is bound, and the combos are set up before
' the accounts are shown; Cancel reloads the list, discarding unsaved changes.
#Region "Imports"
Imports LogicaNegocio.FMS
Imports System.Windows.Forms
Imports Presentacion.Plantilla
Imports EntidadNegocio.FMS
#End Region

Public Class frmCuentaBanco
#Region "Atributos"
    Private _ctrlBanco As New CtrlBanco
    Private _ctrlCuenta As New CtrlCuentaBanco
    ''' <summary>
    ''' CargarListaBancos replaces this reference instead of filling it, and the bank column keeps
    ''' whatever list it was given, so the load must run before CargarComboBancos.
    ''' </summary>
    Private _bancos As New List(Of Banco)
    ''' <summary>
    ''' The grid is bound directly to these objects, so cell edits write into them; reloading
    ''' replaces the whole list.
    ''' </summary>
    Private _cuentas As New List(Of CuentaBanco)
#End Region


    ''' <summary>
    ''' A new account starts Activo and marked Insert, with empty Banco and TipoCuenta objects
    ''' rather than Nothing.
    ''' </summary>
    Private Sub AñadirCuenta()
        Dim cuenta As CuentaBanco
        Try
            cuenta = New CuentaBanco
            cuenta.Estatus = EntidadNegocio.General.EnumEstatus.Registro.Activo
            cuenta.Edicion = EntidadNegocio.General.EnumEstatus.Edicion.Insert
            cuenta.Banco = New Banco
            cuenta.TipoCuenta = New TipoCuenta
            If _cuentas.Count = 0 Then
                _cuentas = New List(Of CuentaBanco)
            End If
            _cuentas.Add(cuenta)
            ' A plain List raises no change notifications, so the grid is rebound to show the
            ' added entry.
            MostrarCuentas()
            ' Puts the cursor on column 1 of the last row, the new entry; column 1 is the one
            ' CellEndEdit checks for duplicate account numbers.
            dgCuentas.CurrentCell = dgCuentas.Rows(dgCuentas.RowCount - 1).Cells(1)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Soft delete for stored rows: they become Inactivo and Update and stay visible, so the save
    ''' writes the status. A row still marked Insert was never saved and is simply dropped from the
    ''' list. For example, a row added and deleted before saving vanishes, while a loaded row
    ''' remains with status Inactivo.
    ''' </summary>
    Private Sub EliminarCuenta()
        Dim cuenta As CuentaBanco
        Try
            cuenta = CType(dgCuentas.CurrentRow.DataBoundItem, CuentaBanco)
            cuenta.Estatus = EntidadNegocio.General.EnumEstatus.Registro.Inactivo
            If cuenta.Edicion <> EntidadNegocio.General.EnumEstatus.Edicion.Insert Then
                cuenta.Edicion = EntidadNegocio.General.EnumEstatus.Edicion.Update
            Else
                _cuentas.Remove(cuenta)
            End If
            MostrarCuentas()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub GuardarCuentas()
        Try
            ' Commits the cell being edited into its bound object, so the duplicate check and the
            ' save see the typed value.
            dgCuentas.EndEdit()
            dgCuentas.Refresh()
            ' Only the current row's Cuenta is checked against the list; on a duplicate it is
            ' cleared and nothing is saved.
            If _ctrlCuenta.DatoDuplicado(_cuentas, CType(dgCuentas.CurrentRow.DataBoundItem, CuentaBanco).Cuenta) Then
                MessageBox.Show("Existen registros con datos repetidos", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                CType(dgCuentas.CurrentRow.DataBoundItem, CuentaBanco).Cuenta = String.Empty
            Else
                ' When the save returns False no message is shown and the list keeps its unsaved
                ' state; on success it is reloaded and rebound.
                If _ctrlCuenta.GuardarCuentasBancos(_cuentas) Then
                    Call CargarCuentas()
                    Call MostrarCuentas()
                    MessageBox.Show("Información guardada con exito", "Guardar información", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
                dgCuentas.Focus()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    ''' <summary>
    ''' Builds the status combo from EnumEstatus.Registro itself: one item per value, showing the
    ''' enum name and storing its integer. For example, Activo gives Descripcion "Activo" and
    ''' Estatus equal to its numeric value. The cast to Integer() needs the enum to be
    ''' Integer-based.
    ''' </summary>
    Private Sub CargarComboEstatus()
        Dim dgcolEstatus As DataGridViewComboBoxColumn
        Dim lsEstatus As List(Of EntidadNegocio.General.EstatusRegistro)
        Dim estd As EntidadNegocio.General.EstatusRegistro

        Try
            dgcolEstatus = CType(dgCuentas.Columns("colEstatus"), DataGridViewComboBoxColumn)
            lsEstatus = New List(Of EntidadNegocio.General.EstatusRegistro)
            For Each c As Integer In CType([Enum].GetValues(GetType(EntidadNegocio.General.EnumEstatus.Registro)), Integer())
                estd = New EntidadNegocio.General.EstatusRegistro
                estd.Descripcion = [Enum].GetName(GetType(EntidadNegocio.General.EnumEstatus.Registro), c)
                estd.Estatus = c
                lsEstatus.Add(estd)
            Next
            dgcolEstatus.DataSource = lsEstatus
            dgcolEstatus.DisplayMember = "Descripcion"
            dgcolEstatus.ValueMember = "Estatus"
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub CargarComboBancos()
        Dim dgcolBancos As DataGridViewComboBoxColumn
        Try
            ' Cell values are matched against each bank's Id, with its Descripcion shown.
            dgcolBancos = CType(dgCuentas.Columns("colBanco"), DataGridViewComboBoxColumn)
            dgcolBancos.DisplayMember = "Descripcion"
            dgcolBancos.ValueMember = "Id"
            dgcolBancos.DataSource = _bancos
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub CargarComboTiposDeCuenta()
        Dim dgcolTipoCuenta As DataGridViewComboBoxColumn

        Try
            ' Same Id and Descripcion binding as the bank column, with the account types fetched
            ' from the controller.
            dgcolTipoCuenta = CType(dgCuentas.Columns("colTipoCuenta"), DataGridViewComboBoxColumn)
            dgcolTipoCuenta.DisplayMember = "Descripcion"
            dgcolTipoCuenta.ValueMember = "Id"
            dgcolTipoCuenta.DataSource = _ctrlCuenta.ObtenerTiposDeCuentas()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' On failure a generic message is shown and _bancos keeps its previous list.
    ''' </summary>
    Private Sub CargarListaBancos()
        Try
            _bancos = _ctrlBanco.ObtenerItems()
        Catch ex As Exception
            MessageBox.Show("Se produjo un error al cargar la información", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' On failure _cuentas keeps its previous contents, so Cancel then redisplays the unsaved
    ''' edits.
    ''' </summary>
    Private Sub CargarCuentas()
        Try
            _cuentas = _ctrlCuenta.ObtenerItems()
        Catch ex As Exception
            MessageBox.Show("Se produjo un error al cargar la información", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub MostrarCuentas()
        Try
            ' Keeps only the designer's columns; clearing DataSource first forces a full rebind
            ' even when the same list is assigned again.
            dgCuentas.AutoGenerateColumns = False
            dgCuentas.DataSource = Nothing
            ' A fresh binding context, so the list bound again does not keep the position of a
            ' removed row.
            dgCuentas.BindingContext = New BindingContext
            dgCuentas.DataSource = _cuentas
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    ''' <summary>
    ''' Asks for confirmation on every close, including the one from the Salir menu.
    ''' </summary>
    Private Sub frmCuentaBanco_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If MessageBox.Show("¿Está Seguro de Cerrar la Ventana?", "Salir", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' CeldaComboValor.Aplicar runs before any column is bound. Banks must be loaded before
    ''' CargarComboBancos, and the combos are bound before the accounts are shown.
    ''' </summary>
    Private Sub frmCuentaBanco_Load(sender As Object, e As EventArgs) Handles Me.Load
        Presentacion.Plantilla.CeldaComboValor.Aplicar(dgCuentas)
        Try
            Call CargarListaBancos()
            Call CargarComboBancos()
            Call CargarComboTiposDeCuenta()
            Call CargarComboEstatus()
            Call CargarCuentas()
            Call MostrarCuentas()
            Me.HelpTopicID = 25
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Cancels the event so the grid does not show its default error dialog, for example when a
    ''' combo cell's value is not in its list.
    ''' </summary>
    Private Sub dgCuentas_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles dgCuentas.DataError
        e.Cancel = True
    End Sub

    Private Sub MenuInsertarSuprimir1_MenuInsert(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuInsertarSuprimir1.MenuInsert
        Call AñadirCuenta()
    End Sub

    Private Sub MenuInsertarSuprimir1_MenuSuprimir(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuInsertarSuprimir1.MenuSuprimir
        Call EliminarCuenta()
    End Sub

    Private Sub dgCuentas_CellBeginEdit(sender As Object, e As DataGridViewCellCancelEventArgs) Handles dgCuentas.CellBeginEdit

    End Sub

    ''' <summary>
    ''' Column 1 holds the account number checked for duplicates. Any finished edit on a row that is
    ''' not new marks it Update so the save writes it. Exceptions here are swallowed with no
    ''' message.
    ''' </summary>
    Private Sub dgCuentas_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles dgCuentas.CellEndEdit
        Try
            If e.ColumnIndex = 1 Then
                If _ctrlCuenta.DatoDuplicado(_cuentas, CType(dgCuentas.CurrentRow.DataBoundItem, CuentaBanco).Cuenta) Then
                    MessageBox.Show("Existen registros con datos repetidos", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    CType(dgCuentas.CurrentRow.DataBoundItem, CuentaBanco).Cuenta = String.Empty
                End If
            End If
            If CType(dgCuentas.CurrentRow.DataBoundItem, CuentaBanco).Edicion <> EntidadNegocio.General.EnumEstatus.Edicion.Insert Then
                CType(dgCuentas.CurrentRow.DataBoundItem, CuentaBanco).Edicion = EntidadNegocio.General.EnumEstatus.Edicion.Update
            End If
            dgCuentas.Refresh()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub MenuGuardarCancelar1_MenuGuardar(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuGuardarCancelar1.MenuGuardar
        Call GuardarCuentas()
    End Sub

    ''' <summary>
    ''' Discards unsaved changes by reloading from the controller and rebinding.
    ''' </summary>
    Private Sub MenuGuardarCancelar1_MenuCancelar(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuGuardarCancelar1.MenuCancelar
        Call CargarCuentas()
        Call MostrarCuentas()
    End Sub

    Private Sub MenuGuardarCancelar1_MenuSalir(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuGuardarCancelar1.MenuSalir
        Me.Close()
    End Sub

    ''' <summary>
    ''' Each key is passed to both menu controls.
    ''' </summary>
    Private Sub frmCuentaBanco_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Call MenuGuardarCancelar1.TeclaPresionada(e.KeyCode)
        Call MenuInsertarSuprimir1.TeclaPresionada(e.KeyCode)
    End Sub

    Private Sub dgCuentas_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles dgCuentas.CellEnter

    End Sub

    Private Sub dgCuentas_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgCuentas.CellClick

    End Sub

    Private Sub dgCuentas_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles dgCuentas.CellFormatting

    End Sub

    Private Sub dgCuentas_CellMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles dgCuentas.CellMouseClick

    End Sub

    Private Sub MenuGuardarCancelar1_Load(sender As Object, e As EventArgs) Handles MenuGuardarCancelar1.Load

    End Sub

    Private Sub dgCuentas_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgCuentas.CellContentClick

    End Sub
End Class
