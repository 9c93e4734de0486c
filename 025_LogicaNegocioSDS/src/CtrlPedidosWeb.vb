''' <summary>
''' Passes PedidosWeb monitor queries and status changes to one Dato.SDS.AdPedidosWeb held in a
''' field and shared by all calls on an instance. Each method replaces any failure with a new
''' Exception carrying the same fixed message, so callers lose the original exception type and
''' details.
''' </summary>
Public Class CtrlPedidosWeb

    Private WithEvents _adPedidosWeb As New Dato.SDS.AdPedidosWeb

    Public Function ObtenerMonitorPedidosWeb(_fechaI As Date, _fechaF As Date, _estatus As Integer) As List(Of EntidadNegocio.SDS.PedidosWeb)
        Try
            Return _adPedidosWeb.ObtenerMonitorPedidosWeb(_fechaI, _fechaF, _estatus)
        Catch ex As Exception
            Throw New Exception("Se produjo un error al cargar la información")
        End Try
    End Function
    Public Function ObtenerEstatusPedidosWeb() As List(Of EntidadNegocio.SDS.PedidosWeb)
        Try
            Return _adPedidosWeb.ObtenerEstatusPedidosWeb
        Catch ex As Exception
            Throw New Exception("Se produjo un error al cargar la información")
        End Try
    End Function

    ''' <summary>
    ''' _metodo is a String passed unchanged with the order number, and nothing here restricts its
    ''' values.
    ''' </summary>
    Public Function CambiarEstatus(_metodo As String, _nroPedido As Integer) As Boolean
        Try
            Return _adPedidosWeb.CambiarEstatusPedidosWeb(_metodo, _nroPedido)
        Catch ex As Exception
            Throw New Exception("Se produjo un error al cargar la información")
        End Try
    End Function
End Class
