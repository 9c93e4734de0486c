Imports EntidadNegocio.General
Imports EntidadNegocio.RALBETO
Imports LogicaNegocio.RALBETO

''' <summary>
''' Sets a new password for the user frmUsuario hands in. The password is stored encrypted, as
''' frmUsuario stores it, and the dialog closes with OK once it is saved.
''' </summary>
Public Class frmResetPassword
    Private _usuario As Usuario
    Private _encriptacion As New Encriptacion

    Public Sub New(ByVal usuario As Usuario)
        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        _usuario = usuario
        txtLogin.Text = usuario.Login
    End Sub

    ''' <summary>
    ''' The same rule frmUsuario applies: at least 8 characters, typed twice alike.
    ''' </summary>
    Private Function DatosCorrectos() As Boolean
        If txtPassword.Text.Trim.Length < 8 Then
            MessageBox.Show("Campo incompleto: Contraseña, ingresar como minimo 8 caracteres.", "Reset Password", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtPassword.Focus()
            Return False
        ElseIf txtPassword.Text <> txtConfirmar.Text Then
            MessageBox.Show("La contraseña y su confirmación no coinciden.", "Reset Password", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtConfirmar.Focus()
            Return False
        End If
        Return True
    End Function

    Private Sub btnAceptar_Click(sender As Object, e As EventArgs) Handles btnAceptar.Click
        Try
            If Not DatosCorrectos() Then Exit Sub
            _usuario.Password = _encriptacion.Encrypt(txtPassword.Text.Trim())
            Dim _ctrlUsuario As New CtrlUsuario
            If _ctrlUsuario.SetNuevoPasswordEncriptado(_usuario) Then
                Me.DialogResult = DialogResult.OK
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btnCancelar_Click(sender As Object, e As EventArgs) Handles btnCancelar.Click
        Me.DialogResult = DialogResult.Cancel
    End Sub

End Class
