Imports LogicaNegocio.SDS
Imports LogicaNegocio.RALBETO
Imports Presentacion.Plantilla.Reporte
Imports EntidadNegocio.RALBETO
Imports EntidadNegocio.SDS

Public Class frmRptNotadeEntregaporVendedor

  ''' <summary>
  ''' Replaced whole by ObtenerParametros; only the RUTA_REPORTE entry is read from it.
  ''' </summary>
  Private _listaParametro As New List(Of EntidadNegocio.RALBETO.Parametro)
  Private _ctrlParametro As New ctrlParametro
  ''' <summary>
  ''' Only Valor is used, holding the report folder that accept puts in front of the .rpt file name.
  ''' </summary>
  Private _parametro As New Plantilla.Reporte.Parametro
  ''' <summary>
  ''' Kept after loading because it is both the combo's data source and the list accept searches by
  ''' register number.
  ''' </summary>
  Private _listaCaja As New List(Of Caja)
  Private _listaUsuarios As New List(Of Usuario)

#Region "Formulario"
  ''' <summary>
  ''' No future date can be picked: a later date goes back to today, as Mono's picker throws on a
  ''' step past MaxDate where the Windows one refuses it.
  ''' </summary>
  Private Sub DateFecha_ValueChanged(sender As Object, e As EventArgs) Handles DateFechaInicio.ValueChanged, DateFechaFin.ValueChanged
    ' The check is against the current time but the reset is to midnight today.
    If CType(sender, DateTimePicker).Value > Now Then CType(sender, DateTimePicker).Value = Today
  End Sub

  ''' <summary>
  ''' Combos must be filled before inicializar, because setting DataSource selects the first item
  ''' and inicializar then overwrites the shown text.
  ''' </summary>
  Private Sub frmRptNotadeEntregaporVendedor_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    ObtenerParametros()
    ObtenerCajas()
    ObtenerUsuarios()
    inicializar()
  End Sub

  ''' <summary>
  ''' Used on load, after a rejected range, after a report opens and on cancel.
  ''' </summary>
  Private Sub inicializar()
    DateFechaFin.Value = Today
    DateFechaInicio.Value = Today
    chkCaja.Checked = True
    chkUsuario.Checked = True
    cmbCaja.Text = "Todos"
    cmbUsuario.Text = "Todos"
  End Sub

  Private Sub ObtenerParametros()
    Try
      _listaParametro = _ctrlParametro.ObtenerParametros("")
      ' If no entry has that code, Find yields Nothing, the access throws, the message shows and
      ' Valor keeps what it had.
      _parametro.Valor = _listaParametro.Find(Function(x) x.Codigo = "RUTA_REPORTE").Valor
    Catch ex As Exception
      MessageBox.Show(ex.Message, "Atención", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Try
  End Sub

  Private Sub ObtenerCajas()
    Try
      Dim oCaja = New CtrlCaja()
      _listaCaja = oCaja.ObtenerItems()
      cmbCaja.DataSource = _listaCaja
      ' Shown and value members are both NumeroCaja, so the combo text is the number accept looks
      ' up.
      cmbCaja.DisplayMember = "NumeroCaja"
      cmbCaja.ValueMember = "NumeroCaja"
    Catch ex As Exception
      MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Try

  End Sub

  Private Sub ObtenerUsuarios()
    Try
      Dim ctrl = New CtrlUsuario()
      _listaUsuarios = ctrl.ObtenerItems()
      cmbUsuario.DataSource = _listaUsuarios
      cmbUsuario.DisplayMember = "Nombre"
      cmbUsuario.ValueMember = "Codigo"
    Catch ex As Exception
      MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Try

  End Sub

  ''' <summary>
  ''' Every keystroke is discarded, so both combos change only by picking from the list.
  ''' </summary>
  Private Sub cmbCaja_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbCaja.KeyPress
    e.Handled = True
  End Sub
  Private Sub cmbUsuario_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbUsuario.KeyPress
    e.Handled = True
  End Sub

  Private Sub chkCaja_CheckedChanged(sender As Object, e As EventArgs) Handles chkCaja.CheckedChanged
    Try
      If chkCaja.Checked Then
        cmbCaja.Enabled = False
        cmbCaja.Text = "Todos"
      Else
        cmbCaja.Enabled = True
        ' Text and index are cleared so no register stays preselected once the filter is turned
        ' on.
        cmbCaja.Text = ""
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

  Private Sub frmRptNotadeEntregaporVendedor_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
    Try
      ' Keys are handed to the menu control; any error it raises is ignored.
      MenuAceptarCancelar1.TeclaPresionada(e.KeyCode)
    Catch ex As Exception
    End Try
  End Sub
#End Region

#Region "Menu"
  Private Sub MenuAceptarCancelar1_MenuAceptar(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuAceptar
    Try
      ' A start after the end opens nothing and puts both dates back to today.
      If DateFechaInicio.Value > DateFechaFin.Value Then
        MessageBox.Show("El rango de fecha no se puede procesar", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        inicializar()
        Exit Sub
      End If
      Dim frm As New frmReporte
      With frm
        ' The file name is joined with a backslash, so a folder value of X gives
        ' X\RptNotadeEntregaporVendedor.rpt.
        .PathSource = _parametro.Valor & "\RptNotadeEntregaporVendedor.rpt"
        .DisplayGroupTree = False
        ' When the range ends today, whatever its start, the end is sent as the current time,
        ' so today's notes up to now are included. Otherwise both picker values are sent as
        ' dates.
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
        ' Checked means every register, sent as a null parameter.
        If chkCaja.Checked Then
          .Parametros.Add(.AddParametrosNull("@ICAJA"))
        Else
          ' Since typing is blocked, the text comes from a list item. If it matches no loaded
          ' entry, the lookup yields Nothing, the exception is reported below and no report
          ' opens.
          .Parametros.Add(New Plantilla.Reporte.Parametro With {.NomParametro = "@ICAJA", .Valor = _listaCaja.Find(Function(x) x.NumeroCaja = cmbCaja.Text).NumeroCaja})
        End If
        If chkUsuario.Checked Then
          .Parametros.Add(.AddParametrosNull("@IUSUARIO"))
        Else
          ' The user is taken from the selected list item, so duplicate display names still send
          ' the chosen user's code.
          .Parametros.Add(New Plantilla.Reporte.Parametro With {.NomParametro = "@IUSUARIO", .Valor = DirectCast(cmbUsuario.SelectedItem, Usuario).Codigo})
        End If
      End With
      ' Show does not wait, so the form resets at once while the report keeps the parameters it
      ' was given.
      frm.Show()
      inicializar()
    Catch ex As Exception
      MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Try
  End Sub

  Private Sub MenuAceptarCancelar1_MenuCancelar(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuCancelar
    inicializar()
  End Sub

  Private Sub MenuAceptarCancelar1_MenuSalir(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuSalir
    ' Closing here is the only way out handled by this form's menu.
    Me.Close()
  End Sub
#End Region

End Class
