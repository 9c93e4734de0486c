' Provides database access for presentation records: list queries, a single-record lookup and a
' bulk save. Each method creates its own AccesoDatos, adds every parameter of a stored procedure,
' runs it, and maps the reader's rows onto Presentacion objects. Nothing is shared between calls,
' so methods can be called in any order. Any failure is logged through Excepcion under the class
' and method name, then raised again as an ApplicationException.
Imports System.Xml.Linq
Imports Dato.Conexion
Imports Utilidad.Excepcion
Imports System.Text
Imports EntidadNegocio.MMS
Imports EntidadNegocio.General
Imports EntidadNegocio.General.EnumEstatus

Public Class AdPresentacion
    '''<summary>
    ''' Funcion que guarda(inserta o actualiza) un conjunto de Presentaciones con un solo registro a la Bd
    ''' </summary>
    ''' <param name="XmlGuardarPresentacion">Xml con datos para un conjunto Presentacion(es) nuevo(s) o actualizar.</param>
    ''' <returns>Boolean</returns>
    Public Function Guardar(ByVal XmlGuardarPresentacion As XElement) As Boolean
        Dim resultado As Boolean = False
        Dim oAccesoDatos As New AccesoDatos
        Try
            ' The whole element, root tag included, is serialized with ToString and sent as a
            ' single text parameter, so one procedure call saves every presentation the XML holds.
            oAccesoDatos.AgregarParametro("@DATOS", XmlGuardarPresentacion.ToString, ParameterDirection.Input, 0)
            oAccesoDatos.EjecutarProcedimiento("USP_ACT_PRESENTACIONXML")
            ' Reached only when the procedure raised nothing; any failure leaves through the Throw
            ' below, so a caller sees True or an exception, never False.
            resultado = True
        Catch ex As Exception
            ' The original exception is logged, then replaced by an ApplicationException whose
            ' message joins "ERROR EN: Guardar" directly to the original message with no
            ' separator; the original is not attached as the inner exception.
            Dim oExcepcion As New Excepcion(Me.ToString & ".Guardar")
            oExcepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: Guardar" & ex.Message)
        End Try
        Return resultado
    End Function

    Public Function ObtenerItems() As List(Of Presentacion)
        Dim oIDataReader As IDataReader = Nothing
        Dim oAccesoDatos As New AccesoDatos
        Try
            ' No value goes for id, description or status, and @BEDITABLE is True; these four
            ' parameters are identical to the status overload except for @BACTIVO.
            oAccesoDatos.AgregarParametro("@IPRESENTACION", DBNull.Value, ParameterDirection.Input, 0)
            oAccesoDatos.AgregarParametro("@VDESCRIPCION", DBNull.Value, ParameterDirection.Input, 0)
            oAccesoDatos.AgregarParametro("@BACTIVO", DBNull.Value, ParameterDirection.Input, 0)
            oAccesoDatos.AgregarParametro("@BEDITABLE", True, ParameterDirection.Input, 0)

            oIDataReader = oAccesoDatos.EjecutarProcedimiento("USP_CONPRESENTACION")
            Dim _lista As New List(Of Presentacion)
            Dim oPresentacion As Presentacion
            ' One Presentacion is built per row, in reader order; a result with no rows yields an
            ' empty list, not Nothing.
            While oIDataReader.Read
                oPresentacion = New Presentacion()
                oPresentacion.IDPresentacion = oIDataReader.GetInt32(oIDataReader.GetOrdinal("IPRESENTACION"))
                oPresentacion.Descripcion = oIDataReader.GetString(oIDataReader.GetOrdinal("VDESCRIPCION"))

                ' A DBNull in BACTIVO or BEDITABLE makes CBool throw, as does a DBNull in
                ' VDESCRIPCION for GetString; the catch turns it into an ApplicationException, so
                ' no partial list is ever returned.
                If CBool(oIDataReader.GetValue(oIDataReader.GetOrdinal("BACTIVO"))) = True Then
                    oPresentacion.Estatus = Registro.Activo
                Else
                    oPresentacion.Estatus = Registro.Inactivo
                End If

                If CBool(oIDataReader.GetValue(oIDataReader.GetOrdinal("BEDITABLE"))) = True Then
                    oPresentacion.Editable = True
                Else
                    oPresentacion.Editable = False
                End If

                _lista.Add(oPresentacion)
                oPresentacion = Nothing
            End While
            Return _lista
        Catch ex As Exception
            Dim oExcepcion As New Excepcion(Me.ToString & ".ObtenerItems")
            oExcepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerItems" & ex.Message)
        Finally
            ' Only the local reference is cleared here; the reader is not closed by this method.
            oIDataReader = Nothing
        End Try
    End Function

    Public Function ObtenerItems(ByVal Estatus As Registro) As List(Of Presentacion)
        Dim oIDataReader As IDataReader = Nothing
        Dim oAccesoDatos As New AccesoDatos
        Try
            oAccesoDatos.AgregarParametro("@IPRESENTACION", DBNull.Value, ParameterDirection.Input, 0)
            oAccesoDatos.AgregarParametro("@VDESCRIPCION", DBNull.Value, ParameterDirection.Input, 0)
            ' The Registro value itself is sent as the @BACTIVO filter; this is the only parameter
            ' that differs from the parameterless overload.
            oAccesoDatos.AgregarParametro("@BACTIVO", Estatus, ParameterDirection.Input, 0)
            oAccesoDatos.AgregarParametro("@BEDITABLE", True, ParameterDirection.Input, 0)

            oIDataReader = oAccesoDatos.EjecutarProcedimiento("USP_CONPRESENTACION")
            Dim _lista As New List(Of Presentacion)
            Dim oPresentacion As Presentacion
            While oIDataReader.Read
                oPresentacion = New Presentacion()
                oPresentacion.IDPresentacion = oIDataReader.GetInt32(oIDataReader.GetOrdinal("IPRESENTACION"))
                oPresentacion.Descripcion = oIDataReader.GetString(oIDataReader.GetOrdinal("VDESCRIPCION"))
                ' Estatus receives Activo when BACTIVO is true and Inactivo otherwise.
                oPresentacion.Estatus = IIf(CBool(oIDataReader.GetValue(oIDataReader.GetOrdinal("BACTIVO"))), EnumEstatus.Registro.Activo, EnumEstatus.Registro.Inactivo)

                If CBool(oIDataReader.GetValue(oIDataReader.GetOrdinal("BEDITABLE"))) = True Then
                    oPresentacion.Editable = True
                Else
                    oPresentacion.Editable = False
                End If

                _lista.Add(oPresentacion)
                oPresentacion = Nothing
            End While
            Return _lista
        Catch ex As Exception
            Dim oExcepcion As New Excepcion(Me.ToString & ".ObtenerItems")
            oExcepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerItems" & ex.Message)
        Finally
            oIDataReader = Nothing
        End Try
    End Function

    Public Function ObtenerItem(ByVal IDPresentacion As Int32) As Presentacion
        Dim oIDataReader As IDataReader = Nothing
        Dim oAccesoDatos As New AccesoDatos
        Try
            ' Only the id is supplied and @BEDITABLE is not sent, unlike the list overloads.
            oAccesoDatos.AgregarParametro("@IPRESENTACION", IDPresentacion, ParameterDirection.Input, 0)
            oAccesoDatos.AgregarParametro("@VDESCRIPCION", DBNull.Value, ParameterDirection.Input, 0)
            oAccesoDatos.AgregarParametro("@BACTIVO", DBNull.Value, ParameterDirection.Input, 0)

            oIDataReader = oAccesoDatos.EjecutarProcedimiento("USP_CONPRESENTACION")
            Dim oPresentacion As Presentacion = Nothing
            ' Only the first row is read, and Editable keeps its default. When no row matches, the
            ' method returns Nothing.
            If oIDataReader.Read Then
                oPresentacion = New Presentacion()
                oPresentacion.IDPresentacion = oIDataReader.GetInt32(oIDataReader.GetOrdinal("IPRESENTACION"))
                oPresentacion.Descripcion = oIDataReader.GetString(oIDataReader.GetOrdinal("VDESCRIPCION"))
                ' IIf evaluates both branches and returns Object, which is converted back to
                ' Registro on assignment; for example, BACTIVO 1 gives Activo.
                oPresentacion.Estatus = IIf(CBool(oIDataReader.GetValue(oIDataReader.GetOrdinal("BACTIVO"))), EnumEstatus.Registro.Activo, EnumEstatus.Registro.Inactivo)
            End If
            Return oPresentacion
        Catch ex As Exception
            Dim oExcepcion As New Excepcion(Me.ToString & ".ObtenerItem")
            oExcepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerItem" & ex.Message)
        Finally
            oIDataReader = Nothing
        End Try
    End Function


End Class
