Imports EntidadNegocio.FMS
Imports EntidadNegocio.General
Imports EntidadNegocio.SDS
Imports LogicaNegocio.FMS
Imports LogicaNegocio.SDS
Imports Presentacion.FMS
Imports Presentacion.Plantilla

''' <summary>
''' The customer of the payment (looked up by cedula/RIF, chosen from the catalogue or written on
''' the customer card), the calculators that fill a payment row, and the grid's small rules.
''' </summary>
Partial Public Class frmPagoVenta
    Inherits Presentacion.Plantilla.FrmPlantilla

#Region "Formulario"
    ''' <summary>
    ''' With a customer already known its credit-note balance is shown and the register's default
    ''' payment row takes the focus; otherwise the cedula/RIF does.
    ''' </summary>
    Private Sub frmPagoVenta_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Try
            If _cliente IsNot Nothing AndAlso _cliente.Codigo <> 0 Then
                MostrarSaldoNotaCredito()
                If dgPagoPrincipal.RowCount > 0 Then
                    dgPagoPrincipal.Focus()
                    dgPagoPrincipal.CurrentCell = dgPagoPrincipal.Rows(0).Cells("Monto")
                End If
            Else
                txtCedulaRif.Focus()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
#End Region

#Region "Cliente"
    Private Sub txtCedulaRif_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCedulaRif.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                e.SuppressKeyPress = True
                If Trim(txtCedulaRif.Text) <> "" Then
                    BuscarDatosCliente()
                Else
                    CargarCatalogo(False)
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' A changed cedula/RIF drops the customer found before: no name, no payments until the new
    ''' one is found.
    ''' </summary>
    Private Sub txtCedulaRif_TextChanged(sender As Object, e As EventArgs) Handles txtCedulaRif.TextChanged
        txtNombre.Text = ""
        _codigocliente = 0
        dgPagoPrincipal.Enabled = False
        GroupBox3.Visible = False
    End Sub

    ''' <summary>
    ''' The name comes from the customer record; Enter goes on to the payments.
    ''' </summary>
    Private Sub txtNombre_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtNombre.KeyPress
        e.Handled = True
        If e.KeyChar = ChrW(Keys.Enter) AndAlso dgPagoPrincipal.Enabled Then dgPagoPrincipal.Focus()
    End Sub

    Private Sub btnCatalogo_Click(sender As Object, e As EventArgs) Handles btnCatalogo.Click
        CargarCatalogo(False)
    End Sub

    ''' <summary>
    ''' No customer with that cedula/RIF offers to register one; one is taken; more open the
    ''' catalogue on the typed text.
    ''' </summary>
    Private Sub BuscarDatosCliente()
        Dim _listacliente As List(Of Cliente) = _ctrlcliente.ObtenerItems(Trim(txtCedulaRif.Text), EnumBuscarPor.Cliente.Rif)
        Select Case _listacliente.Count
            Case 0
                If MessageBox.Show("El Cliente No Existe.! Desea Incluirlo.?", "Incluir Cliente", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    _frmcliente = New frmCliente(txtCedulaRif.Text, False)
                    _frmcliente.ShowDialog(Me)
                    _frmcliente = Nothing
                Else
                    txtCedulaRif.Focus()
                End If
            Case 1
                AsignarCliente(_listacliente(0))
            Case Else
                CargarCatalogo(True)
        End Select
    End Sub

    Private Sub CargarCatalogo(ByVal Precargado As Boolean)
        Try
            _catalago = New frmCatalogo
            AddHandler _catalago.BuscarDato, AddressOf ObtenerBindingClientes
            Dim cedularif As New DataGridViewTextBoxColumn
            cedularif.Name = "cedularif"
            cedularif.HeaderText = "CI/Rif"
            cedularif.AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
            cedularif.DataPropertyName = "Rif"
            cedularif.Tag = "/Buscar = S"
            cedularif.ReadOnly = True
            Dim nombre As New DataGridViewTextBoxColumn
            nombre.Name = "nombre"
            nombre.HeaderText = "Nombre"
            nombre.AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
            nombre.DataPropertyName = "Nombre"
            nombre.Tag = "/Buscar = S"
            nombre.ReadOnly = True
            _catalago.Columnas = {cedularif, nombre}
            _catalago.SeleccionMultiple = False
            _catalago.AsignarValorBuscar(txtCedulaRif.Text)
            _catalago.Precargado = Precargado
            If _catalago.ShowDialog(Me) = DialogResult.OK AndAlso frmCatalogo.ValorBuscar IsNot Nothing Then
                AsignarCliente(_ctrlcliente.ObtenerItem(CType(frmCatalogo.ValorBuscar, Cliente).Codigo))
            End If
            _catalago.Dispose()
            _catalago = Nothing
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' The catalogue's search: every customer, or by RIF (column 0) or name (column 1).
    ''' </summary>
    Private Sub ObtenerBindingClientes(ByVal valorBuscado As String, ByRef binding As Object, ByVal columnaBuscada As Integer)
        Try
            If valorBuscado = String.Empty Then
                binding = _ctrlcliente.ObtenerItems()
            ElseIf columnaBuscada = 1 Then
                binding = _ctrlcliente.ObtenerItems(valorBuscado, EnumBuscarPor.Cliente.Nombre)
            Else
                binding = _ctrlcliente.ObtenerItems(valorBuscado, EnumBuscarPor.Cliente.Rif)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' The customer found becomes the payer: its RIF before its name (a new RIF clears the name)
    ''' and its credit-note balance; the payments can then be entered.
    ''' </summary>
    Private Sub AsignarCliente(ByVal _clienteelegido As Cliente)
        If _clienteelegido Is Nothing Then Exit Sub
        _cliente = _clienteelegido
        txtCedulaRif.Text = _cliente.Rif
        txtNombre.Text = _cliente.Nombre
        _codigocliente = _cliente.Codigo
        dgPagoPrincipal.Enabled = True
        MostrarSaldoNotaCredito()
        dgPagoPrincipal.Focus()
    End Sub

    ''' <summary>
    ''' A customer with credit-note balance sees it, and may pay with it up to that amount.
    ''' </summary>
    Private Sub MostrarSaldoNotaCredito()
        Dim _saldo As Decimal = _ctrlcaja.ObtenerSaldoNotaCreditoCliente(_cliente.Rif)
        lblSaldoNotaCredito.Text = Format(_saldo, "###,###0.00")
        If _tasaCambioDolar > 0 Then lblSaldoNotaCreditoDolares.Text = Format(_saldo / _tasaCambioDolar, "###,###0.00")
        GroupBox3.Visible = _saldo > 0
        ActivarYDesactivarCeldas()
    End Sub
#End Region

#Region "Calculadoras"
    Private Sub CalculadoraF2ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CalculadoraF2ToolStripMenuItem.Click
        _frmcalculadora = New frmCalculadora(CDbl(lblTotalFacturaIGTF.Text))
        _frmcalculadora.ShowDialog(Me)
        _frmcalculadora = Nothing
    End Sub

    Private Sub CalculadoraTicketToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CalculadoraTicketToolStripMenuItem.Click
        _frmcalculadoraticket = New frmCalculadoraCTicket(CDbl(lblTotalFacturaIGTF.Text))
        _frmcalculadoraticket.ShowDialog(Me)
        _frmcalculadoraticket = Nothing
    End Sub

    Private Sub CalculadoraDenominaciones_Click(sender As Object, e As EventArgs) Handles CalculadoraDenominaciones.Click
        _frmcalculadoradenominacion = New frmCalculadoraDenominacion
        _frmcalculadoradenominacion.ShowDialog(Me)
        _frmcalculadoradenominacion = Nothing
    End Sub

    Private Sub _frmcalculadora_Resultado(Resultado As Object) Handles _frmcalculadora.Resultado
        BeginInvoke(New Action(Of Object)(AddressOf AsignarMontoFilaActual), Resultado)
    End Sub

    ''' <summary>
    ''' These two calculators ask before closing, and that question's loop would run the posted
    ''' result while this window is still disabled: their result is posted once they have closed.
    ''' </summary>
    Private Sub _frmcalculadoraticket_Resultado(Resultado As Object) Handles _frmcalculadoraticket.Resultado
        AddHandler _frmcalculadoraticket.FormClosed, Sub() BeginInvoke(New Action(Of Object)(AddressOf AsignarMontoFilaActual), Resultado)
    End Sub

    Private Sub _frmcalculadoradenominacion_Resultado(Resultado As Object) Handles _frmcalculadoradenominacion.Resultado
        AddHandler _frmcalculadoradenominacion.FormClosed, Sub() BeginInvoke(New Action(Of Object)(AddressOf AsignarMontoFilaActual), Resultado)
    End Sub

    ''' <summary>
    ''' A calculator's result is the amount of the payment row chosen, when it may be edited. It is
    ''' posted from the calculator's events, so it lands once the calculator has closed and this
    ''' window is enabled again. The F2 key that opened the calculator may have put the cell in edit
    ''' with its old text by then; that edit is dropped so it cannot overwrite the result.
    ''' </summary>
    Private Sub AsignarMontoFilaActual(ByVal _monto As Object)
        If dgPagoPrincipal.CurrentRow Is Nothing OrElse Not dgPagoPrincipal.Enabled Then Exit Sub
        If dgPagoPrincipal.CurrentRow.Cells("Monto").ReadOnly Then Exit Sub
        dgPagoPrincipal.CancelEdit()
        dgPagoPrincipal.CurrentRow.Cells("Monto").Value = CDbl(_monto)
        dgPagoPrincipal.EndEdit()
        Mostrartotales()
    End Sub
#End Region

#Region "Pagos"
    ''' <summary>
    ''' Cantidad takes whole numbers; Factor and Monto take amounts.
    ''' </summary>
    Private Sub dgPagoPrincipal_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs) Handles dgPagoPrincipal.EditingControlShowing
        Dim columna As DataGridViewColumn = dgPagoPrincipal.CurrentCell.OwningColumn
        Select Case columna.Name
            Case "Cantidad"
                UtilidadPlantilla.FormatoCeldaGrid(dgPagoPrincipal, e, columna.Index, UtilidadPlantilla.TipoFormato.Numeros)
            Case "Factor", "Monto"
                UtilidadPlantilla.FormatoCeldaGrid(dgPagoPrincipal, e, columna.Index, UtilidadPlantilla.TipoFormato.Decimales)
        End Select
    End Sub

    Private Sub dgPagoPrincipal_RowsRemoved(sender As Object, e As DataGridViewRowsRemovedEventArgs) Handles dgPagoPrincipal.RowsRemoved
        Mostrartotales()
    End Sub

    ''' <summary>
    ''' Change still owed by the customer (negative) shows in red, change to hand back in blue.
    ''' </summary>
    Private Sub lblCambio_TextChanged(sender As Object, e As EventArgs) Handles lblCambio.TextChanged
        ColorearCambio(lblCambio)
    End Sub

    Private Sub lblCambioDolares_TextChanged(sender As Object, e As EventArgs) Handles lblCambioDolares.TextChanged
        ColorearCambio(lblCambioDolares)
    End Sub

    Private Sub ColorearCambio(ByVal _etiqueta As Label)
        Dim _valor As Double
        If Double.TryParse(_etiqueta.Text, _valor) Then _etiqueta.ForeColor = If(_valor < 0, Color.Red, Color.Blue)
    End Sub
#End Region

End Class
