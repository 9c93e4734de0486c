' Dialog that shows a caller-supplied list of invoice totals in a grid and converts them between
' local currency and dollars using an invoice exchange rate typed into a text box. On load, the
' rate comes from the first total that carries a positive rate; after that, each change to the
' rate text recomputes the dollar column and the total row. Grid edits on rows 0 to 2 convert the
' edited column into the other one, and row 3 is always rebuilt as Exento plus Gravado plus
' Impuesto. Accepting, exiting and closing all require a nonzero rate before DialogResult becomes
' OK.
Imports EntidadNegocio.MMS
Imports LogicaNegocio.MMS
Imports Presentacion.Plantilla.UtilidadPlantilla
Imports Presentacion.Plantilla.Form
Public Class frmTotalesFactura
    ''' <summary>
    ''' The form keeps the caller's list itself rather than a copy, so values recomputed here stay
    ''' in those same objects after the dialog closes.
    ''' </summary>
    Property Totales As List(Of TotalFactura)
    ''' <summary>
    ''' The rate used for every conversion. While it is zero, grid edits are ignored and the dollar
    ''' values are left alone.
    ''' </summary>
    Private TasaFactura As Decimal
    Public Sub New(_totalesfactura As List(Of TotalFactura))
        InitializeComponent()
        Totales = _totalesfactura
    End Sub
    Private Sub MostrarLista()
        dgTotales.AutoGenerateColumns = False
        ' Clearing DataSource first makes the grid rebind even when the same list instance is
        ' assigned again.
        dgTotales.DataSource = Nothing
        dgTotales.DataSource = Totales
    End Sub
    Private Sub frmTotalesFactura_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

            MostrarLista()
            ' Rebinding recreates the rows, so row 4 has to be hidden and the computed total row 3
            ' made read-only again after each call to MostrarLista.
            dgTotales.Rows(4).Visible = False
            dgTotales.Rows(3).ReadOnly = True
            If Totales.Exists(Function(a) a.TasaFactura > 0) Then
                TasaFactura = Totales.Find(Function(a) a.TasaFactura > 0).TasaFactura
            Else
                TasaFactura = 0
            End If
            ' Setting Text raises TextChanged, which fills in the dollar values at once. For
            ' example, a rate of 25 is shown as 25.00.
            txtTasaFacturada.Text = Format(TasaFactura, "###,###0.00")
            txtTasaFacturada.Select()
            txtTasaFacturada.Focus()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub MenuAceptarCancelar1_MenuAceptar(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuAceptar
        Try

            ' Only these exact strings count as empty. Text such as 0.0 falls through to the check
            ' below, which is false, so the dialog stays open.
            If txtTasaFacturada.Text = "0.00" Or txtTasaFacturada.Text = "0" Or txtTasaFacturada.Text = "" Then
                MessageBox.Show("Debe ingresar el monto de la Tasa Factura", "Guardar información", MessageBoxButtons.OK, MessageBoxIcon.Information)

                txtTasaFacturada.Select()
                txtTasaFacturada.Focus()

            Else
                ' The string is converted implicitly for the comparison. Non-numeric text throws
                ' and is reported by the Catch below.
                If txtTasaFacturada.Text > 0 Then
                    Me.DialogResult = System.Windows.Forms.DialogResult.OK
                End If

            End If
        Catch ex As Exception
            MessageBox.Show("Tasa inválida", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    ''' <summary>
    ''' Rebinds and reloads the rate from the list. If no total has a positive rate and the box
    ''' holds a nonempty nonzero value, the current TasaFactura is kept. Rewriting Text at the end
    ''' triggers TextChanged, which recomputes the dollar values.
    ''' </summary>
    Private Sub MenuAceptarCancelar1_MenuCancelar(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuCancelar
        Try
            MostrarLista()
            dgTotales.Rows(4).Visible = False
            dgTotales.Rows(3).ReadOnly = True
            dgTotales.ClearSelection()
            If Totales.Exists(Function(a) a.TasaFactura > 0) Then
                TasaFactura = Totales.Find(Function(a) a.TasaFactura > 0).TasaFactura
                dgTotales.ClearSelection()
                txtTasaFacturada.Focus()
            ElseIf txtTasaFacturada.Text = "0.00" Or txtTasaFacturada.Text = "0" Or txtTasaFacturada.Text = "" Then
                TasaFactura = 0
                dgTotales.ClearSelection()
                txtTasaFacturada.Focus()
            End If
            txtTasaFacturada.Text = Format(TasaFactura, "###,###0.00")

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Follows the same rule as MenuAceptar, but any conversion error is ignored silently.
    ''' </summary>
    Private Sub MenuAceptarCancelar1_MenuSalir(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuSalir
        Try
            If txtTasaFacturada.Text = "0.00" Or txtTasaFacturada.Text = "0" Or txtTasaFacturada.Text = "" Then
                MessageBox.Show("Debe ingresar el monto de la Tasa Factura", "Guardar información", MessageBoxButtons.OK, MessageBoxIcon.Information)

                txtTasaFacturada.Select()
                txtTasaFacturada.Focus()

            Else
                If txtTasaFacturada.Text > 0 Then
                    Me.DialogResult = System.Windows.Forms.DialogResult.OK
                End If

            End If
        Catch ex As Exception

        End Try
    End Sub


    Private Sub dgTotales_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles dgTotales.CellEndEdit
        Try
            dgTotales.EndEdit()
            If TasaFactura > 0 Then
                ' An edit in column 1 is treated as a change to Valor and column 2 as a change to
                ' ValorDolar. For example, Valor 1000 at rate 25 gives ValorDolar 40, and
                ' ValorDolar 40 gives back Valor 1000.
                If e.ColumnIndex = 1 And e.RowIndex = 0 Then
                    Totales(0).ValorDolar = Totales(0).Valor / TasaFactura
                ElseIf e.ColumnIndex = 1 And e.RowIndex = 1 Then
                    Totales(1).ValorDolar = Totales(1).Valor / TasaFactura
                ElseIf e.ColumnIndex = 1 And e.RowIndex = 2 Then
                    Totales(2).ValorDolar = Totales(2).Valor / TasaFactura

                ElseIf e.ColumnIndex = 2 And e.RowIndex = 0 Then
                    Totales(0).Valor = Totales(0).ValorDolar * TasaFactura
                ElseIf e.ColumnIndex = 2 And e.RowIndex = 1 Then
                    Totales(1).Valor = Totales(1).ValorDolar * TasaFactura
                ElseIf e.ColumnIndex = 2 And e.RowIndex = 2 Then
                    Totales(2).Valor = Totales(2).ValorDolar * TasaFactura
                End If
                ' Rows are found by their Monto label, not by position. With Exento 100, Gravado
                ' 200 and Impuesto 30, row 3 becomes 330, which is 13.2 dollars at rate 25. If a
                ' label is missing, Find returns Nothing and the exception ends the update.
                Totales(3).Valor = (Totales.Find(Function(x) x.Monto = "Exento").Valor + Totales.Find(Function(x) x.Monto = "Gravado").Valor) + Totales.Find(Function(x) x.Monto = "Impuesto").Valor
                ' A plain List raises no change notifications, so the grid has to be repainted by
                ' hand to show the recomputed values.
                dgTotales.Refresh()
                Totales(3).ValorDolar = Totales(3).Valor / TasaFactura
                dgTotales.Refresh()
            End If


        Catch ex As Exception

        End Try
    End Sub
    Private Sub dgTotales_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles dgTotales.DataError
        Try
            ' Handling this event stops the grid from showing its default error dialog when a
            ' typed value cannot be converted.
            e.Cancel = True
        Catch ex As Exception

        End Try
    End Sub
    Private Sub dgTotales_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs) Handles dgTotales.EditingControlShowing

        Try
            FormatoCeldaGrid(dgTotales, e, dgTotales.CurrentCell.ColumnIndex, TipoFormato.Moneda)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub frmTotalesFactura_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        MenuAceptarCancelar1.TeclaPresionada(e.KeyCode)
    End Sub

    ''' <summary>
    ''' F10 or F12 typed in a cell being edited reaches KeyDown as on the template's screens.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        Return Plantilla.FrmPlantilla.TeclaDeCelda(Me, keyData, AddressOf OnKeyDown) OrElse MyBase.ProcessCmdKey(msg, keyData)
    End Function

    Private Sub txtTasaFacturada_TextChanged(sender As Object, e As EventArgs) Handles txtTasaFacturada.TextChanged
        Try

            ' CDec throws on empty or partial text such as a lone dot. When that happens,
            ' TasaFactura keeps its previous value and nothing is recomputed.
            TasaFactura = CDec(txtTasaFacturada.Text)
            If TasaFactura > 0 Then
                ' Local values are treated as the source here, and only the dollar values are
                ' derived from them.
                Totales(0).ValorDolar = Totales(0).Valor / TasaFactura
                Totales(1).ValorDolar = Totales(1).Valor / TasaFactura
                Totales(2).ValorDolar = Totales(2).Valor / TasaFactura
                Totales(3).Valor = (Totales.Find(Function(x) x.Monto = "Exento").Valor + Totales.Find(Function(x) x.Monto = "Gravado").Valor) + Totales.Find(Function(x) x.Monto = "Impuesto").Valor
                dgTotales.Refresh()
                Totales(3).ValorDolar = Totales(3).Valor / TasaFactura
                dgTotales.Refresh()
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Digits, control characters such as backspace, the dot and separator characters are allowed
    ''' through, and every other key is suppressed.
    ''' </summary>
    Private Sub txtTasaFacturada_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtTasaFacturada.KeyPress

        Try
            If (Char.IsDigit(e.KeyChar)) Then
                e.Handled = False
            ElseIf Char.IsControl(e.KeyChar) Then
                e.Handled = False
            ElseIf Char.IsNumber(e.KeyChar) Or e.KeyChar = "." Then
                e.Handled = False
            ElseIf Char.IsSeparator(e.KeyChar) Then
                e.Handled = False

            Else
                e.Handled = True
            End If

            If (CInt(Char.IsDigit(e.KeyChar))) = 13 Or CInt(Char.IsDigit(e.KeyChar)) = 9 Then
                dgTotales.Select()
                dgTotales.CurrentCell = dgTotales.Rows(0).Cells.Item(1)
            End If


        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Grid edits are refused until a rate has been entered, because without one the conversions in
    ''' CellEndEdit would be skipped.
    ''' </summary>
    Private Sub dgTotales_CellBeginEdit(sender As Object, e As DataGridViewCellCancelEventArgs) Handles dgTotales.CellBeginEdit
        If txtTasaFacturada.Text = "0.00" Or txtTasaFacturada.Text = "0" Or txtTasaFacturada.Text = "" Then

            e.Cancel = True
            MessageBox.Show("Debe ingresar el monto de la Tasa Factura", "Guardar información", MessageBoxButtons.OK, MessageBoxIcon.Information)
            dgTotales.ClearSelection()
            txtTasaFacturada.Focus()
        Else

            dgTotales.Enabled = True
        End If

    End Sub

    Private Sub txtTasaFacturada_KeyDown(sender As Object, e As KeyEventArgs) Handles txtTasaFacturada.KeyDown
        Try
            If (Char.IsDigit(ChrW(e.KeyCode))) Then
                e.Handled = False
            ElseIf Char.IsControl(ChrW(e.KeyCode)) Then
                e.Handled = False

            ElseIf Char.IsSeparator(ChrW(e.KeyCode)) Then
                e.Handled = False

            Else
                e.Handled = True
            End If

            ' Enter or Tab moves the user straight to the first editable value, column 1 of row 0.
            If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Tab Then
                dgTotales.Select()
                dgTotales.CurrentCell = dgTotales.Rows(0).Cells.Item(1)
            End If


        Catch ex As Exception

        End Try
    End Sub

    Private Sub frmTotalesFactura_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try

            ' Closing is cancelled while the rate is empty or zero, so the dialog can only be
            ' dismissed once a rate is present.
            If txtTasaFacturada.Text = "0.00" Or txtTasaFacturada.Text = "0" Or txtTasaFacturada.Text = "" Then
                MessageBox.Show("Debe ingresar el monto de la Tasa Factura", "Guardar información", MessageBoxButtons.OK, MessageBoxIcon.Information)

                txtTasaFacturada.Select()
                txtTasaFacturada.Focus()
                e.Cancel = True
            Else

                If txtTasaFacturada.Text > 0 Then
                    Me.DialogResult = System.Windows.Forms.DialogResult.OK
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

End Class
