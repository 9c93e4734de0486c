' Drives frmUsuario through its own menu and its Opciones items, then checks the outcome twice: in
' the messages the form showed and by logging in afterwards with LoginTests.Entrar. Each test
' builds its data first, either a fresh login or a user from CrearUsuario. It then works the form
' with Usar inside a Ventanas scope, which hands each child window to a handler registered with Al
' and records messages for Mostro. Handlers are registered before the click that opens their
' window, so they are ready when it appears. Buscar is the shared first step for tests that act on
' an existing user.
Imports Presentacion.Plantilla

''' <summary>
''' frmUsuario as the main window opens it: a new user saved from the form logs in with its
''' password; a login already taken is refused; a user found with Buscar gets a new password
''' through frmResetPassword and the roles of another user through frmClonarRol.
''' </summary>
Public Class UsuarioTests

    ''' <summary>
    ''' xUnit builds a new instance for every Fact, so IniciarSesion runs before each test.
    ''' </summary>
    Public Sub New()
        IniciarSesion()
    End Sub

    Private Shared Function Menu(ByVal f As frmUsuario) As MenuMaestro
        Return Control(Of MenuMaestro)(f, "MenuMaestro")
    End Function

    Private Shared Function Opcion(ByVal f As frmUsuario, ByVal nombre As String) As ToolStripItem
        ' Items are looked up by their Name key; a name missing from the drop-down gives Nothing.
        Dim opciones As ToolStripMenuItem = CType(Control(Of MenuStrip)(f, "MenuOpciones").Items("OpcionesToolStripMenuItem"), ToolStripMenuItem)
        Return opciones.DropDownItems(nombre)
    End Function

    ''' <summary>
    ''' Fills a new user's record and saves it with the menu, as the user does.
    ''' </summary>
    Private Shared Sub CrearDesdeLaFicha(ByVal f As frmUsuario, ByVal login As String, ByVal clave As String)
        ' Nuevo is clicked first so the fields are filled on a blank new record rather than on
        ' whatever the form showed.
        Menu(f).mstpItemNuevo.PerformClick()
        ' Random.Next excludes its upper bound, so the cedula is an eight-digit number from
        ' 10000000 to 99999998.
        Control(Of TextBox)(f, "txtcedula").Text = CStr(New Random().Next(10000000, 99999999))
        Control(Of TextBox)(f, "txtNombre").Text = "NUEVO " & login
        Control(Of TextBox)(f, "txtLogin").Text = login
        Control(Of TextBox)(f, "txtPassword").Text = clave
        Menu(f).mstpItemGuardar.PerformClick()
    End Sub

    ''' <summary>
    ''' Finds the user with Buscar: frmCatalogo searches the login and the row is picked.
    ''' </summary>
    Private Shared Sub Buscar(ByVal f As frmUsuario, ByVal v As Ventanas, ByVal login As String)
        ' The catalogue handler must be registered before the Buscar click that opens frmCatalogo.
        v.Al(Of frmCatalogo)(Sub(c)
                                 Control(Of TextBox)(c, "txtBuscar").Text = login
                                 Tecla(Control(Of TextBox)(c, "txtBuscar"), Keys.Enter)
                                 Dim grid As DataGridView = Control(Of DataGridView)(c, "dgCatalogo")
                                 ' Row 0 is taken because a search on a unique login should leave
                                 ' that user as the first row; setting CurrentCell selects it
                                 ' before Aceptar.
                                 grid.CurrentCell = grid.Rows(0).Cells("nomusuario")
                                 Control(Of Button)(c, "btnAceptar").PerformClick()
                             End Sub)
        Menu(f).mstpItemBuscar.PerformClick()
        ' Confirms the pick reached the form, since the later steps act on whatever user the form
        ' shows.
        Assert.Equal(login, Control(Of TextBox)(f, "txtLogin").Text)
    End Sub

    <Fact>
    Public Sub Nuevo_GuardaUnUsuarioQueEntraConSuClave()
        ' The N prefix plus Unico makes the login new on every run, so the save is not refused as
        ' a duplicate.
        Dim login As String = "N" & Unico()
        Using v As New Ventanas
            Dim f As New frmUsuario
            Usar(f, Sub() CrearDesdeLaFicha(f, login, "clave12345"))
            v.Verificar()
            Assert.True(v.Mostro("Información guardada con exito"))
        End Using

        Dim rechazo As String = Nothing
        ' Logging in with the password typed into the form shows it was stored in a way the login
        ' accepts, not only that the save message appeared.
        Assert.True(LoginTests.Entrar(login, "clave12345", rechazo))
    End Sub

    <Fact>
    Public Sub Nuevo_ConUnLoginQueYaExiste_NoSeGuarda()
        Dim existente As Usuario = CrearUsuario("clave12345")
        Using v As New Ventanas
            Dim f As New frmUsuario
            ' Same login as an existing user but a different password, so the save must be
            ' refused.
            Usar(f, Sub() CrearDesdeLaFicha(f, existente.Login, "otraclave123"))
            Assert.True(v.Mostro("Login ya existe"))
            Assert.False(v.Mostro("Información guardada con exito"))
        End Using
        Dim rechazo As String = Nothing
        ' The second password failing shows the existing user's record was not overwritten.
        Assert.False(LoginTests.Entrar(existente.Login, "otraclave123", rechazo))
    End Sub

    <Fact>
    Public Sub ResetPassword_CambiaLaClaveDelUsuarioBuscado()
        Dim usuario As Usuario = CrearUsuario("clave12345")
        Using v As New Ventanas
            Dim f As New frmUsuario
            Usar(f, Sub()
                        Buscar(f, v, usuario.Login)
                        ' Registered before tsmPassword is clicked; the new password is ten
                        ' characters and typed the same in both boxes.
                        v.Al(Of frmResetPassword)(Sub(r)
                                                      Control(Of TextBox)(r, "txtPassword").Text = "nueva12345"
                                                      Control(Of TextBox)(r, "txtConfirmar").Text = "nueva12345"
                                                      Control(Of Button)(r, "btnAceptar").PerformClick()
                                                  End Sub)
                        Opcion(f, "tsmPassword").PerformClick()
                    End Sub)
            v.Verificar()
            Assert.True(v.Mostro("El password ha sido cambiado"))
        End Using

        Dim rechazo As String = Nothing
        Assert.True(LoginTests.Entrar(usuario.Login, "nueva12345", rechazo))
        ' The old password must stop working, so the change replaced the stored one.
        Assert.False(LoginTests.Entrar(usuario.Login, "clave12345", rechazo))
    End Sub

    <Fact>
    Public Sub ResetPassword_ClaveCortaOConfirmacionDistinta_NoCambiaNada()
        Dim usuario As Usuario = CrearUsuario("clave12345")
        Using v As New Ventanas
            ' Opens frmResetPassword for the user directly, without frmUsuario; the callback finds
            ' the dialog among the open forms because it is not handed in.
            Dim resultado As DialogResult = MostrarDialogo(New frmResetPassword(usuario),
                Sub()
                    Dim r As Form = Application.OpenForms.OfType(Of frmResetPassword)().Single()
                    ' corta has five characters, below the minimum of eight that the expected
                    ' message names.
                    Control(Of TextBox)(r, "txtPassword").Text = "corta"
                    Control(Of TextBox)(r, "txtConfirmar").Text = "corta"
                    Control(Of Button)(r, "btnAceptar").PerformClick()
                    ' The dialog stays open after a refused attempt, so the second case, two
                    ' different passwords of valid length, is tried on the same dialog.
                    Control(Of TextBox)(r, "txtPassword").Text = "nueva12345"
                    Control(Of TextBox)(r, "txtConfirmar").Text = "nueva54321"
                    Control(Of Button)(r, "btnAceptar").PerformClick()
                    Control(Of Button)(r, "btnCancelar").PerformClick()
                End Sub)
            ' Both refusals followed by Cancel must leave the dialog result Cancel and the
            ' original password still working.
            Assert.Equal(DialogResult.Cancel, resultado)
            Assert.True(v.Mostro("como minimo 8 caracteres"))
            Assert.True(v.Mostro("no coinciden"))
        End Using
        Dim rechazo As String = Nothing
        Assert.True(LoginTests.Entrar(usuario.Login, "clave12345", rechazo))
    End Sub

    <Fact>
    Public Sub Roles_SonLosDelUsuarioEnPantallaTrasUnaBusquedaCancelada()
        Dim usuario As Usuario = CrearUsuario("clave12345")
        ' The role is given directly through CtrlGrupo; the final assertion expects it to show as
        ' the single role CERRARCAJA.
        Assert.True(New CtrlGrupo().ActualizarGrupoUsuarios(2, usuario.Codigo, True))
        Dim roles As List(Of String) = Nothing
        Using v As New Ventanas
            Dim f As New frmUsuario
            Usar(f, Sub()
                        Buscar(f, v, usuario.Login)
                        ' The second search is cancelled, and the roles window must still belong
                        ' to the user found first.
                        v.Al(Of frmCatalogo)(Sub(c) Control(Of Button)(c, "btnCancelar").PerformClick())
                        Menu(f).mstpItemBuscar.PerformClick()
                        v.Al(Of frmRolUsuario)(Sub(r)
                                                   ' Keeps only the names of rows whose ColChk cell is
                                                   ' ticked, then closes the roles window so the test
                                                   ' can go on.
                                                   roles = Control(Of DataGridView)(r, "dgRolUsuario").Rows.Cast(Of DataGridViewRow)().
                                                       Where(Function(x) CBool(x.Cells("ColChk").Value)).Select(Function(x) CStr(x.Cells("Column2").Value)).ToList()
                                                   r.Close()
                                               End Sub)
                        Opcion(f, "tsmRoles").PerformClick()
                    End Sub)
            v.Verificar()
        End Using
        Assert.Equal(New List(Of String) From {"CERRARCAJA"}, roles)
    End Sub

    <Fact>
    Public Sub ClonarRoles_DaAlUsuarioLosRolesDelDonador()
        Dim receptor As Usuario = CrearUsuario("clave12345")
        Dim donador As Usuario = CrearUsuario("clave12345")
        Assert.True(New CtrlGrupo().ActualizarGrupoUsuarios(2, donador.Codigo, True))
        Using v As New Ventanas
            Dim f As New frmUsuario
            Usar(f, Sub()
                        Buscar(f, v, receptor.Login)
                        v.Al(Of frmClonarRol)(Sub(c)
                                                  ' Picking the donor by its code fills the grid with
                                                  ' the donor's roles; one row matches the single role
                                                  ' given above.
                                                  Control(Of ComboBox)(c, "cmbDonador").SelectedValue = donador.Codigo
                                                  Assert.Equal(1, Control(Of DataGridView)(c, "dgRoles").Rows.Count)
                                                  Control(Of Button)(c, "btnAceptar").PerformClick()
                                              End Sub)
                        Opcion(f, "tsmClonarRolesDe").PerformClick()
                    End Sub)
            v.Verificar()
            Assert.True(v.Mostro("Roles clonados con exito"))
        End Using

        ' The receiver must now hold exactly the donor's roles, which are the single CERRARCAJA.
        Assert.Equal(RolesDe(donador.Codigo), RolesDe(receptor.Codigo))
        Assert.Equal(New List(Of String) From {"CERRARCAJA"}, RolesDe(receptor.Codigo))
    End Sub

End Class
