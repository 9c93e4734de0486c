''' <summary>
''' Detailed sales: each invoice of the range with its lines.
''' The filters and the hand-over to frmReporte are frmRptVentas's.
''' </summary>
Public Class frmRptVentasDetallado
    Inherits frmRptVentas

    Public Sub New()
        MyBase.New("RptVentasDetallado.rpt", "Ventas Detallado")
    End Sub

End Class
