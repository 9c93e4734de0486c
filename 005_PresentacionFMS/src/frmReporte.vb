''' <summary>
''' Report viewer form that callers fill with a report file path, a group-tree setting and date
''' parameters before showing it.
''' </summary>
Public Class frmReporte

End Class
