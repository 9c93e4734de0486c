' Reads and updates which groups a user belongs to, using stored procedures run through
' AccesoDatos. ObtenerRoles turns each row returned for a user into a RolUsuario;
' ActualizarRolUsuarios makes one update call per RolUsuario in the list. Each method creates its
' own AccesoDatos rather than using the class-level field. Both log any failure through Excepcion
' and then throw ApplicationException carrying the original message.
Imports System.Data
Imports System.Data.SqlClient
Imports Dato.Conexion
Imports EntidadNegocio.RALBETO
Imports Utilidad.Excepcion

Public Class AdRolUsuario

    Dim ad As AccesoDatos = New AccesoDatos

    Public Function ObtenerRoles(ByVal idUsuario As Integer) As List(Of RolUsuario)
        Dim dr As IDataReader = Nothing
        Dim adGrupoUsuario As New AccesoDatos
        Dim listadoGrupoUsuario As New List(Of RolUsuario)
        Dim oRolUsuario As RolUsuario
        Try
            adGrupoUsuario.AgregarParametro("@IDUSUARIO", idUsuario, ParameterDirection.Input, 0)
            dr = adGrupoUsuario.EjecutarProcedimiento("USP_CONROLESXUSUARIO")

            ' An empty result gives an empty list, not Nothing.
            While dr.Read
                oRolUsuario = New RolUsuario
                oRolUsuario.IdGrupo = dr.GetInt32(dr.GetOrdinal("IDGRUPO"))
                oRolUsuario.NomGrupo = dr.GetString(dr.GetOrdinal("NOMGRUPO"))
                ' CBool converts whatever type the column holds; a null value fails the cast and
                ' goes to the Catch.
                oRolUsuario.Acceso = CBool(dr.GetValue(dr.GetOrdinal("BACCESO")))
                listadoGrupoUsuario.Add(oRolUsuario)
            End While
            Return listadoGrupoUsuario
        Catch ex As Exception
            Dim exnegocio As Excepcion = New Excepcion(Me.ToString & ".ObtenerListaRolUsuario")
            exnegocio.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerListaRolUsuario" & ex.Message)
        Finally
            ' Runs on both success and failure, so the reader is closed after the list is returned
            ' or the exception is thrown.
            If dr IsNot Nothing AndAlso Not dr.IsClosed Then dr.Close()
        End Try
    End Function

    Public Function ActualizarRolUsuarios(ByRef _listaRolUsuario As List(Of RolUsuario), ByVal IdUsuario As Integer) As Boolean
        Dim adGrupoUsuario As New AccesoDatos
        Try
            For Each oRolUsuario As RolUsuario In _listaRolUsuario
                adGrupoUsuario.AgregarParametro("@IDUSUARIO", IdUsuario, ParameterDirection.Input, 0)
                adGrupoUsuario.AgregarParametro("@IDGRUPO", oRolUsuario.IdGrupo, ParameterDirection.Input, 0)
                adGrupoUsuario.AgregarParametro("@ACCESO", oRolUsuario.Acceso, ParameterDirection.Input, 0)
                adGrupoUsuario.EjecutarProcedimientoNonQuery("USP_ACTGRUPOUSUARIO")
            Next
            ' True is returned only after every call has finished; failures throw instead of
            ' returning False.
            Return True
        Catch ex As Exception
            Dim exnegocio As Excepcion = New Excepcion(Me.ToString & ".ActualizarRolUsuarios")
            exnegocio.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ActualizarRolUsuarios" & ex.Message)
        End Try
    End Function

End Class
