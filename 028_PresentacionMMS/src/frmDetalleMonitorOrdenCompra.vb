''' <summary>
''' Shows the detail rows of one purchase order in a grid. The constructor stores the order id, and
''' on load the form asks the controller for that order's rows, then binds them. If the fetch fails,
''' an error box is shown and the grid binds the earlier list, which starts empty.
''' </summary>
Public Class frmDetalleMonitorOrdenCompra
    Dim IdOrden As Integer = 0
    Dim _listDetalleMonitor As New List(Of EntidadNegocio.MMS.OrdenCompraDet3)
    Dim _ctrlDetalleMonitor As New LogicaNegocio.MMS.CtrlOrdenCompra3
    Public Sub New(ByVal _iorden As Integer)
        InitializeComponent()
        IdOrden = _iorden
    End Sub
    Public Sub ObtenerDetalleMonitor(ByVal IdOrden)
        Try
            _listDetalleMonitor = _ctrlDetalleMonitor.ObtenerDetalleMonitor(IdOrden)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Public Sub MostrarDetalleMonitor()
        Try
            ' Only the grid's designer-defined columns are shown.
            dgDetalleMonitorOrdenCompra.AutoGenerateColumns = False
            ' Clearing the source first makes the grid rebind even when the same list instance is
            ' assigned again.
            dgDetalleMonitorOrdenCompra.DataSource = Nothing
            dgDetalleMonitorOrdenCompra.DataSource = _listDetalleMonitor
        Catch ex As Exception

        End Try
    End Sub
    Private Sub frmDetalleMonitorOrdenCompra_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ObtenerDetalleMonitor(IdOrden)
            MostrarDetalleMonitor()
        Catch ex As Exception

        End Try
    End Sub
End Class
