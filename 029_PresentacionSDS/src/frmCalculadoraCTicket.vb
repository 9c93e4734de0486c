' A small calculator form for counting cash. Each grid row holds a count (column 0), a face value
' (column 1) and a subtotal (column 2). Editing any of these recomputes the others in that row,
' and the sum of all subtotals is shown formatted in txtResultado. The constructor stores the
' invoice total, which Shown places in the first row's subtotal before opening the face value for
' editing. Accept raises Resultado with the shown total and then closes the form; Cancel clears
' the grid; Delete removes the current row.
Imports Presentacion.Plantilla.UtilidadPlantilla

Public Class frmCalculadoraCTicket

#Region "Eventos"
    ''' <summary>
    ''' The parameter has no type, so it is an Object; MenuAceptar passes it a Double parsed from
    ''' txtResultado.
    ''' </summary>
    Public Event Resultado(ByVal Resultado)
#End Region

#Region "Variables Privadas"
    ''' <summary>
    ''' Set only by the constructor and read only in Shown.
    ''' </summary>
    Private _totalfactura As Double
#End Region

#Region "Eventos del Formulario"
    Private Sub frmCalculadoraCTicket_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Every close passes through here, including the one made by Accept after Resultado is
        ' already raised; answering No keeps the form open.
        If MessageBox.Show("¿Está Seguro de Cerrar la Ventana?", "Salir", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.No Then
            e.Cancel = True
        End If
    End Sub

    Private Sub frmCalculadoraCTicket_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        MenuAceptarCancelar1.TeclaPresionada(e.KeyCode)
    End Sub

    Private Sub frmCalculadoraCTicket_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim ancho, alto As Integer
        ' Centres the form on the working area with integer division, e.g. (1920 - 600) \ 2 = 660.
        ancho = (My.Computer.Screen.WorkingArea.Width - Me.Width) \ 2
        alto = (My.Computer.Screen.WorkingArea.Height - Me.Height) \ 2
        Me.Location = New Point(ancho, alto)
    End Sub
#End Region

#Region "Eventos del Grid"
    Private Sub dgCalculadoraCT_CellBeginEdit(sender As Object, e As DataGridViewCellCancelEventArgs) Handles dgCalculadoraCT.CellBeginEdit

    End Sub

    Private Sub dgCalculadoraCT_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgCalculadoraCT.CellContentClick
    End Sub

    Private Sub dgCalculadoraCT_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles dgCalculadoraCT.CellEndEdit

    End Sub

    Private Sub dgCalculadoraCT_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles dgCalculadoraCT.CellValueChanged
        Try
            ' The If tests read CurrentRow, while the reads and writes use e.RowIndex. The empty
            ' Catch swallows any conversion or overflow error, which leaves the row as it was.
            Select Case e.ColumnIndex
                Case 0
                    'Cuando se introduce una Cantidad
                    If dgCalculadoraCT.CurrentRow.Cells(1).Value > 0 Then
                        ' Writing a cell raises CellValueChanged again for the written column, when its
                        ' value changes (AsignarCelda).
                        AsignarCelda(dgCalculadoraCT.Rows(e.RowIndex).Cells(2), dgCalculadoraCT.Rows(e.RowIndex).Cells(0).Value * dgCalculadoraCT.Rows(e.RowIndex).Cells(1).Value)
                        Mostrartotales()
                    End If
                Case 1
                    'Cuando se introduce una Denominación
                    If dgCalculadoraCT.CurrentRow.Cells(0).Value > 0 Then
                        ' For example, count 3 and face value 50 give a subtotal of 150, so the
                        ' subtotal test below then recomputes the count as 150 / 50 = 3, which
                        ' leaves the row unchanged.
                        AsignarCelda(dgCalculadoraCT.Rows(e.RowIndex).Cells(2), dgCalculadoraCT.Rows(e.RowIndex).Cells(0).Value * dgCalculadoraCT.Rows(e.RowIndex).Cells(1).Value)
                        Mostrartotales()
                    End If

                    'Cuando se introduce un subtotal
                    If dgCalculadoraCT.CurrentRow.Cells(2).Value > 0 Then
                        ' CInt rounds to the nearest whole number, with halves going to the even
                        ' number: 70 / 20 = 3.5 gives 4, so the subtotal becomes 80.
                        AsignarCelda(dgCalculadoraCT.Rows(e.RowIndex).Cells(0), CInt(dgCalculadoraCT.Rows(e.RowIndex).Cells(2).Value / dgCalculadoraCT.Rows(e.RowIndex).Cells(1).Value))
                        AsignarCelda(dgCalculadoraCT.Rows(e.RowIndex).Cells(2), dgCalculadoraCT.Rows(e.RowIndex).Cells(0).Value * dgCalculadoraCT.Rows(e.RowIndex).Cells(1).Value)
                        Mostrartotales()
                    End If

                Case 2
                    'Cuando se introduce un subtotal
                    If dgCalculadoraCT.CurrentRow.Cells(1).Value > 0 Then
                        ' The subtotal is rewritten as count times face value, so it snaps to a
                        ' multiple of the face value, e.g. 100 with face value 30 gives count 3
                        ' and subtotal 90.
                        AsignarCelda(dgCalculadoraCT.Rows(e.RowIndex).Cells(0), CInt(dgCalculadoraCT.Rows(e.RowIndex).Cells(2).Value / dgCalculadoraCT.Rows(e.RowIndex).Cells(1).Value))
                        AsignarCelda(dgCalculadoraCT.Rows(e.RowIndex).Cells(2), dgCalculadoraCT.Rows(e.RowIndex).Cells(0).Value * dgCalculadoraCT.Rows(e.RowIndex).Cells(1).Value)
                        Mostrartotales()
                    End If
            End Select

        Catch
        End Try
    End Sub

    Private Sub Mostrartotales()
        Try
            Dim Total As Double = dgCalculadoraCT.Rows.Cast(Of DataGridViewRow).Sum(Function(x) Convert.ToDouble(x.Cells("Subtotal").Value))
            ' Uses the current culture's separators, e.g. 1234.5 becomes 1,234.50 in en-US.
            txtResultado.Text = Format(Total, "###,###0.00")
        Catch ex As Exception

        End Try

    End Sub

    Private Sub dgCalculadoraCT_EditingControlShowing(ByVal sender As Object, ByVal e As DataGridViewEditingControlShowingEventArgs) Handles dgCalculadoraCT.EditingControlShowing
        ' The subtotal column gets no input formatter.
        Select Case dgCalculadoraCT.CurrentCell.ColumnIndex
            Case 0
                FormatoCeldaGrid(sender, e, 0, TipoFormato.Numerico)
            Case 1
                FormatoCeldaGrid(sender, e, 1, TipoFormato.Moneda)
        End Select
    End Sub
#End Region

#Region "Eventos de la botonera"
    Private Sub MenuAceptarCancelar1_Load(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.Load
    End Sub

    Private Sub MenuAceptarCancelar1_MenuAceptar(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuAceptar
        ' The value raised is the displayed text, already rounded to two decimals, not a fresh sum
        ' of the grid.
        RaiseEvent Resultado(CDbl(txtResultado.Text))

        Me.Close()
    End Sub

    Private Sub MenuAceptarCancelar1_MenuCancelar(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuCancelar
        ' Unlike Shown, this does not seed the invoice total again, and editing restarts on the
        ' count column rather than the face value.
        dgCalculadoraCT.Rows.Clear()
        Mostrartotales()
        dgCalculadoraCT.Focus()
        dgCalculadoraCT.CurrentCell = dgCalculadoraCT.Rows(0).Cells(0)
        dgCalculadoraCT.BeginEdit(True)
    End Sub

    Private Sub MenuAceptarCancelar1_MenuSalir(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuSalir
        Me.Close()
    End Sub
#End Region

#Region "Event KeyDown"
    Private Sub dgCalculadoraCT_KeyDown(sender As Object, e As KeyEventArgs) Handles dgCalculadoraCT.KeyDown
        Try
            If e.KeyCode = Keys.Delete Then
                ' Removing the uncommitted new row throws, and the catch then skips the total
                ' refresh.
                dgCalculadoraCT.Rows.RemoveAt(dgCalculadoraCT.CurrentRow.Index)
                Mostrartotales()
            End If
        Catch
        End Try
    End Sub

#End Region

#Region "Constructor"
    Public Sub New(ByVal TotalFactura As Double)

        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        ' Kept until Shown, where it is written into the grid.
        _totalfactura = TotalFactura
        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().

    End Sub

#End Region

    Private Sub frmCalculadoraCTicket_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        dgCalculadoraCT.Focus()
        ' The invoice total seeds the first subtotal, so typing a face value yields the count,
        ' e.g. 250 / 20 = 12.5 becomes 12 and the subtotal becomes 240. It goes in a row of its
        ' own: the row for new records reads its cells empty while its first edit is committed.
        dgCalculadoraCT.Rows(dgCalculadoraCT.Rows.Add()).Cells(2).Value = _totalfactura
        ' Opens editing on the seeded row's face value, so typing a face value computes the count
        ' from the invoice total.
        dgCalculadoraCT.CurrentCell = dgCalculadoraCT.Rows(0).Cells(1)
        dgCalculadoraCT.BeginEdit(True)
    End Sub
End Class
