' Bundles one report's name, description, system labels, server URL, path and parameter values.
Imports Microsoft.Reporting.WinForms
Public Class ReportingServiceInfo
  Public Property ReportName As String
  Public Property Descripcion As String
  Public Property Sistema As String
  Public Property SubSistema As String
  Public Property ReportServerUrl As String
  Public Property ReportPath As String
  ''' <summary>
  ''' Starts as an empty list, so items can be added without creating one.
  ''' </summary>
  Public Property Parameters As New List(Of ReportParameter)
End Class
