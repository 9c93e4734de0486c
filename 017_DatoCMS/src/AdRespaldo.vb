' Handles database backups. EjecutarRespaldo runs USP_BACKUP with two flags taken from a Respaldo.
' ObtenerItem reads server, database and last-backup details from USP_CONSERVER into a new
' Respaldo. Both methods log failures through Excepcion and rethrow them as ApplicationException.
Imports EntidadNegocio.CMS
Imports Dato.Conexion
Imports Utilidad.Excepcion
Imports System

Public Class AdRespaldo
    Public Function EjecutarRespaldo(ByRef _respaldo As Respaldo) As Boolean
        Dim _conexion As New AccesoDatos
        Try
            ' NombreRespaldo only gates the call and is not sent to the procedure. An empty name
            ' returns False without touching the database, and because VB compares Nothing as
            ' equal to an empty string, a Nothing name does too.
            If Not _respaldo.NombreRespaldo = "" Then
                _conexion.AgregarParametro("@EJECUTARRESPALDO", _respaldo.RespaldoCompleto, ParameterDirection.Input, 0)
                _conexion.AgregarParametro("@CREARFICHERO", _respaldo.CrearFichero, ParameterDirection.Input, 0)
                ' No rows are consumed, so the returned reader is closed at once.
                _conexion.EjecutarProcedimiento("USP_BACKUP").Close()
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Dim _exception As New Excepcion(Me.ToString() + ".EjecutarRespaldo")
            _exception.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: EjecutarRespaldo" + ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' All six inputs go as DBNull and only the first row is read. With no row, a Respaldo with
    ''' none of its fields read is returned.
    ''' </summary>
    Public Function ObtenerItem() As Respaldo
        Dim _lector As IDataReader = Nothing
        Dim _conexion As New AccesoDatos
        Try
            _conexion.AgregarParametro("@NOMBREUSUARIO", System.DBNull.Value, ParameterDirection.Input, 0)
            _conexion.AgregarParametro("@NOMBREBD", System.DBNull.Value, ParameterDirection.Input, 0)
            _conexion.AgregarParametro("@DIRECIONCOMPLETA", System.DBNull.Value, ParameterDirection.Input, 0)
            _conexion.AgregarParametro("@FECHARESPALDO", System.DBNull.Value, ParameterDirection.Input, 0)
            _conexion.AgregarParametro("@NOMBRESERVIDOR", System.DBNull.Value, ParameterDirection.Input, 0)
            _conexion.AgregarParametro("@NOMBREESTACION", System.DBNull.Value, ParameterDirection.Input, 0)
            _lector = _conexion.EjecutarProcedimiento("USP_CONSERVER")
            Dim _tmp As New Respaldo
            If _lector.Read Then
                _tmp.NombreUsuario = _lector.GetString(_lector.GetOrdinal("NOMBREUSUARIO"))
                _tmp.NombreBD = _lector.GetString(_lector.GetOrdinal("NOMBREBD"))
                _tmp.DireccionRespaldo = _lector.GetString(_lector.GetOrdinal("DIRECIONCOMPLETA"))
                _tmp.FechaRespaldo = _lector.GetDateTime(_lector.GetOrdinal("FECHARESPALDO"))
                _tmp.NombreServidor = _lector.GetString(_lector.GetOrdinal("NOMBRESERVIDOR"))
                _tmp.NombreEstacion = _lector.GetString(_lector.GetOrdinal("NOMBREESTACION"))
            End If
            Return _tmp
        Catch ex As Exception
            Dim _exception As New Excepcion(Me.ToString() + ".ObtenerItem")
            _exception.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerItem" + ex.Message)
        Finally
            ' Finally runs after the Return and after the Throw alike, so the reader is closed on
            ' every path once it has been opened.
            If _lector IsNot Nothing Then _lector.Close()
        End Try
    End Function
End Class
