' Supplies Sistema entities to callers, either from a hard-coded pair of entries or by calling the
' stored procedure USP_CONSEGSISTEMA through a new AccesoDatos created in each method. The three
' querying methods differ only in which filter parameter carries a value; the rest are sent as
' DBNull. Each of them maps the IDSIST, CODSIST, NOMSIST and DESSIST columns onto a Sistema in the
' same way. Every method catches any exception and hands it to an Excepcion tagged with the class
' and method name. It then rethrows it as an ApplicationException whose message starts with the
' method name, so callers only ever see that exception type.
Imports EntidadNegocio.RALBETO
Imports Dato.Conexion
Imports System.Data
Imports System.Data.SqlClient
Imports EntidadNegocio.General
Imports Utilidad.Excepcion

Public Class AdSistemas

    ''' <summary>
    ''' Builds the result in memory with no database round trip: two entries, with ids 1 and 3,
    ''' described as "CMS" and "FMS". Changing this set of systems means editing this method.
    ''' </summary>
    Public Function ObtenerSistemas() As List(Of Sistema)
        Dim _accesoDatos As New AccesoDatos

        Try
            Dim _lstSistema As New List(Of Sistema)
            Dim s As New Sistema
            s.IdSistema = 1
            s.Descripcion = "CMS"
            _lstSistema.Add(s)

            s = New Sistema
            s.IdSistema = 3
            s.Descripcion = "FMS"
            _lstSistema.Add(s)

            Return _lstSistema
        Catch ex As Exception
            Dim objError As New Excepcion(Me.ToString & ".ObtenerSistemas")
            objError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerSistemas" & ex.Message)
        End Try

    End Function

    Public Function ObtenerItemPorId(ByVal idSistema As Integer) As Sistema
        Dim dr As IDataReader = Nothing
        Dim _accesoDatos As New AccesoDatos

        Try
            ' Only @IDSIST carries a value here; every other filter is sent as DBNull, so the id
            ' is the only filter value passed to the procedure.
            _accesoDatos.AgregarParametro("@IDSIST", idSistema, ParameterDirection.Input)
            _accesoDatos.AgregarParametro("@CODSIST", System.DBNull.Value, ParameterDirection.Input)
            _accesoDatos.AgregarParametro("@NOMSIST", System.DBNull.Value, ParameterDirection.Input)
            _accesoDatos.AgregarParametro("@DESSIST", System.DBNull.Value, ParameterDirection.Input)
            _accesoDatos.AgregarParametro("@ESTATUS", System.DBNull.Value, ParameterDirection.Input)

            dr = _accesoDatos.EjecutarProcedimiento("USP_CONSEGSISTEMA")

            ' When no row matches, the method returns this blank Sistema rather than Nothing, so
            ' callers cannot test for Nothing to detect a miss. Only the first row is read; any
            ' further rows are ignored.
            Dim _sis As New Sistema
            If dr.Read Then
                ' GetString throws on a NULL column value, and that exception is rethrown below as
                ' an ApplicationException.
                _sis.IdSistema = dr.GetInt32(dr.GetOrdinal("IDSIST"))
                _sis.Codigo = dr.GetString(dr.GetOrdinal("CODSIST"))
                _sis.Nombre = dr.GetString(dr.GetOrdinal("NOMSIST"))
                _sis.Descripcion = dr.GetString(dr.GetOrdinal("DESSIST"))
            End If
            Return _sis
        Catch ex As Exception
            Dim objError As New Excepcion(Me.ToString & ".ObtenerItemPorId")
            objError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerItemPorId" & ex.Message)
        Finally
            ' Closing the reader in Finally releases it on both success and failure; dr stays
            ' Nothing if the procedure call itself threw.
            If dr IsNot Nothing Then dr.Close()
        End Try
    End Function

    Public Function ObtenerItemPorCodigo(ByVal codSistema As String) As Sistema
        Dim dr As IDataReader = Nothing
        Dim _accesoDatos As New AccesoDatos

        Try
            _accesoDatos.AgregarParametro("@IDSIST", System.DBNull.Value, ParameterDirection.Input)
            ' Calls the same procedure as ObtenerItemPorId, but here the code is the filter value
            ' that is sent and @IDSIST goes as DBNull.
            _accesoDatos.AgregarParametro("@CODSIST", codSistema, ParameterDirection.Input)
            _accesoDatos.AgregarParametro("@NOMSIST", System.DBNull.Value, ParameterDirection.Input)
            _accesoDatos.AgregarParametro("@DESSIST", System.DBNull.Value, ParameterDirection.Input)

            dr = _accesoDatos.EjecutarProcedimiento("USP_CONSEGSISTEMA")

            Dim _sis As New Sistema

            If dr.Read Then
                _sis.IdSistema = dr.GetInt32(dr.GetOrdinal("IDSIST"))
                _sis.Codigo = dr.GetString(dr.GetOrdinal("CODSIST"))
                _sis.Nombre = dr.GetString(dr.GetOrdinal("NOMSIST"))
                _sis.Descripcion = dr.GetString(dr.GetOrdinal("DESSIST"))
            End If

            Return _sis
        Catch ex As Exception
            Dim objError As New Excepcion(Me.ToString & ".ObtenerItemPorCodigo")
            objError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerItemPorCodigo" & ex.Message)
        Finally
            If dr IsNot Nothing Then dr.Close()
        End Try
    End Function

    Public Function ObtenerItems() As List(Of EntidadNegocio.RALBETO.Sistema)
        Dim dr As IDataReader = Nothing
        Dim _accesoDatos As New AccesoDatos

        Try
            ' Every filter is DBNull. Each returned row becomes one Sistema in reader order, and
            ' an empty result gives an empty list rather than Nothing.
            _accesoDatos.AgregarParametro("@IDSIST", System.DBNull.Value, ParameterDirection.Input)
            _accesoDatos.AgregarParametro("@CODSIST", System.DBNull.Value, ParameterDirection.Input)
            _accesoDatos.AgregarParametro("@NOMSIST", System.DBNull.Value, ParameterDirection.Input)
            _accesoDatos.AgregarParametro("@DESSIST", System.DBNull.Value, ParameterDirection.Input)
            _accesoDatos.AgregarParametro("@ESTATUS", System.DBNull.Value, ParameterDirection.Input)
            dr = _accesoDatos.EjecutarProcedimiento("USP_CONSEGSISTEMA")

            Dim _lstSistema As New List(Of EntidadNegocio.RALBETO.Sistema)

            While dr.Read
                Dim _sis As New Sistema
                _sis.IdSistema = dr.GetInt32(dr.GetOrdinal("IDSIST"))
                _sis.Codigo = dr.GetString(dr.GetOrdinal("CODSIST"))
                _sis.Nombre = dr.GetString(dr.GetOrdinal("NOMSIST"))
                _sis.Descripcion = dr.GetString(dr.GetOrdinal("DESSIST"))
                _lstSistema.Add(_sis)
            End While
            Return _lstSistema
        Catch ex As Exception
            Dim objError As New Excepcion(Me.ToString & ".ObtenerItems")
            objError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerItems" & ex.Message)
        Finally
            If dr IsNot Nothing Then dr.Close()
        End Try
    End Function
End Class
