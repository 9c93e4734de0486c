Partial Class frmRecepcionMercancia2
    Inherits Presentacion.Plantilla.FrmPlantilla

    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents MenuInsertarSuprimir1 As Presentacion.Plantilla.MenuInsertarSuprimir
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents ToolStrip1 As ToolStrip
    Friend WithEvents tsbOrdenCompra As ToolStripButton
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents MenuMaestro1 As Presentacion.Plantilla.MenuMaestro
    Friend WithEvents dgDetalle As DataGridView
    Friend WithEvents dgInventario As DataGridView
    Friend WithEvents tpCabecera As TableLayoutPanel
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Id As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents txtNrOrden As TextBox
    Friend WithEvents txtEstatus As TextBox
    Friend WithEvents ContextMenuStrip1 As ContextMenuStrip
    Friend WithEvents ToolStripSeparator5 As ToolStripSeparator
    Friend WithEvents tsbOpciones As ToolStripSplitButton
    Friend WithEvents ImprimirToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents MarcarTodosToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents DesmarcarTodosToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Label6 As Label
    Friend WithEvents txtFactura As TextBox
    Friend WithEvents txtExento As TextBox
    Friend WithEvents txtGravable As TextBox
    Friend WithEvents txtDescuento As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents txtImpuesto As TextBox
    Friend WithEvents txtId As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents txtTotal As TextBox
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents txtControl As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents tsProveedor As ToolStripLabel
    Friend WithEvents ContextMenuStrip2 As ContextMenuStrip
End Class
