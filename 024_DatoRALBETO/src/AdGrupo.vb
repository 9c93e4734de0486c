' Reads and writes groups (roles), and their links to users and to controlled accesses, through
' stored procedures, mapping result rows into Grupo, Usuario or ObjetoControlado entities. Each
' method adds named parameters to an AccesoDatos object and runs one procedure. It then either
' walks the returned IDataReader or, for the update methods, issues one non-query call per item.
' Actualizar stores the id reported by the database in IdReturn and copies it onto the group, so
' callers can read the id after a save. Every failure is logged through
' Utilidad.Excepcion.Excepcion and rethrown as an ApplicationException whose text starts with
' "ERROR EN: " and the method name.
Imports Dato.Conexion
Imports EntidadNegocio.RALBETO

Public Class AdGrupo

    ''' <summary>
    ''' Data-access object kept for the instance's lifetime and used by ObtenerAccesosGrupo,
    ''' ObtenerRolesPorUsuario, ObtenerIdGrupoPorNombre and ObtenerRolesPorClaseRol; the other
    ''' methods create their own AccesoDatos for each call.
    ''' </summary>
    Private ad As New AccesoDatos
    Private _idreturn As Integer
    ''' <summary>
    ''' Holds the IDRETURN value of the last Actualizar call that got a row back; it keeps its
    ''' previous value (0 on a new instance) when that procedure returns nothing.
    ''' </summary>
    Public Property IdReturn() As Integer
        Get
            Return Me._idreturn
        End Get

        Set(ByVal value As Integer)
            Me._idreturn = value
        End Set
    End Property

    ''' <summary>
    ''' Searches groups by passing valor and campo unchanged to USP_CONOBTENERGRUPO, with idUsuario
    ''' defaulting to 0. The list is created only when the first row arrives, so callers get
    ''' Nothing, not an empty list, when nothing matches.
    ''' </summary>
    Public Function ObtenerGrupos(ByVal valor As String, _
ByVal campo As String, Optional ByVal idUsuario As Integer = 0) As List(Of Grupo)

        Dim listaGrupos As List(Of Grupo) = Nothing
        Dim ado As New AccesoDatos
        Dim lector As IDataReader = Nothing

        Try
            ado.AgregarParametro("@VALORBUSCAR", valor)
            ado.AgregarParametro("@CAMPO", campo)
            ado.AgregarParametro("@IDUSUARIO", idUsuario)
            lector = ado.EjecutarProcedimiento("USP_CONOBTENERGRUPO")

            While lector.Read
                Dim grupo As Grupo = Nothing
                ' GetValue returns Object, so this relies on an implicit conversion to Integer; a
                ' non-numeric IDGRUPO fails here and surfaces as the ApplicationException below.
                Dim idG As Integer = lector.GetValue(lector.GetOrdinal("IDGRUPO"))

                grupo = New Grupo(idG)
                grupo.NombreGrupo = lector.GetString(lector.GetOrdinal("NOMGRUPO")).ToString
                grupo.ClaseGrupo.Codigo = lector.GetString(lector.GetOrdinal("CLASEGRUPO")).ToString

                ' Only the exact code "ACT" marks a group active; "DES" or any other text,
                ' including "act" in lower case, gives Activo = False. These are the same codes
                ' Actualizar writes.
                If lector.GetString(lector.GetOrdinal("ESTATUS")) = "ACT" Then
                    grupo.Activo = True
                Else
                    grupo.Activo = False
                End If
                grupo.ClaseGrupo.Codigo = lector.GetString(lector.GetOrdinal("CLASEGRUPO"))

                If listaGrupos Is Nothing Then
                    listaGrupos = New List(Of Grupo)
                End If

                listaGrupos.Add(grupo)
            End While
            lector.Close()

            Return listaGrupos

        Catch ex As Exception
            ' The original exception is logged under the qualified method name; the rethrown one
            ' keeps only its message text, appended directly after the method name.
            Dim excp As New Utilidad.Excepcion.Excepcion(Me.ToString & ".ObtenerGrupos")
            excp.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: " & "ObtenerGrupos" & ex.Message)
        Finally
            lector = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Saves a group through USP_ACTDATOGRUPO and returns the procedure's RESULTADO code,
    ''' overwriting grupo.IdGrupo with the id the procedure reports. The name is upper-cased before
    ''' sending, so "ventas" is stored as "VENTAS".
    ''' </summary>
    Public Function Actualizar(ByRef grupo As Grupo) As Byte

        Dim lector As IDataReader = Nothing
        Dim ado As New AccesoDatos
        Dim resultado As Byte
        Try

            ado.AgregarParametro("@IDGRUPO", grupo.IdGrupo.ToString)
            ado.AgregarParametro("@NOMGRUPO", grupo.NombreGrupo.ToUpper)
            ado.AgregarParametro("@CLASEGRUPO", grupo.ClaseGrupo.Codigo)
            ' Translates Activo into the ACT/DES codes that ObtenerGrupos reads back.
            If grupo.Activo = True Then
                ado.AgregarParametro("@ESTATUS", "ACT")
            Else
                ado.AgregarParametro("@ESTATUS", "DES")
            End If
            lector = ado.EjecutarProcedimiento("USP_ACTDATOGRUPO")
            ' Only the first row is read. RESULTADO is narrowed into a Byte, so a value outside
            ' 0–255 raises an overflow that the catch rethrows. With no row, the method returns 0.
            If lector.Read Then
                IdReturn = CInt(lector.GetValue(lector.GetOrdinal("IDRETURN")))
                resultado = CInt(lector.GetValue(lector.GetOrdinal("RESULTADO")))
            End If
            ' Runs even when no row came back; in that case the group receives whatever IdReturn
            ' held from an earlier call on this instance.
            grupo.IdGrupo = IdReturn
            lector.Close()
            lector.Dispose()

            Return resultado

        Catch ex As Exception
            Dim excp As New Utilidad.Excepcion.Excepcion(Me.ToString & ".Actualizar")
            excp.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: " & "Actualizar" & ex.Message)
        Finally
            lector = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Sets the membership of each listed user in group idgrupo with one USP_ACTGRUPOUSUARIO call
    ''' per user, where Pertenece decides whether the user belongs. An empty list makes no calls and
    ''' returns True, and the loop stops at the first failing call. Unlike the other methods, the
    ''' rethrown exception here carries no original message.
    ''' </summary>
    Public Function ActualizarGrupoUsuarios(ByRef ListaUsuarios As List(Of Usuario), _
ByVal idgrupo As Integer) As Boolean


        Dim ado As New AccesoDatos
        Try

            For Each datousuario As Usuario In ListaUsuarios

                ado.AgregarParametro("@IDUSUARIO", datousuario.Codigo)
                ado.AgregarParametro("@IDGRUPO", idgrupo)
                ado.AgregarParametro("@PERTENECE", datousuario.Pertenece)
                ado.EjecutarProcedimientoNonQuery("USP_ACTGRUPOUSUARIO")

            Next

            Return True

        Catch ex As Exception
            Dim excp As New Utilidad.Excepcion.Excepcion(Me.ToString & ".ActualizarGrupoUsuarios")
            excp.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: " & "ActualizarGrupoUsuarios ")
        End Try

    End Function

    ''' <summary>
    ''' Same per-item pattern as the list form of ActualizarGrupoUsuarios, but links accesses by
    ''' IdAcceso through USP_ACTGRUPOACCESO. It returns True or throws, never False.
    ''' </summary>
    Public Function ActualizarAccesosUsuarios(ByRef ListaAccesos As List(Of ObjetoControlado), _
    ByVal idgrupo As Integer) As Boolean
        Dim ado As New AccesoDatos
        Try

            For Each acceso As ObjetoControlado In ListaAccesos

                ado.AgregarParametro("@IDACCESO", acceso.IdAcceso)
                ado.AgregarParametro("@IDGRUPO", idgrupo)
                ado.AgregarParametro("@PERTENECE", acceso.Pertenece)
                ado.EjecutarProcedimientoNonQuery("USP_ACTGRUPOACCESO")

            Next

            Return True

        Catch ex As Exception
            Dim excp As New Utilidad.Excepcion.Excepcion(Me.ToString & ".ActualizarAccesosUsuarios")
            excp.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: " & "ActualizarAccesosUsuarios" & ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Returns the users of a group as a list that is never Nothing, possibly empty, with every
    ''' returned user flagged Pertenece = True.
    ''' </summary>
    Public Function ObtenerUsuariosGrupo(ByVal idgrupo As Integer) As List(Of Usuario)

        Dim ListaUsuarios As New List(Of Usuario)
        Dim lector As IDataReader = Nothing
        Dim ado As New AccesoDatos
        Dim adoUsua As New adUsuario
        Dim usuario As Usuario
        Dim adoPerfil As New AdPerfil
        Try

            ado.AgregarParametro("@IDGRUPO", idgrupo)
            lector = ado.EjecutarProcedimiento("USP_CONUSUARIOSGRUPO")

            While lector.Read
                usuario = New Usuario

                usuario.Codigo = lector.GetValue(lector.GetOrdinal("IDUSUARIO"))
                usuario.Login = lector.GetString(lector.GetOrdinal("NOMUSUARIO")).ToString
                usuario.Nombre = lector.GetString(lector.GetOrdinal("NOMBRE")).ToString
                usuario.Password = lector.GetString(lector.GetOrdinal("CLAVE")).ToString
                usuario.Pregunta = lector.GetString(lector.GetOrdinal("PREGUNTA")).ToString
                usuario.Respuesta = lector.GetString(lector.GetOrdinal("RESPUESTA")).ToString
                ' ESTATUS is converted with CBool: true maps to EnumEstatus.Registro.Activo and
                ' false to Desactivo, stored as the enum's Integer value. IIf evaluates both
                ' branches, which has no effect here because both are constants.
                usuario.Status = CType(IIf(CBool(lector.GetValue(lector.GetOrdinal("ESTATUS"))), EntidadNegocio.General.EnumEstatus.Registro.Activo, EntidadNegocio.General.EnumEstatus.Registro.Desactivo), Integer)
                usuario.CedulaRif = lector.GetString(lector.GetOrdinal("CEDULA")).ToString
                usuario.Email = lector.GetString(lector.GetOrdinal("EMAIL")).ToString
                usuario.Pertenece = True

                ' Issues one further query per user through AdPerfil and keeps only the first
                ' class of the returned list, so a user with several classes shows just the first.
                usuario.Clase = adoPerfil.ObtenerListaClaseUsuario(CInt(lector.GetValue(lector.GetOrdinal("IDUSUARIO"))))(0)

                If ListaUsuarios Is Nothing Then
                    ListaUsuarios = New List(Of Usuario)
                End If

                ListaUsuarios.Add(usuario)
            End While
            lector.Close()

            Return ListaUsuarios

        Catch ex As Exception
            Dim excp As New Utilidad.Excepcion.Excepcion(Me.ToString & ".ObtenerUsuariosGrupo")
            excp.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: " & "ObtenerUsuariosGrupo" & ex.Message)
        Finally
            lector = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Lists the forms the group can reach, each carrying its five operation flags. Uses the shared
    ''' ad object and returns an empty list when the group has no accesses.
    ''' </summary>
    Public Function ObtenerAccesosGrupo(ByVal idgrupo As Integer) As List(Of ObjetoControlado)

        Dim ListaAccesosGrupos As New List(Of ObjetoControlado)
        Dim lector As IDataReader = Nothing
        Try

            ad.AgregarParametro("@IDGRUPO", idgrupo)
            lector = ad.EjecutarProcedimiento("USP_CONACCESOSGRUPO")

            While lector.Read
                Dim formu As New ObjetoControlado
                formu.IdObjeto = lector.GetInt32(lector.GetOrdinal("IDFORMULARIO"))
                formu.IdAcceso = lector.GetInt32(lector.GetOrdinal("IDACCESO"))
                formu.Pertenece = True
                formu.Objeto = lector.GetString(lector.GetOrdinal("NOMFORMULARIO")).ToString
                formu.CodSistema = lector.GetString(lector.GetOrdinal("CODSIST"))


                ' Operations are added in the fixed order Ejecutar, Incluir, Modificar, Eliminar,
                ' Consultar, and any code that reads ListaOperaciones by position depends on it.
                ' Modificar takes its flag from the EDITAR column, and a NULL flag makes
                ' GetBoolean throw for the whole read.
                Dim operE As New OperacionControlada("Ejecutar", lector.GetBoolean(lector.GetOrdinal("EJECUTAR")), False)
                Dim operI As New OperacionControlada("Incluir", lector.GetBoolean(lector.GetOrdinal("INCLUIR")), False)
                Dim operM As New OperacionControlada("Modificar", lector.GetBoolean(lector.GetOrdinal("EDITAR")), False)
                Dim operD As New OperacionControlada("Eliminar", lector.GetBoolean(lector.GetOrdinal("ELIMINAR")), False)
                Dim operC As New OperacionControlada("Consultar", lector.GetBoolean(lector.GetOrdinal("CONSULTAR")), False)

                formu.ListaOperaciones.Add(operE)
                formu.ListaOperaciones.Add(operI)
                formu.ListaOperaciones.Add(operM)
                formu.ListaOperaciones.Add(operD)
                formu.ListaOperaciones.Add(operC)

                If ListaAccesosGrupos Is Nothing Then
                    ListaAccesosGrupos = New List(Of ObjetoControlado)
                End If

                ListaAccesosGrupos.Add(formu)
            End While
            lector.Close()

            Return ListaAccesosGrupos

        Catch ex As Exception
            Dim excp As New Utilidad.Excepcion.Excepcion(Me.ToString & ".ObtenerAccesosGrupo")
            excp.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: " & "ObtenerAccesosGrupo" & ex.Message)
        Finally
            lector = Nothing
        End Try

    End Function

    ''' <summary>
    ''' Returns the groups a user can use. Every kept group is flagged Activo and Pertenece,
    ''' regardless of any stored status. idUsuario is ByRef but is only read.
    ''' </summary>
    Public Function ObtenerRolesPorUsuario(ByRef idUsuario As Integer) As List(Of Grupo)

        Dim lector As IDataReader = Nothing
        Dim ListaRoles As New List(Of Grupo)
        Try
            ad.AgregarParametro("@IDUSUARIO", idUsuario)
            lector = ad.EjecutarProcedimiento("USP_CONROLESXUSUARIO")

            While lector.Read
                ' Rows whose BACCESO converts to False are skipped; for example, of three rows
                ' with BACCESO 1, 0, 1, only the first and third become groups.
                If Not CBool(lector.GetValue(lector.GetOrdinal("BACCESO"))) Then Continue While
                Dim grupo As New Grupo
                grupo.IdGrupo = lector.GetInt32(lector.GetOrdinal("IDGRUPO"))
                grupo.NombreGrupo = lector.GetString(lector.GetOrdinal("NOMGRUPO"))
                grupo.Activo = True
                grupo.Pertenece = True
                grupo.ClaseGrupo.Codigo = lector.GetString(lector.GetOrdinal("CLASEGRUPO"))
                ListaRoles.Add(grupo)
            End While
            lector.Close()

            Return ListaRoles

        Catch ex As Exception
            Dim excp As New Utilidad.Excepcion.Excepcion(Me.ToString & ".ObtenerRolesPorUsuario")
            excp.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: " & "ObtenerRolesPorUsuario" & ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Single-user form of ActualizarGrupoUsuarios: one USP_ACTGRUPOUSUARIO call with an explicit
    ''' pertenece flag, returning True or throwing.
    ''' </summary>
    Public Function ActualizarGrupoUsuarios(ByVal idgrupo As Integer, ByVal idUsuario As Integer, ByVal pertenece As Boolean) As Boolean

        Dim ado As New AccesoDatos

        Try

            ado.AgregarParametro("@IDUSUARIO", idUsuario)
            ado.AgregarParametro("@IDGRUPO", idgrupo)
            ado.AgregarParametro("@PERTENECE", pertenece)
            ado.EjecutarProcedimientoNonQuery("USP_ACTGRUPOUSUARIO")
            Return True

        Catch ex As Exception
            Dim excp As New Utilidad.Excepcion.Excepcion(Me.ToString & ".ActualizarGrupoUsuarios")
            excp.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: " & "ActualizarGrupoUsuarios" & ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Single-access counterpart of ActualizarAccesosUsuarios; idGrupo is ByRef but is only read.
    ''' </summary>
    Public Function ActualizarGrupoAccesos(ByRef idGrupo As Integer, ByVal idAcceso As Integer, ByVal pertenece As Boolean) As Boolean

        Dim ado As New AccesoDatos

        Try

            ado.AgregarParametro("@IDACCESO", idAcceso)
            ado.AgregarParametro("@IDGRUPO", idGrupo)
            ado.AgregarParametro("@PERTENECE", pertenece)
            ado.EjecutarProcedimientoNonQuery("USP_ACTGRUPOACCESO")
            Return True

        Catch ex As Exception
            Dim excp As New Utilidad.Excepcion.Excepcion(Me.ToString & ".ActualizarGrupoAccesos")
            excp.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: " & "ActualizarGrupoAccesos" & ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Looks up a group id by name through USP_CONIDGRUPO. It returns 0 when no row comes back and
    ''' uses only the first row if several are returned.
    ''' </summary>
    Public Function ObtenerIdGrupoPorNombre(ByVal nombreGrupo As String) As Integer

        Dim idGrupo As Integer
        Dim lector As IDataReader = Nothing

        Try
            ad.AgregarParametro("@NOMGRUPO", nombreGrupo)
            lector = ad.EjecutarProcedimiento("USP_CONIDGRUPO")
            If lector.Read Then
                idGrupo = lector.GetInt32(lector.GetOrdinal("ID"))
            End If
            lector.Close()
            Return idGrupo
        Catch ex As Exception
            Dim excp As New Utilidad.Excepcion.Excepcion(Me.ToString & ".ObtenerIdGrupoPorNombre")
            excp.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: " & "ObtenerIdGrupoPorNombre" & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Lists groups of class codClaseRol, with idUsuario defaulting to 0. All returned groups are
    ''' flagged Activo, but unlike ObtenerRolesPorUsuario, Pertenece is left at its default.
    ''' </summary>
    Public Function ObtenerRolesPorClaseRol(ByVal codClaseRol As String, Optional ByVal idUsuario As Integer = 0) As List(Of Grupo)

        Dim lector As IDataReader = Nothing
        Dim ListaRoles As New List(Of Grupo)
        Try
            With ad
                .AgregarParametro("@CLASEROL", codClaseRol)
                .AgregarParametro("@IDUSUARIO", idUsuario)
            End With
            lector = ad.EjecutarProcedimiento("USP_CONROLESXCLASE")

            While lector.Read
                Dim grupo As New Grupo
                grupo.IdGrupo = lector.GetInt32(lector.GetOrdinal("IDGRUPO"))
                grupo.NombreGrupo = lector.GetString(lector.GetOrdinal("NOMGRUPO"))
                grupo.Activo = True
                grupo.ClaseGrupo.Codigo = lector.GetString(lector.GetOrdinal("CLASEGRUPO"))
                ListaRoles.Add(grupo)
            End While
            lector.Close()
            Return ListaRoles

        Catch ex As Exception
            Dim excp As New Utilidad.Excepcion.Excepcion(Me.ToString & ".ObtenerRolesPorClaseRol")
            excp.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: " & "ObtenerRolesPorClaseRol" & ex.Message)
        End Try

    End Function

End Class
