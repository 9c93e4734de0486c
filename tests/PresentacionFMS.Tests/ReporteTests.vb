' Opens each report filter screen, sets its date pickers and presses Aceptar. Each test then takes
' the one frmReporte found in Application.OpenForms and checks its PathSource and its Parametros.
' Parameters are compared in order, @FECHAI then @FECHAF, by name and by value. Every report form
' is disposed in a Using block, because each check expects exactly one open frmReporte. Other
' tests cover Up on an end date of today, the current time sent when both dates are today, and an
' inverted range being refused.
Imports Presentacion.Plantilla

''' <summary>
''' The report filter screens handing frmReporte the report's path and the dates chosen.
''' </summary>
Public Class ReporteTests

    <Fact>
    Public Sub frmRptCuadreCaja_AbreElReporteConSuRutaYSusFechas()
        ' Both dates are before today, and they must reach the report exactly as they were set.
        Dim desde As Date = Date.Today.AddDays(-7)
        Dim hasta As Date = Date.Today.AddDays(-1)
        Using frm As frmRptCuadreCaja = Abrir(New frmRptCuadreCaja)
            Control(Of DateTimePicker)(frm, "DateFechaInicio").Value = desde
            Control(Of DateTimePicker)(frm, "DateFechaFin").Value = hasta
            Confirmando(Sub() Control(Of MenuAceptarCancelar)(frm, "MenuAceptarCancelar1").mstpItemAceptar.PerformClick())
        End Using
        ' Single fails if Aceptar opened no report, or if a report from an earlier test is still
        ' open.
        Using reporte As frmReporte = Application.OpenForms.OfType(Of frmReporte)().Single()
            Assert.Equal("Reportes\RptCuadreCaja.rpt", reporte.PathSource)
            Assert.Equal({"@FECHAI", "@FECHAF"}, reporte.Parametros.Select(Function(p) p.NomParametro).ToArray())
            Assert.Equal({CObj(desde), CObj(hasta)}, reporte.Parametros.Select(Function(p) p.Valor).ToArray())
            ' The viewer is found by its type name. Its first child's text must name both the
            ' report file and the end-date parameter.
            Dim visor As Control = reporte.Controls.Cast(Of Control)().Single(Function(c) c.GetType().Name = "CrystalReportViewer")
            Assert.Contains("RptCuadreCaja.rpt", visor.Controls(0).Text)
            Assert.Contains("@FECHAF", visor.Controls(0).Text)
        End Using
    End Sub

    <Fact>
    Public Sub ReportesPorFecha_ArribaEnLaFechaFinalDeHoy_LaDejaEnHoy()
        For Each forma As Form In {New frmReporteVentaVsCompra, New frmRptAnalisisRentabilidad, New frmRptAnalisisRotacion,
                                   New frmRptLibroVentasInterno, New frmRptCuadreCaja, New frmRptLibroVentas}
            Using frm As Form = Abrir(forma)
                Dim fecha As DateTimePicker = Control(Of DateTimePicker)(frm, "DateFechaFin")
                fecha.Focus()
                ' OnMouseDown is protected, so it is invoked by reflection; it clicks the left
                ' button at 8,8 inside the picker before Up is pressed.
                GetType(Control).GetMethod("OnMouseDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(fecha, New Object() {New MouseEventArgs(MouseButtons.Left, 1, 8, 8, 0)})
                Tecla(fecha, Keys.Up)
                Assert.Equal(Date.Today, fecha.Value)
            End Using
        Next
    End Sub

    <Fact>
    Public Sub ReportesConAmbasFechasEnHoy_LlevanLaHoraActualComoFechaFinal()
        For Each forma As Form In {New frmRptLibroComprasInterno, New frmRptLibroVentasInterno, New frmRptLibroVentas, New frmReporteVentaVsCompra}
            ' antes is taken before the screen opens, and the pickers keep their defaults. The
            ' @FECHAF sent must therefore fall between antes and the moment of the check.
            Dim antes As Date = Now
            Using frm As Form = Abrir(forma)
                Confirmando(Sub() Control(Of MenuAceptarCancelar)(frm, "MenuAceptarCancelar1").mstpItemAceptar.PerformClick())
            End Using
            Using reporte As frmReporte = Application.OpenForms.OfType(Of frmReporte)().Single()
                Assert.InRange(CDate(reporte.Parametros.Single(Function(p) p.NomParametro = "@FECHAF").Valor), antes, Now)
            End Using
        Next
    End Sub

    <Fact>
    Public Sub frmReporteVentaVsCompra_AbreElReporteConSuRutaYSusFechas()
        Dim desde As Date = Date.Today.AddDays(-30)
        Dim hasta As Date = Date.Today.AddDays(-2)
        Using frm As frmReporteVentaVsCompra = Abrir(New frmReporteVentaVsCompra)
            Control(Of DateTimePicker)(frm, "DateFechaInicio").Value = desde
            Control(Of DateTimePicker)(frm, "DateFechaFin").Value = hasta
            Confirmando(Sub() Control(Of MenuAceptarCancelar)(frm, "MenuAceptarCancelar1").mstpItemAceptar.PerformClick())
        End Using
        Using reporte As frmReporte = Application.OpenForms.OfType(Of frmReporte)().Single()
            Assert.Equal("Reportes\RptVentaVsCompra.rpt", reporte.PathSource)
            Assert.Equal({"@FECHAI", "@FECHAF"}, reporte.Parametros.Select(Function(p) p.NomParametro).ToArray())
            Assert.Equal({CObj(desde), CObj(hasta)}, reporte.Parametros.Select(Function(p) p.Valor).ToArray())
        End Using
    End Sub

    ''' <summary>
    ''' A start date after the end date must show the range message and open no report.
    ''' </summary>
    <Fact>
    Public Sub frmRptCuadreCaja_NoAbreElReporteConLasFechasInvertidas()
        Dim mensajes As List(Of String)
        Using frm As frmRptCuadreCaja = Abrir(New frmRptCuadreCaja)
            Control(Of DateTimePicker)(frm, "DateFechaInicio").Value = Date.Today.AddDays(-1)
            Control(Of DateTimePicker)(frm, "DateFechaFin").Value = Date.Today.AddDays(-7)
            ' Responder answers with OK rather than through Confirmando, because this message is
            ' expected here.
            mensajes = Responder(DialogResult.OK, Sub() Control(Of MenuAceptarCancelar)(frm, "MenuAceptarCancelar1").mstpItemAceptar.PerformClick())
        End Using
        Assert.Contains(mensajes, Function(m) m.Contains("El rango de fecha no se puede procesar"))
        Assert.Empty(Application.OpenForms.OfType(Of frmReporte)())
    End Sub

End Class
