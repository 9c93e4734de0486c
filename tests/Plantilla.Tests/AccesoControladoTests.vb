''' <summary>
''' frmAccesoControlado as frmCuadreCaja2 opens it for "CERRARCAJA": the login goes through 010's
''' CtrlAutenticacion, and only a member of the group is authorised.
''' </summary>
Public Class AccesoControladoTests

    Private Const Grupo As String = "CERRARCAJA"

    Public Sub New()
        IniciarSesion()
    End Sub

    ''' <summary>
    ''' Opens the dialog as the callers do, types the login and password and accepts with F10;
    ''' revisar sees a dialog that stays open and then closes it.
    ''' </summary>
    Private Function Autorizar(ByVal login As String, ByVal clave As String, Optional ByVal revisar As Action(Of frmAccesoControlado) = Nothing) As frmAccesoControlado
        Dim f As New frmAccesoControlado(Grupo, "", "")
        MostrarDialogo(f,
            Sub()
                Control(Of TextBox)(f, "txtLogin").Text = login
                Control(Of TextBox)(f, "txtPassword").Text = clave
                Control(Of MenuAceptarCancelar)(f, "MenuAceptarCancelar1").TeclaPresionada(Keys.F10)
                If revisar IsNot Nothing Then
                    Assert.True(f.Visible)
                    revisar(f)
                    f.Close()
                Else
                    Assert.False(f.Visible, Control(Of Label)(f, "lblMensaje").Text)
                End If
            End Sub)
        Return f
    End Function

    <Fact>
    Public Sub AccesoControlado_AutorizaAlSupervisor_YRechazaClaveErrada()
        Dim supervisor As Usuario = CrearUsuario("SUPERVISOR", "clave1234")
        Dim grupos As New CtrlGrupo
        grupos.GrupoActivo = grupos.ObtenerRolesPorClaseRol("OPE").Single(Function(g) g.NombreGrupo = Grupo)
        Assert.True(grupos.ActualizarGrupoUsuarios(grupos.GrupoActivo.IdGrupo, supervisor.Codigo, True))

        Dim permitido As frmAccesoControlado = Autorizar(supervisor.Login, "clave1234")
        Assert.True(permitido.AccionAutorizada)
        Assert.False(permitido.AccionSalir)

        ' A wrong password leaves the dialog open with its message, and nothing authorised.
        Dim rechazado As frmAccesoControlado = Autorizar(supervisor.Login, "clave9999",
            Sub(f)
                Assert.Equal("Autenticación Incorrecta.!", Control(Of Label)(f, "lblMensaje").Text)
            End Sub)
        Assert.False(rechazado.AccionAutorizada)
        Assert.False(rechazado.AccionSalir)
    End Sub

    <Fact>
    Public Sub AccesoControlado_UsuarioFueraDelGrupo_NoQuedaAutorizado()
        Dim cajero As Usuario = CrearUsuario("CAJERO", "clave1234")

        ' The login was right, so the dialog ends by itself, but without authorisation and without
        ' Salir: the caller shows "Usuario no autorizado".
        Dim f As frmAccesoControlado = Autorizar(cajero.Login, "clave1234")

        Assert.False(f.AccionAutorizada)
        Assert.False(f.AccionSalir)
    End Sub

End Class
