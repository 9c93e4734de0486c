''' <summary>
''' Collects one date through a date picker set to now on load, answering OK on accept and Abort on
''' exit.
''' </summary>
Public Class frmFechaVencimiento
    Private Sub frmFechaVencimiento_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        dtpFechaVenc.Value = Date.Now
    End Sub

    Private Sub MenuAceptarCancelar1_MenuAceptar(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuAceptar
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub MenuAceptarCancelar1_MenuCancelar(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuCancelar
        ' Cancel does not close the form; it just restores the picker to the current date and
        ' time.
        dtpFechaVenc.Value = Date.Now
    End Sub

    Private Sub MenuAceptarCancelar1_MenuSalir(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuSalir
        Me.DialogResult = Windows.Forms.DialogResult.Abort
    End Sub

    Private Sub frmFechaVencimiento_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Each key the form receives is passed to the menu control to act on.
        MenuAceptarCancelar1.TeclaPresionada(e.KeyCode)
    End Sub
End Class
