Imports LogicaNegocio.FMS
Imports EntidadNegocio.FMS
Imports LogicaNegocio.RALBETO
Imports EntidadNegocio.RALBETO

Public Class frmRptLibroVentas
    Private _listaParametro As New List(Of Parametro)
    Private _ctrlParametro As New ctrlParametro
    Private _parametro As New Plantilla.Reporte.Parametro

    ''' <summary>
    ''' No future date can be picked: a later date goes back to today, as Mono's picker throws on a
    ''' step past MaxDate where the Windows one refuses it.
    ''' </summary>
    Private Sub DateFecha_ValueChanged(sender As Object, e As EventArgs) Handles DateFechaInicio.ValueChanged, DateFechaFin.ValueChanged
        If CType(sender, DateTimePicker).Value > Now Then CType(sender, DateTimePicker).Value = Today
    End Sub

    Private Sub frmRptLibroVentas_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        inicializar()

        ObtenerParametros()
        HelpTopicID = 39

    End Sub
#Region " Inicialización "
    Private Sub inicializar()
        DateFechaFin.Value = Today
        DateFechaInicio.Value = Today
    End Sub
#End Region
#Region " Métodos "
    Private Sub frmRptLibroVentas_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        MenuAceptarCancelar1.TeclaPresionada(e.KeyCode)
    End Sub
    Private Sub MenuAceptarCancelar1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuAceptarCancelar1.Load
        MenuAceptarCancelar1.mstpItemAceptar.Visible = True
        MenuAceptarCancelar1.mstpItemCancelar.Visible = True
        MenuAceptarCancelar1.mstpItemSalir.Visible = True
    End Sub
    Private Sub MenuAceptarCancelar1_MenuAceptar(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuAceptarCancelar1.MenuAceptar
        Try
            ' Start must not be after end. On failure both pickers go back to today and no report
            ' opens.
            If DateFechaInicio.Value > DateFechaFin.Value Then
                MessageBox.Show("El rango de fecha no se puede procesar", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                inicializar()
                Exit Sub
            End If
            Dim frm As New frmReporte
            With frm
                ' The folder comes from the RUTA_REPORTE setting read in ObtenerParametros.
                .PathSource = _parametro.Valor & "\RptLibroVentas.rpt"
                .DisplayGroupTree = False

                'como la fecha comienza con 00:00:00 debemos incluir un .Add(.AddParametrosHour("@FECHAF", Now))
                If DateFechaInicio.Value <> Today And DateFechaFin.Value <> Today Then
                    .Parametros.Add(.AddParametrosDate("@FECHAI", DateFechaInicio))
                    .Parametros.Add(.AddParametrosDate("@FECHAF", DateFechaFin))
                ElseIf DateFechaFin.Value = Today Then
                    .Parametros.Add(.AddParametrosDate("@FECHAI", DateFechaInicio))
                    ' The end date is today here, whatever the start. Now replaces it because the
                    ' picker value for today starts at 00:00:00, so sales made later today still
                    ' fall inside the range.
                    .Parametros.Add(.AddParametrosHour("@FECHAF", Now))
                Else
                    ' Reached only when the start is today and the end is not; with start not
                    ' after end and no future dates, that does not happen.
                    .Parametros.Add(.AddParametrosDate("@FECHAI", DateFechaInicio))
                    .Parametros.Add(.AddParametrosDate("@FECHAF", DateFechaFin))
                End If
            End With
            frm.Show()
            inicializar()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub MenuAceptarCancelar1_MenuCancelar(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuAceptarCancelar1.MenuCancelar
        inicializar()
    End Sub
    Private Sub MenuAceptarCancelar1_MenuSalir(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuAceptarCancelar1.MenuSalir
        Me.Close()
    End Sub
    Private Sub ObtenerParametros()
        Try
            _listaParametro = _ctrlParametro.ObtenerParametros("")
            _parametro.Valor = _listaParametro.Find(Function(x) x.Codigo = "RUTA_REPORTE").Valor
        Catch ex As Exception
            ' A failure loading or finding the setting is only reported; the form still opens.
            MessageBox.Show(ex.Message, "Atención", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub
#End Region
End Class
