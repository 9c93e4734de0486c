Partial Class frmPuntoVentaRespaldo
    Inherits frmPuntoVentaNew

    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents lblNumeroArticulos As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents TableLayoutPanel3 As TableLayoutPanel
    Friend WithEvents Label8 As Label
End Class
