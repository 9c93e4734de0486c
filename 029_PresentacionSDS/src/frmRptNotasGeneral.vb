' Collects a date range and optional caja, payment-form and user filters, then opens frmReporte on
' RptNotasGeneral.rpt in the folder read from the RUTA_REPORTE parameter. Load fills the three
' combos from their controllers and then calls inicializar, which must run after binding so its
' defaults replace the first bound item. A ticked check box disables its combo and makes the
' accept handler send a null parameter. An unticked one has the combo's choice turned into a key
' from the cached list.
Imports EntidadNegocio.SDS
Imports EntidadNegocio.RALBETO
Imports EntidadNegocio.FMS
Imports LogicaNegocio.SDS
Imports LogicaNegocio.RALBETO
Imports LogicaNegocio.FMS
Imports Presentacion.Plantilla.Reporte
Imports Presentacion.Plantilla

Public Class frmRptNotasGeneral
    Private _listaParametro As New List(Of EntidadNegocio.RALBETO.Parametro)
    Private _ctrlParametro As New ctrlParametro
    ''' <summary>
    ''' Only Valor is used: it holds the RUTA_REPORTE folder that each accept prefixes to the report
    ''' file name.
    ''' </summary>
    Private _parametro As New Presentacion.Plantilla.Reporte.Parametro

    ''' <summary>
    ''' These lists are bound to the combos and searched at accept to turn the shown text into the
    ''' key sent, so they must be the instances the combos display.
    ''' </summary>
    Private _listaCaja As New List(Of Caja)
    Private _listaUsuarios As New List(Of Usuario)
    Private _listaTipoPagos As New List(Of TipoPago)

    Private Sub frmRptNotasGeneral_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ObtenerParametros()
        ObtenerCajas()
        ObtenerFormaPago()
        ObtenerUsuarios()
        inicializar()
    End Sub
    Private Sub inicializar()
        DateFechaFin.Value = Today
        DateFechaInicio.Value = Today
        chkCaja.Checked = True
        chkFormaPago.Checked = True
        chkUsuario.Checked = True
        cmbCaja.Text = "Todos"
        cmbFormaPago.Text = "Todos"
        cmbUsuario.Text = "Todos"
    End Sub
    Private Sub ObtenerCajas()
        Try
            Dim _ctrlCaja As New CtrlCaja
            _listaCaja = _ctrlCaja.ObtenerItems()
            cmbCaja.DataSource = _listaCaja
            ' Display and value are both NumeroCaja, so the text shown is the same key matched at
            ' accept.
            cmbCaja.DisplayMember = "NumeroCaja"
            cmbCaja.ValueMember = "NumeroCaja"
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub ObtenerUsuarios()
        Try
            Dim _ctrlUsuario As New CtrlUsuario
            _listaUsuarios = _ctrlUsuario.ObtenerItems()
            cmbUsuario.DataSource = _listaUsuarios
            cmbUsuario.DisplayMember = "Nombre"
            cmbUsuario.ValueMember = "Codigo"
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub ObtenerFormaPago()
        Try
            Dim _ctrlTipoPago As New CtrlTipoPago
            _listaTipoPagos = _ctrlTipoPago.ObtenerItemsFormaTipoPago()
            cmbFormaPago.DataSource = _listaTipoPagos
            cmbFormaPago.DisplayMember = "Descripcion"
            cmbFormaPago.ValueMember = "IdTipoPago"
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub ObtenerParametros()
        Try
            _listaParametro = _ctrlParametro.ObtenerParametros("")
            ' If no RUTA_REPORTE entry exists, Find returns Nothing and reading Valor throws into
            ' the warning. _parametro.Valor then stays unset, and the report path is only a
            ' backslash plus the file name.
            _parametro.Valor = _listaParametro.Find(Function(x) x.Codigo = "RUTA_REPORTE").Valor
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Atención", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    Private Sub MenuAceptarCancelar1_MenuAceptar(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuAceptar
        Try
            ' A rejected range resets every filter to its default, not only the dates.
            If (DateFechaInicio.Value > DateFechaFin.Value) Then
                MessageBox.Show("El rango de fecha no se puede procesar", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                inicializar()
                Exit Sub
            End If

            Dim cr As New frmReporte
            With cr

                ' The stored folder is joined with a backslash, so a folder already ending in one
                ' gives a doubled separator.
                .PathSource = (_parametro.Valor & "\RptNotasGeneral.rpt")
                .DisplayGroupTree = False
                ' When the end date is today, whatever the start, @FECHAF gets Now instead of the
                ' picker, through AddParametrosHour. Otherwise both pickers are passed as they are.
                If ((DateFechaInicio.Value <> Today) And (DateFechaFin.Value <> Today)) Then
                    .Parametros.Add(.AddParametrosDate("@FECHAI", DateFechaInicio))
                    .Parametros.Add(.AddParametrosDate("@FECHAF", DateFechaFin))
                ElseIf DateFechaFin.Value = Today Then
                    .Parametros.Add(.AddParametrosDate("@FECHAI", DateFechaInicio))
                    .Parametros.Add(.AddParametrosHour("@FECHAF", Now))
                Else
                    .Parametros.Add(.AddParametrosDate("@FECHAI", DateFechaInicio))
                    .Parametros.Add(.AddParametrosDate("@FECHAF", DateFechaFin))
                End If

                'Validacion  para caja
                If (chkCaja.Checked = True) Then
                    ' Ticked means no caja filter: the parameter goes as null instead of a value.
                    .Parametros.Add(.AddParametrosNull("@ICAJA"))
                Else
                    ' Typing is blocked, so the text is a listed NumeroCaja or empty. Empty finds
                    ' Nothing, the access throws into the Catch, and no report opens.
                    .Parametros.Add(New Presentacion.Plantilla.Reporte.Parametro With {.NomParametro = "@ICAJA", .Valor = _listaCaja.Find(Function(x) x.NumeroCaja = cmbCaja.Text).NumeroCaja})
                End If
                'Validacion  para Forma de Pago
                If (chkFormaPago.Checked = True) Then
                    .Parametros.Add(.AddParametrosNull("@IFORMAPAGO"))
                Else
                    ' Matched by description, so when two payment forms share one, the first in
                    ' the list supplies IdTipoPago.
                    .Parametros.Add(New Presentacion.Plantilla.Reporte.Parametro With {.NomParametro = "@IFORMAPAGO", .Valor = _listaTipoPagos.Find(Function(x) x.Descripcion = cmbFormaPago.Text).IdTipoPago})
                End If

                'Validacion  para usuario
                If (chkUsuario.Checked = True) Then
                    .Parametros.Add(.AddParametrosNull("@IUSUARIO"))
                Else
                    ' The selected item's Codigo is sent, so with duplicate names the chosen user
                    ' is the one sent.
                    .Parametros.Add(New Presentacion.Plantilla.Reporte.Parametro With {.NomParametro = "@IUSUARIO", .Valor = CType(cmbUsuario.SelectedItem, Usuario).Codigo})
                End If

            End With

            ' The report form is modeless and its parameters are already built, so resetting the
            ' filters afterwards does not change it.
            cr.Show()
            inicializar()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub MenuAceptarCancelar1_MenuCancelar(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuCancelar
        ' Lists are reloaded from their controllers before the reset, so the combos show current
        ' data.
        ObtenerCajas()
        ObtenerFormaPago()
        ObtenerUsuarios()
        inicializar()
    End Sub

    Private Sub MenuAceptarCancelar1_MenuSalir(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuSalir
        Me.Close()
    End Sub

    Private Sub chkCaja_CheckedChanged(sender As Object, e As EventArgs) Handles chkCaja.CheckedChanged
        Try
            If chkCaja.Checked Then
                cmbCaja.Enabled = False
                cmbCaja.Text = "Todos"
            Else
                cmbCaja.Enabled = True
                cmbCaja.Text = ""
                ' Clearing both text and index leaves nothing chosen, so a pick is needed before
                ' accepting.
                cmbCaja.SelectedIndex = -1
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub chkUsuario_CheckedChanged(sender As Object, e As EventArgs) Handles chkUsuario.CheckedChanged
        Try
            If chkUsuario.Checked Then
                cmbUsuario.Enabled = False
                cmbUsuario.Text = "Todos"
            Else
                cmbUsuario.Enabled = True
                cmbUsuario.Text = ""
                cmbUsuario.SelectedIndex = -1
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub cmbCaja_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbCaja.KeyPress
        ' Swallowing every keystroke limits the combo to choosing from its list, keeping its text
        ' equal to an entry for the lookup at accept.
        e.Handled = True
    End Sub

    Private Sub cmbUsuario_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbUsuario.KeyPress
        e.Handled = True
    End Sub

    Private Sub chkFormaPago_CheckedChanged(sender As Object, e As EventArgs) Handles chkFormaPago.CheckedChanged
        Try
            If chkFormaPago.Checked Then
                cmbFormaPago.Enabled = False
                cmbFormaPago.Text = "Todos"
            Else
                cmbFormaPago.Enabled = True
                cmbFormaPago.Text = ""
                cmbFormaPago.SelectedIndex = -1
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub cmbFormaPago_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbFormaPago.KeyPress
        e.Handled = True
    End Sub

    Private Sub frmRptNotasGeneral_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        ' Each KeyCode goes to the menu control, which decides which keys map to its accept,
        ' cancel or exit events.
        MenuAceptarCancelar1.TeclaPresionada(e.KeyCode)
    End Sub
End Class
