' Reads the line items of one web order for the monitor's detail view. It runs a stored procedure
' with the order number and maps each row into a PedidosWebDetalle. Each call uses its own
' AccesoDatos, so nothing is shared between calls.
Imports Dato.Conexion
Imports EntidadNegocio.SDS

Public Class AdPedidosWebDetalle

    Public Sub New()

    End Sub

    ''' <summary>
    ''' IPedidoWeb matches the NroPedidoWeb of a row from AdPedidosWeb.ObtenerMonitorPedidosWeb,
    ''' since both come from IPEDIDOWEB. An order with no lines yields an empty list.
    ''' </summary>
    Public Function ObtenerDetalleMonitorPedidosWeb(ByVal IPedidoWeb As Integer) As List(Of PedidosWebDetalle)
        Dim _Resultado As List(Of PedidosWebDetalle)
        Dim _dataReader As IDataReader = Nothing
        Dim _AccesoDatos As New Dato.Conexion.AccesoDatos

        Try
            'Creando parametros
            _AccesoDatos.AgregarParametro("@IPEDIDOWEB", IPedidoWeb, ParameterDirection.Input, 0)

            _dataReader = _AccesoDatos.EjecutarProcedimiento("USP_CONDETALLEPEDIDOWEB")

            Dim _PWDetalle As New List(Of PedidosWebDetalle)

            While _dataReader.Read
                Dim clsPWDetalle As New PedidosWebDetalle
                clsPWDetalle.CodigoBarra = _dataReader.GetString(_dataReader.GetOrdinal("VCODBARRA"))
                clsPWDetalle.Descripcion = _dataReader.GetString(_dataReader.GetOrdinal("VDESCRIPCION"))
                ' Quantity and price are read as Int32 and Decimal, so the procedure must return
                ' ICANTIDADPEDIDO and NPRECIOPEDIDO in those types.
                clsPWDetalle.Cantidad = _dataReader.GetInt32(_dataReader.GetOrdinal("ICANTIDADPEDIDO"))
                clsPWDetalle.Precio = _dataReader.GetDecimal(_dataReader.GetOrdinal("NPRECIOPEDIDO"))
                _PWDetalle.Add(clsPWDetalle)
            End While

            _Resultado = _PWDetalle
        Catch ex As Exception
            ' The rethrown exception omits ex.Message, so the original detail is kept only by
            ' RegistrarExcepcion.
            Dim objError As New Utilidad.Excepcion.Excepcion(ToString() + ".ObtenerDetalleMonitorPedidosWeb")
            objError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerDetalleMonitorPedidosWeb")
        Finally
            If _dataReader IsNot Nothing AndAlso _dataReader.IsClosed = False Then
                _dataReader.Close()
            End If
        End Try

        Return _Resultado
    End Function

End Class
