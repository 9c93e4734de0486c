''' <summary>
''' Forwards a detail lookup for one IPedidoWeb to a field-held Dato.SDS.AdPedidosWebDetalle and
''' turns any failure into a new Exception with a fixed message.
''' </summary>
Public Class CtrlPedidosWebDetalle

    Private WithEvents _adPedidosWebDet As New Dato.SDS.AdPedidosWebDetalle

    Public Function ObtenerDetalleMonitorPedidosWeb(IPedidoWeb As Integer) As List(Of EntidadNegocio.SDS.PedidosWebDetalle)
        Try
            Return _adPedidosWebDet.ObtenerDetalleMonitorPedidosWeb(IPedidoWeb)
        Catch ex As Exception
            Throw New Exception("Se produjo un error al cargar la información")
        End Try
    End Function

End Class
