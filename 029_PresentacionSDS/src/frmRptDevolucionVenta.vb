' Lets the user pick a date range and opens the sales-returns report for it in a separate report
' form. On load and on Cancel, both dates reset to today and the report folder is re-read from the
' parameter entry coded RUTA_REPORTE. Accept checks the range, builds the report path from that
' folder and passes the range as @FECHAI and @FECHAF. Key presses on the form are forwarded to the
' menu control.
Imports LogicaNegocio.RALBETO
Imports EntidadNegocio.RALBETO
Imports Presentacion.Plantilla.Reporte
Public Class frmRptDevolucionVenta
    Private _listaParametro As New List(Of EntidadNegocio.RALBETO.Parametro)
    Private _ctrlParametro As New ctrlParametro
    ''' <summary>
    ''' Holds the report folder that ObtenerParametros reads; Accept builds the .rpt path from it,
    ''' so that path lacks the folder if the lookup failed.
    ''' </summary>
    Private _parametro As New Presentacion.Plantilla.Reporte.Parametro

    Private Sub frmRptDevolucionVenta_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Inicializar()
        ObtenerParametros()
    End Sub
    Private Sub ObtenerParametros()
        Try
            _listaParametro = _ctrlParametro.ObtenerParametros("")
            ' If no entry has code RUTA_REPORTE, Find returns Nothing and reading Valor throws;
            ' the Catch turns that into a warning box.
            _parametro.Valor = _listaParametro.Find(Function(x) x.Codigo = "RUTA_REPORTE").Valor
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Atención", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub
    Private Sub Inicializar()
        DateFechaFin.Value = Today
        DateFechaInicio.Value = Today
    End Sub

    Private Sub MenuAceptarCancelar1_MenuAceptar_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuAceptarCancelar1.MenuAceptar
        Try
            ' A reversed range resets both pickers to today instead of opening the report.
            If DateFechaInicio.Value > DateFechaFin.Value Then
                MessageBox.Show("El rango de fecha no se puede procesar", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Inicializar()
                Exit Sub
            End If

            Dim frm As New frmReporte
            With frm
                .PathSource = _parametro.Valor & "\RptDevolucionVentas.rpt"

                .DisplayGroupTree = False
                ' Now is passed whenever the end date is today, so the report runs to the current
                ' moment.
                If DateFechaInicio.Value <> Today And DateFechaFin.Value <> Today Then
                    .Parametros.Add(.AddParametrosDate("@FECHAI", DateFechaInicio))
                    .Parametros.Add(.AddParametrosDate("@FECHAF", DateFechaFin))
                ElseIf DateFechaFin.Value = Today Then
                    .Parametros.Add(.AddParametrosDate("@FECHAI", DateFechaInicio))
                    .Parametros.Add(.AddParametrosHour("@FECHAF", Now))
                Else
                    .Parametros.Add(.AddParametrosDate("@FECHAI", DateFechaInicio))
                    .Parametros.Add(.AddParametrosDate("@FECHAF", DateFechaFin))
                End If


            End With
            frm.Show()
            ' Resets the pickers after opening the report, so each Accept starts again from today.
            Inicializar()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Atención", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    Private Sub MenuAceptarCancelar1_MenuCancelar_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuAceptarCancelar1.MenuCancelar
        Inicializar()
        ObtenerParametros()
    End Sub

    Private Sub MenuAceptarCancelar1_MenuSalir_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuAceptarCancelar1.MenuSalir
        Me.Close()
    End Sub

    Private Sub MenuAceptarCancelar1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuAceptarCancelar1.Load
        MenuAceptarCancelar1.mstpItemAceptar.Visible = True
        MenuAceptarCancelar1.mstpItemCancelar.Visible = True
        MenuAceptarCancelar1.mstpItemSalir.Visible = True
    End Sub

    Private Sub frmRptDevolucionVenta_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        MenuAceptarCancelar1.TeclaPresionada(e.KeyCode)
    End Sub
End Class
