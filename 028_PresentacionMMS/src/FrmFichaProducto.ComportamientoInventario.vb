' Handles the product form's behaviour grid and inventory fields. Ticking or unticking the
' "DOLARIZADO" behaviour row sets the dollarized flag on the first price-list entry. It then
' enables only the matching price grid, recalculates the list through `_ctrlProducto` and redraws
' it. The two inventory check boxes exclude each other, and their text boxes take only digits.
' `obtenerUsuarioLogin` fills the shared `_usuario` and `_listaRolUsuario` fields with the current
' user and that user's roles.
Imports EntidadNegocio.General
Imports EntidadNegocio.MMS
Imports EntidadNegocio.RALBETO
Imports LogicaNegocio.MMS
Partial Public Class FrmFichaProducto
    Inherits Presentacion.Plantilla.FrmPlantilla

    Private Sub dgComportamiento_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgComportamiento.CellContentClick

        Try

            Dim Estilo As Comportamiento = New Comportamiento
            ' Commits the pending check-box edit, so `Valor` reflects the click that raised this
            ' event.
            dgComportamiento.EndEdit()
            ' The clicked row's bound `Comportamiento`; the `New` instance above is discarded.
            Estilo = dgComportamiento.CurrentRow.DataBoundItem
            ' A product with no price list yet (a new one) only has its grids switched.
            If _producto.ListaPrecio Is Nothing OrElse _producto.ListaPrecio.Count = 0 Then
                ValidarGridListaPrecio()
                Exit Sub
            End If

            ' `And` does not short-circuit, so both operands are evaluated. Rows with any other
            ' description fall through and change nothing.
            If Estilo.Descripcion = "DOLARIZADO" And Estilo.Valor Then

                ' Only the first price-list entry carries the dollarized flag.
                _producto.ListaPrecio(0).ProductoDolarizado = True

                dgListaPrecioDolar.Enabled = True
                dgListaPrecio.Enabled = False
                ' Both branches recalculate with the same "R" mode and then redisplay the lists.
                _campoEditado = "R"
                _producto.ListaPrecio = _ctrlProducto.CalcularPrecioLista(_campoEditado, _producto.ListaPrecio)
                MostrarListadeprecios()
                ' The margin column of the grid just disabled gets white text, and the active
                ' grid's margin column gets black.
                dgListaPrecio.Columns("ColRent").DefaultCellStyle.ForeColor = Color.White
                dgListaPrecioDolar.Columns("ColRentD").DefaultCellStyle.ForeColor = Color.Black

            ElseIf Estilo.Descripcion = "DOLARIZADO" And Not Estilo.Valor Then

                _producto.ListaPrecio(0).ProductoDolarizado = False
                dgListaPrecio.Enabled = True
                dgListaPrecioDolar.Enabled = False
                _campoEditado = "R"
                _producto.ListaPrecio = _ctrlProducto.CalcularPrecioLista(_campoEditado, _producto.ListaPrecio)
                MostrarListadeprecios()
                dgListaPrecioDolar.Columns("ColRentD").DefaultCellStyle.ForeColor = Color.White
                dgListaPrecio.Columns("ColRent").DefaultCellStyle.ForeColor = Color.Black
            End If


        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub


    Private Sub txtCantidad_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCantidad.KeyPress
        ' Marks every typed key as handled, so the quantity box cannot be typed into; only code
        ' changes its text.
        e.Handled = True

    End Sub

    ''' <summary>
    ''' Setting `ChkInvProv.Checked = False` raises that box's own handler, whose Else branch
    ''' disables `txtInvProv` and zeroes it. That handler does not touch `chkInvFar` when
    ''' unchecking, so the calls do not loop.
    ''' </summary>
    Private Sub chkInvFar_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkInvFar.CheckedChanged
        If chkInvFar.Checked Then
            txtInvFar.Enabled = True


            ChkInvProv.Checked = False
            txtInvProv.Text = 0
            ' Cleared rather than zeroed, so the user starts from an empty box. Integer `0`
            ' assigned to `Text` elsewhere becomes "0".
            txtInvFar.Text = ""
            txtInvFar.Focus()

        Else

            txtInvFar.Enabled = False
            txtInvFar.Text = 0

        End If
    End Sub

    Private Sub ChkInvProv_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkInvProv.CheckedChanged


        If ChkInvProv.Checked Then
            txtInvProv.Enabled = True


            chkInvFar.Checked = False
            txtInvFar.Text = 0
            txtInvProv.Text = ""
            txtInvProv.Focus()

        Else

            txtInvProv.Enabled = False
            txtInvProv.Text = 0

        End If

    End Sub

    Private Sub txtInvFar_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtInvFar.KeyPress
        ' Control characters such as backspace stay allowed. `Char.IsDigit` also accepts decimal
        ' digits from other Unicode scripts.
        If Char.IsDigit(e.KeyChar) Then
            e.Handled = False
        ElseIf Char.IsControl(e.KeyChar) Then
            e.Handled = False
        Else
            e.Handled = True
        End If

    End Sub

    Private Sub txtInvProv_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtInvProv.KeyPress
        If Char.IsDigit(e.KeyChar) Then
            e.Handled = False
        ElseIf Char.IsControl(e.KeyChar) Then
            e.Handled = False
        Else
            e.Handled = True
        End If

    End Sub

#Region "Usuario Admin"

    ''' <summary>
    ''' Any failure is swallowed, so `_usuario` may already be set while `_listaRolUsuario` keeps
    ''' its previous value.
    ''' </summary>
    Public Sub obtenerUsuarioLogin()
        Try
            'Obtener usuario de la configuracion actual 
            _usuario = EntidadNegocio.CMS.Configuracion.Usuario.Codigo

            Dim _ctrlRolUsuario As New LogicaNegocio.RALBETO.ctrlRolUsuario

            'Obtener Roles asignados al usuario
            _listaRolUsuario = _ctrlRolUsuario.ObtenerRoles(_usuario)

        Catch ex As Exception

        End Try
    End Sub
#End Region

End Class
