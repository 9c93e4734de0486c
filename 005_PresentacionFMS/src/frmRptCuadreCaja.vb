Imports LogicaNegocio.RALBETO
Imports EntidadNegocio.RALBETO

''' <summary>
''' Filter screen of the cash count and close report: takes a date range and opens frmReporte on
''' RptCuadreCaja.rpt, from the folder of the RUTA_REPORTE setting, with @FECHAI and @FECHAF.
''' </summary>
Public Class frmRptCuadreCaja
    Private _listaParametro As New List(Of Parametro)
    Private _ctrlParametro As New ctrlParametro
    Private _parametro As New Plantilla.Reporte.Parametro

#Region " Inicialización "
    Private Sub inicializar()
        DateFechaFin.Value = Today
        DateFechaInicio.Value = Today
    End Sub
#End Region

#Region " Métodos "
    Private Sub ObtenerParametros()
        Try
            _listaParametro = _ctrlParametro.ObtenerParametros("")
            _parametro.Valor = _listaParametro.Find(Function(x) x.Codigo = "RUTA_REPORTE").Valor
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Atención", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    ''' <summary>
    ''' No future date can be picked: a later date goes back to today, as Mono's picker throws on a
    ''' step past MaxDate where the Windows one refuses it.
    ''' </summary>
    Private Sub DateFecha_ValueChanged(sender As Object, e As EventArgs) Handles DateFechaInicio.ValueChanged, DateFechaFin.ValueChanged
        If CType(sender, DateTimePicker).Value > Now Then CType(sender, DateTimePicker).Value = Today
    End Sub

    Private Sub frmRptCuadreCaja_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        inicializar()
        ObtenerParametros()
    End Sub

    Private Sub frmRptCuadreCaja_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        MenuAceptarCancelar1.TeclaPresionada(e.KeyCode)
    End Sub

    Private Sub MenuAceptarCancelar1_MenuAceptar(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuAceptarCancelar1.MenuAceptar
        Try
            If DateFechaInicio.Value > DateFechaFin.Value Then
                MessageBox.Show("El rango de fecha no se puede procesar", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                inicializar()
                Exit Sub
            End If
            Dim frm As New frmReporte
            With frm
                .PathSource = _parametro.Valor & "\RptCuadreCaja.rpt"
                .DisplayGroupTree = False
                .Parametros.Add(.AddParametrosDate("@FECHAI", DateFechaInicio))
                ' An end date of today takes the current time, so today's movements are included.
                If DateFechaFin.Value.Date = Today Then
                    .Parametros.Add(.AddParametrosHour("@FECHAF", Now))
                Else
                    .Parametros.Add(.AddParametrosDate("@FECHAF", DateFechaFin))
                End If
            End With
            frm.Show()
            inicializar()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub MenuAceptarCancelar1_MenuCancelar(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuAceptarCancelar1.MenuCancelar
        inicializar()
    End Sub

    Private Sub MenuAceptarCancelar1_MenuSalir(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuAceptarCancelar1.MenuSalir
        Me.Close()
    End Sub
#End Region
End Class
