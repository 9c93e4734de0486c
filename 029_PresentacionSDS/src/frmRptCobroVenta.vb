' Builds a report of collections on sales, filtered by a date range, payment method, cash register
' and user, and opens it in frmReporte. On load the form reads the report folder from the
' parameter table, fills the cash register and user combos, and resets every filter to "all" with
' today's dates. Each "all" checkbox decides whether its filter is sent as a null parameter or as
' the value from its combo. Accept validates the dates, builds the parameter list in a fixed
' order, shows the report and resets the filters.
Imports EntidadNegocio
Imports LogicaNegocio
Imports EntidadNegocio.FMS
Imports EntidadNegocio.SDS
Imports EntidadNegocio.RALBETO
Imports LogicaNegocio.FMS
Imports LogicaNegocio.SDS
Imports LogicaNegocio.RALBETO
Imports Presentacion.Plantilla.Reporte

Public Class frmRptCobroVenta

#Region "Atributos"
    Dim _listaParametro As New List(Of EntidadNegocio.RALBETO.Parametro)
    Dim _ctrlParametro As New ctrlParametro
    ''' <summary>
    ''' Only Valor is used, as the folder holding RptCobroVenta.rpt; ObtenerParametros sets it at
    ''' load.
    ''' </summary>
    Dim _parametro As New Plantilla.Reporte.Parametro
    ''' <summary>
    ''' Stays empty until chkFormaPago is first cleared, because CargarComboFormaPago is called only
    ''' from that checkbox's handler.
    ''' </summary>
    Dim _listaTipoPagos As New List(Of TipoPago)
    ''' <summary>
    ''' Also used on Accept to map the combo text back to a cash register.
    ''' </summary>
    Dim _listaCaja As New List(Of Caja)
    Dim _listaUsuarios As New List(Of Usuario)
#End Region

#Region "Procedimientos"

    Private Sub frmRptCobroVenta_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.ObtenerCajas()
        Me.ObtenerParametros()
        Me.ObtenerUsuarios()
        Me.Inicializar()
    End Sub

    Private Sub Inicializar()
        Me.DateFechaInicio.Value = Today
        Me.DateFechaFin.Value = Today
        Me.chkFormaPago.Checked = True
        Me.chkCaja.Checked = True
        Me.chkUsuario.Checked = True
        cmbCaja.Text = "Todos"
        cmbUsuario.Text = "Todos"
    End Sub

    Private Sub ObtenerParametros()
        Try
            _listaParametro = _ctrlParametro.ObtenerParametros("")
            ' If no parameter has code RUTA_REPORTE, Find returns Nothing, reading Valor throws,
            ' and the message is shown. _parametro.Valor then keeps its earlier value, and the
            ' form still opens.
            _parametro.Valor = _listaParametro.Find(Function(x) x.Codigo = "RUTA_REPORTE").Valor
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Atención", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Queries CtrlTipoPago again and rebinds the combo each time it is called, so each uncheck
    ''' reloads the list from the source.
    ''' </summary>
    Private Sub CargarComboFormaPago()
        Try
            Dim ctrlTpgo As New CtrlTipoPago
            _listaTipoPagos = ctrlTpgo.ObtenerItems()
            Me.cmbFormaPago.DataSource = _listaTipoPagos
            Me.cmbFormaPago.DisplayMember = "Descripcion"
            Me.cmbFormaPago.ValueMember = "IdTipoPago"
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Display and value are both NumeroCaja, so the text shown is what Accept matches against
    ''' _listaCaja.
    ''' </summary>
    Private Sub ObtenerCajas()
        Try
            Dim oCtrlCaja As New CtrlCaja
            Me._listaCaja = oCtrlCaja.ObtenerItems()
            Me.cmbCaja.DataSource = Me._listaCaja
            Me.cmbCaja.DisplayMember = "NumeroCaja"
            Me.cmbCaja.ValueMember = "NumeroCaja"
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Sub

    ''' <summary>
    ''' Users show by Nombre but carry Codigo; Accept reads Codigo from the selected item.
    ''' </summary>
    Private Sub ObtenerUsuarios()
        Try
            Dim ctrlUsuario As New CtrlUsuario
            _listaUsuarios = ctrlUsuario.ObtenerItems()
            Me.cmbUsuario.DataSource = _listaUsuarios
            Me.cmbUsuario.DisplayMember = "Nombre"
            Me.cmbUsuario.ValueMember = "Codigo"
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Sub

    Private Sub chkFormaPago_CheckedChanged(sender As Object, e As EventArgs) Handles chkFormaPago.CheckedChanged
        If chkFormaPago.Checked = True Then
            cmbFormaPago.Enabled = False
            cmbFormaPago.Text = "Todos"
        Else
            cmbFormaPago.Enabled = True
            Me.CargarComboFormaPago()
        End If
    End Sub

    Private Sub chkCaja_CheckedChanged(sender As Object, e As EventArgs) Handles chkCaja.CheckedChanged
        Try
            If Me.chkCaja.Checked = True Then
                cmbCaja.Enabled = False
                cmbCaja.Text = "Todos"
            Else
                cmbCaja.Enabled = True
                cmbCaja.Text = ""
                ' Clearing the selection makes the user pick a register. Accepting with nothing
                ' picked finds no match, so only an error is shown.
                cmbCaja.SelectedIndex = -1
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub chkUsuario_CheckedChanged(sender As Object, e As EventArgs) Handles chkUsuario.CheckedChanged
        Try
            If Me.chkUsuario.Checked = True Then
                cmbUsuario.Enabled = False
                cmbUsuario.Text = "TODOS"
            Else
                cmbUsuario.Enabled = True
                cmbUsuario.Text = ""
                ' With no user selected, SelectedItem is Nothing, reading Codigo throws, and
                ' Accept shows an error instead of a report.
                cmbUsuario.SelectedIndex = -1
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub frmRptCobroVenta_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Passes the key to the menu control so its items can be triggered from the keyboard.
        Me.MenuAceptarCancelar1.TeclaPresionada(e.KeyCode)
    End Sub

    Private Sub MenuAceptarCancelar1_MenuAceptar(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuAceptar
        Try
            ' An inverted range resets all filters to their defaults and stops before a report
            ' form is created.
            If Me.DateFechaInicio.Value > Me.DateFechaFin.Value Then
                MessageBox.Show("El rango de fecha no se puede procesar", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Inicializar()
                Exit Sub
            End If

            Dim frm As New frmReporte
            With frm
                ' The folder from RUTA_REPORTE is joined with a backslash to the fixed report file
                ' name.
                .PathSource = _parametro.Valor & "\RptCobroVenta.rpt"
                .DisplayGroupTree = False

                If Me.chkFormaPago.Checked = True Then
                    ' With the checkbox ticked, the parameter is sent through AddParametrosNull
                    ' instead of an id.
                    .Parametros.Add(.AddParametrosNull("@IFORMAPAGO"))
                Else
                    ' The choice is mapped back by display text. If no item matches, Find returns
                    ' Nothing, reading IdTipoPago throws, and the Catch shows the error without
                    ' opening a report.
                    .Parametros.Add(New Plantilla.Reporte.Parametro With {.NomParametro = "@IFORMAPAGO", .Valor = _listaTipoPagos.Find(Function(x) x.Descripcion = cmbFormaPago.Text).IdTipoPago})
                End If

                ' When the end date is today, whatever the start, @FECHAF is sent as the current
                ' time (Now) rather than the picker date. Example: start yesterday, end today,
                ' Accept at 15:40 gives @FECHAF = today 15:40. Both not today send the two picker
                ' dates.
                If Me.DateFechaInicio.Value <> Today And Me.DateFechaFin.Value <> Today Then
                    .Parametros.Add(.AddParametrosDate("@FECHAI", Me.DateFechaInicio))
                    .Parametros.Add(.AddParametrosDate("@FECHAF", Me.DateFechaFin))
                ElseIf Me.DateFechaFin.Value = Today Then
                    .Parametros.Add(.AddParametrosDate("@FECHAI", Me.DateFechaInicio))
                    .Parametros.Add(.AddParametrosHour("@FECHAF", Now))
                Else
                    .Parametros.Add(.AddParametrosDate("@FECHAI", Me.DateFechaInicio))
                    .Parametros.Add(.AddParametrosDate("@FECHAF", Me.DateFechaFin))
                End If

                ' Cash register follows the same rule: ticked sends a null parameter, unticked
                ' sends the matched NumeroCaja.
                If Me.chkCaja.Checked = True Then
                    .Parametros.Add(.AddParametrosNull("@ICAJA"))
                Else
                    ' Same lookup by text as the payment method: no matching cash register means
                    ' no report, only an error message.
                    .Parametros.Add(New Plantilla.Reporte.Parametro With {.NomParametro = "@ICAJA", .Valor = _listaCaja.Find(Function(x) x.NumeroCaja = cmbCaja.Text).NumeroCaja})
                End If

                ' User filter likewise: ticked sends a null @IUSUARIO.
                If Me.chkUsuario.Checked = True Then
                    .Parametros.Add(.AddParametrosNull("@IUSUARIO"))
                Else
                    ' Users are taken from the selected item, so the chosen user's code is sent
                    ' even when two users share the same name.
                    .Parametros.Add(New Plantilla.Reporte.Parametro With {.NomParametro = "@IUSUARIO", .Valor = CType(cmbUsuario.SelectedItem, Usuario).Codigo})
                End If

            End With
            ' The report opens non-modally, and the filters reset at once so the next Accept
            ' starts from defaults.
            frm.Show()
            Me.Inicializar()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Sub

    Private Sub MenuAceptarCancelar1_MenuCancelar(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuCancelar
        Try
            ' Cancel only restores the defaults; no report is built.
            Me.Inicializar()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub MenuAceptarCancelar1_MenuSalir(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuSalir
        Me.Close()
    End Sub

    Private Sub MenuAceptarCancelar1_Load(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.Load
        ' Makes all three menu items visible so Accept, Cancel and Exit are all offered.
        Me.MenuAceptarCancelar1.mstpItemAceptar.Visible = True
        Me.MenuAceptarCancelar1.mstpItemCancelar.Visible = True
        Me.MenuAceptarCancelar1.mstpItemSalir.Visible = True
    End Sub

    Private Sub cmbCaja_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbCaja.KeyPress
        ' Typed characters are swallowed so the text can change only by picking from the list.
        ' This keeps the text-based Find on Accept matching a real item.
        e.Handled = True
    End Sub

    ''' <summary>
    ''' Blocks typing here too, since Accept looks up the payment method by the exact Descripcion
    ''' shown.
    ''' </summary>
    Private Sub cmbFormaPago_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbFormaPago.KeyPress
        e.Handled = True
    End Sub

    ''' <summary>
    ''' Blocks typing in the user combo as well, so a selection comes only from the bound list.
    ''' </summary>
    Private Sub cmbUsuario_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbUsuario.KeyPress
        e.Handled = True
    End Sub
#End Region

End Class
