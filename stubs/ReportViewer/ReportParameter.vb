' Stands in for the ReportViewer runtime (Microsoft.Reporting.WinForms), which can't be had here.
' Only the type that the program names (013 ReportingServiceInfo.Parameters) is provided.

''' <summary>
''' A report parameter; the program only keeps a list of them.
''' </summary>
Public Class ReportParameter
End Class
