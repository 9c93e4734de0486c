' Collects one supplier payment in a dialog: a payment method and, depending on it, a credit note,
' reference, exchange rate, amount and bank. On load the three combos are bound to lists from the
' accounts-payable and bank controllers, and every field is then reset to a disabled, zeroed state
' under a placeholder prompt. Picking a method runs a branch matched on its text that enables the
' fields that method needs, fills its code and clears the rest; picking a credit note copies its
' reference, balance and rate. Accept sets DialogResult to OK only when validation passes; Cancel
' repeats the load reset, and Exit closes the form.
Imports EntidadNegocio.FMS
Imports LogicaNegocio.FMS
Public Class frmAgregarPago
    ''' <summary>
    ''' Payment methods bound to cmbTipoPago; cmbTipoPago_TextChanged searches it by Nombre to fill
    ''' txtCodigo.
    ''' </summary>
    Private _listaPagoProveedor As New List(Of FormaPagoProveedor)
    ''' <summary>
    ''' Controller that supplies both the payment methods and the credit notes.
    ''' </summary>
    Private _ctrlPagoProveedor As New CtrlCuentasPorPagar


    ''' <summary>
    ''' Credit notes bound to cmbNotaCredito; cmbNotaCredito_TextChanged searches it by Nro to fill
    ''' reference, balance and rate.
    ''' </summary>
    Private _listaNotaCredito As New List(Of Nota)
    Private _listaBanco As New List(Of Banco)
    Private _ctrlBanco As New CtrlBanco

    'Selecciona las formas de pago de proveedores
    Public Sub ObtenerTipoPago()

        Try
            ' The field is replaced, not appended to, so a reload shows only the latest list.
            ' Errors go up to MostrarTipoPago and from there to Load's Catch.
            _listaPagoProveedor = _ctrlPagoProveedor.ObtenerFormaPagoProveedor()

        Catch ex As Exception
            Throw ex
        End Try
    End Sub


    'Carga los tipos de pagos en el combo
    Public Sub MostrarTipoPago()
        Try
            ObtenerTipoPago()
            ' The members are set before DataSource so the list is shown by Nombre as soon as it
            ' binds, and Nombre is the text the branches in cmbTipoPago_TextChanged compare.
            cmbTipoPago.DisplayMember = "Nombre"
            cmbTipoPago.ValueMember = "Formapago"
            cmbTipoPago.DataSource = _listaPagoProveedor

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    'Carga los documentos de notas de creditos
    Public Sub ObtenerNotaCredito()

        Try
            _listaNotaCredito = _ctrlPagoProveedor.ObtenerNotasCredito()

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    'Carga las notas de creditos en el combo
    Public Sub MostrarNotaCredito()
        Try
            ObtenerNotaCredito()
            ' Nro is displayed because it is the key cmbNotaCredito_TextChanged uses to find the
            ' selected note.
            cmbNotaCredito.DisplayMember = "Nro"
            cmbNotaCredito.ValueMember = "Id"
            cmbNotaCredito.DataSource = _listaNotaCredito

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    'Selecciona los Bancos del Sistema
    Private Sub ObtenerBancos()

        Try
            ' Unlike the two loaders above, a failure here is shown and swallowed, so Load carries
            ' on and _listaBanco keeps its previous contents (an empty list on first load).
            _listaBanco = _ctrlBanco.ObtenerItems()
        Catch ex As Exception

            MessageBox.Show("Se produjo un error al cargar la información", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    'Carga los bancos en el combo
    Private Sub MostrarBanco()
        Try
            ' ObtenerBancos handles its own errors, so this Catch only covers the binding steps.
            ObtenerBancos()
            cmbBanco.DisplayMember = "Descripcion"
            cmbBanco.ValueMember = "Id"
            cmbBanco.DataSource = _listaBanco
        Catch ex As Exception

            MessageBox.Show("Se produjo un error al cargar la información", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    'Valida el formulario de pago
    Private Function ValidarAgregarPago() As Boolean
        Try

            ' Checks run in this order and stop at the first failure, so only one warning is shown
            ' per Accept.
            If cmbTipoPago.Text = "Seleccione un Pago" Then
                MessageBox.Show("Debe seleccionar un tipo de pago", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            ElseIf cmbNotaCredito.Enabled = True And cmbNotaCredito.Text = "" Then
                MessageBox.Show("Debe seleccionar una nota de credito", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            ElseIf txtReferencia.Enabled = True And txtReferencia.Text = "" Then
                MessageBox.Show("Debe ingresar la referencia", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            ElseIf txtTasa.Enabled = True And txtTasa.Text = 0 Then
                MessageBox.Show("Debe ingresar la tasa", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            ElseIf txtMonto.Text = 0 Then
                MessageBox.Show("Debe ingresar el monto", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            ElseIf cmbBanco.Enabled = True And cmbBanco.Text = "" Then
                MessageBox.Show("Debe seleccionar un banco", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If
            ' txtCodigo holds the Codigo of the selected method. Only the method with code NC gets
            ' the balance check, and txtSaldo is filled from the chosen note.
            If txtCodigo.Text = "NC" Then

                ' Val reads the amount with "." as the decimal mark, and the value is compared
                ' without rounding. For example, 150.26 is rejected against a balance of 150.25.
                If Val(txtMonto.Text) > Convert.ToDouble(CDec(txtSaldo.Text)) Then
                    MessageBox.Show("El monto no puede ser mayor que el saldo", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If

            End If
            ' Reached only when every check above has passed.
            Return True

        Catch ex As Exception
            Throw ex

        End Try
    End Function

    Private Sub frmAgregarPago_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ' If loading payment methods or credit notes throws, the Catch shows a message and
            ' applies the Cancel reset. MostrarBanco shows its own message instead.
            MostrarTipoPago()
            MostrarNotaCredito()
            MostrarBanco()
            ' Binding the DataSources above selects the first item of each list, which fires the
            ' TextChanged handlers and may enable or fill fields. That is why the disable and
            ' reset steps come after the bindings. This placeholder matches no branch in
            ' cmbTipoPago_TextChanged, so no field is enabled. The selection is cleared first, as
            ' .NET clears it for a text no item has (Mono keeps it), so any item picked is a change.
            cmbTipoPago.SelectedIndex = -1
            cmbTipoPago.Text = "Seleccione un Pago"

            ' txtCodigo is never enabled by any branch; it only shows the code of the selected
            ' method.
            txtCodigo.Enabled = False

            cmbNotaCredito.Enabled = False
            txtReferencia.Enabled = False
            txtSaldo.Enabled = False
            txtTasa.Enabled = False
            txtMonto.Enabled = False
            cmbBanco.Enabled = False

            txtCodigo.Text = ""
            ' Clearing this text fires cmbNotaCredito_TextChanged, which clears the note
            ' selection; its lookup then finds no note and ends in its empty Catch.
            cmbNotaCredito.Text = ""
            txtReferencia.Text = ""
            ' Numbers are stored as the text "0", which the numeric comparisons in
            ' ValidarAgregarPago read back as zero.
            txtSaldo.Text = 0
            txtTasa.Text = 0
            txtMonto.Text = 0
            cmbBanco.Text = ""

            cmbTipoPago.Focus()

        Catch ex As Exception
            MessageBox.Show("Se produjo un error al cargar la información", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' The Cancel handler is reused to apply the same reset, even when the failure left the
            ' bindings only partly done.
            MenuAceptarCancelar1_MenuCancelar(Me, System.EventArgs.Empty)
        End Try
    End Sub

    Private Sub cmbTipoPago_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbTipoPago.KeyPress
        ' Setting Handled drops every typed character, so this combo changes only by picking an
        ' item from the list.
        e.Handled = True
    End Sub

    Private Sub txtCodigo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCodigo.KeyPress
        ' Blocks typing, so txtCodigo shows only what the method branches write.
        e.Handled = True
    End Sub

    Private Sub cmbNotaCredito_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbNotaCredito.KeyPress
        ' Typing is blocked so the text always equals an Nro from the list, which the lookup in
        ' cmbNotaCredito_TextChanged needs.
        e.Handled = True
    End Sub

    Private Sub txtSaldo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSaldo.KeyPress
        ' Blocks typing: the balance comes only from the selected credit note.
        e.Handled = True
    End Sub

    Private Sub txtTasa_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTasa.KeyPress
        ' Typed characters are filtered by the shared decimal-number helper, which receives both
        ' the event and the box.
        Plantilla.UtilidadPlantilla.FormatoNumeroDecimal(e, txtTasa)

    End Sub

    Private Sub txtMonto_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtMonto.KeyPress
        Plantilla.UtilidadPlantilla.FormatoNumeroDecimal(e, txtMonto)
    End Sub

    Private Sub cmbBanco_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbBanco.KeyPress
        ' Blocks typing, so the bank can only be picked from the bound list.
        e.Handled = True
    End Sub

    Private Sub MenuAceptarCancelar1_MenuAceptar(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuAceptarCancelar1.MenuAceptar
        Try


            ' When the form is shown with ShowDialog, setting DialogResult closes it and returns
            ' OK; on failure the form stays open with the warning already shown.
            If ValidarAgregarPago() Then
                Me.DialogResult = Windows.Forms.DialogResult.OK
            End If
            Exit Sub
        Catch ex As Exception
            ' Reached for any exception rethrown by ValidarAgregarPago, such as amount text that
            ' cannot be converted to a number.
            MessageBox.Show("Verifique los datos ingresados", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    Private Sub MenuAceptarCancelar1_MenuCancelar(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuAceptarCancelar1.MenuCancelar
        Try

            ' Repeats the reset in Load step for step, so a change to one should be made in both.
            cmbTipoPago.SelectedIndex = -1
            cmbTipoPago.Text = "Seleccione un Pago"

            txtCodigo.Enabled = False

            cmbNotaCredito.Enabled = False
            txtReferencia.Enabled = False
            txtSaldo.Enabled = False
            txtTasa.Enabled = False
            txtMonto.Enabled = False
            cmbBanco.Enabled = False

            txtCodigo.Text = ""
            cmbNotaCredito.Text = ""
            txtReferencia.Text = ""
            txtSaldo.Text = 0
            txtTasa.Text = 0
            txtMonto.Text = 0
            cmbBanco.Text = ""

            cmbTipoPago.Focus()


        Catch ex As Exception
        End Try
        Exit Sub
    End Sub

    Private Sub MenuAceptarCancelar1_MenuSalir(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuAceptarCancelar1.MenuSalir
        ' No DialogResult is set, so a modal caller receives Cancel.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Both events can fire for one pick, and the branch can run twice. Each run applies the same
    ''' enables and resets, so the outcome is the same.
    ''' </summary>
    Private Sub cmbTipoPago_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbTipoPago.TextChanged, cmbTipoPago.SelectedIndexChanged
        Try

            ' Also run on SelectedIndexChanged: after Load's prompt, Mono raises no TextChanged when
            ' the item picked is the one bound first.
            ' Names must match the Nombre values exactly, and any other text leaves the fields
            ' unchanged. Tasa is enabled for every method except EFECTIVO and NOTA DE CREDITO.
            ' Banco is enabled only for PUNTO, TRANSFERENCIA and PAGO MOVIL.
            If cmbTipoPago.Text = "EFECTIVO" Then
                cmbNotaCredito.Enabled = False
                txtReferencia.Enabled = True
                txtSaldo.Enabled = False
                txtTasa.Enabled = False
                txtMonto.Enabled = True
                cmbBanco.Enabled = False
                ' If no method in the list has this Nombre, Find returns Nothing and reading
                ' Codigo throws. The empty Catch then leaves the enables above in place while the
                ' resets below are skipped.
                txtCodigo.Text = _listaPagoProveedor.Find(Function(a) a.Nombre = cmbTipoPago.Text).Codigo
                ' Clearing this text fires cmbNotaCredito_TextChanged, which clears the note
                ' selection.
                cmbNotaCredito.Text = ""
                txtReferencia.Text = ""
                txtSaldo.Text = 0
                txtTasa.Text = 0
                txtMonto.Text = 0
                cmbBanco.Text = ""
                txtReferencia.Focus()
            ElseIf cmbTipoPago.Text = "EUROS" Then
                cmbNotaCredito.Enabled = False
                txtReferencia.Enabled = True
                txtSaldo.Enabled = False
                ' The EUROS, DOLARES and PESOS branches are identical: reference, rate and amount
                ' are editable, and bank and credit note are not.
                txtTasa.Enabled = True
                txtMonto.Enabled = True
                cmbBanco.Enabled = False
                txtCodigo.Text = _listaPagoProveedor.Find(Function(a) a.Nombre = cmbTipoPago.Text).Codigo
                cmbNotaCredito.Text = ""
                txtReferencia.Text = ""
                txtSaldo.Text = 0
                txtTasa.Text = 0
                txtMonto.Text = 0
                cmbBanco.Text = ""
                txtReferencia.Focus()
            ElseIf cmbTipoPago.Text = "DOLARES" Then
                cmbNotaCredito.Enabled = False
                txtReferencia.Enabled = True
                txtSaldo.Enabled = False
                txtTasa.Enabled = True
                txtMonto.Enabled = True
                cmbBanco.Enabled = False
                txtCodigo.Text = _listaPagoProveedor.Find(Function(a) a.Nombre = cmbTipoPago.Text).Codigo
                cmbNotaCredito.Text = ""
                txtReferencia.Text = ""
                txtSaldo.Text = 0
                txtTasa.Text = 0
                txtMonto.Text = 0
                cmbBanco.Text = ""
                txtReferencia.Focus()
            ElseIf cmbTipoPago.Text = "PESOS" Then
                cmbNotaCredito.Enabled = False
                txtReferencia.Enabled = True
                txtSaldo.Enabled = False
                txtTasa.Enabled = True
                txtMonto.Enabled = True
                cmbBanco.Enabled = False
                txtCodigo.Text = _listaPagoProveedor.Find(Function(a) a.Nombre = cmbTipoPago.Text).Codigo
                cmbNotaCredito.Text = ""
                txtReferencia.Text = ""
                txtSaldo.Text = 0
                txtTasa.Text = 0
                txtMonto.Text = 0
                cmbBanco.Text = ""
                txtReferencia.Focus()
            ElseIf cmbTipoPago.Text = "PUNTO" Then
                cmbNotaCredito.Enabled = False
                txtReferencia.Enabled = True
                txtSaldo.Enabled = False
                txtTasa.Enabled = True
                txtMonto.Enabled = True
                ' PUNTO is the first of the three branches that also enable the bank.
                cmbBanco.Enabled = True
                txtCodigo.Text = _listaPagoProveedor.Find(Function(a) a.Nombre = cmbTipoPago.Text).Codigo
                cmbNotaCredito.Text = ""
                txtReferencia.Text = ""
                txtSaldo.Text = 0
                txtTasa.Text = 0
                txtMonto.Text = 0
                cmbBanco.Text = ""
                txtReferencia.Focus()
            ElseIf cmbTipoPago.Text = "NOTA DE CREDITO" Then
                ' This is the only branch that enables the credit-note combo and disables the
                ' reference. The reference is filled from the note instead, and focus goes to the
                ' combo, not the reference.
                cmbNotaCredito.Enabled = True
                txtReferencia.Enabled = False
                txtSaldo.Enabled = False
                txtTasa.Enabled = False
                txtMonto.Enabled = True
                cmbBanco.Enabled = False
                txtCodigo.Text = _listaPagoProveedor.Find(Function(a) a.Nombre = cmbTipoPago.Text).Codigo
                cmbNotaCredito.Text = ""
                txtReferencia.Text = ""
                txtSaldo.Text = 0
                txtTasa.Text = 0
                txtMonto.Text = 0
                cmbBanco.Text = ""
                cmbNotaCredito.Focus()
            ElseIf cmbTipoPago.Text = "TRANSFERENCIA" Then
                cmbNotaCredito.Enabled = False
                txtReferencia.Enabled = True
                txtSaldo.Enabled = False
                txtTasa.Enabled = True
                txtMonto.Enabled = True
                cmbBanco.Enabled = True
                txtCodigo.Text = _listaPagoProveedor.Find(Function(a) a.Nombre = cmbTipoPago.Text).Codigo
                cmbNotaCredito.Text = ""
                txtReferencia.Text = ""
                txtSaldo.Text = 0
                txtTasa.Text = 0
                txtMonto.Text = 0
                cmbBanco.Text = ""
                txtReferencia.Focus()
            ElseIf cmbTipoPago.Text = "PAGO MOVIL" Then
                cmbNotaCredito.Enabled = False
                txtReferencia.Enabled = True
                txtSaldo.Enabled = False
                txtTasa.Enabled = True
                txtMonto.Enabled = True
                cmbBanco.Enabled = True
                txtCodigo.Text = _listaPagoProveedor.Find(Function(a) a.Nombre = cmbTipoPago.Text).Codigo
                cmbNotaCredito.Text = ""
                txtReferencia.Text = ""
                txtSaldo.Text = 0
                txtTasa.Text = 0
                txtMonto.Text = 0
                cmbBanco.Text = ""
                txtReferencia.Focus()
            End If

        Catch ex As Exception
        End Try
    End Sub



    ''' <summary>
    ''' Each of the three lookups searches the list again by the same Nro. If none matches, the
    ''' first lookup's result is Nothing and reading it throws. The empty Catch leaves the fields
    ''' unchanged and skips the focus move, as happens when the text is cleared to empty.
    ''' </summary>
    Private Sub cmbNotaCredito_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbNotaCredito.TextChanged
        Try
            ' Cleared text clears the selection, as .NET does for a text no item has (Mono keeps it).
            If cmbNotaCredito.Text = "" Then cmbNotaCredito.SelectedIndex = -1

            txtReferencia.Text = _listaNotaCredito.Find(Function(a) a.Nro = cmbNotaCredito.Text).Referencia
            ' The balance is stored as text by implicit conversion; ValidarAgregarPago reads it
            ' back with CDec for the NC check.
            txtSaldo.Text = _listaNotaCredito.Find(Function(a) a.Nro = cmbNotaCredito.Text).Saldo
            txtTasa.Text = _listaNotaCredito.Find(Function(a) a.Nro = cmbNotaCredito.Text).Tasa

            txtMonto.Focus()

        Catch ex As Exception
        End Try
    End Sub

    Private Sub frmAgregarPago_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Every key code reaching the form is passed on to the menu control's TeclaPresionada.
        MenuAceptarCancelar1.TeclaPresionada(e.KeyCode)


    End Sub


    Private Sub cmbNotaCredito_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbNotaCredito.KeyDown
        ' Enter moves through the fields: note to amount, reference to rate, rate to amount,
        ' amount to bank.
        If e.KeyCode = Keys.Enter Then

            txtMonto.Focus()
        End If
    End Sub

    Private Sub txtReferencia_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtReferencia.KeyDown
        If e.KeyCode = Keys.Enter Then

            ' Focus does nothing on a disabled control. For example, with EFECTIVO selected the
            ' rate is disabled, so Enter in the reference leaves focus where it is.
            txtTasa.Focus()
        End If
    End Sub

    Private Sub txtMonto_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMonto.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' The bank is enabled only for PUNTO, TRANSFERENCIA and PAGO MOVIL. For any other
            ' method, Enter on the amount leaves focus in txtMonto.
            cmbBanco.Focus()

        End If
    End Sub

    Private Sub txtTasa_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTasa.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' When a credit note is used the rate is disabled, but that path goes from the note
            ' straight to the amount, so it skips this step.
            txtMonto.Focus()
        End If
    End Sub
End Class
