''' <summary>
''' Profitability of the products sold in the range: sale price against cost.
''' The filters and the hand-over to frmReporte are frmRptVentas's.
''' </summary>
Public Class frmRptRentabilidaProductos
    Inherits frmRptVentas

    Public Sub New()
        MyBase.New("RptRentabilidadProductos.rpt", "Rentabilidad de Productos")
    End Sub

End Class
