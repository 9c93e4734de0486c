' Provides database access for active-principle records: three list queries, one lookup by id and
' a bulk XML save. Each method builds its own AccesoDatos and fills the stored-procedure
' parameters before running it, then maps each reader row to a PrincipioActivo. No state is kept
' between calls. Errors are logged through Excepcion and raised again as ApplicationException. The
' overloads fill different fields: only the parameterless list sets Editable and Seleccionado.
Imports System.Xml.Linq
Imports Dato.Conexion
Imports Utilidad.Excepcion
Imports System.Text
Imports EntidadNegocio.MMS
Imports EntidadNegocio.General
Imports EntidadNegocio.General.EnumEstatus


Public Class AdPrincipioActivo
    Public Function ObtenerItems() As System.Collections.Generic.List(Of PrincipioActivo)
        Dim oIDataReader As IDataReader = Nothing
        Dim oAccesoDatos As New AccesoDatos
        Try
            ' No value goes for id, description or status, and @BEDITABLE is True, which matches
            ' AdPresentacion's parameterless ObtenerItems.
            oAccesoDatos.AgregarParametro("@IPRINCIPIOACTIVO", DBNull.Value, ParameterDirection.Input, 0)
            oAccesoDatos.AgregarParametro("@VDESCRIPCION", DBNull.Value, ParameterDirection.Input, 0)
            oAccesoDatos.AgregarParametro("@BACTIVO", DBNull.Value, ParameterDirection.Input, 0)
            oAccesoDatos.AgregarParametro("@BEDITABLE", True, ParameterDirection.Input, 0)

            oIDataReader = oAccesoDatos.EjecutarProcedimiento("USP_CONPRINCIPIOACTIVO")
            Dim _lista As New List(Of PrincipioActivo)
            Dim _principio As PrincipioActivo
            While oIDataReader.Read
                _principio = New PrincipioActivo()
                _principio.IdPrincipio = oIDataReader.GetInt32(oIDataReader.GetOrdinal("IPRINCIPIOACTIVO"))
                _principio.Descripcion = oIDataReader.GetString(oIDataReader.GetOrdinal("VDESCRIPCION"))

                ' Editable is read before BACTIVO. A DBNull in any column read here throws, and
                ' the catch discards the whole list.
                _principio.Editable = CBool(oIDataReader.GetValue(oIDataReader.GetOrdinal("BEDITABLE")))

                If CBool(oIDataReader.GetValue(oIDataReader.GetOrdinal("BACTIVO"))) = True Then
                    _principio.Estatus = Registro.Activo
                Else
                    _principio.Estatus = Registro.Inactivo
                End If
                ' Every freshly loaded row starts unselected. _principio was just created, so the
                ' Nothing check passes and each row is added.
                _principio.Seleccionado = False
                If Not _principio Is Nothing Then
                    _lista.Add(_principio)
                End If
            End While
            Return _lista
        Catch ex As Exception
            Dim oExcepcion As New Excepcion(Me.ToString & ".ObtenerItems")
            oExcepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerItems" & ex.Message)
        End Try
    End Function

    Public Function ObtenerItems(ByVal PrincipiosActivos As String) As System.Collections.Generic.List(Of PrincipioActivo)
        Dim oIDataReader As IDataReader = Nothing
        Dim oAccesoDatos As New AccesoDatos
        Try
            oAccesoDatos.AgregarParametro("@IPRINCIPIOACTIVO", DBNull.Value, ParameterDirection.Input, 0)
            oAccesoDatos.AgregarParametro("@VDESCRIPCION", DBNull.Value, ParameterDirection.Input, 0)
            oAccesoDatos.AgregarParametro("@BACTIVO", DBNull.Value, ParameterDirection.Input, 0)
            ' The caller's string goes unchanged as @IPRINCIPIOSACTIVOS, alongside empty id,
            ' description and status; no @BEDITABLE is sent. Rows come back with only id,
            ' description and status filled.
            oAccesoDatos.AgregarParametro("@IPRINCIPIOSACTIVOS", PrincipiosActivos, ParameterDirection.Input, 0)

            oIDataReader = oAccesoDatos.EjecutarProcedimiento("USP_CONPRINCIPIOACTIVO ")
            Dim _lista As New List(Of PrincipioActivo)
            Dim _principio As PrincipioActivo
            While oIDataReader.Read
                _principio = New PrincipioActivo()
                _principio.IdPrincipio = oIDataReader.GetInt32(oIDataReader.GetOrdinal("IPRINCIPIOACTIVO"))
                _principio.Descripcion = oIDataReader.GetString(oIDataReader.GetOrdinal("VDESCRIPCION"))
                ' Estatus receives Activo when BACTIVO is true and Inactivo otherwise. A NULL
                ' BACTIVO or VDESCRIPCION throws and aborts the whole list.
                _principio.Estatus = IIf(CBool(oIDataReader.GetValue(oIDataReader.GetOrdinal("BACTIVO"))), EnumEstatus.Registro.Activo, EnumEstatus.Registro.Inactivo)
                _lista.Add(_principio)
            End While
            Return _lista
        Catch ex As Exception
            Dim oExcepcion As New Excepcion(Me.ToString & ".ObtenerItems")
            oExcepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerItems" & ex.Message)
        End Try
    End Function

    Public Function ObtenerItems(ByVal Estatus As Registro) As System.Collections.Generic.List(Of PrincipioActivo)
        Dim oIDataReader As IDataReader = Nothing
        Dim oAccesoDatos As New AccesoDatos
        Try
            oAccesoDatos.AgregarParametro("@IPRINCIPIOACTIVO", DBNull.Value, ParameterDirection.Input, 0)
            oAccesoDatos.AgregarParametro("@VDESCRIPCION", DBNull.Value, ParameterDirection.Input, 0)
            ' The Registro value is sent as @BACTIVO. No @BEDITABLE parameter is added, and
            ' Editable and Seleccionado keep their defaults in the results.
            oAccesoDatos.AgregarParametro("@BACTIVO", Estatus, ParameterDirection.Input, 0)

            oIDataReader = oAccesoDatos.EjecutarProcedimiento("USP_CONPRINCIPIOACTIVO")
            Dim _lista As New List(Of PrincipioActivo)
            Dim _principio As PrincipioActivo
            While oIDataReader.Read
                _principio = New PrincipioActivo()
                _principio.IdPrincipio = oIDataReader.GetInt32(oIDataReader.GetOrdinal("IPRINCIPIOACTIVO"))
                _principio.Descripcion = oIDataReader.GetString(oIDataReader.GetOrdinal("VDESCRIPCION"))
                _principio.Estatus = IIf(CBool(oIDataReader.GetValue(oIDataReader.GetOrdinal("BACTIVO"))), EnumEstatus.Registro.Activo, EnumEstatus.Registro.Inactivo)
                _lista.Add(_principio)
            End While
            Return _lista
        Catch ex As Exception
            Dim oExcepcion As New Excepcion(Me.ToString & ".ObtenerItems")
            oExcepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerItems" & ex.Message)
        End Try
    End Function

    Public Function ObtenerItem(ByVal IdPrincipio As Int32) As PrincipioActivo
        Dim oIDataReader As IDataReader = Nothing
        Dim oAccesoDatos As New AccesoDatos
        Try
            oAccesoDatos.AgregarParametro("@IPRINCIPIOACTIVO", IdPrincipio, ParameterDirection.Input, 0)
            ' The unused filters are passed as Nothing here, not DBNull.Value as in the other
            ' methods, so what the procedure receives depends on how AgregarParametro handles
            ' Nothing.
            oAccesoDatos.AgregarParametro("@VDESCRIPCION", Nothing, ParameterDirection.Input, 0)
            oAccesoDatos.AgregarParametro("@BACTIVO", Nothing, ParameterDirection.Input, 0)

            oIDataReader = oAccesoDatos.EjecutarProcedimiento("USP_CONPRINCIPIOACTIVO")
            ' The object exists before any row is read. When the id matches nothing, the caller
            ' receives an empty PrincipioActivo rather than Nothing, unlike
            ' AdPresentacion.ObtenerItem; a miss shows only as default field values.
            Dim oPrincipioActivo As New PrincipioActivo()
            ' Only the first row is mapped, and any further rows are ignored.
            If oIDataReader.Read Then

                oPrincipioActivo.IdPrincipio = oIDataReader.GetInt32(oIDataReader.GetOrdinal("IPRINCIPIOACTIVO"))
                oPrincipioActivo.Descripcion = oIDataReader.GetString(oIDataReader.GetOrdinal("VDESCRIPCION"))
                ' Estatus receives Activo when BACTIVO is true and Inactivo otherwise.
                oPrincipioActivo.Estatus = IIf(CBool(oIDataReader.GetValue(oIDataReader.GetOrdinal("BACTIVO"))), EnumEstatus.Registro.Activo, EnumEstatus.Registro.Inactivo)

            End If
            Return oPrincipioActivo
        Catch ex As Exception
            Dim oExcepcion As New Excepcion(Me.ToString & ".ObtenerItem")
            oExcepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerItem" & ex.Message)
        End Try
    End Function

    Public Function GuardarPrincipioActivo(ByVal XmlPrincipioActivo As XElement) As Boolean
        Dim resultado As Boolean = False
        Dim oAccesoDatos As New AccesoDatos
        Try
            ' The XElement is serialized with ToString and sent whole, so all principles in it are
            ' saved by one call to USP_ACT_PRINCIPIOACTIVOXML.
            oAccesoDatos.AgregarParametro("@DATOS", XmlPrincipioActivo.ToString, ParameterDirection.Input, 0)
            oAccesoDatos.EjecutarProcedimiento("USP_ACT_PRINCIPIOACTIVOXML")
            ' This runs only if the procedure raised nothing, so the method returns True or
            ' throws; it never returns False.
            resultado = True
        Catch ex As Exception
            Dim oExcepcion As New Excepcion(Me.ToString & ".GuardarPrincipioActivo")
            oExcepcion.RegistrarExcepcion(ex)
            ' Unlike the other methods, this message puts ": " between the method name and the
            ' original message.
            Throw New ApplicationException("ERROR EN: GuardarPrincipioActivo: " & ex.Message)
        End Try
        Return resultado
    End Function

End Class
