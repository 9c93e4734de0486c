''' <summary>
''' Best sellers: the products sold in the range, the most sold first.
''' The filters and the hand-over to frmReporte are frmRptVentas's.
''' </summary>
Public Class frmRptVentasMasVendido
    Inherits frmRptVentas

    Public Sub New()
        MyBase.New("RptVentasMasVendido.rpt", "Productos Más Vendidos")
    End Sub

End Class
