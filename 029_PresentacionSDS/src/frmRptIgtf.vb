''' <summary>
''' IGTF collected in the range: the foreign-currency base of each invoice and its tax.
''' The filters and the hand-over to frmReporte are frmRptVentas's.
''' </summary>
Public Class frmRptIgtf
    Inherits frmRptVentas

    Public Sub New()
        MyBase.New("RptIgtf.rpt", "Reporte de IGTF")
    End Sub

End Class
