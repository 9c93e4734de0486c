' Builds the filters for the dispatch-order report and opens it in a frmReporte window. On load
' the form reads the report folder from the parameter list and binds the register and status
' combos. It then resets the filters. The flag passed to the constructor sets both the window
' title and which status ids the status combo offers. On accept, the dates, register and status
' become named report parameters, and a ticked checkbox sends null for its filter. The lists
' filled at load are searched again at accept time.
Imports EntidadNegocio.RALBETO
Imports LogicaNegocio.RALBETO
Imports LogicaNegocio.SDS
Imports EntidadNegocio.SDS

Public Class frmRptOrdenesDespacho

    ''' <summary>
    ''' Holds every parameter returned at load; only the RUTA_REPORTE entry is read.
    ''' </summary>
    Private _listaParametro As New List(Of Parametro)
    Private _ctrlParametro As New ctrlParametro
    ''' <summary>
    ''' Its Valor is the report folder read at load, used only as the prefix of the report path.
    ''' </summary>
    Private _parametro As New Plantilla.Reporte.Parametro
    Private _listaCaja As New List(Of Caja)
    Private _listaEstatusOrdenDespacho As New List(Of EntidadNegocio.SDS.FacturaCab)
    ''' <summary>
    ''' True gives the delivery-note title and status ids 4 to 7; False gives ids up to 3.
    ''' </summary>
    Private _valorcombo As Boolean

    ''' <summary>
    ''' The untyped argument is converted to Boolean when stored.
    ''' </summary>
    Public Sub New(_valor)
        InitializeComponent()
        _valorcombo = _valor
    End Sub

    ''' <summary>
    ''' No future date can be picked: a later date goes back to today, as Mono's picker throws on a
    ''' step past MaxDate where the Windows one refuses it.
    ''' </summary>
    Private Sub DateFecha_ValueChanged(sender As Object, e As EventArgs) Handles DateFechaInicio.ValueChanged, DateFechaFin.ValueChanged
        If CType(sender, DateTimePicker).Value > Now Then CType(sender, DateTimePicker).Value = Today
    End Sub

    Private Sub frmRptVentasGeneral_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ObtenerParametros()
        ObtenerCajas()
        ObtenerOrdenDespacho()
        If _valorcombo = True Then
            Me.Text = "Notas de Entrega Detallado"
        Else
            Me.Text = "Ordenes de Despacho"
        End If
        inicializar()
    End Sub

    Private Sub inicializar()
        DateFechaFin.Value = Today
        DateFechaInicio.Value = Today
        chkCaja.Checked = True
        cmbCaja.Text = "Todos"
    End Sub

    Private Sub ObtenerParametros()
        Try
            _listaParametro = _ctrlParametro.ObtenerParametros("")
            ' With no RUTA_REPORTE entry, Find returns Nothing and reading Valor throws; the
            ' message is shown and the folder stays unset.
            _parametro.Valor = _listaParametro.Find(Function(x) x.Codigo = "RUTA_REPORTE").Valor
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Atención", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub ObtenerCajas()
        'Llenar combo caja
        Try
            Dim ctrlCaja As New CtrlCaja

            ' Any failure leaves the combo unbound without a message, since the catch is empty.
            _listaCaja = ctrlCaja.ObtenerItems

            ' Display and value are both NumeroCaja, so the accept handler parses cmbCaja.Text
            ' back into a number with CDbl.
            cmbCaja.DataSource = _listaCaja

            'Columna visible
            cmbCaja.DisplayMember = "NumeroCaja"
            'columna valor
            cmbCaja.ValueMember = "NumeroCaja"
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ObtenerOrdenDespacho()

        Try
            Dim _ctrlOrdenDespacho As New CtrlOrdenDespacho
            _listaEstatusOrdenDespacho = _ctrlOrdenDespacho.ObtenerEstatusOrdenDespacho
            If _valorcombo = True Then
                ' For example, with the flag True ids 4, 5, 6 and 7 are listed; with False every
                ' id at or below 3 is listed.
                cmbEstatus.DataSource = _listaEstatusOrdenDespacho.FindAll(Function(a) a.IdEstatusOrdenDespacho >= 4 And a.IdEstatusOrdenDespacho <= 7)
            Else
                cmbEstatus.DataSource = _listaEstatusOrdenDespacho.FindAll(Function(a) a.IdEstatusOrdenDespacho <= 3)
            End If


            cmbEstatus.DisplayMember = "EstatusOrdenDespacho"
            ' The value is the status text itself, so the accept handler finds the status by its
            ' displayed text.
            cmbEstatus.ValueMember = "EstatusOrdenDespacho"

        Catch ex As Exception

        End Try

    End Sub

    Private Sub cmbCaja_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbCaja.KeyPress
        e.Handled = True
    End Sub

    Private Sub cmbEstatus_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbEstatus.KeyPress
        e.Handled = True
    End Sub

    Private Sub chkCaja_CheckedChanged(sender As Object, e As EventArgs) Handles chkCaja.CheckedChanged
        Try
            If chkCaja.Checked Then
                cmbCaja.Enabled = False
                cmbCaja.Text = "Todos"
            Else
                cmbCaja.Enabled = True
                cmbCaja.Text = ""
                cmbCaja.SelectedIndex = -1
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub MenuAceptarCancelar1_MenuAceptar(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuAceptar
        Try
            ' An inverted range is not swapped; all filters are reset instead.
            If DateFechaInicio.Value > DateFechaFin.Value Then
                MessageBox.Show("El rango de fecha no se puede procesar", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                inicializar()
                Exit Sub
            End If

            ' Asignar Parámetros
            Dim frm As New frmReporte()
            With frm
                .PathSource = _parametro.Valor() & "\RptOrdenesDespacho.rpt"
                .DisplayGroupTree = False

                ' Only an end date of today changes anything, whatever the start: @FECHAF then gets
                ' the current moment Now. Otherwise both pickers are passed as dates. The last branch
                ' is not reached: with a start of today the end is today too.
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

                'Parametros Caja
                If chkCaja.Checked Then
                    ' A null @ICAJA leaves the register unfiltered.
                    .Parametros.Add(.AddParametrosNull("@ICAJA"))
                Else
                    ' With no register picked the text is empty, so CDbl throws and the empty
                    ' catch ends the handler without opening a report.
                    .Parametros.Add(New Plantilla.Reporte.Parametro With {.NomParametro = "@ICAJA",
                                   .Valor = _listaCaja.Find(Function(x) x.NumeroCaja = CDbl(cmbCaja.Text)).NumeroCaja})
                End If
                'Parametros Estatus
                If chkEstatus.Checked Then
                    .Parametros.Add(.AddParametrosNull("@ESTATUS"))
                Else
                    .Parametros.Add(New Plantilla.Reporte.Parametro With {.NomParametro = "@ESTATUS",
                               .Valor = _listaEstatusOrdenDespacho.Find(Function(x) x.EstatusOrdenDespacho = cmbEstatus.Text).EstatusOrdenDespacho
                               })
                End If
            End With
            ' The report opens without blocking, and the filters are reset for the next request.
            frm.Show()
            inicializar()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub MenuAceptarCancelar1_MenuCancelar(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuCancelar
        ' Cancel only resets the filters; the form stays open.
        inicializar()
    End Sub

    Private Sub MenuAceptarCancelar1_MenuSalir(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuSalir
        Me.Close()
    End Sub

    Private Sub frmRptOrdenesDespacho_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        Try
            ' Forwards each key pressed on the form to the menu control; any exception from it is
            ' ignored.
            MenuAceptarCancelar1.TeclaPresionada(e.KeyCode)
        Catch ex As Exception

        End Try
    End Sub

End Class
