''' <summary>
''' Collects one date from a date picker that starts at the current date and time, then reports the
''' user's choice through DialogResult.
''' </summary>
Public Class frmFechaFactura

    Private Sub frmFechaFactura_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        dtpFechaFactura.Value = Date.Now
    End Sub

    Private Sub MenuAceptarCancelar1_MenuAceptar(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuAceptar
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub MenuAceptarCancelar1_MenuCancelar(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuCancelar
        ' Cancelling leaves the form open and DialogResult unchanged; it only resets the picker to
        ' now.
        dtpFechaFactura.Value = Date.Now
    End Sub

    Private Sub MenuAceptarCancelar1_MenuSalir(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuSalir
        ' Abort lets the caller tell exiting apart from accepting.
        Me.DialogResult = Windows.Forms.DialogResult.Abort
    End Sub

    Private Sub frmFechaFactura_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        MenuAceptarCancelar1.TeclaPresionada(e.KeyCode)
    End Sub
End Class
