Imports EntidadNegocio.SDS
Imports LogicaNegocio.SDS

''' <summary>
''' Monitor of the orders that come from the web shop: the orders of a date range, optionally of
''' one status, through CtrlPedidosWeb (USP_CONMONITORPEDIDOSWEB). The selected order changes to
''' the status chosen below the grid (USP_ACTESTATUSPEDIDOWEB), and a double click shows its lines
''' in frmDetalleMonitorPedidosWeb.
''' </summary>
Public Class frmMonitorPedidosWeb

#Region "Atributos"
    Private _ctrlPedidosWeb As New CtrlPedidosWeb
    ''' <summary>
    ''' The orders bound to the grid, replaced on each read.
    ''' </summary>
    Private _listPedidos As New List(Of PedidosWeb)
#End Region

#Region "Constructor"
    Public Sub New()
        InitializeComponent()
        dgMonitorPedidosWeb.AutoGenerateColumns = False
    End Sub
#End Region

#Region "Procedimientos"
    Private Sub CargarEstatus()
        Dim _estatus As List(Of PedidosWeb) = _ctrlPedidosWeb.ObtenerEstatusPedidosWeb()
        Dim _filtro As New List(Of PedidosWeb) From {New PedidosWeb With {.IEstatus = 0, .VEstatus = "TODOS"}}
        _filtro.AddRange(_estatus)
        cmbEstatus.DataSource = _filtro
        cmbEstatus.DisplayMember = "VEstatus"
        cmbEstatus.ValueMember = "IEstatus"
        cmbNuevoEstatus.DataSource = _estatus.ToList()
        cmbNuevoEstatus.DisplayMember = "VEstatus"
        cmbNuevoEstatus.ValueMember = "IEstatus"
    End Sub

    ''' <summary>
    ''' Reads the orders of the range and status chosen (TODOS sends no status).
    ''' </summary>
    Public Sub ObtenerPedidos()
        Try
            ' .Date drops the time held by the pickers. With both pickers on today, the read
            ' covers that one day.
            _listPedidos = _ctrlPedidosWeb.ObtenerMonitorPedidosWeb(dtpDesde.Value.Date, dtpHasta.Value.Date, CInt(cmbEstatus.SelectedValue))
            dgMonitorPedidosWeb.DataSource = Nothing
            dgMonitorPedidosWeb.DataSource = _listPedidos
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Function PedidoSeleccionado() As PedidosWeb
        ' When there is no current row, as in an empty grid, this returns Nothing and the status
        ' change does nothing.
        If dgMonitorPedidosWeb.CurrentRow Is Nothing Then Return Nothing
        Return CType(dgMonitorPedidosWeb.CurrentRow.DataBoundItem, PedidosWeb)
    End Function
#End Region

#Region "Eventos"
    Private Sub frmMonitorPedidosWeb_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Both dates are set before CargarEstatus and the first read, so the screen opens on
            ' today's orders.
            dtpDesde.Value = Today
            dtpHasta.Value = Today
            CargarEstatus()
            ObtenerPedidos()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub frmMonitorPedidosWeb_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        MenuAceptarCancelar1.TeclaPresionada(e.KeyCode)
    End Sub

    Private Sub btnBuscar_Click(sender As Object, e As EventArgs) Handles btnBuscar.Click
        ObtenerPedidos()
    End Sub

    ''' <summary>
    ''' The selected order takes the status chosen, sent by its name as the procedure expects.
    ''' </summary>
    Private Sub btnCambiarEstatus_Click(sender As Object, e As EventArgs) Handles btnCambiarEstatus.Click
        Try
            Dim _pedido As PedidosWeb = PedidoSeleccionado()
            If _pedido Is Nothing OrElse cmbNuevoEstatus.SelectedItem Is Nothing Then Exit Sub
            ' The selected item is a PedidosWeb because the combo is bound to that list. The grid
            ' is reread only when the change succeeds.
            If _ctrlPedidosWeb.CambiarEstatus(CType(cmbNuevoEstatus.SelectedItem, PedidosWeb).VEstatus, _pedido.NroPedidoWeb) Then
                ObtenerPedidos()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub dgMonitorPedidosWeb_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgMonitorPedidosWeb.CellDoubleClick
        ' A double click on the header row comes with index -1 and is ignored.
        If e.RowIndex < 0 Then Exit Sub
        ' Using disposes the detail window once its modal display closes.
        Using frm As New frmDetalleMonitorPedidosWeb(CType(dgMonitorPedidosWeb.Rows(e.RowIndex).DataBoundItem, PedidosWeb).NroPedidoWeb)
            frm.ShowDialog(Me)
        End Using
    End Sub

    Private Sub MenuAceptarCancelar1_MenuAceptar(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuAceptar
        ObtenerPedidos()
    End Sub

    Private Sub MenuAceptarCancelar1_MenuCancelar(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuCancelar
        dtpDesde.Value = Today
        dtpHasta.Value = Today
        cmbEstatus.SelectedIndex = 0
        ObtenerPedidos()
    End Sub

    Private Sub MenuAceptarCancelar1_MenuSalir(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuSalir
        Me.Close()
    End Sub
#End Region

End Class
