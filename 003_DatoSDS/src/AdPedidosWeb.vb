' Serves the web order monitor: it lists filtered web orders, lists the possible statuses, and
' changes one order's status, each through its own stored procedure. Every method creates a fresh
' AccesoDatos and adds its input parameters. The query methods map reader rows into PedidosWeb
' objects. ObtenerEstatusPedidosWeb fills only IEstatus and VEstatus, so its objects carry status
' pairs rather than order data. Failures are logged under the class name plus the method name.
' They are then rethrown as an ApplicationException whose message holds only the method name, so
' the original detail survives only in the log.
Imports Dato.Conexion
Imports EntidadNegocio.SDS

Public Class AdPedidosWeb

    Public Sub New()

    End Sub

    Public Function ObtenerMonitorPedidosWeb(ByVal _fechaI As Date, ByVal _fechaF As Date, ByVal _estatus As Integer) As List(Of PedidosWeb)
        Dim _Resultado As List(Of PedidosWeb)
        Dim _dataReader As IDataReader = Nothing
        Dim _AccesoDatos As New Dato.Conexion.AccesoDatos

        Try
            'Creando parametros
            _AccesoDatos.AgregarParametro("@FECHAI", _fechaI, ParameterDirection.Input, 0)
            _AccesoDatos.AgregarParametro("@FECHAF", _fechaF, ParameterDirection.Input, 0)
            ' IIf sends a database null when _estatus is zero. For example, _estatus 0 passes
            ' DBNull and _estatus 4 passes 4. IIf evaluates both branches and returns Object,
            ' which is harmless here because both branches are plain values.
            _AccesoDatos.AgregarParametro("@ESTATUS", IIf(_estatus = 0, DBNull.Value, _estatus), ParameterDirection.Input, 0)

            _dataReader = _AccesoDatos.EjecutarProcedimiento("USP_CONMONITORPEDIDOSWEB")

            Dim _PedidoWeb As New List(Of PedidosWeb)

            While _dataReader.Read
                Dim clsPedidoWeb As New PedidosWeb
                clsPedidoWeb.NroPedidoWeb = _dataReader.GetInt32(_dataReader.GetOrdinal("IPEDIDOWEB"))
                ' DFECHAPEDIDO is read with GetString, so the procedure is expected to return this
                ' column as text.
                clsPedidoWeb.FechaPedido = _dataReader.GetString(_dataReader.GetOrdinal("DFECHAPEDIDO"))
                clsPedidoWeb.Cliente = _dataReader.GetString(_dataReader.GetOrdinal("VDESCRIPCION"))
                clsPedidoWeb.Monto = _dataReader.GetDecimal(_dataReader.GetOrdinal("NMONTO"))
                clsPedidoWeb.IEstatus = _dataReader.GetInt32(_dataReader.GetOrdinal("IESTATUS"))
                clsPedidoWeb.VEstatus = _dataReader.GetString(_dataReader.GetOrdinal("VESTATUS"))
                clsPedidoWeb.VUsuario = _dataReader.GetString(_dataReader.GetOrdinal("VUSUARIO"))
                _PedidoWeb.Add(clsPedidoWeb)
            End While

            _Resultado = _PedidoWeb
        Catch ex As Exception
            Dim objError As New Utilidad.Excepcion.Excepcion(ToString() + ".ObtenerMonitorPedidosWeb")
            objError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerMonitorPedidosWeb")
        Finally
            ' The IsClosed check lets this cleanup run after any outcome without closing the
            ' reader twice. The reader is Nothing when EjecutarProcedimiento did not return one.
            If _dataReader IsNot Nothing AndAlso _dataReader.IsClosed = False Then
                _dataReader.Close()
            End If
        End Try

        Return _Resultado
    End Function

    Public Function ObtenerEstatusPedidosWeb() As List(Of PedidosWeb)
        Dim _Resultado As List(Of PedidosWeb)
        Dim _dataReader As IDataReader = Nothing
        Dim _AccesoDatos As New Dato.Conexion.AccesoDatos

        Try
            ' No parameters are added; the procedure alone decides which IESTATUS/VESTATUS pairs
            ' come back.
            _dataReader = _AccesoDatos.EjecutarProcedimiento("USP_CONESTATUSMONITORPEDIDOSWEB")

            Dim _PedidoWeb As New List(Of PedidosWeb)

            While _dataReader.Read
                Dim clsPedidoWeb As New PedidosWeb
                clsPedidoWeb.IEstatus = _dataReader.GetInt32(_dataReader.GetOrdinal("IESTATUS"))
                clsPedidoWeb.VEstatus = _dataReader.GetString(_dataReader.GetOrdinal("VESTATUS"))
                _PedidoWeb.Add(clsPedidoWeb)
            End While

            _Resultado = _PedidoWeb
        Catch ex As Exception
            Dim objError As New Utilidad.Excepcion.Excepcion(ToString() + ".ObtenerEstatusPedidosWeb")
            objError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerEstatusPedidosWeb")
        Finally
            If _dataReader IsNot Nothing AndAlso _dataReader.IsClosed = False Then
                _dataReader.Close()
            End If
        End Try

        Return _Resultado
    End Function

    Public Function CambiarEstatusPedidosWeb(ByVal _metodo As String, ByVal _nroPedido As Integer) As Boolean
        Dim _Resultado As Boolean
        Dim _AccesoDatos As New Dato.Conexion.AccesoDatos

        Try
            'Creando parametros
            _AccesoDatos.AgregarParametro("@METODO", _metodo, ParameterDirection.Input, 0)
            _AccesoDatos.AgregarParametro("@IPEDIDOWEB", _nroPedido, ParameterDirection.Input, 0)

            _AccesoDatos.EjecutarProcedimiento("USP_ACTESTATUSPEDIDOWEB")

            _Resultado = True
        Catch ex As Exception
            Dim objError As New Utilidad.Excepcion.Excepcion(ToString() + ".CambiarEstatusPedidosWeb")
            objError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: CambiarEstatusPedidosWeb")
        End Try

        Return _Resultado
    End Function

End Class
