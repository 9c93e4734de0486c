Imports EntidadNegocio.FMS
Imports EntidadNegocio.SDS
Imports EntidadNegocio.RALBETO
Imports LogicaNegocio.FMS
Imports LogicaNegocio.SDS
Imports LogicaNegocio.RALBETO
Imports Presentacion.Plantilla.Reporte

Public Class frmRptCobroNotas

    Private _listaParametro As New List(Of EntidadNegocio.RALBETO.Parametro)
    Private _ctrlParametro As New ctrlParametro
    ''' <summary>
    ''' Only Valor is used: it holds the RUTA_REPORTE folder that the .rpt file name is appended to
    ''' when Accept builds the report path.
    ''' </summary>
    Private _parametro As New Presentacion.Plantilla.Reporte.Parametro
    ''' <summary>
    ''' These cached lists are the combos' data sources. Accept searches them by the displayed text
    ''' to find the key to send, so they must hold what the combos show.
    ''' </summary>
    Private _listaTipoPagos As New List(Of TipoPago)
    Private _listaCaja As New List(Of Caja)
    Private _listaUsuarios As New List(Of Usuario)

    Private Sub frmRptCobroNotas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Call ObtenerParametros()
            Call ObtenerCajas()
            Call CargarComboFormaPago()
            Call ObtenerUsuarios()
            Call Inicializar()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Atención", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    Private Sub Inicializar()
        DateFechaInicio.Value = Today
        DateFechaFin.Value = Today
        chkCaja.Checked = True
        chkFormaPago.Checked = True
        chkUsuario.Checked = True
        cmbCaja.Text = "Todos"
        cmbFormaPago.Text = "Todos"
        cmbUsuario.Text = "Todos"
    End Sub

    Private Sub ObtenerParametros()
        Try
            _listaParametro = _ctrlParametro.ObtenerParametros("")
            ' If no entry has the code RUTA_REPORTE, Find returns Nothing and reading Valor
            ' throws. The catch shows the message, and the folder keeps whatever value it had.
            _parametro.Valor = _listaParametro.Find(Function(x) x.Codigo = "RUTA_REPORTE").Valor
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Atención", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    Private Sub CargarComboFormaPago()
        Try
            Dim ctrl = New CtrlTipoPago
            _listaTipoPagos = ctrl.ObtenerItems
            cmbFormaPago.DataSource = _listaTipoPagos
            ' Accept matches the combo text against Descripcion, so the display member and that
            ' lookup must name the same property.
            cmbFormaPago.DisplayMember = "Descripcion"
            cmbFormaPago.ValueMember = "IdTipoPago"
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Any failure shows a message and leaves the list empty.
    ''' </summary>
    Private Sub ObtenerCajas()
        Try
            Dim ctrl = New CtrlCaja
            _listaCaja = ctrl.ObtenerItems
            cmbCaja.DataSource = _listaCaja
            ' Both members are NumeroCaja, so the combo text is the very value that Accept looks
            ' up and sends as @ICAJA.
            cmbCaja.DisplayMember = "NumeroCaja"
            cmbCaja.ValueMember = "NumeroCaja"
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Any failure shows a message and leaves the list empty.
    ''' </summary>
    Private Sub ObtenerUsuarios()
        Try
            Dim ctrl = New CtrlUsuario
            _listaUsuarios = ctrl.ObtenerItems
            cmbUsuario.DataSource = _listaUsuarios
            ' The text shows Nombre while Codigo is what Accept sends, so a name must be mapped
            ' back to its user before the report opens.
            cmbUsuario.DisplayMember = "Nombre"
            cmbUsuario.ValueMember = "Codigo"
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub chkCaja_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCaja.CheckedChanged
        Try
            If chkCaja.Checked Then
                cmbCaja.Enabled = False
                cmbCaja.Text = "Todos"
            Else
                cmbCaja.Enabled = True
                ' The text and the choice are cleared so a value must be picked. Empty text matches no item.
                cmbCaja.Text = ""
                cmbCaja.SelectedIndex = -1
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub chkFormaPago_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFormaPago.CheckedChanged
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

    Private Sub chkUsuario_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkUsuario.CheckedChanged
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

    Private Sub MenuAceptarCancelar1_MenuAceptar(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuAceptarCancelar1.MenuAceptar
        Try
            ' A start after the end is rejected, and both pickers and all filters are reset to
            ' their defaults. Equal dates pass.
            If DateFechaInicio.Value > DateFechaFin.Value Then
                MessageBox.Show("El rango de fecha no se puede procesar", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Call Inicializar()
            Else
                Dim frm As New frmReporte
                With frm
                    ' The path is the RUTA_REPORTE folder plus a fixed name, so a folder value of
                    ' Reportes gives Reportes\RptCobroNotas.rpt.
                    .PathSource = _parametro.Valor & "\RptCobroNotas.rpt"
                    .DisplayGroupTree = False
                    ' When the end date is today, whatever the start, @FECHAF gets the current time
                    ' instead of the picked date. Every other valid range passes both picked dates as
                    ' they are.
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
                    ' A checked box adds @ICAJA through AddParametrosNull instead of a chosen
                    ' value. Each of the three filters is decided on its own box.
                    If chkCaja.Checked Then
                        .Parametros.Add(.AddParametrosNull("@ICAJA"))
                    Else
                        ' The text is looked up in _listaCaja. Text matching no NumeroCaja makes
                        ' Find return Nothing, reading its field throws, and the catch shows the
                        ' error before the report form is shown.
                        .Parametros.Add(New Presentacion.Plantilla.Reporte.Parametro With {.NomParametro = "@ICAJA",
                                                       .Valor = _listaCaja.Find(Function(x) x.NumeroCaja = cmbCaja.Text).NumeroCaja})
                    End If
                    If chkFormaPago.Checked Then
                        .Parametros.Add(.AddParametrosNull("@IFORMAPAGO"))
                    Else
                        ' The IdTipoPago of the first payment type whose Descripcion equals the
                        ' text is sent. Unmatched text, such as the empty text left when the box
                        ' is cleared, ends in the error message and no report.
                        .Parametros.Add(New Presentacion.Plantilla.Reporte.Parametro With {.NomParametro = "@IFORMAPAGO",
                                                       .Valor = _listaTipoPagos.Find(Function(x) x.Descripcion = cmbFormaPago.Text).IdTipoPago})
                    End If
                    If chkUsuario.Checked Then
                        .Parametros.Add(.AddParametrosNull("@IUSUARIO"))
                    Else
                        ' The picked item is sent while the text is its name, so with duplicate
                        ' names the chosen user's Codigo goes; typed text takes the first match.
                        Dim elegido As Usuario = TryCast(cmbUsuario.SelectedItem, Usuario)
                        .Parametros.Add(New Presentacion.Plantilla.Reporte.Parametro With {.NomParametro = "@IUSUARIO",
                                 .Valor = If(elegido IsNot Nothing AndAlso elegido.Nombre = cmbUsuario.Text, elegido, _listaUsuarios.Find(Function(x) x.Nombre = cmbUsuario.Text)).Codigo})
                    End If
                End With
                ' Show is non-modal, so this form stays usable and each Accept opens another
                ' report window. The filters are reset right after.
                frm.Show()
                Call Inicializar()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub MenuAceptarCancelar1_MenuCancelar(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuAceptarCancelar1.MenuCancelar
        ' Cancel repeats the load sequence, refetching all three lists and rebinding the combos,
        ' which drops any selection made. Each loader shows its own errors.
        Call ObtenerParametros()
        Call ObtenerCajas()
        Call CargarComboFormaPago()
        Call ObtenerUsuarios()
        Call Inicializar()
    End Sub

    Private Sub MenuAceptarCancelar1_MenuSalir(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuAceptarCancelar1.MenuSalir
        Me.Close()
    End Sub

    Private Sub frmRptCobroNotas_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' The key code of each key press on the form is handed to the menu control, which decides
        ' what it triggers.
        MenuAceptarCancelar1.TeclaPresionada(e.KeyCode)
    End Sub
End Class
