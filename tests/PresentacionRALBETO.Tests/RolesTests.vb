' Drives the security forms for roles, users and accesses, checking each result through the
' controllers rather than through the grids alone. Users are made fresh with CrearUsuario, and
' roles are referred to by their seeded ids 2 and 3. DesdeElRol opens frmRol on a role, hands
' frmAsociacion to a caller's action and returns the recorded messages. Tests that change role 2's
' accesses remove them again or call IniciarSesion, because permissions are kept in
' ObjetosControlados across tests.
Imports Presentacion.Plantilla

''' <summary>
''' Roles and accesses from the security screens: frmRolUsuario ticks a user's roles;
''' frmAsociacion, opened on a user or from frmRol on a role, links roles to users and accesses to
''' roles and saves them on Aceptar; frmAccesos adds and deletes the accesses of a controlled form.
''' The seeded roles are ADMINISTRADOR (1), CERRARCAJA (2) and ENVIAROCDESDEOTRABASEDEDATOS (3).
''' </summary>
Public Class RolesTests

    ''' <summary>
    ''' The permission key is the assembly name followed by the reflection name, and it is
    ''' upper-cased before lookup.
    ''' </summary>
    Private Const ClaveCorrelativo As String = "Presentacion.RALBETO.dllPresentacion.RALBETO.frmCorrelativo"

    Public Sub New()
        IniciarSesion()
    End Sub

    ''' <summary>
    ''' Selects, in a grid of entities, the rows whose item passes the test, as a click does.
    ''' </summary>
    Private Shared Sub Seleccionar(Of T)(ByVal grid As DataGridView, ByVal cual As Func(Of T, Boolean))
        grid.ClearSelection()
        Dim filas = grid.Rows.Cast(Of DataGridViewRow)().Where(Function(r) cual(CType(r.DataBoundItem, T))).ToList()
        ' Fails at once when no row matches, instead of leaving the form with nothing selected.
        Assert.NotEmpty(filas)
        ' Setting the current cell changes the selection, so it is done first. The selection is
        ' then cleared so only the matching rows end up selected.
        grid.CurrentCell = filas(0).Cells(0)
        grid.ClearSelection()
        For Each fila As DataGridViewRow In filas
            fila.Selected = True
        Next
    End Sub

    ''' <summary>
    ''' The id of the access the seed gives a controlled form.
    ''' </summary>
    Private Shared Function AccesoDe(ByVal nombreFormulario As String) As ObjetoControlado
        ' First throws if the list returned for 0 has no access for that form name.
        Return New CtrlAcceso().ObtenerAccesosObj(0).First(Function(a) a.Objeto = nombreFormulario)
    End Function

    ''' <summary>
    ''' Opens frmRol, chooses the role and opens frmAsociacion with the given button; accion drives
    ''' frmAsociacion.
    ''' </summary>
    Private Shared Function DesdeElRol(ByVal idGrupo As Integer, ByVal boton As String, ByVal accion As Action(Of frmAsociacion)) As List(Of String)
        Using v As New Ventanas
            Dim f As New frmRol
            Usar(f, Sub()
                        Seleccionar(Of Grupo)(Control(Of DataGridView)(f, "dgRoles"), Function(g) g.IdGrupo = idGrupo)
                        ' RolActivo is checked so that the button below acts on the chosen role
                        ' and not on whichever row was current before.
                        Assert.Equal(idGrupo, f.RolActivo.IdGrupo)
                        ' The handler has to be in place before the button opens frmAsociacion.
                        v.Al(Of frmAsociacion)(accion)
                        Control(Of Button)(f, boton).PerformClick()
                    End Sub)
            v.Verificar()
            ' The messages are returned so callers can inspect them after the dialog has closed.
            Return v.Mensajes
        End Using
    End Function

    <Fact>
    Public Sub RolUsuario_MarcarUnRolYGuardar_DaElRolAlUsuario()
        Dim usuario As Usuario = CrearUsuario("clave12345")
        Using v As New Ventanas
            Dim f As New frmRolUsuario(usuario.Codigo)
            Usar(f, Sub()
                        Dim grid As DataGridView = Control(Of DataGridView)(f, "dgRolUsuario")
                        ' Column2 holds the role name in this grid.
                        Dim fila As Integer = grid.Rows.Cast(Of DataGridViewRow)().Single(Function(r) CStr(r.Cells("Column2").Value) = "CERRARCAJA").Index
                        Editar(grid, fila, "ColChk", True)
                        Control(Of MenuGuardarCancelar)(f, "MenuGuardarCancelar1").mstpItemGuardar.PerformClick()
                    End Sub)
            Assert.True(v.Mostro("Información guardada con exito"))
        End Using
        ' A new user ending with only CERRARCAJA shows that the save added exactly the ticked
        ' role.
        Assert.Equal(New List(Of String) From {"CERRARCAJA"}, RolesDe(usuario.Codigo))
    End Sub

    <Fact>
    Public Sub Asociacion_RolesDeUnUsuario_MuestraLosSuyosYAgregaOtro()
        Dim usuario As Usuario = CrearUsuario("clave12345")
        ' Role 2, CERRARCAJA, is given directly so the form has one related row to show.
        Assert.True(New CtrlGrupo().ActualizarGrupoUsuarios(2, usuario.Codigo, True))
        Using v As New Ventanas
            Dim f As New frmAsociacion(usuario, Asociacion.GrupoUsuario)
            ' The dialog result is captured, and the test expects Aceptar to close it with Yes.
            Dim resultado As DialogResult = MostrarDialogo(f,
                Sub()
                    Dim asociados = Control(Of DataGridView)(f, "dgObjetosRelacionados").Rows.Cast(Of DataGridViewRow)().
                        Select(Function(r) CType(r.DataBoundItem, Grupo).NombreGrupo).ToList()
                    Assert.Equal(New List(Of String) From {"CERRARCAJA"}, asociados)
                    Seleccionar(Of Grupo)(Control(Of DataGridView)(f, "dgObjetosDisponibles"), Function(g) g.IdGrupo = 3)
                    Control(Of Button)(f, "btnAgregar").PerformClick()
                    Control(Of Button)(f, "btnAceptar").PerformClick()
                End Sub)
            Assert.Equal(DialogResult.Yes, resultado)
        End Using
        ' Sorted, so the check does not depend on the order in which RolesDe returns roles.
        Assert.Equal(New List(Of String) From {"CERRARCAJA", "ENVIAROCDESDEOTRABASEDEDATOS"}, RolesDe(usuario.Codigo).OrderBy(Function(r) r).ToList())
    End Sub

    <Fact>
    Public Sub Rol_UsuariosDelRol_AgregaUnUsuarioAlRol()
        Dim usuario As Usuario = CrearUsuario("clave12345")
        DesdeElRol(3, "btnUsuarios",
            Sub(a)
                Seleccionar(Of Usuario)(Control(Of DataGridView)(a, "dgObjetosDisponibles"), Function(u) u.Login = usuario.Login)
                Control(Of Button)(a, "btnAgregar").PerformClick()
                Control(Of Button)(a, "btnAceptar").PerformClick()
            End Sub)
        Assert.Equal(New List(Of String) From {"ENVIAROCDESDEOTRABASEDEDATOS"}, RolesDe(usuario.Codigo))
    End Sub

    <Fact>
    Public Sub Rol_UsuariosDelRol_QuitarUnoDejaLosDemasListados()
        Dim quitado As Usuario = CrearUsuario("clave12345")
        Dim otro As Usuario = CrearUsuario("clave12345")
        For Each u As Usuario In {quitado, otro}
            Assert.True(New CtrlGrupo().ActualizarGrupoUsuarios(3, u.Codigo, True))
        Next
        Dim antes As Integer = 0
        Dim listados As List(Of Integer) = Nothing
        DesdeElRol(3, "btnUsuarios",
            Sub(a)
                Dim relacionados As DataGridView = Control(Of DataGridView)(a, "dgObjetosRelacionados")
                ' The related count is read before removing, so the check does not depend on how
                ' many users role 3 already had.
                antes = relacionados.Rows.Count
                Seleccionar(Of Usuario)(relacionados, Function(u) u.Codigo = quitado.Codigo)
                Control(Of Button)(a, "btnQuitar").PerformClick()
                ' The grid is read after Quitar but before Aceptar, to see what stays listed.
                listados = relacionados.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CType(r.DataBoundItem, Usuario).Codigo).ToList()
                Control(Of Button)(a, "btnAceptar").PerformClick()
            End Sub)
        Assert.Equal(antes - 1, listados.Count)
        Assert.Contains(otro.Codigo, listados)
        Assert.DoesNotContain(quitado.Codigo, listados)
        ' An empty RolesDe shows the removal was stored, while the other user keeps role 3.
        Assert.Empty(RolesDe(quitado.Codigo))
        Assert.Equal(New List(Of String) From {"ENVIAROCDESDEOTRABASEDEDATOS"}, RolesDe(otro.Codigo))
    End Sub

    <Fact>
    Public Sub Rol_AccesosDelRol_DaYQuitaElPermisoDeUnFormulario()
        Dim usuario As Usuario = CrearUsuario("clave12345")
        Assert.True(New CtrlGrupo().ActualizarGrupoUsuarios(2, usuario.Codigo, True))
        Dim acceso As ObjetoControlado = AccesoDe("frmCorrelativo")

        DesdeElRol(2, "btnAccesos",
            Sub(a)
                Seleccionar(Of ObjetoControlado)(Control(Of DataGridView)(a, "dgObjetosDisponibles"), Function(o) o.IdAcceso = acceso.IdAcceso)
                Control(Of Button)(a, "btnAgregar").PerformClick()
                Control(Of Button)(a, "btnAceptar").PerformClick()
            End Sub)
        ' Permissions are cleared and loaded again for the test user, so the check reflects role
        ' 2's new access.
        ObjetosControlados.BorrarObjetoControlado()
        Call New CtrlAcceso().CargarPermisos(usuario.Codigo)
        Assert.Equal(1, ObjetosControlados.VerificarPermiso(ClaveCorrelativo.ToUpper, TipoAcceso.Habilitado))

        DesdeElRol(2, "btnAccesos",
            Sub(a)
                Seleccionar(Of ObjetoControlado)(Control(Of DataGridView)(a, "dgObjetosRelacionados"), Function(o) o.IdAcceso = acceso.IdAcceso)
                Control(Of Button)(a, "btnQuitar").PerformClick()
                Control(Of Button)(a, "btnAceptar").PerformClick()
            End Sub)
        ' Setting GrupoActivo to role 2 decides whose accesses ObtenerAccesosGrupo returns.
        Dim grupo As New CtrlGrupo With {.GrupoActivo = New Grupo(2)}
        Assert.DoesNotContain(grupo.ObtenerAccesosGrupo(), Function(o) o.IdAcceso = acceso.IdAcceso)
        ' The session is started again because CargarPermisos above loaded the test user's
        ' permissions into the shared state.
        IniciarSesion()
    End Sub

    <Fact>
    Public Sub Rol_QuitarElUltimoAccesoDeLaLista()
        Dim grupo As New CtrlGrupo With {.GrupoActivo = New Grupo(2)}
        ' Two known accesses are given to role 2 so the list has a last row, whichever of them it
        ' turns out to be.
        Dim dados As Integer() = {AccesoDe("frmCorrelativo").IdAcceso, AccesoDe("frmParametro").IdAcceso}
        For Each id As Integer In dados
            Assert.True(grupo.ActualizarGrupoAccesos(2, id, True))
        Next
        Dim acceso As ObjetoControlado = Nothing
        Dim mensajes As List(Of String) = DesdeElRol(2, "btnAccesos",
            Sub(a)
                Dim relacionados As DataGridView = Control(Of DataGridView)(a, "dgObjetosRelacionados")
                ' The last related row is taken by position, since removing the last entry is the
                ' case under test.
                acceso = CType(relacionados.Rows(relacionados.Rows.Count - 1).DataBoundItem, ObjetoControlado)
                Seleccionar(Of ObjetoControlado)(relacionados, Function(o) o Is acceso)
                Control(Of Button)(a, "btnQuitar").PerformClick()
                Control(Of Button)(a, "btnAceptar").PerformClick()
            End Sub)

        ' No recorded message may contain Parameter while the last row is being removed.
        Assert.Empty(mensajes.Where(Function(m) m.Contains("Parameter")))
        ' Exactly the other access must remain, compared in the order of dados.
        Assert.Equal(dados.Where(Function(id) id <> acceso.IdAcceso), grupo.ObtenerAccesosGrupo().Select(Function(o) o.IdAcceso))
        For Each id As Integer In dados
            ' Both grants are taken back so role 2 ends as it began.
            grupo.ActualizarGrupoAccesos(2, id, False)
        Next
    End Sub

    <Fact>
    Public Sub Accesos_NuevoAccesoDeUnFormularioYSuBorrado()
        Dim formulario As ObjetoControlado = AccesoDe("frmParametro")
        ' Counted first, so the later checks are relative to what the form already had.
        Dim antes As Integer = New CtrlAcceso().ObtenerAccesosObj(formulario.IdObjeto).Count

        Using v As New Ventanas
            Dim f As New frmAccesos(formulario.IdObjeto)
            Usar(f, Sub()
                        Assert.Equal("frmParametro", Control(Of TextBox)(f, "txtObjeto").Text)
                        Control(Of Button)(f, "btnAgregar").PerformClick()
                        Dim grid As DataGridView = Control(Of DataGridView)(f, "dgAccesos")
                        ' The added row is the last one and only ColConsultar is ticked, so the
                        ' stored flags are expected as four False followed by True.
                        Editar(grid, grid.Rows.Count - 1, "ColConsultar", True)
                        Control(Of MenuGuardarCancelar)(f, "MenuGuardarCancelar1").mstpItemGuardar.PerformClick()
                    End Sub)
            Assert.True(v.Mostro("Información guardada con exito"))
        End Using
        Dim accesos As List(Of ObjetoControlado) = New CtrlAcceso().ObtenerAccesosObj(formulario.IdObjeto)
        Assert.Equal(antes + 1, accesos.Count)
        ' The highest IdAcceso is taken as the access just added.
        Dim nuevo As ObjetoControlado = accesos.OrderBy(Function(a) a.IdAcceso).Last()
        Assert.Equal(New Boolean() {False, False, False, False, True}, nuevo.ListaOperaciones.Select(Function(o) o.Permitir).ToArray())

        Using v As New Ventanas
            Dim f As New frmAccesos(formulario.IdObjeto)
            Usar(f, Sub()
                        Dim grid As DataGridView = Control(Of DataGridView)(f, "dgAccesos")
                        Dim fila As Integer = grid.Rows.Cast(Of DataGridViewRow)().Single(Function(r) CInt(r.Cells("ColIdAcceso").Value) = nuevo.IdAcceso).Index
                        ' Unticking ColActivo and saving removes the access from what
                        ' ObtenerAccesosObj returns, which brings the count back to its starting
                        ' value.
                        Editar(grid, fila, "ColActivo", False)
                        Control(Of MenuGuardarCancelar)(f, "MenuGuardarCancelar1").mstpItemGuardar.PerformClick()
                    End Sub)
        End Using
        Assert.Equal(antes, New CtrlAcceso().ObtenerAccesosObj(formulario.IdObjeto).Count)
    End Sub

End Class
