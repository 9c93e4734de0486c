' Collects a date range and opens the sales-versus-purchases report for it. On load both pickers
' go back to today and the report folder is read from the parameter list entry coded RUTA_REPORTE.
' Accept checks the range, then opens a report viewer on RptVentaVsCompra.rpt with the two dates
' as @FECHAI and @FECHAF. Accept, cancel and a rejected range each set the dates back to today.
Imports EntidadNegocio.RALBETO
Imports LogicaNegocio.RALBETO
Imports LogicaNegocio.CMS
Imports EntidadNegocio.CMS
Imports EntidadNegocio.FMS
Imports LogicaNegocio.FMS
Public Class frmReporteVentaVsCompra
    Dim _listaParametro As New List(Of EntidadNegocio.RALBETO.Parametro)
    Dim _ctrlParametro As New LogicaNegocio.RALBETO.ctrlParametro
    ''' <summary>
    ''' Holds the report folder read at load; Accept builds the report path from its Valor.
    ''' </summary>
    Dim _parametro As New Plantilla.Reporte.Parametro
#Region "Formularios"
    ''' <summary>
    ''' No future date can be picked: a later date goes back to today, as Mono's picker throws on a
    ''' step past MaxDate where the Windows one refuses it.
    ''' </summary>
    Private Sub DateFecha_ValueChanged(sender As Object, e As EventArgs) Handles DateFechaInicio.ValueChanged, DateFechaFin.ValueChanged
        If CType(sender, DateTimePicker).Value > Now Then CType(sender, DateTimePicker).Value = Today
    End Sub

    Private Sub frmReporteVentaVsCompra_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        inicializar()
        ObtenerParametros()
    End Sub
#End Region
    Private Sub inicializar()
        DateFechaFin.Value = Today
        DateFechaInicio.Value = Today
    End Sub
    Private Sub frmReporteVentaVsCompra_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Hands each key code to the menu control, which decides whether it triggers accept,
        ' cancel or exit.
        MenuAceptarCancelar1.TeclaPresionada(e.KeyCode)
    End Sub
    Private Sub MenuAceptarCancelar1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuAceptarCancelar1.Load
        MenuAceptarCancelar1.mstpItemAceptar.Visible = True
        MenuAceptarCancelar1.mstpItemCancelar.Visible = True
        MenuAceptarCancelar1.mstpItemSalir.Visible = True
    End Sub
    Private Sub ObtenerParametros()
        Try
            ' If no entry has code RUTA_REPORTE, Find returns Nothing and reading Valor throws;
            ' the catch shows the message and leaves the report folder unset.
            _listaParametro = _ctrlParametro.ObtenerParametros("")
            _parametro.Valor = _listaParametro.Find(Function(x) x.Codigo = "RUTA_REPORTE").Valor
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Atención", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub MenuAceptarCancelar1_MenuAceptar(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuAceptarCancelar1.MenuAceptar
        Try

            ' For example, a start on the 10th and an end on the 5th is rejected, and both pickers
            ' go back to today.
            If DateFechaInicio.Value > DateFechaFin.Value Then
                MessageBox.Show("El rango de fecha no se puede procesar", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                inicializar()

            Else
                Dim Reportes As New frmReporte
                With Reportes

                    .PathSource = _parametro.Valor & "\RptVentaVsCompra.rpt"
                    .DisplayGroupTree = False
                    ' Start never follows end and end never passes today, so a start of today
                    ' means end is today too, reaching the second branch.
                    If ((DateFechaInicio.Value) <> Today And (DateFechaFin.Value) <> Today) Then
                        ' Both dates lie in the past, so each goes in as a plain date.
                        .Parametros.Add(.AddParametrosDate("@FECHAI", DateFechaInicio))
                        .Parametros.Add(.AddParametrosDate("@FECHAF", DateFechaFin))
                    ElseIf DateFechaFin.Value = Today Then
                        .Parametros.Add(.AddParametrosDate("@FECHAI", DateFechaInicio))
                        ' When the range ends today, the end bound uses the current moment Now
                        ' rather than the picker's value.
                        .Parametros.Add(.AddParametrosHour("@FECHAF", Now))
                    Else
                        .Parametros.Add(.AddParametrosDate("@FECHAI", DateFechaInicio))
                        .Parametros.Add(.AddParametrosDate("@FECHAF", DateFechaFin))
                    End If
                End With
                ' Show is not modal, so the dates are reset at once while the report window stays
                ' open.
                Reportes.Show()
                inicializar()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Atención", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub

    Private Sub MenuAceptarCancelar1_MenuCancelar(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuAceptarCancelar1.MenuCancelar
        ' Cancel only clears the range back to today; the form stays open.
        inicializar()
    End Sub

    Private Sub MenuAceptarCancelar1_MenuSalir(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuAceptarCancelar1.MenuSalir
        Me.Close()
    End Sub

End Class
