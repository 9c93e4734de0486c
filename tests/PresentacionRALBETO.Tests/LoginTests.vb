''' <summary>
''' frmLogin as the main window shows it: a right login starts the session (the user in
''' EntidadNegocio.CMS.Configuracion and the permissions loaded); an empty login, a wrong password
''' and an inactive user are refused with a message on the form, which stays open.
''' </summary>
Public Class LoginTests

    ''' <summary>
    ''' Types the login and password, presses Entrar and returns whether the session started; a
    ''' refused login leaves the form open with its message in rechazo.
    ''' </summary>
    Friend Shared Function Entrar(ByVal login As String, ByVal clave As String, ByRef rechazo As String) As Boolean
        Dim f As New frmLogin
        Dim inicio As Boolean = False
        Dim mensaje As String = Nothing
        AddHandler f.InciarSesion, Sub() inicio = True
        MostrarDialogo(f, Sub()
                              Control(Of TextBox)(f, "txtLogin").Text = login
                              Control(Of TextBox)(f, "txtPassword").Text = clave
                              Control(Of Button)(f, "btnAceptar").PerformClick()
                              If Not f.IsDisposed Then
                                  mensaje = Control(Of Label)(f, "lblMensaje").Text
                                  f.Close()
                              End If
                          End Sub)
        rechazo = mensaje
        Return inicio
    End Function

    <Fact>
    Public Sub Login_PrimerUsuario_IniciaLaSesionConSusPermisos()
        EntidadNegocio.CMS.Configuracion.Usuario = Nothing
        ObjetosControlados.BorrarObjetoControlado()
        Dim rechazo As String = Nothing

        Assert.True(Entrar("ADMIN", "admin123", rechazo))

        Assert.Equal("ADMIN", EntidadNegocio.CMS.Configuracion.Usuario.Login)
        Assert.NotEqual(0, EntidadNegocio.CMS.Configuracion.Usuario.Codigo)
        Assert.Equal(1, ObjetosControlados.VerificarPermiso("Presentacion.RALBETO.dllPresentacion.RALBETO.frmUsuario".ToUpper, TipoAcceso.Habilitado))
    End Sub

    ''' <summary>
    ''' The tray icon shown when the server has another version: agreeing to update runs the install
    ''' in the background, and the program is asked to exit only once it has finished. The exit is
    ''' refused here, so the test goes on.
    ''' </summary>
    <Fact>
    Public Sub IconoDeActualizacion_SaleSoloAlTerminarLaInstalacion()
        Dim terminadaAlSalir As Boolean? = Nothing
        Using v As New Ventanas
            Dim f As New frmLogin
            AddHandler f.FormClosing, Sub(s, e)
                                          If e.CloseReason <> CloseReason.ApplicationExitCall Then Return
                                          If terminadaAlSalir Is Nothing Then terminadaAlSalir = v.Mostro("Proceso culminado")
                                          e.Cancel = True
                                      End Sub
            MostrarDialogo(f, Sub()
                                  f.GetType().GetMethod("NotifyIcon1_Click", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).
                                      Invoke(f, New Object() {Nothing, EventArgs.Empty})
                                  Dim limite As Date = Now.AddSeconds(10)
                                  While terminadaAlSalir Is Nothing AndAlso Now < limite
                                      Application.DoEvents()
                                      Threading.Thread.Sleep(50)
                                  End While
                                  f.Close()
                              End Sub)
            Assert.True(v.Mostro("Desea actualizar la ultima version"))
        End Using
        Assert.True(terminadaAlSalir)
    End Sub

    <Fact>
    Public Sub Login_SinUsuario_PideElUsuario()
        Dim rechazo As String = Nothing
        Assert.False(Entrar("", "admin123", rechazo))
        Assert.Equal("Ingrese el Usuario.!", rechazo)
    End Sub

    <Fact>
    Public Sub Login_ClaveErrada_SeRechaza()
        Dim rechazo As String = Nothing
        Assert.False(Entrar("ADMIN", "otraclave", rechazo))
        Assert.Equal("Autenticación Incorrecta.!", rechazo)
    End Sub

    <Fact>
    Public Sub Login_UsuarioInactivo_SeRechaza()
        Dim inactivo As Usuario = CrearUsuario("clave12345", EnumEstatus.Registro.Inactivo)
        Dim rechazo As String = Nothing
        Assert.False(Entrar(inactivo.Login, "clave12345", rechazo))
        Assert.Equal("Usuario Inactivo.!", rechazo)
    End Sub

End Class
