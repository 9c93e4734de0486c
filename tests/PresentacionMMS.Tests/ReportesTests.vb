' Every test opens a report screen through Abrir and sets its filter controls by their designer
' names. It then presses Aceptar through AbrirReporte and reads the parameters of the frmReporte
' that opened. The report is disposed by its Using block before the screen closes. AbrirReporte
' expects exactly one frmReporte open, so a report left open by one screen would make the next
' lookup fail.
Imports Presentacion.Plantilla.Reporte

''' <summary>
''' The inventory report screens hand the report form the report's path under RUTA_REPORTE and the
''' parameters of the filters chosen.
''' </summary>
Public Class ReportesTests

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test starts from a freshly logged-in
    ''' session.
    ''' </summary>
    Public Sub New()
        IniciarSesion()
    End Sub

    ''' <summary>
    ''' Clicks Aceptar of the screen and returns the report form it opened.
    ''' </summary>
    Private Shared Function AbrirReporte(ByVal frm As Form) As Presentacion.FMS.frmReporte
        Confirmando(Sub() Control(Of MenuAceptarCancelar)(frm, "MenuAceptarCancelar1").mstpItemAceptar.PerformClick())
        ' Single throws when no report form opened or when more than one is open, so each test
        ' must dispose its report before another opens.
        Return Application.OpenForms.OfType(Of Presentacion.FMS.frmReporte)().Single()
    End Function

    Private Shared Function Valor(ByVal reporte As frmReportes, ByVal nombre As String) As Object
        ' Single fails when the parameter is missing or appears twice; the raw Object is returned,
        ' so the asserts compare against the boxed value.
        Return reporte.Parametros.Single(Function(p) p.NomParametro = nombre).Valor
    End Function

    <Fact>
    Public Sub ReportesConAmbasFechasEnHoy_LlevanLaHoraActualComoFechaFinal()
        ' All five screens are built before the loop, and each is opened in turn with its default
        ' filters.
        For Each forma As Form In {New frmRptProductoLoteHistorico, New frmRptComprasDetallado, New frmRptRecepcionMercancia,
                                   New frmReporteHistoricoListaPrecio, New frmRptAjusteInventario}
            ' Taken before the screen opens, so @FECHAF must fall between this instant and the
            ' assert: a value at midnight today, earlier than antes, fails.
            Dim antes As Date = Now
            Using frm As Form = Abrir(forma)
                Using reporte As Presentacion.FMS.frmReporte = AbrirReporte(frm)
                    Assert.InRange(CDate(Valor(reporte, "@FECHAF")), antes, Now)
                End Using
                frm.Close()
            End Using
        Next
    End Sub

    <Fact>
    Public Sub frmRptInventario_EntregaElReporteConElProductoElegido()
        Dim descripcion As String = Unico("DICLOFENAC 50MG ")
        Dim id As Integer = CrearProducto(descripcion)
        Using frm As frmRptInventario = Abrir(New frmRptInventario)
            Control(Of CheckBox)(frm, "chkProducto").Checked = False
            Control(Of TextBox)(frm, "txtProductos").Text = descripcion
            Using reporte As Presentacion.FMS.frmReporte = AbrirReporte(frm)
                Assert.Equal("Reportes\RptInventario2.rpt", reporte.PathSource)
                ' Unico makes the description unique, so only the product created above can match
                ' the typed text and give this id.
                Assert.Equal(id, Valor(reporte, "@IPRODUCTO"))
                Assert.Equal(0, Valor(reporte, "@IALMACEN"))
                Assert.Null(Valor(reporte, "@IPRINCIPIOACTIVO"))
            End Using
            frm.Close()
        End Using
    End Sub

    ''' <summary>
    ''' A product typed that matches none is told to the user, and no report opens.
    ''' </summary>
    <Fact>
    Public Sub frmRptComprasDetallado_UnProductoInexistenteSeAvisaYNoAbreReporte()
        Using frm As frmRptComprasDetallado = Abrir(New frmRptComprasDetallado)
            Control(Of CheckBox)(frm, "chkProducto").Checked = False
            ' A unique text ensures no product matches it.
            Control(Of TextBox)(frm, "txtProducto").Text = Unico("NO EXISTE ")
            ' OK answers the warning box, and the returned list holds the texts of the boxes shown
            ' during the click.
            Dim mensajes As List(Of String) = Responder(DialogResult.OK, Sub() Control(Of MenuAceptarCancelar)(frm, "MenuAceptarCancelar1").mstpItemAceptar.PerformClick())
            Assert.Contains(mensajes, Function(m) m.Contains("El producto no existe"))
            Assert.Empty(Application.OpenForms.OfType(Of Presentacion.FMS.frmReporte)())
            frm.Close()
        End Using
    End Sub

    <Fact>
    Public Sub frmRptResumenInventario_EntregaElReporteDelAlmacenElegido()
        ' The warehouse is created before the screen is opened, so it exists when its id is set as
        ' the combo's SelectedValue.
        Dim almacen As Almacen = CrearAlmacen()
        Using frm As frmRptResumenInventario = Abrir(New frmRptResumenInventario)
            Control(Of CheckBox)(frm, "chkAlmacen").Checked = False
            Control(Of ComboBox)(frm, "cmbAlmacen").SelectedValue = almacen.Id
            Using reporte As Presentacion.FMS.frmReporte = AbrirReporte(frm)
                Assert.Equal("Reportes\RptResumenInventario.rpt", reporte.PathSource)
                Assert.Equal(almacen.Id, Valor(reporte, "@IALMACEN"))
            End Using
            frm.Close()
        End Using
    End Sub

End Class
