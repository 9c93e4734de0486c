Public Class frmRptResumenLibros

    Private _listaParametro As New List(Of EntidadNegocio.RALBETO.Parametro)
    Private _ctrlParametro As New LogicaNegocio.RALBETO.ctrlParametro
    Private _parametro As New Presentacion.Plantilla.Reporte.Parametro

    Private Sub frmRptResumenLibros_Load(sender As Object, e As EventArgs) Handles Me.Load

        inicializar()
        ObtenerParametros()

    End Sub

    Private Sub inicializar()

        DateFechaFin.Value = Today
        DateFechaInicio.Value = Today

    End Sub

    Private Sub ObtenerParametros()

        Try

            _listaParametro = _ctrlParametro.ObtenerParametros("")
            ' If no entry has this code, Find returns Nothing and reading .Valor throws, so the
            ' message box shows the error and _parametro.Valor keeps its earlier value.
            _parametro.Valor = _listaParametro.Find(Function(x) x.Codigo = "RUTA_REPORTE").Valor

        Catch ex As Exception

            MessageBox.Show(ex.Message, "Atención", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End Try

    End Sub

    Private Sub frmRptResumenLibros_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        MenuAceptarCancelar1.TeclaPresionada(e.KeyCode)
    End Sub


    Private Sub MenuAceptarCancelar1_MenuAceptar(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuAceptarCancelar1.MenuAceptar

        Try


            ' Equal dates pass, so a single-day report is allowed; only a start later than the end
            ' is rejected.
            If DateFechaInicio.Value > DateFechaFin.Value Then
                MessageBox.Show("El rango de fecha no se puede procesar", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                inicializar()
                Exit Sub
            End If

            Dim frm As New frmReporte

            With frm
                .PathSource = _parametro.Valor & "\RptResumenLibros.rpt"
                .DisplayGroupTree = False


                ' Example: with the start set to yesterday and the end left at today, the middle
                ' branch applies, and @FECHAF is built from Now rather than from the end picker.
                ' Every other combination sends both picker values, including both dates being
                ' today.
                If DateFechaInicio.Value <> Today And DateFechaFin.Value <> Today Then

                    .Parametros.Add(.AddParametrosDate("@FECHAI", DateFechaInicio))
                    .Parametros.Add(.AddParametrosDate("@FECHAF", DateFechaFin))

                ElseIf DateFechaInicio.Value <> Today And DateFechaFin.Value = Today Then
                    .Parametros.Add(.AddParametrosDate("@FECHAI", DateFechaInicio))
                    .Parametros.Add(.AddParametrosHour("@FECHAF", Now))

                Else
                    .Parametros.Add(.AddParametrosDate("@FECHAI", DateFechaInicio))
                    .Parametros.Add(.AddParametrosDate("@FECHAF", DateFechaFin))

                End If

            End With

            frm.Show()
            ' Resets the dates once the viewer is open, so the next request starts again from
            ' today.
            inicializar()

        Catch ex As Exception

            MessageBox.Show(ex.Message, "Atención", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End Try


    End Sub

    Private Sub MenuAceptarCancelar1_MenuCancelar(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuAceptarCancelar1.MenuCancelar

        inicializar()

    End Sub

    Private Sub MenuAceptarCancelar1_MenuSalir(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuAceptarCancelar1.MenuSalir

        Me.Close()

    End Sub
End Class
