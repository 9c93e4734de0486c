''' <summary>
''' Sales of the range grouped by the user who made them.
''' The filters and the hand-over to frmReporte are frmRptVentas's.
''' </summary>
Public Class frmRptVentasporVendedor
    Inherits frmRptVentas

    Public Sub New()
        MyBase.New("RptVentasporVendedor.rpt", "Ventas por Vendedor")
    End Sub

End Class
