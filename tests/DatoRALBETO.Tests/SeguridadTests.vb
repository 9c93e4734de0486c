' Exercises login, permissions, roles, parameters, correlatives and version data against the
' database through the controllers. CrearUsuario gives each test its own user with a random
' suffix, so reruns never clash on login. Permissions are checked through the shared
' ObjetosControlados, so a test clears it before loading a user's permissions. Tests that change
' seeded rows (a group's access, a parameter value) undo the change in a Finally block, so the
' others still find the data as loaded.
Imports EntidadNegocio.General
Imports EntidadNegocio.RALBETO
Imports LogicaNegocio.RALBETO
Imports Xunit

''' <summary>
''' Login and security data through 010's controllers, down to the procedures of db/ on the
''' SQL Server stand-in. One class, because the permissions live in the shared ObjetosControlados.
''' </summary>
Public Class SeguridadTests

    ''' <summary>
    ''' The key joins an assembly file name with the form's full type name; it is upper-cased before
    ''' VerificarPermiso.
    ''' </summary>
    Private Const ClaveFormulario As String = "Presentacion.MMS.dllPresentacion.MMS.frmAlmacen"

    ''' <summary>
    ''' Creates a user as frmUsuario does (password through Encriptacion) and returns its code.
    ''' </summary>
    Private Shared Function CrearUsuario(ByVal clave As String, ByVal estatus As EnumEstatus.Registro) As Usuario
        Dim ctrl As New CtrlUsuario
        ' Ten upper-case hex characters of a GUID, reused for login, name and CedulaRif, so each
        ' call makes distinct values.
        Dim sufijo As String = Guid.NewGuid().ToString("N").Substring(0, 10).ToUpper
        ctrl.UsuarioActivo = New Usuario With {.Login = "U" & sufijo, .Nombre = "PRUEBA " & sufijo,
            .Password = New Encriptacion().Encrypt(clave), .Status = estatus, .CedulaRif = sufijo, .Email = ""}
        ' Actualizar reports only success, not the new code, so the code is looked up by login
        ' next; a nonzero result proves the row was written.
        Assert.True(ctrl.Actualizar())
        ctrl.UsuarioActivo.Codigo = ctrl.ObtenerIdUsuarioPorLogin(ctrl.UsuarioActivo.Login)
        Assert.NotEqual(0, ctrl.UsuarioActivo.Codigo)
        Return ctrl.UsuarioActivo
    End Function

    <Fact>
    Public Sub Autenticar_PrimerUsuario_CargaSusPermisos()
        Dim autenticacion As New CtrlAutenticacion

        ' The account loaded from db/; it is typed lower-case but read back as ADMIN.
        Assert.True(autenticacion.Autenticar("admin", "admin123"))
        Dim usuario As Usuario = autenticacion.UsuarioAutenticado
        Assert.Equal("ADMIN", usuario.Login)
        Assert.Equal(EnumEstatus.Registro.Activo, usuario.Status)

        ' Without clearing, permissions left by another test could make the checks below pass or
        ' fail.
        ObjetosControlados.BorrarObjetoControlado()
        Assert.True(New CtrlAcceso().CargarPermisos(usuario.Codigo))
        ' VerificarPermiso gives 1 for a granted access and 0 otherwise, as the unknown form below
        ' shows.
        Assert.Equal(1, ObjetosControlados.VerificarPermiso(ClaveFormulario.ToUpper, TipoAcceso.Lectura))
        Assert.Equal(1, ObjetosControlados.VerificarPermiso(ClaveFormulario.ToUpper, TipoAcceso.Ejecutar))
        Assert.Equal(0, ObjetosControlados.VerificarPermiso("PRESENTACION.MMS.DLLPRESENTACION.MMS.FRMNOEXISTE", TipoAcceso.Lectura))
        Assert.True(New CtrlUsuario().EsUsuarioAdministrador(usuario.Codigo))
    End Sub

    <Fact>
    Public Sub Autenticar_RechazaClaveErradaYLoginDesconocido()
        Dim autenticacion As New CtrlAutenticacion

        Assert.False(autenticacion.Autenticar("admin", "admin124"))
        Assert.False(autenticacion.Autenticar("NOEXISTE", "admin123"))
        ' A failed attempt leaves no authenticated user on the controller.
        Assert.Null(autenticacion.UsuarioAutenticado)
    End Sub

    <Fact>
    Public Sub Autenticar_UsuarioCreadoEntraConSuClave_EInactivoQuedaMarcado()
        Dim activo As Usuario = CrearUsuario("clave1234", EnumEstatus.Registro.Activo)
        ' Same password for both, so only the status differs between the two logins.
        Dim inactivo As Usuario = CrearUsuario("clave1234", EnumEstatus.Registro.Inactivo)
        Dim autenticacion As New CtrlAutenticacion

        ' The login is stored upper-cased and found whatever the case typed.
        Assert.True(autenticacion.Autenticar(activo.Login.ToLower, "clave1234"))
        Assert.Equal(activo.Codigo, autenticacion.UsuarioAutenticado.Codigo)
        Assert.Equal(EnumEstatus.Registro.Activo, autenticacion.UsuarioAutenticado.Status)
        ' A new user belongs to no group, so it is not an administrator.
        Assert.False(New CtrlUsuario().EsUsuarioAdministrador(activo.Codigo))

        ' frmLogin refuses a user whose Status is 0 after a right password.
        Assert.True(autenticacion.Autenticar(inactivo.Login, "clave1234"))
        ' Authentication itself succeeds; only the Status it returns tells the caller to refuse.
        Assert.Equal(EnumEstatus.Registro.Inactivo, autenticacion.UsuarioAutenticado.Status)
    End Sub

    <Fact>
    Public Sub Roles_GuardanYLeenUsuariosYAccesos()
        Dim usuario As Usuario = CrearUsuario("clave1234", EnumEstatus.Registro.Activo)
        Dim grupo As New CtrlGrupo
        ' Single fails the test if the seeded CERRARCAJA role of class OPE is missing or repeated.
        grupo.GrupoActivo = grupo.ObtenerRolesPorClaseRol("OPE").Single(Function(g) g.NombreGrupo = "CERRARCAJA")
        Dim acceso As ObjetoControlado = New CtrlAcceso().ObtenerAccesosObj(0).First(Function(a) a.Objeto = "frmUsuario")
        Dim clave As String = "Presentacion.RALBETO.dllPresentacion.RALBETO.frmUsuario"
        Dim ctrlAcceso As New CtrlAcceso
        Dim autenticacion As New CtrlAutenticacion

        ' Baseline: before joining the group the new user has no execute right on frmUsuario.
        Assert.False(ctrlAcceso.Permite(usuario.Codigo, clave, TipoAcceso.Ejecutar))
        Assert.True(grupo.ActualizarGrupoUsuarios(grupo.GrupoActivo.IdGrupo, usuario.Codigo, True))
        ' This link grants frmUsuario to a seeded group; the Finally block removes it even when an
        ' assertion fails.
        Assert.True(grupo.ActualizarGrupoAccesos(grupo.GrupoActivo.IdGrupo, acceso.IdAcceso, True))
        Try
            Assert.Contains(grupo.ObtenerUsuariosGrupo(), Function(u) u.Codigo = usuario.Codigo)
            Assert.Contains(grupo.ObtenerAccesosGrupo(), Function(a) a.IdAcceso = acceso.IdAcceso)
            Assert.True(New ctrlRolUsuario().ObtenerRoles(usuario.Codigo).Single(Function(r) r.IdGrupo = grupo.GrupoActivo.IdGrupo).Acceso)
            Assert.True(autenticacion.ValidarGrupoUsuario(usuario.Codigo, "CERRARCAJA"))
            Assert.True(ctrlAcceso.Permite(usuario.Codigo, clave, TipoAcceso.Ejecutar))
            ' The granted access gives Ejecutar but not Lectura, so Permite checks the access
            ' type, not just the link.
            Assert.False(ctrlAcceso.Permite(usuario.Codigo, clave, TipoAcceso.Lectura))

            ' With the access still linked, removing only the membership turns off the role flag,
            ' the group check and the permission, so Permite depends on membership.
            Assert.True(grupo.ActualizarGrupoUsuarios(grupo.GrupoActivo.IdGrupo, usuario.Codigo, False))
            Assert.DoesNotContain(grupo.ObtenerUsuariosGrupo(), Function(u) u.Codigo = usuario.Codigo)
            Assert.False(New ctrlRolUsuario().ObtenerRoles(usuario.Codigo).Single(Function(r) r.IdGrupo = grupo.GrupoActivo.IdGrupo).Acceso)
            Assert.False(autenticacion.ValidarGrupoUsuario(usuario.Codigo, "CERRARCAJA"))
            Assert.False(ctrlAcceso.Permite(usuario.Codigo, clave, TipoAcceso.Ejecutar))
        Finally
            ' Its result is not asserted here so a cleanup failure cannot hide the original one;
            ' the check follows the block.
            grupo.ActualizarGrupoAccesos(grupo.GrupoActivo.IdGrupo, acceso.IdAcceso, False)
        End Try
        Assert.DoesNotContain(grupo.ObtenerAccesosGrupo(), Function(a) a.IdAcceso = acceso.IdAcceso)
    End Sub

    <Fact>
    Public Sub Parametros_LeenLoGuardado()
        Dim ctrl As New ctrlParametro
        ' An empty group returns every parameter; the same row is then found under GENERAL and not
        ' under PUNTOVENTA.
        Dim ruta As Parametro = ctrl.ObtenerParametros("").Single(Function(p) p.Codigo = "RUTA_DOCUMENTO_PDF")
        Dim original As String = ruta.Valor
        Try
            ' The ampersand and angle brackets check that such characters come back unchanged.
            ruta.Valor = "Documentos & <PDF>"
            Assert.True(ctrl.ActualizarParametro(New List(Of Parametro) From {ruta}))
            Assert.Equal("Documentos & <PDF>", ctrl.ObtenerParametros("GENERAL").Single(Function(p) p.Codigo = "RUTA_DOCUMENTO_PDF").Valor)
            Assert.DoesNotContain(ctrl.ObtenerParametros("PUNTOVENTA"), Function(p) p.Codigo = "RUTA_DOCUMENTO_PDF")
        Finally
            ruta.Valor = original
            ' Restores the seeded path for other tests.
            ctrl.ActualizarParametro(New List(Of Parametro) From {ruta})
        End Try
    End Sub

    <Fact>
    Public Sub Parametros_LeidosEnCadaPantalla_NoAgotanLasConexiones()
        ' The start and many screens read the parameters; more reads than the pool's 100
        ' connections must each give their connection back.
        Dim ctrl As New ctrlParametro
        ' Twice the default pool limit of 100: a read that kept its connection open would exhaust
        ' the pool and time out well before the loop ends.
        For i As Integer = 1 To 200
            Assert.NotEmpty(ctrl.ObtenerParametros(""))
        Next
    End Sub

    <Fact>
    Public Sub Correlativos_LeenElNumeroGuardado()
        Dim ctrl As New CtrlCorrelativo
        Dim islr As Correlativo = ctrl.ObtenerCorrelativos().Single(Function(c) c.NombreCorrlativo = "RETENCIONISLR")
        Dim iva As Correlativo = ctrl.ObtenerCorrelativos().Single(Function(c) c.NombreCorrlativo = "RETENCIONIVA")
        ' The new number goes in NuevoNumeroCorrlativo; for a stored 120 the read-back
        ' NumeroCorrlativo must be 127.
        islr.NuevoNumeroCorrlativo = islr.NumeroCorrlativo + 7

        Assert.True(ctrl.ActualizarCorrelativo(New List(Of Correlativo) From {islr}))
        Dim leidos As List(Of Correlativo) = ctrl.ObtenerCorrelativos()
        Assert.Equal(islr.NumeroCorrlativo + 7, leidos.Single(Function(c) c.NombreCorrlativo = "RETENCIONISLR").NumeroCorrlativo)
        ' RETENCIONIVA was not in the list, so it keeps its number.
        Assert.Equal(iva.NumeroCorrlativo, leidos.Single(Function(c) c.NombreCorrlativo = "RETENCIONIVA").NumeroCorrlativo)
    End Sub

    <Fact>
    Public Sub ControlVersion_NoEsMandatoria()
        ' Exactly one installed version row is expected.
        Dim version As Aplicacion = Assert.Single(New CtrlControlVersion().ConsultarVersionInstalada())

        Assert.False(version.Mandatoria)
        Assert.False(String.IsNullOrEmpty(version.VersionAppDisponible))
    End Sub

End Class
