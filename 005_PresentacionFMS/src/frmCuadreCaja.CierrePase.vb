' Handles the cash-register closing screen's grid editing, its hand-off to treasury ("pase") and
' the final close of the opening. Editing or deleting rows in the cheque, card, food-ticket and
' document grids recomputes the matching total textbox, and those textboxes are then read back as
' the amounts for the treasury transfer and the closing check. btnPase_Click builds a TesoreriaCab
' from those totals, saves it, and then clears and reloads the screen. btnCierre_Click saves the
' close on _caja from _aperturacaja and then calls the two cancel routines, which look up this
' register's header through CtrlOrdenDespacho.
Imports Presentacion.Plantilla
Imports LogicaNegocio.FMS
Imports EntidadNegocio.FMS
Imports EntidadNegocio.SDS
Imports LogicaNegocio.SDS
Imports System.Windows.Forms
Imports EntidadNegocio.General
Imports LogicaNegocio.CMS
Imports EntidadNegocio.CMS
Imports EntidadNegocio.RALBETO
Imports LogicaNegocio.RALBETO

Partial Public Class frmCuadreCaja
    Inherits Presentacion.Plantilla.FrmPlantilla

#Region "Declaraciones"

#End Region

#Region "DataGridViews"

    Private Sub dgTarjetaCred_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgTarjetaCred.EditingControlShowing
        ' Applies quantity formatting to whichever column is being edited; this grid does not
        ' check the column index.
        UtilidadPlantilla.FormatoCeldaGrid(dgTarjetaCred, e, dgTarjetaCred.CurrentCell.ColumnIndex, UtilidadPlantilla.TipoFormato.Cantidades)
    End Sub

    Private Sub dgTarjetaCred_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgTarjetaCred.CellEndEdit
        If dgTarjetaCred.CurrentCell.Value >= 0 Then
            txtTotalTarjCred.Text = Format((Aggregate x As DataGridViewRow In dgTarjetaCred.Rows Into Sum(Convert.ToDouble(x.Cells("MontoCredito").Value))), "##,##0.00")
        End If
    End Sub

    Private Sub dgCestaT_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgCestaT.EditingControlShowing
        ' Column 0 is quantity and column 1 is price; each gets its own input format, and any
        ' other column gets none.
        If dgCestaT.CurrentCell.ColumnIndex = 0 Then
            ' Cantidad = 0
            UtilidadPlantilla.FormatoCeldaGrid(dgCestaT, e, dgCestaT.CurrentCell.ColumnIndex, UtilidadPlantilla.TipoFormato.Cantidades)
        End If
        If dgCestaT.CurrentCell.ColumnIndex = 1 Then
            'Precio = 1
            UtilidadPlantilla.FormatoCeldaGrid(dgCestaT, e, dgCestaT.CurrentCell.ColumnIndex, UtilidadPlantilla.TipoFormato.Precio)
        End If
    End Sub

    Private Sub dgCestaT_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgCestaT.CellEndEdit
        If dgCestaT.CurrentCell.Value >= 0 Then
            ' Writes the row amount into column 2 as quantity times price (3 × 25.50 = 76.50)
            ' before the column total is summed. This order ensures the sum includes the new
            ' amount.
            dgCestaT.CurrentRow.Cells(2).Value() = CDec(dgCestaT.CurrentRow.Cells(0).Value) * CDec(dgCestaT.CurrentRow.Cells(1).Value)
            txtTotalCestaT.Text = Format((Aggregate x As DataGridViewRow In dgCestaT.Rows Into Sum(Convert.ToDouble(x.Cells("MontoCestaT").Value))), "##,##0.00")
        End If
    End Sub

    Private Sub dgDocumentos_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgDocumentos.DataError
        ' Handling this event and setting Cancel stops invalid input in dgDocumentos from bringing
        ' up the grid's default data-error dialog.
        e.Cancel = True
    End Sub

    Private Sub dgDocumentos_CellEndEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgDocumentos.CellEndEdit
        ' The total comes from the Monto of the selected items in _lstDocumentos, not from the
        ' grid cells. The list must therefore reflect the grid's edits. The sum is assigned
        ' without the "##,##0.00" format that the other totals use.
        txtTotalDoc.Text = (From d As CuadreCaja In _lstDocumentos Where d.Seleccionado Select d.Monto).Sum()
    End Sub

    Private Sub dgDocumentos_EditingControlShowing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgDocumentos.EditingControlShowing
        UtilidadPlantilla.FormatoCeldaGrid(dgDocumentos, e, dgDocumentos.CurrentCell.ColumnIndex, UtilidadPlantilla.TipoFormato.Precio)
    End Sub

    Private Sub dgDocumentos_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgDocumentos.CellContentClick
        ' Commits the clicked cell at once, so that ticking a selection box raises CellEndEdit and
        ' refreshes txtTotalDoc without waiting for focus to leave the cell.
        dgDocumentos.EndEdit()
    End Sub

    ''' <summary>
    ''' Commits pending edits on the three grids first, so that values being typed are not lost and
    ''' totals see them. Only the focused grid loses its current row, and only when the current cell
    ''' holds a value. That grid's total is then re-summed from the rows that remain.
    ''' </summary>
    Private Sub MenuInsertarSuprimir1_MenuSuprimir(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuInsertarSuprimir1.MenuSuprimir
        dgCheques.EndEdit()
        dgTarjetaDeb.EndEdit()
        dgTarjetaCred.EndEdit()
        If dgCheques.Focused Then
            If Not IsNothing(dgCheques.CurrentCell.Value) Then
                dgCheques.Rows.RemoveAt(dgCheques.CurrentRow.Index)
                txtTotalCheques.Text = Format((Aggregate x As DataGridViewRow In dgCheques.Rows Into Sum(Convert.ToDouble(x.Cells("MontoCheque").Value))), "##,##0.00")
            End If
        End If
        If dgTarjetaDeb.Focused Then
            If Not IsNothing(dgTarjetaDeb.CurrentCell.Value) Then
                dgTarjetaDeb.Rows.RemoveAt(dgTarjetaDeb.CurrentRow.Index)
                txtTotalTarjDeb.Text = Format((Aggregate x As DataGridViewRow In dgTarjetaDeb.Rows Into Sum(Convert.ToDouble(x.Cells("MontoDebito").Value))), "##,##0.00")
            End If
        End If
        If dgTarjetaCred.Focused Then
            If Not IsNothing(dgTarjetaCred.CurrentCell.Value) Then
                dgTarjetaCred.Rows.RemoveAt(dgTarjetaCred.CurrentRow.Index)
                txtTotalTarjCred.Text = Format((Aggregate x As DataGridViewRow In dgTarjetaCred.Rows Into Sum(Convert.ToDouble(x.Cells("MontoCredito").Value))), "##,##0.00")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same delete-and-resum sequence as the other menu, applied to the food-ticket grid only.
    ''' </summary>
    Private Sub MenuInsertarSuprimir2_MenuSuprimir(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuInsertarSuprimir2.MenuSuprimir
        dgCestaT.EndEdit()
        If dgCestaT.Focused Then
            If Not IsNothing(dgCestaT.CurrentCell.Value) Then
                dgCestaT.Rows.RemoveAt(dgCestaT.CurrentRow.Index)
                txtTotalCestaT.Text = Format((Aggregate x As DataGridViewRow In dgCestaT.Rows Into Sum(Convert.ToDouble(x.Cells("MontoCestaT").Value))), "##,##0.00")
            End If
        End If
    End Sub

#End Region

#Region "Actualizar Caja"

    ''' <summary>
    ''' Continuar starts true, so the close goes ahead unless the user answers No to the difference
    ''' prompt.
    ''' </summary>
    Private Sub btnCierre_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCierre.Click
        Dim Continuar As Boolean = True
        Try
            'Si el monto de pases a tesoreria es menor que el saldo de tesoreria se pide confirmar el cierre
            If CDbl(txtTotalPasesT.Text) < CDbl(txtTotalMovimientos.Text) Then
                If MessageBox.Show("Existe Diferencia En Caja. Desea Realizar el Cierre", "Error", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                    Continuar = False
                End If
            End If
            If Continuar = True Then
                ' The opening is closed (status and closing date saved) before the pending
                ' dispatch order and quote are cancelled.
                _aperturacaja.Status = "CE"
                _aperturacaja.FechaCierre = Date.Now
                _caja.NumeroApertura = _aperturacaja.NumeroApertura
                _caja.EstatusCaja = _aperturacaja.Status
                _caja.FechaCierre = _aperturacaja.FechaCierre
                _caja.Usuario.Codigo = Configuracion.Usuario.Codigo
                ' The close is saved with an empty payment-type list, so only the header fields
                ' set just above are passed.
                _ctrlcaja.GuardarCierre(_caja, New List(Of EntidadNegocio.FMS.TipoPago))
                ' Both cancel routines rethrow their errors, so the success message below only
                ' appears when both cancellations succeeded.
                AnularOrdenDespacho()
                AnularPresupuesto()
                MessageBox.Show("Información guardada con exito" & vbCr & "Cierre de Caja Realizado", "Guardar información", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' Disposing the form after a successful close means the screen cannot be reused
                ' for this opening.
                Me.Dispose()
            End If
        Catch ex As Exception
            ' Any failure, including one rethrown by the cancel routines, is shown here. Steps
            ' already saved stay saved.
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Looks up one header for this register by NumeroCaja, with the fourth argument False. If a
    ''' header is found, it cancels that dispatch order by its number; if none is found, nothing
    ''' happens.
    ''' </summary>
    Private Sub AnularOrdenDespacho()
        Try
            Dim ctrlOrden As New CtrlOrdenDespacho
            Dim facturaCabecera As New FacturaCab

            facturaCabecera = ctrlOrden.ObtenerItemCab(_caja.NumeroCaja, 1, EnumBuscarPor.OrdenDespacho.NumeroCaja, False, True)
            If Not IsNothing(facturaCabecera) Then
                ctrlOrden.Anular(CInt(facturaCabecera.NumeroOrdendespacho), False)
            End If
            ctrlOrden = Nothing
            facturaCabecera = Nothing
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same lookup as AnularOrdenDespacho but with the fourth argument True. It then
    ''' updates the found header by number with the value 2 instead of cancelling it.
    ''' </summary>
    Private Sub AnularPresupuesto()
        Try
            Dim ctrlOrden As New CtrlOrdenDespacho
            Dim facturaCabecera As New FacturaCab

            facturaCabecera = ctrlOrden.ObtenerItemCab(_caja.NumeroCaja, 1, EnumBuscarPor.OrdenDespacho.NumeroCaja, True, True)
            If Not IsNothing(facturaCabecera) Then
                ctrlOrden.ActualizarCab(CInt(facturaCabecera.NumeroOrdendespacho), 2, EnumBuscarPor.OrdenDespacho.NumeroCaja)
            End If
            ctrlOrden = Nothing
            facturaCabecera = Nothing
        Catch ex As Exception
            Throw
        End Try
    End Sub

#End Region

#Region "Pase a Tesoreria"

    Private Sub btnPase_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPase.Click
        Try
            Me.Cursor = Cursors.WaitCursor ' mostrando cursor en espera
            ' The grand total adds all six textbox totals; for example, cash 100 plus cheques 50
            ' with the rest at 0 gives 150. CDbl parses the formatted text, thousands separators
            ' included, using the current culture.
            Dim montoTotal As Double = CDbl(txtTotalEfectivo.Text) + CDbl(txtTotalCheques.Text) + CDbl(txtTotalTarjDeb.Text) + CDbl(txtTotalTarjCred.Text) + CDbl(txtTotalCestaT.Text) + CDbl(txtTotalDoc.Text)
            ' The header carries the grand total and links to the current opening through
            ' IdCajaBitacora. It starts in the pending-confirmation state with an empty detail
            ' list that the steps below fill.
            Dim paseTesoreria = New TesoreriaCab With _
                                {
                                    .Monto = montoTotal,
                                    .Tipo = New EntidadNegocio.General.Atributo With {.Id = 39},
                                    .IdCajaBitacora = _aperturacaja.NumeroApertura, _
                                    .Observacion = "PASE TESORERIA",
                                    .Estatus = EnumEstatus.EstadoPaseTesoreria.PorConfirmar,
                                    .Edicion = EnumEstatus.Edicion.Activo,
                                    .TesoreriaDetalle = New List(Of TesoreriaDet)
                                }
            Dim detalleTesoreria As TesoreriaDet
            detalleTesoreria = New TesoreriaDet
            detalleTesoreria.TipoPago = New TipoPago
            ' The cash line is added only when cash is positive. It carries just the denominations
            ' whose Edicion is active.
            If CDbl(txtTotalEfectivo.Text) > 0 Then
                detalleTesoreria.TipoPago.IdTipoPago = EnumTipos.TipoPago.Efectivo
                detalleTesoreria.Monto = CDec(txtTotalEfectivo.Text)
                Dim denominacionesActivas = From d As Denominaciones In _lstDenominaciones Where d.Edicion = EnumEstatus.Edicion.Activo
                                            Select d
                detalleTesoreria.Denominaciones = denominacionesActivas.ToList
                paseTesoreria.TesoreriaDetalle.Add(detalleTesoreria)
            End If
            ' When _cuadreGral is 1, each selected document becomes its own detail line with that
            ' document's payment type and amount. Otherwise, one line per positive cheque, debit,
            ' credit and food-ticket total is added.
            If _cuadreGral = 1 Then
                'TODOS LOS PAGOS
                If CDbl(txtTotalDoc.Text) > 0 Then
                    For Each objCuadreCaja In (From p As CuadreCaja In _lstDocumentos Where p.Seleccionado).ToList
                        detalleTesoreria = New TesoreriaDet
                        detalleTesoreria.TipoPago = New TipoPago
                        detalleTesoreria.TipoPago.IdTipoPago = objCuadreCaja.TipoPago.IdTipoPago
                        detalleTesoreria.Monto = objCuadreCaja.Monto
                        paseTesoreria.TesoreriaDetalle.Add(detalleTesoreria)
                    Next
                End If
            Else
                If CDbl(txtTotalCheques.Text) > 0 Then
                    ' Each line gets a fresh TesoreriaDet, so that no two entries in
                    ' TesoreriaDetalle share an instance with the cash line.
                    detalleTesoreria = New TesoreriaDet
                    detalleTesoreria.TipoPago = New TipoPago
                    detalleTesoreria.TipoPago.IdTipoPago = EnumTipos.TipoPago.Cheque
                    detalleTesoreria.Monto = CDbl(txtTotalCheques.Text)
                    paseTesoreria.TesoreriaDetalle.Add(detalleTesoreria)
                End If
                If CDbl(txtTotalTarjDeb.Text) > 0 Then
                    detalleTesoreria = New TesoreriaDet
                    detalleTesoreria.TipoPago = New TipoPago
                    detalleTesoreria.TipoPago.IdTipoPago = EnumTipos.TipoPago.TarjetaDebito
                    detalleTesoreria.Monto = CDbl(txtTotalTarjDeb.Text)
                    paseTesoreria.TesoreriaDetalle.Add(detalleTesoreria)
                End If
                If CDbl(txtTotalTarjCred.Text) > 0 Then
                    detalleTesoreria = New TesoreriaDet
                    detalleTesoreria.TipoPago = New TipoPago
                    detalleTesoreria.TipoPago.IdTipoPago = EnumTipos.TipoPago.TarjetaCredito
                    detalleTesoreria.Monto = CDbl(txtTotalTarjCred.Text)
                    paseTesoreria.TesoreriaDetalle.Add(detalleTesoreria)
                End If
                If CDbl(txtTotalCestaT.Text) > 0 Then
                    detalleTesoreria = New TesoreriaDet
                    detalleTesoreria.TipoPago = New TipoPago
                    detalleTesoreria.TipoPago.IdTipoPago = EnumTipos.TipoPago.CestaTicket
                    detalleTesoreria.Monto = CDbl(txtTotalCestaT.Text)
                    paseTesoreria.TesoreriaDetalle.Add(detalleTesoreria)
                End If
            End If
            ' A zero grand total saves nothing and only shows the warning.
            If montoTotal > 0 Then
                If EntidadNegocio.CMS.Configuracion.UsaImpresorafiscal Or True Then
                    ' The screen is reset only when Guardar returns True; a False result leaves
                    ' every entry in place for another attempt.
                    If _ctrlTesoreria.Guardar(paseTesoreria) Then
                        If EntidadNegocio.CMS.Configuracion.UsaImpresorafiscal Or True Then
                            MessageBox.Show("Información guardada con exito" & vbCr & "Pase a Tesoreria Realizado", "Guardar información", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            ' Clears cash entry, grids and totals, then re-fetches and reloads the
                            ' transfers, denominations and pending payment types, so that the
                            ' screen shows the state after the new transfer. Each Obtener call
                            ' runs before its matching Cargar call.
                            UtilidadPlantilla.LimpiarControles(tblpEfectivo)
                            txtTotalEfectivo.Text = 0
                            txtTotalDoc.Text = 0
                            dgCheques.Rows.Clear()
                            txtTotalCheques.Text = 0
                            dgTarjetaDeb.Rows.Clear()
                            txtTotalTarjDeb.Text = 0
                            dgTarjetaCred.Rows.Clear()
                            txtTotalTarjCred.Text = 0
                            dgCestaT.Rows.Clear()
                            txtTotalCestaT.Text = 0
                            ObtenerPases()
                            CargarPases()
                            ObtenerDenominaciones()
                            CargarDenominaciones()
                            ObtenerTipoPagoPorPasar()
                            CargarTipoPagoPorPasar()
                        End If
                    End If
                End If
            Else
                MessageBox.Show("No Existe Información para Pase a Tesoreria.", "Pases a Tesoreria", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
            ' The cursor is reset on both the normal path and the error path.
            Me.Cursor = Cursors.Default ' restaurando cursor
        Catch ex As Exception
            Me.Cursor = Cursors.Default ' restaurando cursor
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

End Class
