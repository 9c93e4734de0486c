Partial Class frmVentanaPrincipal2
    Inherits System.Windows.Forms.Form

    Friend WithEvents tsbtnSesion4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStrip5 As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbtnSesion5 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbtnSalir5 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStrip6 As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbtnParametro As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbtnSalir6 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbtnSesion6 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStrip7 As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbtnUsuario As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbtnRol As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbtnAcceso As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbtnSalir7 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbtnSesion7 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsplblInventario As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tsbtnListaPrecio As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbtnMonitorOrdenCompra As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbtnOrdenPuntoVenta As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbtnReimpresionFactura As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbtnDevolucionVenta As System.Windows.Forms.ToolStripButton
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents TimerNotificacion As System.Windows.Forms.Timer
    Friend WithEvents ReportesInventarioToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbtnReporteProductoLote As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbtnReporteInventario As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbtnReporteAjusteInventario As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbtnReporteListaPrecio As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbtnFichaProducto As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbtnInventarioProveedor As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbtnHistoricoListaPrecio As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReportesComprasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbtnReporteOrdenCompra As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReportesVentasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbtnReporteVentasGenetal As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbtnReporteVentasDetallado As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbtnReporteVentasMasVendido As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReportesCajaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbtnReporteCuadreCaja As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbtnRetencionesIva As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbtnReporteDevolucionVenta As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbtnReporteRecepcionMercancia As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbtnProductoServicios As System.Windows.Forms.ToolStripButton
End Class
