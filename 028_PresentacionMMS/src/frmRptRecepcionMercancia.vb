' Form that requests the merchandise-reception report for a date range. On load it resets the
' filters to today with the invoice box checked, then reads the RUTA_REPORTE parameter to get the
' report folder. Accept checks the range, builds a new frmReporte for
' RptRecepcionMercanciaPorFecha.rpt in that folder with @FACTURA, @FECHAI and @FECHAF, shows it,
' and resets the filters.
Imports LogicaNegocio.RALBETO
Imports EntidadNegocio.RALBETO
Imports Presentacion.Plantilla.Reporte

Public Class frmRptRecepcionMercancia

    Private _listaParametro As New List(Of EntidadNegocio.RALBETO.Parametro)
    Private _ctrlParametro As New ctrlParametro
    ''' <summary>
    ''' Only its Valor is used, to hold the report folder that Accept prefixes to the .rpt file
    ''' name.
    ''' </summary>
    Private _parametro As New Presentacion.Plantilla.Reporte.Parametro

    Private Sub frmRptRecepcionMercancia_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Runs before ObtenerParametros, so the filters are set even if the parameter lookup
        ' fails.
        inicializar()
        ObtenerParametros()
    End Sub
    Private Sub ObtenerParametros()
        Try
            _listaParametro = _ctrlParametro.ObtenerParametros("")
            ' If no parameter has code RUTA_REPORTE, Find returns Nothing and reading Valor
            ' throws; the Catch below only shows a warning.
            _parametro.Valor = _listaParametro.Find(Function(x) (x.Codigo = "RUTA_REPORTE")).Valor

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Atención", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub
    Private Sub inicializar()
        DateFechaFin.Value = Today
        DateFechaInicio.Value = Today

        ' Setting this raises chkFactura_CheckedChanged only when the box was unchecked, which
        ' keeps its label in step.
        chkFactura.Checked = True
    End Sub
    Private Sub MenuAceptarCancelar1_Load(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.Load
        Me.MenuAceptarCancelar1.mstpItemAceptar.Visible = True
        Me.MenuAceptarCancelar1.mstpItemCancelar.Visible = True
        Me.MenuAceptarCancelar1.mstpItemSalir.Visible = True
    End Sub

    Private Sub MenuAceptarCancelar1_MenuAceptar(sender As System.Object, e As System.EventArgs) Handles MenuAceptarCancelar1.MenuAceptar
        Try
            ' An inverted range is rejected and both pickers return to today rather than being
            ' swapped.
            If Me.DateFechaInicio.Value > Me.DateFechaFin.Value Then
                MessageBox.Show("El rango de fecha no se puede procesar", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                inicializar()
            Else

                ' Each Accept opens a separate report window, because Show below is not modal.
                Dim formulariomMostrar As New frmReporte()

                With formulariomMostrar
                    .PathSource = _parametro.Valor & "\RptRecepcionMercanciaPorFecha.rpt"
                    .DisplayGroupTree = False

                    ' The flag is 1 while the box reads "Fecha Factura" and 0 while it reads
                    ' "Fecha Ingreso".
                    If chkFactura.Checked Then
                        .Parametros.Add(New Presentacion.Plantilla.Reporte.Parametro() With _
                                       {.NomParametro = "@FACTURA", _
                                        .Valor = 1})

                        'Parametros
                        If (DateFechaInicio.Value <> Today) And (DateFechaFin.Value <> Today) Then
                            ' Example: start three days ago and end yesterday lands here, and both
                            ' bounds come from the pickers.
                            .Parametros.Add(.AddParametrosDate("@FECHAI", DateFechaInicio))
                            .Parametros.Add(.AddParametrosDate("@FECHAF", DateFechaFin))

                        ElseIf DateFechaFin.Value = Today Then
                            ' Example: start three days ago and end today; the first test fails on
                            ' the end date, so this branch runs.
                            .Parametros.Add(.AddParametrosDate("@FECHAI", DateFechaInicio))
                            ' When the end date is today, the upper bound is built from Now through
                            ' AddParametrosHour instead of from the end picker.
                            .Parametros.Add(.AddParametrosHour("@FECHAF", Now))
                        Else
                            ' Reached only when the start is today and the end is not. Both bounds
                            ' then come from the pickers.
                            .Parametros.Add(.AddParametrosDate("@FECHAI", DateFechaInicio))
                            .Parametros.Add(.AddParametrosDate("@FECHAF", DateFechaFin))
                        End If
                    Else
                        ' The date branches below match the checked case, so the two @FACTURA
                        ' values get the same date parameters.
                        .Parametros.Add(New Presentacion.Plantilla.Reporte.Parametro() With _
                                                          {.NomParametro = "@FACTURA", _
                                                           .Valor = 0})
                        'Parametros
                        If (DateFechaInicio.Value <> Today) And (DateFechaFin.Value <> Today) Then
                            .Parametros.Add(.AddParametrosDate("@FECHAI", DateFechaInicio))
                            .Parametros.Add(.AddParametrosDate("@FECHAF", DateFechaFin))

                        ElseIf DateFechaFin.Value = Today Then
                            .Parametros.Add(.AddParametrosDate("@FECHAI", DateFechaInicio))
                            .Parametros.Add(.AddParametrosHour("@FECHAF", Now))
                        Else
                            .Parametros.Add(.AddParametrosDate("@FECHAI", DateFechaInicio))
                            .Parametros.Add(.AddParametrosDate("@FECHAF", DateFechaFin))
                        End If
                    End If

                End With

                formulariomMostrar.Show()
                ' Clears the filters for the next request once the report window is open.
                inicializar()

            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub MenuAceptarCancelar1_MenuCancelar(sender As System.Object, e As System.EventArgs) Handles MenuAceptarCancelar1.MenuCancelar
        ' Cancel only resets the filters and leaves the form open.
        inicializar()
    End Sub
    Private Sub MenuAceptarCancelar1_MenuSalir(sender As System.Object, e As System.EventArgs) Handles MenuAceptarCancelar1.MenuSalir
        Me.Close()
    End Sub

    Private Sub frmRptRecepcionMercancia_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        ' Key presses on the form go to the menu control, which handles its own shortcuts.
        MenuAceptarCancelar1.TeclaPresionada(e.KeyCode)
    End Sub

    Private Sub chkFactura_CheckedChanged(sender As Object, e As EventArgs) Handles chkFactura.CheckedChanged
        If chkFactura.Checked Then
            chkFactura.Text = "Fecha Factura"
        Else
            chkFactura.Text = "Fecha Ingreso"
        End If
    End Sub
End Class
