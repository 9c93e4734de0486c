' Shows the detail lines of one web order in a grid. The constructor stores the order id, and on
' Load the rows are fetched through the controller into a list field and then bound to the grid,
' so fetching must come first.
#Region "Imports"

Imports EntidadNegocio
Imports EntidadNegocio.SDS
Imports LogicaNegocio.SDS
Imports EntidadNegocio.General

#End Region

Public Class frmDetalleMonitorPedidosWeb

    Private IdPedidoWeb As Integer = 0

    Private _listDetalleMonitor As New List(Of PedidosWebDetalle)
    Private _ctrlDetalleMonitor As New CtrlPedidosWebDetalle

    Sub New(_IdPedidoWeb As Integer)
        InitializeComponent()
        IdPedidoWeb = _IdPedidoWeb
    End Sub

#Region "Catalogo"

    Public Sub ObtenerDetalleMonitorPedidosWeb()
        Try
            ' On failure a message is shown and the previous list, initially empty, is kept, so
            ' binding still runs.
            _listDetalleMonitor = _ctrlDetalleMonitor.ObtenerDetalleMonitorPedidosWeb(IdPedidoWeb)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Public Sub MostrarDetalleMonitorPedidosWeb()
        Try
            ' Only columns defined on the grid in advance are displayed.
            dgDetalleMonitorPedidoWeb.AutoGenerateColumns = False
            ' Resetting to Nothing makes the grid rebind even if the same list is assigned again.
            dgDetalleMonitorPedidoWeb.DataSource = Nothing
            dgDetalleMonitorPedidoWeb.DataSource = _listDetalleMonitor
        Catch ex As Exception

        End Try
    End Sub


#End Region

    Private Sub frmDetalleMonitorPedidosWeb_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ObtenerDetalleMonitorPedidosWeb()
            MostrarDetalleMonitorPedidosWeb()

        Catch ex As Exception

        End Try

    End Sub
End Class
