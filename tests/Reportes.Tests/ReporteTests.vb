' Tests the report window and the Crystal Reports PDF export against one fixed set of connection
' settings. The constructor fills the shared Configuracion values before each test. The viewer
' test and the export test both expect those same values to reappear in the rendered text. The
' viewer test drives frmReportes by setting the path and parameters, calling Show, then inspecting
' the single viewer the form hosts.
Imports System.IO
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports CrystalDecisions.Windows.Forms
Imports EntidadNegocio.CMS
Imports Presentacion.Plantilla.Reporte
Imports Xunit

''' <summary>
''' The report viewer as the report screens open it, and the PDF export the monitor screens run.
''' </summary>
Public Class ReporteTests

    ''' <summary>
    ''' xUnit builds a new instance for every test, so these settings are reset each time; the
    ''' server, database and user strings asserted below come from here.
    ''' </summary>
    Public Sub New()
        Configuracion.NombreServidor = "127.0.0.1"
        Configuracion.NombreBaseDato = "PRD"
        Configuracion.UsuarioBD = "prd"
        Configuracion.ClaveUsuarioBD = "clave"
    End Sub

    <Fact>
    Public Sub ElVisorMuestraElReporteConSusParametros()
        Dim ruta = Path.Combine("Reportes", "RptAjusteInventario.rpt")
        Using frm As New frmReportes
            With frm
                .PathSource = ruta
                .DisplayGroupTree = False
                .Parametros.Add(.AddParametrosInt("@IAJUSTE", 7))
                .Parametros.Add(.AddParametrosNull("@IFORMAPAGO"))
                .Show()
            End With
            Dim visor = frm.Controls.OfType(Of CrystalReportViewer).Single
            Dim reporte = DirectCast(visor.ReportSource, ReportDocument)
            Assert.Equal(ruta, reporte.FileName)
            ' The viewer's first child control is expected to hold the report text: a null
            ' parameter prints as (nulo), and the server fields are separated by two spaces.
            Dim texto = visor.Controls(0).Text
            Assert.Contains("@IAJUSTE = 7", texto)
            Assert.Contains("@IFORMAPAGO = (nulo)", texto)
            Assert.Contains("Servidor: 127.0.0.1  Base de datos: PRD  Usuario: prd", texto)
        End Using
    End Sub

    <Fact>
    Public Sub LaFechaDejaLaHoraYLaHoraLaConserva()
        Dim momento = New Date(2024, 3, 5, 14, 30, 0)
        Using frm As New frmReportes, selector As New DateTimePicker With {.Value = momento}
            ' With the picker at 14:30, the date parameter is expected to drop to midnight, while
            ' the hour parameter keeps 14:30.
            Assert.Equal(momento.Date, frm.AddParametrosDate("@FECHAI", selector).Valor)
            Assert.Equal(momento, frm.AddParametrosHour("@FECHAF", momento).Valor)
        End Using
    End Sub

    <Fact>
    Public Sub LaExportacionADiscoEscribeSuArchivo()
        ' The GUID in the name keeps repeated or parallel runs from sharing one temp file.
        Dim pdf = Path.Combine(Path.GetTempPath, "ORDEN-" & Guid.NewGuid.ToString & ".pdf")
        Try
            Dim reporte As New ReportDocument
            reporte.Load("RptOrdenCompra.rpt")
            Dim conexion As New ConnectionInfo With {.ServerName = Configuracion.NombreServidor, .DatabaseName = Configuracion.NombreBaseDato,
                                                     .UserID = Configuracion.UsuarioBD, .Password = Configuracion.ClaveUsuarioBD}
            ' Every table gets the same connection, and ApplyLogOnInfo hands the changed logon
            ' back to the table.
            For Each tabla As Table In reporte.Database.Tables
                Dim logon = tabla.LogOnInfo
                logon.ConnectionInfo = conexion
                tabla.ApplyLogOnInfo(logon)
            Next
            reporte.SetParameterValue("@ORDEN", 42)
            Dim opciones As New ExportOptions With {.ExportDestinationType = ExportDestinationType.DiskFile,
                                                    .ExportFormatType = ExportFormatType.PortableDocFormat,
                                                    .DestinationOptions = New DiskFileDestinationOptions With {.DiskFileName = pdf}}
            reporte.Export(opciones)

            Dim texto = File.ReadAllText(pdf)
            Assert.Contains("RptOrdenCompra.rpt", texto)
            Assert.Contains("@ORDEN = 42", texto)
            Assert.Contains("Usuario: prd", texto)
        Finally
            ' Runs even when an assert fails, and File.Delete does not throw if the export never
            ' created the file.
            File.Delete(pdf)
        End Try
    End Sub

End Class
