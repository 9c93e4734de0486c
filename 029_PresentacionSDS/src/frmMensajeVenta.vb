''' <summary>
''' Closing message of a sale: customer, document number, total, what was paid and the change to
''' hand back, large enough to be read from the counter. Any key or Aceptar closes it.
''' </summary>
Public Class frmMensajeVenta

#Region "Constructor"
    Public Sub New(ByVal Cliente As String, ByVal NumeroFactura As Integer, ByVal Total As Double, ByVal SuPago As Double, ByVal SuCambio As Double, ByVal NotaEntrega As Boolean)
        InitializeComponent()
        lblTitulo.Text = If(NotaEntrega, "NOTA DE ENTREGA Nro. ", "FACTURA Nro. ") & NumeroFactura
        lblCliente.Text = Cliente
        lblTotal.Text = Format(Total, "###,###0.00")
        lblSuPago.Text = Format(SuPago, "###,###0.00")
        lblSuCambio.Text = Format(SuCambio, "###,###0.00")
    End Sub
#End Region

#Region "Eventos"
    Private Sub frmMensajeVenta_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Me.Close()
    End Sub

    Private Sub btnAceptar_Click(sender As Object, e As EventArgs) Handles btnAceptar.Click
        Me.Close()
    End Sub
#End Region

End Class
