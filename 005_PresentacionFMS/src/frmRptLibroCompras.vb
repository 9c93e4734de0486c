' Lets the user pick a date range and a date type, then opens the RptLibroCompras report in a
' frmReporte window with those values as parameters. On load, the dates reset to today and the
' report folder is read once from the stored parameter list. Accept checks the range, builds the
' report path and parameters, and shows the viewer. Cancel only resets the inputs, and Exit closes
' the form.
Imports EntidadNegocio.RALBETO
Imports LogicaNegocio.RALBETO
Imports System.Data.SqlClient
Imports LogicaNegocio.General
Imports Presentacion.Plantilla.Reporte
Imports EntidadNegocio.General
Public Class frmRptLibroCompras

    Private _listaParametro As New List(Of EntidadNegocio.RALBETO.Parametro)
    Private _ctrlParametro As New LogicaNegocio.RALBETO.ctrlParametro
    ''' <summary>
    ''' Only Valor is used; it holds the report folder taken from the RUTA_REPORTE parameter.
    ''' </summary>
    Private _parametro As New Presentacion.Plantilla.Reporte.Parametro
    Private Sub frmRptLibroCompras_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        inicializar()
        ObtenerParametros()
        HelpTopicID = 40
    End Sub

    ''' <summary>
    ''' Shared reset used on load, on Cancel and after a rejected range. Both dates become today and
    ''' the check box becomes checked.
    ''' </summary>
    Private Sub inicializar()

        DateFechaFin.Value = Today
        DateFechaInicio.Value = Today
        chkFactura.Checked = True

    End Sub

    ''' <summary>
    ''' Key presses go to the menu control so it can match them to its own items.
    ''' </summary>
    Private Sub frmRptLibroCompras_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        MenuAceptarCancelar1.TeclaPresionada(e.KeyCode)

    End Sub

    Private Sub MenuAceptarCancelar1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuAceptarCancelar1.Load

        MenuAceptarCancelar1.mstpItemAceptar.Visible = True
        MenuAceptarCancelar1.mstpItemCancelar.Visible = True
        MenuAceptarCancelar1.mstpItemSalir.Visible = True

    End Sub

    Private Sub ObtenerParametros()

        Try
            _listaParametro = _ctrlParametro.ObtenerParametros("")
            ' If no parameter has code RUTA_REPORTE, Find returns Nothing and reading Valor
            ' throws. The Catch then shows the message and _parametro.Valor stays unset.
            _parametro.Valor = _listaParametro.Find(Function(x As EntidadNegocio.RALBETO.Parametro) x.Codigo = "RUTA_REPORTE").Valor
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Atención", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub

    Private Sub MenuAceptarCancelar1_MenuAceptar(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuAceptarCancelar1.MenuAceptar

        Try

            ' A start later than the end is rejected and all inputs are reset, so the report never
            ' opens with an inverted range.
            If DateFechaInicio.Value > DateFechaFin.Value Then

                MessageBox.Show("El rango de fecha no se puede procesar", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                inicializar()

            Else

                Dim frm As New frmReporte

                With frm
                    ' The report file name is added to the configured folder with a backslash.
                    .PathSource = _parametro.Valor & "\RptLibroCompras.rpt"
                    .DisplayGroupTree = False

                    ' Only a start before today with an end of today sends @FECHAF as Now()
                    ' through AddParametrosHour. For example, start 3 days ago and end today gives
                    ' an end of the current time. Any other pair sends both picker values as
                    ' dates.
                    If Not (DateFechaInicio.Value = Today) And Not (DateFechaFin.Value = Today) Then
                        .Parametros.Add(.AddParametrosDate("@FECHAI", DateFechaInicio))
                        .Parametros.Add(.AddParametrosDate("@FECHAF", DateFechaFin))
                    ElseIf Not (DateFechaInicio.Value = Today) And (DateFechaFin.Value = Today) Then
                        .Parametros.Add(.AddParametrosDate("@FECHAI", DateFechaInicio))
                        .Parametros.Add(.AddParametrosHour("@FECHAF", Now()))
                    Else
                        .Parametros.Add(.AddParametrosDate("@FECHAI", DateFechaInicio))
                        .Parametros.Add(.AddParametrosDate("@FECHAF", DateFechaFin))
                    End If

                    ' The check box state goes to the report as @FACTURA, 1 when checked and 0
                    ' when not.
                    If chkFactura.Checked Then
                        .Parametros.Add(New Presentacion.Plantilla.Reporte.Parametro With {.NomParametro = "@FACTURA", .Valor = 1})
                    Else
                        .Parametros.Add(New Presentacion.Plantilla.Reporte.Parametro With {.NomParametro = "@FACTURA", .Valor = 0})

                    End If

                End With

                frm.Show()

            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Atención", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub

    Private Sub MenuAceptarCancelar1_MenuCancelar(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuAceptarCancelar1.MenuCancelar

        inicializar()

    End Sub

    Private Sub MenuAceptarCancelar1_MenuSalir(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuAceptarCancelar1.MenuSalir

        Me.Close()

    End Sub

    Private Sub chkFactura_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkFactura.CheckedChanged

        If chkFactura.Checked Then

            chkFactura.Text = "Fecha Factura"

        Else

            chkFactura.Text = "Fecha Ingreso"

        End If

    End Sub
   
End Class
