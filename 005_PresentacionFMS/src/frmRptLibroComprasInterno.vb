' Collects a date range and a date-type choice, then opens the purchase book report with matching
' parameters. On load, the form resets its controls and reads the report folder from the parameter
' list. That folder must be loaded before Accept runs, because Accept builds the report file path
' from it. Accept checks the range, adds the date parameters and the @FACTURA flag to a new
' frmReporte, shows it and resets the inputs.
Imports EntidadNegocio.CMS.Entidades
Imports EntidadNegocio.RALBETO
Imports LogicaNegocio.RALBETO
Imports Presentacion.Plantilla.Reporte
Imports EntidadNegocio.FMS
Public Class frmRptLibroComprasInterno


    Private _listaParametro As New List(Of EntidadNegocio.RALBETO.Parametro)
    Private _ctrlParametro As New ctrlParametro
    ''' <summary>
    ''' Only its Valor is used: it holds the report folder read at load time.
    ''' </summary>
    Private _parametro As New Presentacion.Plantilla.Reporte.Parametro

    Private Sub frmRptLibroComprasInterno_Load(sender As Object, e As EventArgs) Handles Me.Load
        inicializar()
        ObtenerParametros()
    End Sub


#Region "Metodos"
    ''' <summary>
    ''' Cancel uses this reset, an invalid range uses it, and each report launch uses it too.
    ''' </summary>
    Private Sub inicializar()
        DateFechaFin.Value = Today
        DateFechaInicio.Value = Today
        chkFactura.Checked = True
    End Sub

    Private Sub ObtenerParametros()
        Try
            _listaParametro = _ctrlParametro.ObtenerParametros("")
            ' Looks up the entry coded RUTA_REPORTE. Any exception during the lookup is reported
            ' in a message box and the form stays open.
            _parametro.Valor = _listaParametro.Find(Function(x) x.Codigo = "RUTA_REPORTE").Valor
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Atención", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub


#End Region
#Region "Eventos"

    Private Sub MenuAceptarCancelar1_MenuAceptar(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuAceptar
        Try
            Dim rpt As frmReporte

            ' A start after the end, such as the 10th to the 5th, shows an error, puts both dates
            ' back to today and opens no report.
            If DateFechaInicio.Value > DateFechaFin.Value Then
                MessageBox.Show("El rango de fecha no se puede procesar", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                inicializar()
                Exit Sub
            End If

            Dim frm As New frmReporte
            rpt = frm
            ' The folder is joined to a fixed file name with a backslash, so the stored folder
            ' should not end in one.
            rpt.PathSource = _parametro.Valor & "\RptLibroComprasInterno.rpt"
            rpt.DisplayGroupTree = False

            ' An end date of today sends the current time instead of the date, so entries made
            ' earlier today fall inside the range. The last branch covers a start date of today
            ' with a later end date and passes both values as dates.
            If DateFechaInicio.Value <> Today And DateFechaFin.Value <> Today Then
                rpt.Parametros.Add(rpt.AddParametrosDate("@FECHAI", DateFechaInicio))
                rpt.Parametros.Add(rpt.AddParametrosDate("@FECHAF", DateFechaFin))
            ElseIf DateFechaFin.Value = Today Then
                rpt.Parametros.Add(rpt.AddParametrosDate("@FECHAI", DateFechaInicio))
                rpt.Parametros.Add(rpt.AddParametrosHour("@FECHAF", Now))
            Else
                rpt.Parametros.Add(rpt.AddParametrosDate("@FECHAI", DateFechaInicio))
                rpt.Parametros.Add(rpt.AddParametrosDate("@FECHAF", DateFechaFin))
            End If

            ' A flag of 1 goes with the "Fecha Factura" label and 0 with "Fecha Ingreso", as set
            ' in chkFactura_CheckedChanged.
            If chkFactura.Checked Then
                rpt.Parametros.Add(New Presentacion.Plantilla.Reporte.Parametro With {
                                   .NomParametro = "@FACTURA",
                                   .Valor = 1})
            Else
                rpt.Parametros.Add(New Presentacion.Plantilla.Reporte.Parametro With {
                                   .NomParametro = "@FACTURA",
                                   .Valor = 0})
            End If

            rpt = Nothing

            ' The report opens non-modally, so the form resets at once and can launch another
            ' report while this one is open.
            frm.Show()
            inicializar()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub MenuAceptarCancelar1_MenuCancelar(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuCancelar
        inicializar()
    End Sub

    Private Sub MenuAceptarCancelar1_MenuSalir(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuSalir
        Me.Close()
    End Sub

    Private Sub MenuAceptarCancelar1_Load(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.Load
        ' Makes the Accept, Cancel and Exit items visible when the menu control loads.
        MenuAceptarCancelar1.mstpItemAceptar.Visible = True
        MenuAceptarCancelar1.mstpItemCancelar.Visible = True
        MenuAceptarCancelar1.mstpItemSalir.Visible = True
    End Sub

    Private Sub frmRptLibroComprasInterno_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        MenuAceptarCancelar1.TeclaPresionada(e.KeyCode)
    End Sub

    Private Sub chkFactura_CheckedChanged(sender As Object, e As EventArgs) Handles chkFactura.CheckedChanged
        ' Only the label changes here; the flag value is read when Accept runs.
        If chkFactura.Checked Then
            chkFactura.Text = "Fecha Factura"
        Else
            chkFactura.Text = "Fecha Ingreso"
        End If
    End Sub

#End Region

End Class
