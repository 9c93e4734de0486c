' Shows payment types with their rates in a grid placed just above a status-strip label, and lets
' the user edit and save them. The grid is bound straight to _lista, so cell edits change those
' TipoPago objects, and validation and saving read them from there. Accept commits the pending
' edit and checks that no rate is zero. It then refuses while any cash register is open, saves the
' list, and pushes the "DOLARES" rate into prices and the label. Cancel re-fetches the rates,
' dropping unsaved edits.
Imports Presentacion.Plantilla
Imports LogicaNegocio.MMS
Imports LogicaNegocio.CMS
Imports EntidadNegocio.CMS
Imports EntidadNegocio.FMS
Imports LogicaNegocio.RALBETO
Imports LogicaNegocio.FMS
Imports LogicaNegocio.SDS

Public Class frmTasas
    Public Event Cerrar()
    Dim _status As StatusStrip
    Dim _label As ToolStripLabel
    ''' <summary>
    ''' Bound as the grid's data source, so edited cells write into these items.
    ''' </summary>
    Private _lista As New List(Of TipoPago)
    Private _ctrlFormaTipoPago As New LogicaNegocio.FMS.CtrlTipoPago
    Private _ctrlCaja As New LogicaNegocio.SDS.CtrlCaja

    ''' <summary>
    ''' The strip and label are kept for placing the form on load and for showing the new dollar
    ''' rate after a save.
    ''' </summary>
    Public Sub New(ByVal _control As StatusStrip, ByVal _contrllbl As ToolStripLabel)
        MyBase.New()

        Me.InitializeComponent()
        _status = _control
        _label = _contrllbl
    End Sub

    Private Sub frmTasas_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' PointToScreen(Nothing) gives the strip's screen origin; X centres the form on the label,
        ' e.g. origin 0, label at 500, form 300 wide, label 100 wide gives 500 - 200/2 = 400.
        Dim p As Point = _status.PointToScreen(Nothing)
        Dim X As Integer = CInt(p.X + _label.Bounds.X - (Me.Width - _label.Width) / 2)
        ' Puts the form's bottom edge on the strip's top edge.
        Dim Y As Integer = p.Y - Me.Height
        If X < 0 Then
            X = 0
        End If

        Dim maxSizeX As Integer = My.Computer.Screen.WorkingArea.Width
        ' Pulls the form left so its right edge stays within the working area's width.
        If X + Me.Width > maxSizeX Then
            X = maxSizeX - Me.Width
        End If

        Me.Location = New Point(X, Y)
        Me.BringToFront()

        ObtenerTasas()
        MostrarTasas()
    End Sub

    Private Sub ObtenerTasas()
        Try
            Dim _control As New LogicaNegocio.FMS.CtrlTipoPago
            ' If the fetch throws, _lista keeps whatever it held before.
            Me._lista = _control.ObtenerFormaPagoTasas()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub MostrarTasas()
        Try
            ' Only the columns defined in the designer are shown.
            Me.dgFormaPagoTasa.AutoGenerateColumns = False
            ' Clearing first makes the grid rebind even when the same list object is assigned
            ' again.
            Me.dgFormaPagoTasa.DataSource = Nothing
            Me.dgFormaPagoTasa.DataSource = Me._lista
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click
        ' Only this close path raises Cerrar; the Salir and Accept paths close without it.
        RaiseEvent Cerrar()
        Me.Close()
    End Sub

    Private Sub frmTasas_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        Me.MenuAceptarCancelar1.TeclaPresionada(e.KeyCode)
    End Sub
    Private Sub dgFormaPagoTasa_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs) Handles dgFormaPagoTasa.EditingControlShowing
        Try
            ' Rate formatting is applied only to the editing control of the column named colTasa;
            ' any error here is ignored.
            Dim indice As Integer = Me.dgFormaPagoTasa.CurrentCell.ColumnIndex
            If dgFormaPagoTasa.Columns(indice).Name.ToString = "colTasa" Then
                UtilidadPlantilla.FormatoCeldaGrid(dgFormaPagoTasa, e, indice, UtilidadPlantilla.TipoFormato.Tasa)
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub dgFormaPagoTasa_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles dgFormaPagoTasa.DataError
        ' Handling the event keeps the grid from showing its default data-error dialog for bad
        ' input.
        e.Cancel = True
    End Sub
    Private Function ValidarTasa() As Boolean
        Try
            Dim pasa As Boolean = True

            For Each itemTasa As TipoPago In _lista
                ' A rate that converts to zero fails the check for the whole list.
                If CDec(Convert.ToDouble(itemTasa.Tasa)) = 0 Then
                    pasa = False
                End If
            Next

            If pasa = False Then
                MessageBox.Show("La tasa de las formas de pago debe ser mayor a cero", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
            Return pasa
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' On a conversion error the message is shown and validation counts as passed.
            Return True
        End Try
    End Function
    Private Sub MenuAceptarCancelar1_MenuAceptar(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuAceptarCancelar1.MenuAceptar
        Try
            ' Commits the cell still being typed into, so _lista holds the edited value before it
            ' is validated and saved.
            dgFormaPagoTasa.EndEdit()
            Dim nTasa As Decimal = 0

            If ValidarTasa() Then
                ' Checked only after the rates pass, and before anything is written.
                If _ctrlCaja.ExistenCajasAbiertas() Then
                    MessageBox.Show("Existe al menos una caja abierta.! No puede realizar cambios", "Actualizar Tasa $", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If
                If _ctrlFormaTipoPago.GuardarListaTasas(Me._lista) Then
                    MessageBox.Show("Tasas Actualizadas", "Actualización de Tasas", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    ' If no row is described exactly "DOLARES", prices and the label are left as
                    ' they are and the form still closes.
                    Dim itemDolar As TipoPago = _lista.Find(Function(x) x.Descripcion = "DOLARES")
                    If itemDolar IsNot Nothing Then
                        nTasa = itemDolar.Tasa
                        _ctrlCaja.ActualizarPrecios(nTasa)
                        ' For example, a rate of 3650.5 is shown as "3,650.50".
                        _label.Text = Format(nTasa, "##,##0.00")
                    End If
                    Me.Close()
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub MenuAceptarCancelar1_MenuCancelar(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuAceptarCancelar1.MenuCancelar
        Try
            ' Reloads from storage, replacing the bound list and discarding unsaved edits.
            ObtenerTasas()
            MostrarTasas()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub MenuAceptarCancelar1_MenuSalir(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuAceptarCancelar1.MenuSalir
        Me.Close()
    End Sub
    Private Sub dgFormaPagoTasa_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles dgFormaPagoTasa.CellEndEdit

        Try
            ' Column index 1 is treated as the rate column. Emptying it sets Tasa to 0, which
            ' ValidarTasa then rejects on Accept.
            If e.ColumnIndex = 1 Then
                If dgFormaPagoTasa.CurrentCell.EditedFormattedValue.ToString() = "" Then
                    DirectCast(dgFormaPagoTasa.CurrentRow.DataBoundItem, TipoPago).Tasa = 0
                    dgFormaPagoTasa.Refresh()
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub dgFormaPagoTasa_CellValidating(sender As Object, e As DataGridViewCellValidatingEventArgs) Handles dgFormaPagoTasa.CellValidating

    End Sub
End Class
