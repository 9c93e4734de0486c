''' <summary>
''' General sales: every invoice of the range with its totals.
''' The filters and the hand-over to frmReporte are frmRptVentas's.
''' </summary>
Public Class frmRptVentasGeneral
    Inherits frmRptVentas

    Public Sub New()
        MyBase.New("RptVentasGeneral.rpt", "Ventas General")
    End Sub

End Class
