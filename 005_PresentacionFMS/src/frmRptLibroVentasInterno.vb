' Lets the user choose a date range and opens a report viewer for the sales-book report over that
' range. On load, both dates are set to today and the report folder is read from the parameter
' list. Accept uses that folder to build the report path, so it depends on the load step having
' run. After a report opens, after a rejected range, and on Cancel, both dates go back to today.
Imports System.Windows.Forms
Imports LogicaNegocio.RALBETO
Imports EntidadNegocio.RALBETO
Public Class frmRptLibroVentasInterno

    'instancia
    Private _listaParametro As New List(Of Parametro)
    Private _ctrlParametro As New ctrlParametro
    ''' <summary>
    ''' Only its Valor is used, holding the report folder found under the code RUTA_REPORTE.
    ''' </summary>
    Private _parametro As New Plantilla.Reporte.Parametro

    ''' <summary>
    ''' No future date can be picked: a later date goes back to today, as Mono's picker throws on a
    ''' step past MaxDate where the Windows one refuses it.
    ''' </summary>
    Private Sub DateFecha_ValueChanged(sender As Object, e As EventArgs) Handles DateFechaInicio.ValueChanged, DateFechaFin.ValueChanged
        If CType(sender, DateTimePicker).Value > Now Then CType(sender, DateTimePicker).Value = Today
    End Sub

    Private Sub frmRptLibroVentasInterno_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Inicializar()

        ObtenerParametros()


    End Sub

    Private Sub Inicializar()
        DateFechaFin.Value = Today
        DateFechaInicio.Value = Today
    End Sub

    Private Sub ObtenerParametros()
        Try
            _listaParametro = _ctrlParametro.ObtenerParametros("")
            ' If no entry has code RUTA_REPORTE, Find returns Nothing and reading Valor throws;
            ' the Catch shows the message and the folder stays unset.
            _parametro.Valor = _listaParametro.Find(Function(x) x.Codigo = "RUTA_REPORTE").Valor

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Atención", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub MenuAceptarCancelar1_MenuAceptar(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuAceptar
        Try
            'Controlando el rango de fechas
            If DateFechaInicio.Value > Me.DateFechaFin.Value Then
                MessageBox.Show("El rango de fecha no se puede procesar", "Error", MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Inicializar()
                Exit Sub
            End If

            Dim frm As New frmReporte
            With frm
                .PathSource = _parametro.Valor & "\RptLibroVentasInterno.rpt"
                .DisplayGroupTree = False

                'seteando los valores para el procedimiento
                If DateFechaInicio.Value <> Today And DateFechaFin.Value <> Today Then

                    .Parametros.Add(.AddParametrosDate("@FECHAI", DateFechaInicio))
                    .Parametros.Add(.AddParametrosDate("@FECHAF", DateFechaFin))

                ElseIf DateFechaFin.Value = Today Then
                    .Parametros.Add(.AddParametrosDate("@FECHAI", DateFechaInicio))
                    .Parametros.Add(.AddParametrosHour("@FECHAF", Now))
                Else
                    ' Reached only when the start is today and the end is not; with start not
                    ' after end and no future dates, that does not happen.
                    .Parametros.Add(.AddParametrosDate("@FECHAI", DateFechaInicio))
                    .Parametros.Add(.AddParametrosDate("@FECHAF", DateFechaFin))
                End If
            End With
            ' Shown without blocking, so this form resets its dates at once and can open further
            ' reports.
            frm.Show()
            Inicializar()


        Catch ex As Exception
            MessageBox.Show(ex.Message, "Atención", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub MenuAceptarCancelar1_MenuCancelar(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuCancelar
        Inicializar()
    End Sub

    Private Sub MenuAceptarCancelar1_MenuSalir(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuSalir
        Me.Close()
    End Sub

    Private Sub MenuAceptarCancelar1_Load(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.Load
        ' All three menu items are switched on, including Cancel, which only resets the dates.
        MenuAceptarCancelar1.mstpItemAceptar.Visible = True
        MenuAceptarCancelar1.mstpItemCancelar.Visible = True
        MenuAceptarCancelar1.mstpItemSalir.Visible = True
    End Sub

    Private Sub frmRptLibroVentasInterno_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Key presses on the form are passed on to the menu control to handle.
        MenuAceptarCancelar1.TeclaPresionada(e.KeyCode)
    End Sub


End Class
