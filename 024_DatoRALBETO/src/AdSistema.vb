' Runs the backup stored procedure and returns True once the call finishes; failures are logged
' and rethrown as ApplicationException.
Imports System.Data.SqlClient
Imports Dato.Conexion
Imports EntidadNegocio.General
Imports Utilidad.Excepcion

Public Class AdSistema
    Dim ad As AccesoDatos = New AccesoDatos

    Public Function CrearBackUp() As Boolean
        Dim adSistema As AccesoDatos = New AccesoDatos

        Try
            ' The call's result is ignored, so success means only that no exception was raised.
            adSistema.EjecutarProcedimiento("USP_CREARBACKUP")
            Return True
        Catch ex As Exception
            Dim exnegocio As Excepcion = New Excepcion(Me.ToString & ".CrearBackUp")
            exnegocio.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: CrearBackUp: " & ex.Message)
        End Try
    End Function

End Class
