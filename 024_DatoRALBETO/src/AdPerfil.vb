' Reads user classes and group classes through two stored procedures and maps each row to a
' ClaseUsuario or a ClaseGrupo. Both methods use their own local AccesoDatos and return an empty
' list when nothing matches. Both close the reader in Finally, then log and rethrow failures as
' ApplicationException.
Imports System.Data
Imports System.Data.SqlClient
Imports Dato.Conexion
Imports Utilidad.Excepcion
Imports EntidadNegocio.RALBETO

Public Class AdPerfil

    Dim ad As New AccesoDatos

    ''' <summary>
    ''' Obtiene la lista de clases usuarios existentes en la base de datos
    ''' </summary>
    Public Function ObtenerListaClaseUsuario(Optional ByVal idUsuario As Integer = 0) As List(Of ClaseUsuario)
        Dim aic As EntidadNegocio.RALBETO.ClaseUsuario
        Dim dr As IDataReader = Nothing
        Dim ld As New List(Of ClaseUsuario)
        Dim ad As New AccesoDatos
        Try
            ' The default of 0 is sent as a real value, not as a null.
            ad.AgregarParametro("@IUSUARIO", idUsuario, ParameterDirection.Input)

            dr = ad.EjecutarProcedimiento("USP_CONCLASEUSUARIOS")

            While dr.Read
                aic = New EntidadNegocio.RALBETO.ClaseUsuario
                aic.Codigo = dr.GetString(dr.GetOrdinal("CODCLASEUSUARIO"))
                aic.Descripcion = dr.GetString(dr.GetOrdinal("NOMCLASEUSUARIO"))
                ' ExpiraPasswd and Editable take the raw GetValue object and depend on implicit
                ' conversion to the property types.
                aic.ExpiraPasswd = dr.GetValue(dr.GetOrdinal("EXPIRAPASSWD"))
                aic.Editable = dr.GetValue(dr.GetOrdinal("EDITABLE"))
                ' Every loaded class is marked active without reading a status column.
                aic.Estatus = True
                ld.Add(aic)
            End While
            Return ld

        Catch ex As Exception
            Dim myex As New Excepcion(Me.ToString & ".ObtenerListaClaseUsuario")
            myex.RegistrarExcepcion(ex)

            Throw New ApplicationException("ERROR EN: ObtenerListaClaseUsuario" & ex.Message)
        Finally
            If dr IsNot Nothing Then dr.Close()
        End Try
    End Function

    ''' <summary>
    ''' Obtiene la lista de grupos existentes en la base de datos
    ''' </summary>
    Public Function ObtenerListaClaseGrupo(ByVal delDominio As Boolean, Optional ByVal idUsuario As Integer = 0) As List(Of ClaseGrupo)
        Dim aicgrupo As EntidadNegocio.RALBETO.ClaseGrupo
        Dim dr As IDataReader = Nothing
        Dim ad As New AccesoDatos
        Dim ld As New List(Of ClaseGrupo)
        Try
            ' The user parameter here is named @IDUSUARIO, unlike @IUSUARIO in
            ' USP_CONCLASEUSUARIOS.
            ad.AgregarParametro("@DOMINIO", delDominio, ParameterDirection.Input)
            ad.AgregarParametro("@IDUSUARIO", idUsuario, ParameterDirection.Input)
            dr = ad.EjecutarProcedimiento("USP_CONCLASEGRUPOS")

            While dr.Read
                aicgrupo = New EntidadNegocio.RALBETO.ClaseGrupo
                aicgrupo.Codigo = dr.GetString(dr.GetOrdinal("CODCLASEGRUPO"))
                aicgrupo.Descripcion = dr.GetString(dr.GetOrdinal("NOMCLASEGRUPO"))
                ' Estatus and ClaseCargada are set to True for every group read, without reading
                ' any column.
                aicgrupo.Estatus = True
                aicgrupo.ClaseCargada = True
                ld.Add(aicgrupo)
            End While

            Return ld

        Catch ex As Exception
            Dim myex As New Excepcion(Me.ToString & ".ObtenerListaClaseGrupo")
            myex.RegistrarExcepcion(ex)

            Throw New ApplicationException("ERROR EN: ObtenerListaClaseGrupo" & ex.Message)
        Finally
            If dr IsNot Nothing Then dr.Close()
        End Try
    End Function

End Class
