' Reads VAT rates from the stored procedure USP_CONALICUOTA through AccesoDatos and maps each
' row's columns into EntidadNegocio.MMS.Iva objects. Each method creates its own AccesoDatos,
' registers the procedure's four parameters, runs it, and reads the columns by name. Any error is
' logged through Utilidad.Excepcion.Excepcion and then rethrown as an ApplicationException that
' carries the original message.
Imports Dato.Conexion

''' <summary>
''' VAT rates read through USP_CONALICUOTA.
''' </summary>
Public Class AdIva

    Public Function ObtenerIvas() As List(Of EntidadNegocio.MMS.Iva)
        Dim dr As IDataReader = Nothing
        Dim objConexion As New AccesoDatos
        Try
            Dim result As New List(Of EntidadNegocio.MMS.Iva)
            ' All four parameters are sent as NULL, so no filter value reaches the procedure.
            objConexion.AgregarParametro("@IALICUOTA", DBNull.Value, ParameterDirection.Input, 0)
            objConexion.AgregarParametro("@VREFERENCIA", DBNull.Value, ParameterDirection.Input, 0)
            objConexion.AgregarParametro("@VDESCRIPCION", DBNull.Value, ParameterDirection.Input, 0)
            objConexion.AgregarParametro("@NALICUOTA", DBNull.Value, ParameterDirection.Input, 0)
            dr = objConexion.EjecutarProcedimiento("USP_CONALICUOTA")
            ' One Iva per row, including its FechaDesde. With no rows, the list is empty.
            While (dr.Read)
                Dim iva As New EntidadNegocio.MMS.Iva()
                ' A NULL in any of these columns makes its typed getter throw, so the read ends in
                ' the Catch.
                iva.Id = dr.GetInt32(dr.GetOrdinal("IALICUOTA"))
                iva.Codigo = dr.GetString(dr.GetOrdinal("VREFERENCIA"))
                iva.Descripcion = dr.GetString(dr.GetOrdinal("VDESCRIPCION"))
                iva.Valor = dr.GetDecimal(dr.GetOrdinal("NALICUOTA"))
                iva.FechaDesde = dr.GetDateTime(dr.GetOrdinal("DFECHADESDE"))
                result.Add(iva)
            End While
            Return result
        Catch ex As Exception
            Dim excepcion As New Utilidad.Excepcion.Excepcion(Me.ToString & ".ObtenerIvas")
            excepcion.RegistrarExcepcion(ex)
            ' The inner exception is not attached, and its message follows the method name with no
            ' separator, as in "ERROR EN: ObtenerIvasTimeout".
            Throw New ApplicationException("ERROR EN: ObtenerIvas" + ex.Message)
        End Try
    End Function

    Public Function ObtenerIva(ByVal _idIva As Integer) As EntidadNegocio.MMS.Iva
        Dim dr As IDataReader = Nothing
        Dim objConexion As New AccesoDatos
        Try
            Dim resultlist As New List(Of EntidadNegocio.MMS.Iva)
            Dim resultado As New EntidadNegocio.MMS.Iva
            ' Only the id is sent as a value, so the returned rate is selected by it.
            objConexion.AgregarParametro("@IALICUOTA", _idIva, ParameterDirection.Input, 0)
            objConexion.AgregarParametro("@VREFERENCIA", DBNull.Value, ParameterDirection.Input, 0)
            objConexion.AgregarParametro("@VDESCRIPCION", DBNull.Value, ParameterDirection.Input, 0)
            objConexion.AgregarParametro("@NALICUOTA", DBNull.Value, ParameterDirection.Input, 0)
            dr = objConexion.EjecutarProcedimiento("USP_CONALICUOTA")
            ' Only the rate with _idIva comes back. With no such row, it is a new, unfilled Iva.
            While (dr.Read)
                resultado.Id = dr.GetInt32(dr.GetOrdinal("IALICUOTA"))
                resultado.Codigo = dr.GetString(dr.GetOrdinal("VREFERENCIA"))
                resultado.Descripcion = dr.GetString(dr.GetOrdinal("VDESCRIPCION"))
                resultado.Valor = dr.GetDecimal(dr.GetOrdinal("NALICUOTA"))
                resultado.FechaDesde = dr.GetDateTime(dr.GetOrdinal("DFECHADESDE"))
            End While
            Return resultado
        Catch ex As Exception
            ' Logging and rethrow work as in ObtenerIvas.
            Dim excepcion As New Utilidad.Excepcion.Excepcion(Me.ToString & ".ObtenerIva")
            excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerIva" + ex.Message)
        End Try
    End Function

End Class
