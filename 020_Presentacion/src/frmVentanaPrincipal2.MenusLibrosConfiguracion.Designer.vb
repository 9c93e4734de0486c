Partial Class frmVentanaPrincipal2
    Inherits System.Windows.Forms.Form

    Friend WithEvents tsbtnReporteLibroComprasInterno As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbtnReporteLibroVentasInterno As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbtnReporteComprasDetallado As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReportesSeniatToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbtnReporteLibroVenta As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbtnReporteLibroCompra As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbtnRepoteResumenLibros As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CargaMasivaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbtnCargaMasivaProductos As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbtnCargaMasivaProveedor As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbtnCargaMasivaClientes As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbtnReporteCobroVentaGeneral As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbtnFormaPagos As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbtnConfigurarFormaPago As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbtnAsociarCajas As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbtnFormaPago As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsplblPoolImpresion As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents tsbtnActualizacionMasiva As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbtnCuentasPorPagar As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsplbTasa As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tsbtnFlujoCaja As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbtnReporteVentasPausadas As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbtnReporteRentabilidadProductos As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbtnBackUp As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbtnReporteOrdenesDespacho As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbtnReporteX As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbtnCorrelativo As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbtnPresupuesto As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbtnConsultaPrecios As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbtnReporteNotaDeEntregaDetallado As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbtnVentaACredito As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbtnReporteNotaDeEntregaGeneral As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbtnMonitorPedidosWeb As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbtnCuentasPorCobrar As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbtnReporteAnalisisRentabilidad As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbtnReporteInventarioFiscal As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbtnAnálisisDeRotación As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbtnFallas As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbtnImpresoraFiscal As ToolStripButton
    Friend WithEvents tsbtnCaja As System.Windows.Forms.ToolStripButton
End Class
