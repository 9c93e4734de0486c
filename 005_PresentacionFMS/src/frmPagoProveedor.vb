' Shows a supplier's open payables in a form where the user spreads each document's payment across
' payment methods and credit notes, then saves them. The list passed to the constructor feeds the
' document grid (dgDocumento); the current document's FormaPagoProveedor list feeds the payment
' grid, and credit notes come from the controller into a third grid. Cell edits recompute the row
' amounts and call Mostrartotales, which refreshes the paid and pending boxes in local currency
' and, divided by the rate, in dollars. Accept sums the payments again, checks the totals and
' hands both lists to CtrlCuentasPorPagar.GuardarPagoProveedor.
Imports EntidadNegocio.FMS
Imports LogicaNegocio.FMS
Imports Presentacion.Plantilla.UtilidadPlantilla
Public Class frmPagoProveedor

    ''' <summary>
    ''' Documents being paid; each item carries its own FormaPagoProveedor list, which is what the
    ''' payment grid edits directly.
    ''' </summary>
    Private _listaCuentaxPagar As New List(Of CuentasPorPagar)
    Private _listaPagoProveedor As New List(Of FormaPagoProveedor)
    Private _ctrlPagoProveedor As New CtrlCuentasPorPagar
    Private _listaBanco As New List(Of Banco)
    Private _ctrlBanco As New CtrlBanco
    ''' <summary>
    ''' Credit notes bound to dgNotaCredito; each call to ObtenerNotasCredito replaces the whole
    ''' list.
    ''' </summary>
    Private _listaNotaCredito As New List(Of Nota)
    ''' <summary>
    ''' Running sum of positive payment amounts, added to by ValidarGridPagoProveedor and read by
    ''' the accept handler.
    ''' </summary>
    Dim Totalpagado As Decimal = 0

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Stores the caller's list reference rather than a copy, so grid edits change the caller's
    ''' CuentasPorPagar objects.
    ''' </summary>
    Public Sub New(ByVal _listPago As List(Of CuentasPorPagar))
        InitializeComponent()
        Me._listaCuentaxPagar = _listPago
    End Sub

    ''' <summary>
    ''' Order matters: MostrarListaPagos binds the grids before ActivarYDesactivarCeldas reads their
    ''' rows. Any exception here is swallowed, and the remaining steps are skipped.
    ''' </summary>
    Private Sub frmPagoProveedor_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Presentacion.Plantilla.CeldaComboValor.Aplicar(dgFormaPagoProveedor)
        Try
            MostrarListaPagos()

            ' The predicate compares a field with itself, so Find returns the first document, and
            ' the RIF and supplier shown are those of that document. An empty list makes Find
            ' return Nothing, and the exception ends the load.
            txtRif.Text = _listaCuentaxPagar.Find(Function(a As CuentasPorPagar) a.Rif = a.Rif).Rif
            txtProveedor.Text = _listaCuentaxPagar.Find(Function(a As CuentasPorPagar) a.Proveedor = a.Proveedor).Proveedor

            ' Only documents with a positive balance count. For example, balances 2,000, 1,550 and
            ' -100 give 3,550.00; the format also inserts thousands separators.
            txtTotalPagar.Text = Format(_listaCuentaxPagar.Where(Function(a As CuentasPorPagar) a.Saldo > 0).Select(Function(a As CuentasPorPagar) a.Saldo).Sum(), "###,###0.00")
            ' Reparses the formatted text and divides by the first document's rate, so 3,550.00 at
            ' a rate of 35.5 shows 100.00.
            txtTotalPagarDolar.Text = Format((CDbl(txtTotalPagar.Text) / _listaCuentaxPagar.Find(Function(a As CuentasPorPagar) a.Tasa = a.Tasa).Tasa), "###,###0.00")
            txtPagado.Text = "0.00"
            txtPagadoDolar.Text = "0.00"
            txtPendiente.Text = "0.00"
            txtPendienteDolar.Text = "0.00"
            CargarComboBanco()

            ActivarYDesactivarCeldas()

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Setting DataSource to Nothing first forces a rebind even when the same list object is
    ''' assigned again. After binding, CurrentRow is the first document. With no documents
    ''' CurrentRow is Nothing, the exception is swallowed, and the credit notes are never loaded.
    ''' </summary>
    Public Sub MostrarListaPagos()
        Try
            dgDocumento.AutoGenerateColumns = False
            dgDocumento.DataSource = Nothing
            dgDocumento.DataSource = _listaCuentaxPagar

            dgFormaPagoProveedor.AutoGenerateColumns = False
            dgFormaPagoProveedor.DataSource = Nothing
            dgFormaPagoProveedor.DataSource = DirectCast(dgDocumento.CurrentRow.DataBoundItem, CuentasPorPagar).FormaPagoProveedor
            CargarNotasCredito()


        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' On failure the old list stays in place and the user sees a generic error message.
    ''' </summary>
    Private Sub ObtenerNotasCredito()
        Try
            _listaNotaCredito = _ctrlPagoProveedor.ObtenerNotasCredito()
        Catch ex As Exception
            MessageBox.Show("Se produjo un error al cargar la información", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub CargarNotasCredito()
        Try
            ObtenerNotasCredito()
            dgNotaCredito.AutoGenerateColumns = False
            dgNotaCredito.DataSource = Nothing
            dgNotaCredito.DataSource = _listaNotaCredito
        Catch ex As Exception
            MessageBox.Show("Se produjo un error al cargar la información", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub ObtenerBancos()
        Try
            _listaBanco = _ctrlBanco.ObtenerItems()
        Catch ex As Exception
            MessageBox.Show("Se produjo un error al cargar la información", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Binds the bank combo column to the bank list, showing Descripcion and storing Id, so a row's
    ''' bank value must be one of those Ids.
    ''' </summary>
    Private Sub CargarComboBanco()
        Try
            ObtenerBancos()
            Dim colum As DataGridViewComboBoxColumn = dgFormaPagoProveedor.Columns("ColBanco")
            colum.DisplayMember = "Descripcion"
            colum.ValueMember = "Id"
            colum.DataSource = _listaBanco
        Catch ex As Exception
            MessageBox.Show("Se produjo un error al cargar la información", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' For each payment row of the current document, asks the controller for the flags of its
    ''' payment type (one call per row). Each flag makes the rate, quantity, bank or amount cell
    ''' editable with a white background, or read-only with a silver one. It assumes grid row i is
    ''' the list's item i, so it must run after the payment grid is bound to the current document.
    ''' </summary>
    Private Sub ActivarYDesactivarCeldas()

        Dim listFPPValor As New List(Of FormaPagoProveedor)

        For iFormaPagoProveedor As Integer = 0 To DirectCast(dgDocumento.CurrentRow.DataBoundItem, CuentasPorPagar).FormaPagoProveedor.Count - 1
            Dim ColTipoPago As DataGridViewTextBoxCell = dgFormaPagoProveedor.Rows(iFormaPagoProveedor).Cells("ColTipoPago")

            Dim FormaPagoPValor As New FormaPagoProveedor
            FormaPagoPValor = _ctrlPagoProveedor.ObtenerFormaPagoProveedorValor(ColTipoPago.Value)

            If FormaPagoPValor.BTasa Then
                dgFormaPagoProveedor.Rows(iFormaPagoProveedor).Cells("ColTasa").ReadOnly = False
                dgFormaPagoProveedor.Rows(iFormaPagoProveedor).Cells("ColTasa").Style.BackColor = Color.White
            Else
                dgFormaPagoProveedor.Rows(iFormaPagoProveedor).Cells("ColTasa").ReadOnly = True
                dgFormaPagoProveedor.Rows(iFormaPagoProveedor).Cells("ColTasa").Style.BackColor = Color.Silver
            End If

            If FormaPagoPValor.BCantidad Then
                dgFormaPagoProveedor.Rows(iFormaPagoProveedor).Cells("ColCantidad").ReadOnly = False
                dgFormaPagoProveedor.Rows(iFormaPagoProveedor).Cells("ColCantidad").Style.BackColor = Color.White
            Else
                dgFormaPagoProveedor.Rows(iFormaPagoProveedor).Cells("ColCantidad").ReadOnly = True
                dgFormaPagoProveedor.Rows(iFormaPagoProveedor).Cells("ColCantidad").Style.BackColor = Color.Silver
            End If

            If FormaPagoPValor.BBanco Then
                dgFormaPagoProveedor.Rows(iFormaPagoProveedor).Cells("ColBanco").ReadOnly = False
                dgFormaPagoProveedor.Rows(iFormaPagoProveedor).Cells("ColBanco").Style.BackColor = Color.White
            Else
                dgFormaPagoProveedor.Rows(iFormaPagoProveedor).Cells("ColBanco").ReadOnly = True
                dgFormaPagoProveedor.Rows(iFormaPagoProveedor).Cells("ColBanco").Style.BackColor = Color.Silver
            End If
            If FormaPagoPValor.BMonto Then
                dgFormaPagoProveedor.Rows(iFormaPagoProveedor).Cells("ColMonto").ReadOnly = False
                dgFormaPagoProveedor.Rows(iFormaPagoProveedor).Cells("ColMonto").Style.BackColor = Color.White
            Else
                dgFormaPagoProveedor.Rows(iFormaPagoProveedor).Cells("ColMonto").ReadOnly = True
                dgFormaPagoProveedor.Rows(iFormaPagoProveedor).Cells("ColMonto").Style.BackColor = Color.Silver
            End If
        Next
    End Sub
    ''' <summary>
    ''' Commits pending edits, then rejects the first selected credit note whose entered amount
    ''' differs from its balance cell. It resets that amount to 0 and returns False; otherwise it
    ''' returns True.
    ''' </summary>
    Private Function ValidarGrid() As Boolean
        Try
            Dim Totalpagar As Decimal = 0

            dgFormaPagoProveedor.EndEdit()
            dgNotaCredito.EndEdit()

            For Each row As DataGridViewRow In dgNotaCredito.Rows
                ' The cell values are Objects, so <> is a late-bound comparison of whatever the
                ' cells hold.
                If CType(row.DataBoundItem, Nota).Seleccionado = True AndAlso row.Cells("ColumMonto").Value <> row.Cells("ColSaldo").Value Then
                    MessageBox.Show("Ingrese el monto completo de la nota de credito", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    row.Cells("ColumMonto").Value = 0.0
                    Return False
                End If
            Next
            Return True
        Catch ex As Exception
            Throw ex
        End Try

    End Function
    ''' <summary>
    ''' Returns a boxed Boolean. A selected note with a positive amount must match its balance
    ''' exactly: a balance of 500 with 300 or 600 entered fails. Unselected notes, and notes with an
    ''' amount of 0 or less, are not checked.
    ''' </summary>
    Public Function ValidarGridNota() As Object
        Try

            Dim Totalpagar As Decimal = 0

            dgNotaCredito.EndEdit()
            If _listaNotaCredito.Count > 0 Then
                For Each notaCredito As Nota In _listaNotaCredito
                    If notaCredito.Seleccionado = True And CType(notaCredito.Monto, Double) > 0 Then
                        If notaCredito.Monto > notaCredito.Saldo Then
                            MessageBox.Show("Ingrese el monto completo de la nota de credito", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Return False
                        ElseIf notaCredito.Monto < notaCredito.Saldo Then
                            MessageBox.Show("Ingrese el monto completo de la nota de credito", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Return False
                        End If
                    End If
                Next
            End If

            Return True
        Catch ex As Exception
            Throw ex
        End Try

    End Function
    ''' <summary>
    ''' Adds every positive amount across all documents, not only the one shown, onto Totalpagado
    ''' instead of recomputing it.
    ''' </summary>
    Public Sub ValidarGridPagoProveedor()
        Try
            dgFormaPagoProveedor.EndEdit()

            If _listaCuentaxPagar.Count > 0 Then
                For Each cuenta As CuentasPorPagar In _listaCuentaxPagar
                    For Each fpp As FormaPagoProveedor In cuenta.FormaPagoProveedor
                        If fpp.Monto > 0 Then
                            Totalpagado += fpp.Monto
                        End If
                    Next
                Next
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Sub


    ''' <summary>
    ''' Discarding every keystroke makes this and the other total boxes below display-only; only
    ''' code sets their text.
    ''' </summary>
    Private Sub txtRif_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtRif.KeyPress
        e.Handled = True
    End Sub

    Private Sub txtProveedor_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtProveedor.KeyPress
        e.Handled = True
    End Sub

    Private Sub txtTotalPagar_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtTotalPagar.KeyPress
        e.Handled = True
    End Sub

    Private Sub txtPagado_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtPagado.KeyPress
        e.Handled = True
    End Sub

    Private Sub txtPendiente_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtPendiente.KeyPress
        e.Handled = True
    End Sub

    Private Sub txtTotalPagarDolar_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtTotalPagarDolar.KeyPress
        e.Handled = True
    End Sub

    Private Sub txtPagadoDolar_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtPagadoDolar.KeyPress
        e.Handled = True
    End Sub

    Private Sub txtPendienteDolar_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtPendienteDolar.KeyPress
        e.Handled = True
    End Sub
    ''' <summary>
    ''' Sums every payment amount of every document, negatives included, then derives pending as the
    ''' absolute difference from the total. With a total of 1,000 and 400 paid, pending is 600; at a
    ''' rate of 50 the dollar boxes show 8.00 and 12.00. Paying 1,200 also shows 200 pending.
    ''' </summary>
    Private Sub Mostrartotales()
        Try
            dgDocumento.EndEdit()
            dgFormaPagoProveedor.EndEdit()

            If _listaCuentaxPagar.Count > 0 Then
                Dim sumaPagado As Decimal = 0

                For Each cuenta As CuentasPorPagar In _listaCuentaxPagar
                    For Each fpp As FormaPagoProveedor In cuenta.FormaPagoProveedor
                        sumaPagado += fpp.Monto
                    Next

                Next

                txtPagado.Text = Format(sumaPagado, "###,###0.00")

                ' Compares against the rounded, formatted text, so a sum that rounds to 0.00, or a
                ' negative one, clears all four boxes to 0.00.
                If CDbl(txtPagado.Text) > 0 Then

                    txtPendiente.Text = Format(Math.Abs(CDbl(txtPagado.Text) - CDbl(txtTotalPagar.Text)), "###,###0.00")
                    ' Uses the first document's rate for every conversion, just as the load does.
                    txtPagadoDolar.Text = Format((CDbl(txtPagado.Text) / _listaCuentaxPagar.Find(Function(a As CuentasPorPagar) a.Tasa = a.Tasa).Tasa), "###,###0.00")
                    txtPendienteDolar.Text = Format((CDbl(txtPendiente.Text) / _listaCuentaxPagar.Find(Function(a As CuentasPorPagar) a.Tasa = a.Tasa).Tasa), "###,###0.00")
                Else
                    txtPagado.Text = "0.00"
                    txtPagadoDolar.Text = "0.00"
                    txtPendiente.Text = "0.00"
                    txtPendienteDolar.Text = "0.00"
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
    ''' <summary>
    ''' Switching documents rebinds the payment grid to the new document's list. Totals are
    ''' refreshed, then cell editability is reapplied because it is set per grid row, not stored in
    ''' the data.
    ''' </summary>
    Private Sub dgDocumento_SelectionChanged(sender As Object, e As EventArgs) Handles dgDocumento.SelectionChanged
        Try
            dgDocumento.EndEdit()
            dgFormaPagoProveedor.AutoGenerateColumns = False
            dgFormaPagoProveedor.DataSource = Nothing
            dgFormaPagoProveedor.DataSource = DirectCast(dgDocumento.CurrentRow.DataBoundItem, CuentasPorPagar).FormaPagoProveedor
            dgFormaPagoProveedor.EndEdit()
            Mostrartotales()
            ActivarYDesactivarCeldas()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Canceling the data error means this handler shows nothing for cell values that cannot be
    ''' converted or shown; the same applies to the other two grids.
    ''' </summary>
    Private Sub dgFormaPagoProveedor_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles dgFormaPagoProveedor.DataError
        e.Cancel = True
    End Sub

    Private Sub dgDocumento_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles dgDocumento.DataError
        e.Cancel = True
    End Sub

    Private Sub dgNotaCredito_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles dgNotaCredito.DataError
        e.Cancel = True
    End Sub

    ''' <summary>
    ''' Editing column 2 or 3 sets amount = rate × quantity when both are positive: rate 35.5 and
    ''' quantity 100 give 3,550. Editing column 5 goes the other way, quantity = amount / rate.
    ''' Failing that, it warns if row 4, 6 or 7 has an amount but no bank. Those fixed row indexes
    ''' need at least eight payment rows; with fewer, the exception is swallowed and the totals are
    ''' not refreshed.
    ''' </summary>
    Private Sub dgFormaPagoProveedor_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles dgFormaPagoProveedor.CellEndEdit
        Try
            ' Commits the edit so the cell values read below are current.
            dgFormaPagoProveedor.EndEdit()
            'Calcula el monto segun la forma de pago la tasa y la cantidad
            If e.ColumnIndex = 2 Then
                If dgFormaPagoProveedor.CurrentRow IsNot Nothing Then
                    Dim Index As Integer = dgFormaPagoProveedor.CurrentRow.Index
                    If (dgFormaPagoProveedor.Rows(Index).Cells("ColTasa").Value > 0 And dgFormaPagoProveedor.Rows(Index).Cells("ColCantidad").Value > 0) Then
                        dgFormaPagoProveedor.Rows(Index).Cells("COlMonto").Value = dgFormaPagoProveedor.Rows(Index).Cells("ColTasa").Value * dgFormaPagoProveedor.Rows(Index).Cells("ColCantidad").Value
                    End If
                End If
            End If
            If e.ColumnIndex = 3 Then
                If dgFormaPagoProveedor.CurrentRow IsNot Nothing Then
                    Dim Index As Integer = dgFormaPagoProveedor.CurrentRow.Index
                    If (dgFormaPagoProveedor.Rows(Index).Cells("ColTasa").Value > 0 And dgFormaPagoProveedor.Rows(Index).Cells("ColCantidad").Value > 0) Then
                        dgFormaPagoProveedor.Rows(Index).Cells("COlMonto").Value = dgFormaPagoProveedor.Rows(Index).Cells("ColTasa").Value * dgFormaPagoProveedor.Rows(Index).Cells("ColCantidad").Value
                    End If
                End If
            End If
            If e.ColumnIndex = 5 Then
                If dgFormaPagoProveedor.CurrentRow IsNot Nothing Then
                    Dim Index As Integer = dgFormaPagoProveedor.CurrentRow.Index
                    If (dgFormaPagoProveedor.Rows(Index).Cells("ColMonto").Value > 0 And dgFormaPagoProveedor.Rows(Index).Cells("ColTasa").Value > 0) Then
                        dgFormaPagoProveedor.Rows(Index).Cells("ColCantidad").Value = dgFormaPagoProveedor.Rows(Index).Cells("ColMonto").Value / dgFormaPagoProveedor.Rows(Index).Cells("ColTasa").Value

                    ElseIf (dgFormaPagoProveedor.Rows(4).Cells("ColMonto").Value > 0 And dgFormaPagoProveedor.Rows(4).Cells("ColBanco").Value = Nothing) Then
                        MessageBox.Show("Debe seleccionar el banco correspondiente", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning)

                    ElseIf (dgFormaPagoProveedor.Rows(6).Cells("ColMonto").Value > 0 And dgFormaPagoProveedor.Rows(6).Cells("ColBanco").Value = Nothing) Then
                        MessageBox.Show("Debe seleccionar el banco correspondiente", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning)


                    ElseIf (dgFormaPagoProveedor.Rows(7).Cells("ColMonto").Value > 0 And dgFormaPagoProveedor.Rows(7).Cells("ColBanco").Value = Nothing) Then
                        MessageBox.Show("Debe seleccionar el banco correspondiente", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning)

                    End If

                End If
            End If

            Mostrartotales()
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' For each selected note, and for every document row and payment row, it recomputes the same
    ''' sum of selected notes with a positive amount. It writes that sum into row 5's amount of the
    ''' payment grid currently shown, so the repetition does not change the result. Totals are
    ''' refreshed only when ValidarGridNota accepts every selected note.
    ''' </summary>
    Private Sub dgNotaCredito_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles dgNotaCredito.CellEndEdit
        Try
            If dgNotaCredito.RowCount > 0 Then
                dgNotaCredito.EndEdit()
                For Each row As DataGridViewRow In dgNotaCredito.Rows
                    If CType(row.DataBoundItem, Nota).Seleccionado Then
                        For Each rowDocumento As DataGridViewRow In dgDocumento.Rows
                            For Each rowform As DataGridViewRow In dgFormaPagoProveedor.Rows
                                Dim Monto As Decimal = 0
                                If _listaNotaCredito.Count > 0 Then
                                    For Each notaCredito As Nota In _listaNotaCredito
                                        If (notaCredito.Seleccionado And notaCredito.Monto > 0) Then
                                            Monto += notaCredito.Monto
                                        End If
                                    Next
                                End If
                                dgFormaPagoProveedor.Rows(5).Cells("ColMonto").Value = Monto
                            Next
                        Next
                    End If
                Next
                If CBool(ValidarGridNota()) = True Then
                    Mostrartotales()
                End If
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Picks the input format for the edit control by column name: decimal for rate and amount,
    ''' TipoFormato.Numtero for quantity. Other columns keep the default editor.
    ''' </summary>
    Private Sub dgFormaPagoProveedor_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs) Handles dgFormaPagoProveedor.EditingControlShowing
        Try
            If dgFormaPagoProveedor.Columns.Item(dgFormaPagoProveedor.CurrentCell.ColumnIndex).Name = "ColTasa" Then
                FormatoCeldaGrid(dgFormaPagoProveedor, e, dgFormaPagoProveedor.CurrentCell.ColumnIndex, TipoFormato.Decimales)
            End If
            If dgFormaPagoProveedor.Columns.Item(dgFormaPagoProveedor.CurrentCell.ColumnIndex).Name = "ColCantidad" Then
                FormatoCeldaGrid(dgFormaPagoProveedor, e, dgFormaPagoProveedor.CurrentCell.ColumnIndex, TipoFormato.Numtero)
            End If
            If dgFormaPagoProveedor.Columns.Item(dgFormaPagoProveedor.CurrentCell.ColumnIndex).Name = "ColMonto" Then
                FormatoCeldaGrid(dgFormaPagoProveedor, e, dgFormaPagoProveedor.CurrentCell.ColumnIndex, TipoFormato.Decimales)
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub dgNotaCredito_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs) Handles dgNotaCredito.EditingControlShowing
        Try
            If dgNotaCredito.Columns.Item(dgNotaCredito.CurrentCell.ColumnIndex).Name = "ColumMonto" Then
                FormatoCeldaGrid(dgNotaCredito, e, dgNotaCredito.CurrentCell.ColumnIndex, TipoFormato.Decimales)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Commits edits in all three grids so the bound objects hold the final values before they are
    ''' summed and saved.
    ''' </summary>
    Private Sub MenuAceptarCancelar1_MenuAceptar(ByVal sender As Object, ByVal e As EventArgs) Handles MenuAceptarCancelar1.MenuAceptar
        Try
            dgDocumento.EndEdit()
            dgFormaPagoProveedor.EndEdit()
            dgNotaCredito.EndEdit()
            ValidarGridPagoProveedor()

            ' Pending is an absolute difference, so both underpayment and overpayment stop the
            ' save once anything has been paid.
            If CDbl(txtPendiente.Text) > 0 And Totalpagado > 0 Then
                MessageBox.Show("El monto total pagado difiere del requerido. Verifique su pago", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning)

            ElseIf CDbl(txtPagado.Text) = 0 Then
                MessageBox.Show("Debe cancelar la factura por algun tipo de pago", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Else
                ' Saves both lists as a whole. A True result sets DialogResult, which closes the
                ' form when it is shown modally; a False result shows nothing.
                If _ctrlPagoProveedor.GuardarPagoProveedor(_listaCuentaxPagar, _listaNotaCredito) Then
                    MessageBox.Show("Información guardada con exito", "Guardar información", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    DialogResult = DialogResult.OK
                End If
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Clears the amount and bank of every payment method in every document, and deselects and
    ''' zeroes the notes. It then rebinds everything, which also fetches the credit notes again, and
    ''' resets the totals, bank combo and cell states in the same order as the load.
    ''' </summary>
    Private Sub MenuAceptarCancelar1_MenuCancelar(ByVal sender As Object, ByVal e As EventArgs) Handles MenuAceptarCancelar1.MenuCancelar
        Try
            If _listaCuentaxPagar.Count > 0 Then
                For Each pagos As CuentasPorPagar In _listaCuentaxPagar
                    For Each formapago As FormaPagoProveedor In pagos.FormaPagoProveedor
                        formapago.Monto = 0
                        formapago.IdBanco = 0
                    Next


                Next
            End If

            If _listaNotaCredito.Count > 0 Then


                For Each notacre As Nota In _listaNotaCredito
                    notacre.Seleccionado = False
                    notacre.Monto = 0
                Next

            End If

            MostrarListaPagos()
            txtPagado.Text = "0.00"
            txtPagadoDolar.Text = "0.00"
            txtPendiente.Text = "0.00"
            txtPendienteDolar.Text = "0.00"
            CargarComboBanco()
            ActivarYDesactivarCeldas()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub MenuAceptarCancelar1_MenuSalir(ByVal sender As Object, ByVal e As EventArgs) Handles MenuAceptarCancelar1.MenuSalir
        MyBase.Close()
    End Sub

    ''' <summary>
    ''' Forwards each key code to the menu control so its accept, cancel and exit actions can be
    ''' reached from the keyboard.
    ''' </summary>
    Private Sub frmPagoProveedor_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        MenuAceptarCancelar1.TeclaPresionada(e.KeyCode)
    End Sub

End Class
