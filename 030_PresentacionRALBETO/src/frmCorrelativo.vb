' Windows form that shows the current IVA and ISLR retention correlatives and lets the user enter
' higher replacement numbers. The list loaded through CtrlCorrelativo is shared by every handler.
' Typing in a new-number box flags that entry Editable. On accept, AsociarDatos copies the typed
' values into the list, and a save goes to ActualizarCorrelativo only when an editable entry's new
' number exceeds its current one. After a successful save the list is reloaded and the read-only
' boxes refreshed.
Imports EntidadNegocio.RALBETO
Imports LogicaNegocio.RALBETO
Public Class frmCorrelativo
    ''' <summary>
    ''' Replaced wholesale by each ObtenerCorrelativos call; the handlers expect entries named
    ''' RETENCIONIVA and RETENCIONISLR, and a missing one makes the NumeroCorrlativo access throw.
    ''' </summary>
    Dim _listaCorrelativo As New List(Of Correlativo)
    Private Sub frmCorrelativo_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ObtenerCorrelativos()
            ' If loading failed, the list holds no match, the access throws, and the empty Catch
            ' leaves both boxes blank without a message.
            txtIVA.Text = _listaCorrelativo.Find(Function(a) a.NombreCorrlativo = "RETENCIONIVA").NumeroCorrlativo
            txtISLR.Text = _listaCorrelativo.Find(Function(a) a.NombreCorrlativo = "RETENCIONISLR").NumeroCorrlativo
        Catch ex As Exception

        End Try
    End Sub
    Sub Limpiarcampos()
        txtNuevoIVA.Text = Nothing
        txtNuevoISLR.Text = Nothing
    End Sub
    Sub ObtenerCorrelativos()
        Try
            Dim Controlador As New CtrlCorrelativo
            _listaCorrelativo = Controlador.ObtenerCorrelativos
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Correlativos", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub txtIVA_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtIVA.KeyPress
        ' Discarding every keystroke keeps the current-number boxes read-only.
        e.Handled = True
    End Sub

    Private Sub txtISLR_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtISLR.KeyPress
        e.Handled = True
    End Sub

    Private Sub txtNuevoIVA_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtNuevoIVA.KeyPress
        'hace que solo se puedan introducir numeros
        If Char.IsDigit(e.KeyChar) Then
            e.Handled = False
        ElseIf Char.IsControl(e.KeyChar) Then ' permite que se pueda borrar
            e.Handled = False
        Else
            e.Handled = True
        End If
        ' Any keypress here, digit or not, flags the IVA entry as Editable, which the accept
        ' handler requires before saving.
        Dim corrIVA = _listaCorrelativo.Find(Function(a) a.NombreCorrlativo = "RETENCIONIVA")
        If corrIVA IsNot Nothing Then corrIVA.Editable = True
    End Sub

    Private Sub txtNuevoISLR_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtNuevoISLR.KeyPress
        'hace que solo se puedan introducir numeros
        If Char.IsDigit(e.KeyChar) Then
            e.Handled = False
        ElseIf Char.IsControl(e.KeyChar) Then ' permite que se pueda borrar
            e.Handled = False
        Else
            e.Handled = True
        End If
        Dim corrISLR = _listaCorrelativo.Find(Function(a) a.NombreCorrlativo = "RETENCIONISLR")
        If corrISLR IsNot Nothing Then corrISLR.Editable = True
    End Sub
    Sub AsociarDatos()
        If txtNuevoIVA.Text <> "" Then
            ' CInt throws for a number beyond Integer range. The Catch in the accept handler
            ' then skips the save and shows the error.
            _listaCorrelativo.Find(Function(a) a.NombreCorrlativo = "RETENCIONIVA").NuevoNumeroCorrlativo = CInt(txtNuevoIVA.Text)
        End If
        If txtNuevoISLR.Text <> "" Then
            _listaCorrelativo.Find(Function(a) a.NombreCorrlativo = "RETENCIONISLR").NuevoNumeroCorrlativo = CInt(txtNuevoISLR.Text)
        End If
    End Sub
    Private Sub MenuAceptarCancelar1_MenuAceptar(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuAceptar
        Try
            Dim Controlador As New CtrlCorrelativo
            AsociarDatos()
            ' Example: current 120 and typed 125 saves; typed 100 fails this test, so nothing is
            ' saved and no message appears.
            If _listaCorrelativo.Exists(Function(a) a.NuevoNumeroCorrlativo > a.NumeroCorrlativo And a.Editable) Then
                ' This filter does not check Editable, so every entry whose new number exceeds its
                ' current one is sent.
                If Controlador.ActualizarCorrelativo(_listaCorrelativo.FindAll(Function(a) a.NuevoNumeroCorrlativo > a.NumeroCorrlativo).ToList) Then
                    Limpiarcampos()
                    ' Replaces the list with a fresh load so the boxes below show the stored
                    ' numbers.
                    ObtenerCorrelativos()
                    txtIVA.Text = _listaCorrelativo.Find(Function(a) a.NombreCorrlativo = "RETENCIONIVA").NumeroCorrlativo
                    txtISLR.Text = _listaCorrelativo.Find(Function(a) a.NombreCorrlativo = "RETENCIONISLR").NumeroCorrlativo
                    MessageBox.Show("Información guardada con exito", "Guardar información", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Guardar información", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub MenuAceptarCancelar1_MenuCancelar(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuCancelar
        Try
            ' Only the text boxes are cleared; Editable flags and any NuevoNumeroCorrlativo
            ' already assigned stay on the list entries.
            Limpiarcampos()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub MenuAceptarCancelar1_MenuSalir(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuSalir
        Me.Close()
    End Sub

    Private Sub frmCorrelativo_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        ' Every key pressed on the form is passed to the menu control as its key code.
        Me.MenuAceptarCancelar1.TeclaPresionada(e.KeyCode)
    End Sub
End Class
