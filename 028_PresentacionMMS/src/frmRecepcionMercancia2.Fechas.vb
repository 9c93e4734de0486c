' Handles the dollar-discount entry and the invoice and due dates of the purchase held in _compra.
' The discount box accepts keys only while the purchase status is Procesada or Procesando, and
' Enter there recomputes the invoice totals through MostrarTotalesFactura. Each date changes only
' by double-clicking its box: a dialog opens, the chosen day is stored in _compra, saved through
' CtrlCompra.Guardar, and then shown in the box. Any error is reported in a message box.
Imports EntidadNegocio.MMS
Imports EntidadNegocio.General
Imports LogicaNegocio.MMS


Partial Public Class frmRecepcionMercancia2

    Inherits Presentacion.Plantilla.FrmPlantilla

    Private Sub txtDescuentoDolar_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles txtDescuentoDolar.KeyDown

        Try
            ' Keys are filtered only in these two states; in any other state every key is marked
            ' handled.
            If _compra.EstatusCompra = EnumEstatus.EstadoCompra.Procesada Or
               _compra.EstatusCompra = EnumEstatus.EstadoCompra.Procesando Then
                ' KeyCode is read as a character code, so a digit key such as D5 (53) gives '5',
                ' Enter (13) counts as a control character and Space (32) as a separator, and all
                ' three pass.
                If Char.IsDigit(ChrW(e.KeyCode)) Then
                    e.Handled = False
                ElseIf Char.IsControl(ChrW(e.KeyCode)) Then
                    e.Handled = False
                ElseIf Char.IsSeparator(ChrW(e.KeyCode)) Then
                    e.Handled = False
                Else
                    e.Handled = True
                End If

                If e.KeyCode = Keys.Enter Then
                    MostrarTotalesFactura()
                End If
            Else
                e.Handled = True
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try


    End Sub

    Private Sub txtFecha_DoubleClick(sender As System.Object, e As System.EventArgs) Handles txtFecha.DoubleClick
        Try
            Using frm As New frmFechaFactura
                frm.ShowDialog()
                If frm.DialogResult = Windows.Forms.DialogResult.OK Then
                    Dim fechaAnterior As Object = _compra.FechaFactura
                    ' .Date drops the time of day, so only the calendar day is kept and saved.
                    _compra.FechaFactura = frm.dtpFechaFactura.Value.Date
                    Dim ctrl As New CtrlCompra()
                    ' _compra gets the new date before saving. If Guardar throws, the previous
                    ' date is put back and the error is shown.
                    Try
                        ctrl.Guardar(False, _compra)
                    Catch
                        _compra.FechaFactura = fechaAnterior
                        Throw
                    End Try
                    txtFecha.Text = _compra.FechaFactura
                End If
            End Using
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    Private Sub txtFechaVenc_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtFechaVenc.KeyPress
        ' Every key is swallowed, so the due date can change only through the double-click dialog
        ' below.
        e.Handled = True
    End Sub

    Private Sub txtFechaVenc_DoubleClick(sender As System.Object, e As System.EventArgs) Handles txtFechaVenc.DoubleClick
        Try
            Using frm As New frmFechaVencimiento()
                frm.ShowDialog()
                If frm.DialogResult = Windows.Forms.DialogResult.OK Then
                    Dim fechaAnterior As Object = _compra.FechaVencimiento
                    _compra.FechaVencimiento = frm.dtpFechaVenc.Value.Date
                    Dim ctrl As New CtrlCompra()
                    Try
                        ctrl.Guardar(False, _compra)
                    Catch
                        _compra.FechaVencimiento = fechaAnterior
                        Throw
                    End Try
                    txtFechaVenc.Text = _compra.FechaVencimiento
                End If
            End Using
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

End Class
