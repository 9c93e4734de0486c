' Handles events for the purchase-receipt screen: the detail grid and the lot grid
' (`dgInventario`), saving the invoice, changing the supplier, printing, and the invoice-total and
' discount boxes. Every handler reads the shared `_compra` header. Its `EstatusCompra` and
' `Automatico` values decide what may be edited: closed statuses lock almost everything, and
' automatic purchases lock most fields. The save handler expects totals to be confirmed through
' `ConfirmarTotales`, whose dialog writes the amounts and rate back into `_compra`. It then checks
' the typed total with `tolerancia` before handing `_compra` to `CtrlCompra.Guardar`.
Imports System.Data.OleDb
Imports Utilidad.JSON
Imports System.Windows.Forms.DataGridViewCellStyle
Imports Presentacion.Plantilla.Reporte

Partial Public Class frmRecepcionMercancia2
    Inherits Presentacion.Plantilla.FrmPlantilla


#Region "DETALLE DE LA COMPRA"
    Private Sub dgDetalle_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgDetalle.SelectionChanged
        ' Another handler can set `_regresarAFilaActual` to send the cursor back to the saved row.
        ' `_celdadcto` chooses between the saved column and the one after it. The flag is cleared
        ' before `CurrentCell` is set, because that assignment can raise `SelectionChanged` again
        ' and would otherwise loop.
        Try
            If _regresarAFilaActual Then
                _regresarAFilaActual = False
                If _celdadcto Then
                    dgDetalle.CurrentCell = dgDetalle.Rows(_filaAtual).Cells(_celdaAtual)
                Else
                    dgDetalle.CurrentCell = dgDetalle.Rows(_filaAtual).Cells(_celdaAtual + 1)
                End If
            End If
            ' With no current row, `DataBoundItem` is Nothing and `.Id` throws. The empty Catch
            ' swallows it, so the lot grid is simply left as it was.
            Dim _icompradet As Integer = CType(dgDetalle.CurrentRow.DataBoundItem, EntidadNegocio.MMS.CompraDet).Id
            ' The lots are loaded first and then shown, keyed by the `Id` of the selected
            ' `CompraDet`.
            ObtenerLotes(_icompradet)
            MostrarLotes()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Mostrar en ficha de producto
    ''' </summary>
    Private Sub FichaProductoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FichaProductoToolStripMenuItem.Click

        Try
            ' Opens the product sheet modally for the selected detail line's product. With no
            ' selection the exception is shown as an error message.
            Dim _iProducto As Integer = CType(dgDetalle.CurrentRow.DataBoundItem, EntidadNegocio.MMS.CompraDet).Producto.Id ''Obtener Id del Producto del Detalle actual
            Dim frmFichaProducto As New FrmFichaProducto(_iProducto)
            frmFichaProducto.ShowDialog()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
#End Region

#Region "Guardar Informacion"
    Private Sub MenuMaestro1_MenuGuardar(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuMaestro1.MenuGuardar
        ' Stays False unless the status is one of the four below, so any other status reaches
        ' `Guardar` with False.
        Dim _Actualizar As Boolean = False
        Try
            'cuando la compra esta en recepcion o entrada de inventario 
            If _compra.EstatusCompra = EntidadNegocio.General.EnumEstatus.EstadoCompra.Recepcion Or _compra.EstatusCompra = EntidadNegocio.General.EnumEstatus.EstadoCompra.Entrada_Inventario Then
                ' The invoice and due dates are required only while the purchase is in reception
                ' or inventory entry. Either empty box ends the save before any confirmation is
                ' asked.
                If txtFecha.Text = "" Then
                    MessageBox.Show("Debe especificar la fecha de la factura", "Guardar información", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                ElseIf txtFechaVenc.Text = "" Then
                    MessageBox.Show("Debe especificar la fecha de Vencimiento", "Guardar información", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If
                If MessageBox.Show("¿Esta seguro de Ingresar la Factura?", "Guardar información", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.No Then Exit Sub
                _Actualizar = True
                ' A zero total or a flagged difference opens the totals dialog. The save then goes
                ' on with whatever values the dialog left in `_compra`, even if it was cancelled.
                If _compra.Total = 0 Or _hayDiferenciasEnTotales = True Then
                    MessageBox.Show("Debe confirmar totales de la factura", "Guardar información", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    ConfirmarTotales()
                End If
            ElseIf _compra.EstatusCompra = EntidadNegocio.General.EnumEstatus.EstadoCompra.Cerrada_Parcial Or _compra.EstatusCompra = EntidadNegocio.General.EnumEstatus.EstadoCompra.Cerrada Then
                If MessageBox.Show("¿Esta seguro de Actualizar la Factura?", "Guardar información", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.No Then Exit Sub
                _Actualizar = True
            End If

            'objeto genericos notas recepcion y remito
            AsociarDatosCompra()

            ' Both checks must pass before saving. `tolerancia` may ask the user to accept a total
            ' mismatch.
            If ValidarFecha() Then
                If tolerancia() Then
                    Dim _ctrlCompra As New LogicaNegocio.MMS.CtrlCompra
                    ' An empty string from `Guardar` means success; any other text is the reason
                    ' the save failed.
                    Dim _mensaje As String = _ctrlCompra.Guardar(_Actualizar, _compra)
                    If _mensaje = "" Then
                        MessageBox.Show("Informacion Guardada con Exito", "Guardar información", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        ' After a successful save the screen is cleared and locked, and the menu
                        ' is set to its post-save state. The in-memory detail list is emptied and
                        ' the automatic indicator is refreshed for the next purchase.
                        LimpiarPantalla()
                        dgDetalle.Columns(0).HeaderText = ""

                        BloquearPantalla()
                        MenuMaestro1.ControlBotonesMenu(Presentacion.Plantilla.MenuMaestro.AccionMenu.Guardar)
                        _detalleCompra.Clear()
                        ObtenerValorAutomatico()
                    Else
                        MessageBox.Show(_mensaje, "Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        ' After a failed save, focus goes to the first empty box, invoice number
                        ' before control number. If both are filled, focus does not move.
                        If txtFactura.Text = "" Then
                            txtFactura.Focus()
                        ElseIf txtControl.Text = "" Then
                            txtControl.Focus()
                        End If
                    End If
                End If

            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
#End Region

#Region "MOVIMIENTOS"
    Private Sub frmRecepcionMercancia2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            ' Each key code is passed to both menus so their shortcut keys work anywhere on the
            ' form; exceptions are ignored.
            MenuInsertarSuprimir1.TeclaPresionada(e.KeyCode)
            MenuMaestro1.TeclaPresionada(e.KeyCode)

        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region "Errores del Grid"
    ''' <summary>
    ''' Left empty so that grid data errors raise no default error dialog.
    ''' </summary>
    Private Sub dgInventario_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgInventario.DataError

    End Sub
    Private Sub dgInventario_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgInventario.SelectionChanged
        Try
            ' Same return-to-row pattern as the detail grid, but it always lands one column to the
            ' right of the saved lot cell.
            If _regresarAFilaActualLote Then
                _regresarAFilaActualLote = False
                dgInventario.CurrentCell = dgInventario.Rows(_filaAtualLote).Cells(_celdaAtualLote + 1)
            End If

        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region "Validar Filas Vacias del Grid"
    Private Sub frmRecepcionMercancia2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        Try
            ' Clears leftover grid rows once the in-memory detail list is empty. Any exception is
            ' ignored.
            If _detalleCompra.Count = 0 Then
                dgDetalle.Rows.Clear()
            End If
        Catch ex As Exception
        End Try
    End Sub


#End Region

#Region "Proveedor"
    Private Sub tslProveedor_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tslProveedor.Click
        Try
            ' The supplier cannot be changed on closed or automatic purchases.
            If _compra.EstatusCompra = EntidadNegocio.General.EnumEstatus.EstadoCompra.Cerrada_Parcial Or _compra.EstatusCompra = EntidadNegocio.General.EnumEstatus.EstadoCompra.Cerrada Then Exit Sub
            If _compra.Automatico = True Then Exit Sub
            Dim _ctrlCompra As New LogicaNegocio.MMS.CtrlCompra

            Dim _idProveedor As Integer
            Dim _frmcatalago As New Presentacion.Plantilla.frmCatalagoPlus(EntidadNegocio.General.EnumCatalago.Catalogo.Proveedor, 2, False, Nothing, Nothing, 0, Nothing)
            _frmcatalago.ShowDialog()
            If _frmcatalago.DialogResult = Windows.Forms.DialogResult.OK Then
                ' Uses the first supplier chosen in the catalog. Picking the current supplier
                ' changes nothing.
                _idProveedor = _frmcatalago.Proveedores(0).Id
                If _idProveedor <> _compra.Proveedor.Id Then
                    ' The supplier is updated in storage first. The header and detail are then
                    ' reloaded and redrawn in that order, so the grid reflects the new supplier.
                    _ctrlCompra.ActualizarProveedorCompra(_compra.Id, _idProveedor)
                    ObtenerCompra(_compra.Id)
                    Mostrarcompra()
                    ObtenerDetalleCompra()
                    MostrarDetalleCompra()
                End If

            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
#End Region

    Private Sub dgDetalle_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgDetalle.CellContentClick
        Try
            ' Commits the pending cell edit so the bound `CompraDet` holds the clicked value
            ' before it is persisted.
            dgDetalle.EndEdit()
            Dim _compraDet As New EntidadNegocio.MMS.CompraDet
            Dim _ctrlCompra As New LogicaNegocio.MMS.CtrlCompra
            ' Only content clicks on column 1 of a real row (index 0 or higher) persist the line.
            ' Header clicks have a `RowIndex` of -1.
            If e.ColumnIndex = 1 AndAlso e.RowIndex >= 0 Then
                _compraDet = CType(dgDetalle.CurrentRow.DataBoundItem, EntidadNegocio.MMS.CompraDet)
                _ctrlCompra.ActualizarDetalleCompra(_compraDet)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#Region "VALIDACIONES GRID"
    Private Sub dgDetalle_CellBeginEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles dgDetalle.CellBeginEdit
        Try
            If dgDetalle.RowCount > 0 Then
                ' Closed purchases are read-only in the grid. On automatic purchases only column 5
                ' stays editable; for example, an edit in column 6 is cancelled.
                If _compra.EstatusCompra = EntidadNegocio.General.EnumEstatus.EstadoCompra.Cerrada_Parcial Or _compra.EstatusCompra = EntidadNegocio.General.EnumEstatus.EstadoCompra.Cerrada Then e.Cancel = True
                If _compra.Automatico = True Then
                    If e.ColumnIndex <> 5 Then
                        e.Cancel = True
                    End If
                End If
            End If
            ' Stores the line's discount before a column 7 edit into `_dctoant`, so the previous
            ' value is still known after the edit. This runs even when the edit was cancelled
            ' above.
            If e.ColumnIndex = 7 Then
                _dctoant = CType(dgDetalle.CurrentRow.DataBoundItem, EntidadNegocio.MMS.CompraDet).Descuento
            End If
            ' Saves the index of the row being edited into `_index`.
            _index = dgDetalle.CurrentRow.Index
        Catch ex As Exception

        End Try
    End Sub

#End Region
#Region "VALIDAR DATOS"
    Private Sub dgDetalle_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles dgDetalle.CellValidating
        Try

            'Valores Enteros
            If e.ColumnIndex = 4 Or e.ColumnIndex = 5 Then
                If e.FormattedValue.ToString().Length > 0 Then
                    Dim _valor As Integer
                    If Not Integer.TryParse(e.FormattedValue.ToString(), _valor) Then
                        e.Cancel = True
                    End If
                Else
                    dgDetalle.CurrentCell.Value = 0
                End If
            End If

            'Valores Decimales (%)
            If e.ColumnIndex = 6 Or e.ColumnIndex = 7 Then
                If e.FormattedValue.ToString().Length > 0 Then
                    Dim _valor As Decimal
                    If Not Decimal.TryParse(e.FormattedValue.ToString(), _valor) Then
                        e.Cancel = True
                    End If
                Else
                    dgDetalle.CurrentCell.Value = 0
                End If
            End If

            'Valores Decimales (Dolar)
            If e.ColumnIndex = 11 Then
                If e.FormattedValue.ToString().Length > 0 Then
                    Dim _valor As Decimal
                    If Not Decimal.TryParse(e.FormattedValue.ToString(), _valor) Then
                        e.Cancel = True
                    End If
                Else
                    dgDetalle.CurrentCell.Value = 0
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub dgInventario_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles dgInventario.CellValidating
        'Valores Enteros
        If e.ColumnIndex = 3 Then
            If e.FormattedValue.ToString().Length > 0 Then
                Dim _valor As Integer
                If Not Integer.TryParse(e.FormattedValue.ToString(), _valor) Then
                    e.Cancel = True
                    Exit Sub
                End If
            Else
                dgInventario.CurrentCell.Value = 0
            End If
        End If
    End Sub

    ''' <summary>
    ''' Carries no Handles clause. When attached to a control, it discards every typed character.
    ''' </summary>
    Private Sub dtpFecha_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Try
            e.Handled = True
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtFactura_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtFactura.KeyPress
        Try
            ' Closed or automatic purchases block typing in the invoice number. Enter still moves
            ' focus to the control number, because that check runs after the block.
            If _compra.EstatusCompra = EntidadNegocio.General.EnumEstatus.EstadoCompra.Cerrada_Parcial Or _compra.EstatusCompra = EntidadNegocio.General.EnumEstatus.EstadoCompra.Cerrada Then
                e.Handled = True
            ElseIf _compra.Automatico = True Then
                e.Handled = True
            End If
            If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Enter) Then
                txtControl.Focus()
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Empty handler wired to `txtControl.KeyPress`.
    ''' </summary>
    Private Sub txtControl_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtControl.KeyPress
    End Sub

#End Region

    Private Sub ImprimirToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImprimirToolStripMenuItem.Click
        Dim _frm As New frmReporte
        With _frm
            ' The report folder comes from `_parametro.Valor`, filled by `ObtenerParametros` from
            ' the `RUTA_REPORTE` parameter. The purchase `Id` is passed as `@ICOMPRA`, and the
            ' report opens non-modally.
            .PathSource = _parametro.Valor & "\RptRecepcionMercancia.rpt"
            .DisplayGroupTree = False
            .Parametros.Add(.AddParametrosInt("@ICOMPRA", _compra.Id))
        End With
        _frm.Show()
    End Sub
    Private Sub ObtenerParametros()
        Try
            _listaParametro = _ctrlParametro.ObtenerParametros("")
            ' If no parameter has the code `RUTA_REPORTE`, `Find` returns Nothing and `.Valor`
            ' throws. The message box then shows the exception and the path stays unchanged.
            _parametro.Valor = _listaParametro.Find(Function(x) x.Codigo = "RUTA_REPORTE").Valor
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Atención", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub ObtenerValorAutomatico()
        Try
            Dim _Compracab As New LogicaNegocio.MMS.CtrlCompra
            Dim _ComCab As New EntidadNegocio.MMS.CompraCab

            ' Loads the list used to decide whether an automatic purchase is currently open.
            _listAutomatico = _Compracab.ObtenerValorAutomatico

            ' The indicator is on when at least one entry has `Automatico` set and
            ' `DescripcionEstaus` equal to "Abierta". The toolbar button turns light green in that
            ' case and white otherwise.
            _ComCab.Automatico = _listAutomatico.Exists(Function(x) x.Automatico And x.DescripcionEstaus = "Abierta").ToString()
            If _ComCab.Automatico Then
                tsbAutomatico.BackColor = Color.LightGreen
            Else
                tsbAutomatico.BackColor = Color.White
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Atención", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

#Region "compra automatica"
    ''' <summary>
    ''' Returns True when the computed total equals the typed `txtTotal` exactly, or when the user
    ''' accepts the difference. There is no margin: 100.00 against 100.01 still asks.
    ''' </summary>
    Public Function tolerancia() As Boolean
        ' CDec reads txtTotal with the current culture; empty or non-numeric text throws to the
        ' caller, whose Catch ends the save and shows the message.
        If (Math.Abs(_compra.Total - CDec(txtTotal.Text))) = 0 Then
            Return True
        ElseIf MessageBox.Show("Existen diferencias entre el total factura calculado y el total factura confirmado. ¿Desea Continuar?", "Guardar información", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            Return True
        Else
            Return False
        End If
    End Function
#Region "DETALLE DE LA COMPRA INVENTARIO"

    ''' <summary>
    ''' Blocks lot edits on closed purchases. It also blocks them when the selected detail line's
    ''' product is a service, after committing any pending detail edit so the right line is read.
    ''' </summary>
    Private Sub dgInventario_CellBeginEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles dgInventario.CellBeginEdit
        Try
            If dgInventario.RowCount > 0 Then
                If _compra.EstatusCompra = EntidadNegocio.General.EnumEstatus.EstadoCompra.Cerrada_Parcial Or _compra.EstatusCompra = EntidadNegocio.General.EnumEstatus.EstadoCompra.Cerrada Then e.Cancel = True
                Dim _compraDet As New EntidadNegocio.MMS.CompraDet
                dgDetalle.EndEdit()
                _compraDet = CType(dgDetalle.CurrentRow.DataBoundItem, EntidadNegocio.MMS.CompraDet)
                If _compraDet.Producto.Servicio = True Then
                    e.Cancel = True
                    Exit Sub
                End If

            End If
        Catch ex As Exception

        End Try
    End Sub

#End Region
#End Region

    ''' <summary>
    ''' Normalises separators and formats the amount with thousands grouping and two decimals. If
    ''' conversion fails, it shows the message and returns the input unchanged.
    ''' </summary>
    Private Function ObtenerMontoFormateado(ByVal _valor As String) As String
        Dim _retorno As String
        Dim _montoDefault As String
        _montoDefault = _valor
        Try
            _valor = _valor.ToString().Replace(".", ",")
            _valor = _valor.ToString().Replace("x", ".")
            'revisar que solo exista un , o .
            If _valor.ToString().Contains(",") Then
                _valor = _valor.ToString().Replace(",", "x")
            End If

            If _valor.ToString().Contains(".") Then
                _valor = _valor.ToString().Replace(",", "x")
            End If
            'Redondear el monto a 2 digitos y separador de miles
            _valor = Microsoft.VisualBasic.Strings.Format(CDec(_valor), "###,###0.00")
            _retorno = _valor
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Atención", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            _retorno = _montoDefault
        End Try
        Return _retorno
    End Function

#Region "TotalFacturaManual"
    ''' <summary>
    ''' Carries no Handles clause and has an empty body.
    ''' </summary>
    Private Sub txtTotalFactManual_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
    End Sub

    Private Sub txtTotalFactManual_Leave(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub
#End Region

    ''' <summary>
    ''' The `dgmontomanual` handlers in this group carry no Handles clause; only `CellBeginEdit` has
    ''' a body.
    ''' </summary>
    Private Sub dgmontomanual_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs)
    End Sub

    Private Sub dgmontomanual_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
    End Sub

    Private Sub dgmontomanual_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
    End Sub

    ''' <summary>
    ''' When attached, it blocks editing on closed purchases.
    ''' </summary>
    Private Sub dgmontomanual_CellBeginEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs)
        Try
            If _compra.EstatusCompra = EntidadNegocio.General.EnumEstatus.EstadoCompra.Cerrada_Parcial Or _compra.EstatusCompra = EntidadNegocio.General.EnumEstatus.EstadoCompra.Cerrada Then e.Cancel = True

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The total and rate boxes reject typed characters and key handling. Their values change only
    ''' through `ConfirmarTotales`, which a double-click opens.
    ''' </summary>
    Private Sub txttotales_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtExento.KeyPress, txtImpuesto.KeyPress, txtGravable.KeyPress, txtTotal.KeyPress, txtTasaFact.KeyPress
        e.Handled = True
    End Sub

    Private Sub txttotales_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtExento.KeyDown, txtImpuesto.KeyDown, txtGravable.KeyDown, txtTotal.KeyDown, txtTasaFact.KeyDown
        e.Handled = True
    End Sub

    Private Sub dgmontomanual_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs)

    End Sub

    ''' <summary>
    ''' Builds the rows for the totals dialog in a fixed order: exempt, taxed, tax, total, then a
    ''' row carrying only the invoice rate. The dialog's `Totales` are read back by index 0 to 3, so
    ''' that order must match.
    ''' </summary>
    Private Sub ConfirmarTotales()
        Try
            Dim _listaTotalfactura As New List(Of EntidadNegocio.MMS.TotalFactura)
            Dim _Totalfactura As EntidadNegocio.MMS.TotalFactura

            _Totalfactura = New EntidadNegocio.MMS.TotalFactura
            _Totalfactura.Monto = "Exento"
            _Totalfactura.Valor = _compra.SubtotalExento
            _Totalfactura.ValorDolar = _compra.SubtotalExentoDolar
            _listaTotalfactura.Add(_Totalfactura)
            _Totalfactura = New EntidadNegocio.MMS.TotalFactura
            _Totalfactura.Monto = "Gravado"
            _Totalfactura.Valor = _compra.SubtotalGravado
            _Totalfactura.ValorDolar = _compra.SubtotalGravadoDolar
            _listaTotalfactura.Add(_Totalfactura)
            _Totalfactura = New EntidadNegocio.MMS.TotalFactura
            _Totalfactura.Monto = "Impuesto"
            _Totalfactura.Valor = _compra.MontoImpuesto
            _Totalfactura.ValorDolar = _compra.MontoImpuestoDolar
            _listaTotalfactura.Add(_Totalfactura)
            _Totalfactura = New EntidadNegocio.MMS.TotalFactura
            _Totalfactura.Monto = "Total"
            _Totalfactura.Valor = _compra.Total
            _Totalfactura.ValorDolar = _compra.TotalDolar
            _listaTotalfactura.Add(_Totalfactura)
            ' The fifth entry holds only `TasaFactura`. The dialog exposes the edited rate through
            ' `txtTasaFacturada`.
            Dim _TasaFacturada As New EntidadNegocio.MMS.TotalFactura
            _TasaFacturada.TasaFactura = _compra.TasaFactura
            _listaTotalfactura.Add(_TasaFacturada)
            Dim _frm As New frmTotalesFactura(_listaTotalfactura)
            _frm.ShowDialog()
            If _frm.DialogResult = DialogResult.OK Then
                ' Edits are applied only on OK, in both local and dollar amounts; cancelling
                ' leaves `_compra` untouched.
                _compra.SubtotalExento = _frm.Totales(0).Valor
                _compra.SubtotalGravado = _frm.Totales(1).Valor
                _compra.MontoImpuesto = _frm.Totales(2).Valor
                _compra.Total = _frm.Totales(3).Valor
                _compra.SubtotalExentoDolar = _frm.Totales(0).ValorDolar
                _compra.SubtotalGravadoDolar = _frm.Totales(1).ValorDolar
                _compra.MontoImpuestoDolar = _frm.Totales(2).ValorDolar
                _compra.TotalDolar = _frm.Totales(3).ValorDolar

                ' The text is compared numerically with the stored rate. For example, a stored
                ' 36.5 with text "40" takes this branch, while "36.5" goes to the Else. A stored
                ' rate of 0 always goes to the Else.
                If _compra.TasaFactura > 0 And _frm.txtTasaFacturada.Text <> Convert.ToDouble(_compra.TasaFactura) Then
                    _compra.TasaFactura = _frm.txtTasaFacturada.Text
                    Dim _ctrlCompra As New LogicaNegocio.MMS.CtrlCompra
                    ' Saves with False rather than the True used by the save button. A returned
                    ' message stops the flow before anything is redrawn.
                    Dim _mensaje As String = _ctrlCompra.Guardar(False, _compra)
                    If _mensaje <> "" Then
                        MessageBox.Show(_mensaje, "Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Exit Sub
                    End If

                    MostrarTotalesFactura()

                    ' After a rate change, the detail lines are recalculated for this purchase and
                    ' then reloaded and redrawn. Otherwise the grid would keep amounts based on
                    ' the old rate.
                    _ctrlCompra.RecalcularCompraDet(_compra.Id)
                    ObtenerDetalleCompra()
                    MostrarDetalleCompra()
                Else
                    ' Stores the new rate and saves it. The detail lines are not recalculated in
                    ' this branch.
                    _compra.TasaFactura = _frm.txtTasaFacturada.Text
                    Dim _ctrlCompra As New LogicaNegocio.MMS.CtrlCompra
                    Dim _mensaje As String = _ctrlCompra.Guardar(False, _compra)
                    If _mensaje <> "" Then
                        MessageBox.Show(_mensaje, "Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Exit Sub
                    End If
                    MostrarTotalesFactura()
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Atención", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

#Region "Configurar Total Factura"
    Private Sub txtExento_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtExento.DoubleClick,
    txtGravable.DoubleClick, txtImpuesto.DoubleClick, txtTotal.DoubleClick, txtExentoDolar.DoubleClick, txtGravableDolar.DoubleClick, txtImpuestoDolar.DoubleClick,
    txtTotalDolar.DoubleClick, txtTasaFact.DoubleClick
        ' Double-clicking any total box, local or dollar, opens the totals dialog, but only while
        ' the purchase is in reception or inventory entry.
        If _compra.EstatusCompra = EntidadNegocio.General.EnumEstatus.EstadoCompra.Recepcion Or _compra.EstatusCompra = EntidadNegocio.General.EnumEstatus.EstadoCompra.Entrada_Inventario Then
            ConfirmarTotales()
        End If

    End Sub

    Private Sub txtDescuento_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDescuento.KeyPress
        Try
            ' Closed and automatic purchases block the discount box outright.
            If _compra.EstatusCompra = EntidadNegocio.General.EnumEstatus.EstadoCompra.Cerrada_Parcial Or _compra.EstatusCompra = EntidadNegocio.General.EnumEstatus.EstadoCompra.Cerrada Then
                e.Handled = True
                Exit Sub
            ElseIf _compra.Automatico = True Then
                e.Handled = True
                Exit Sub
            End If

            If _compra.EstatusCompra = EntidadNegocio.General.EnumEstatus.EstadoCompra.Recepcion Or _compra.EstatusCompra = EntidadNegocio.General.EnumEstatus.EstadoCompra.Entrada_Inventario Then

                ' Marks the local-currency discount as the one last typed. The dollar box's
                ' handler sets this back to False.
                _descuentoedit = True
                ' Only digits, control keys and separator characters such as space are accepted.
                ' '.' and ',' are rejected, so decimals cannot be typed.
                If Char.IsDigit(e.KeyChar) Then
                    e.Handled = False
                ElseIf Char.IsControl(e.KeyChar) Then
                    e.Handled = False
                ElseIf Char.IsSeparator(e.KeyChar) Then
                    e.Handled = False
                Else
                    e.Handled = True
                End If

                ' Enter copies the discount into the dollar box and recalculates the displayed
                ' totals.
                If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Enter) Then
                    txtDescuentoDolar.Text() = txtDescuento.Text()
                    MostrarTotalesFactura()
                End If
            Else
                ' Statuses other than reception or inventory entry block the discount box.
                e.Handled = True
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtDescuento_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDescuento.KeyDown
        Try

            If _compra.EstatusCompra = EntidadNegocio.General.EnumEstatus.EstadoCompra.Recepcion Or _compra.EstatusCompra = EntidadNegocio.General.EnumEstatus.EstadoCompra.Entrada_Inventario Then
                ' `ChrW(e.KeyCode)` maps key codes to characters. `Keys.D5` (53) gives '5' and
                ' passes, but `Keys.NumPad5` (101) gives 'e' and is marked handled.
                If Char.IsDigit(ChrW(e.KeyCode)) Then
                    e.Handled = False
                ElseIf Char.IsControl(ChrW(e.KeyCode)) Then
                    e.Handled = False
                ElseIf Char.IsSeparator(ChrW(e.KeyCode)) Then
                    e.Handled = False
                Else
                    e.Handled = True
                End If

                ' KeyDown runs before KeyPress for the same key. On Enter, totals are recalculated
                ' here before KeyPress copies the text and recalculates them again.
                If e.KeyCode = Keys.Enter Then
                    MostrarTotalesFactura()
                End If
            Else
                e.Handled = True
            End If

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' The invoice date box accepts no typed characters.
    ''' </summary>
    Private Sub txtFecha_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtFecha.KeyPress
        e.Handled = True
    End Sub
    ''' <summary>
    ''' The dollar exempt and taxed boxes are display-only by keyboard.
    ''' </summary>
    Private Sub txtExentoDolar_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtExentoDolar.KeyPress
        e.Handled = True
    End Sub

    Private Sub txtGravableDolar_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGravableDolar.KeyPress
        e.Handled = True
    End Sub

    ''' <summary>
    ''' Mirrors the local discount handler for the dollar box: the same blocks and accepted
    ''' characters, and on Enter the dollar value is copied into the local box.
    ''' </summary>
    Private Sub txtDescuentoDolar_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDescuentoDolar.KeyPress
        Try
            If _compra.EstatusCompra = EntidadNegocio.General.EnumEstatus.EstadoCompra.Cerrada_Parcial Or _compra.EstatusCompra = EntidadNegocio.General.EnumEstatus.EstadoCompra.Cerrada Then
                e.Handled = True
                Exit Sub
            ElseIf _compra.Automatico = True Then
                e.Handled = True
                Exit Sub
            End If

            If _compra.EstatusCompra = EntidadNegocio.General.EnumEstatus.EstadoCompra.Recepcion Or _compra.EstatusCompra = EntidadNegocio.General.EnumEstatus.EstadoCompra.Entrada_Inventario Then

                ' Marks the dollar discount as the one last typed.
                _descuentoedit = False
                If Char.IsDigit(e.KeyChar) Then
                    e.Handled = False
                ElseIf Char.IsControl(e.KeyChar) Then
                    e.Handled = False
                ElseIf Char.IsSeparator(e.KeyChar) Then
                    e.Handled = False
                Else
                    e.Handled = True
                End If

                If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Enter) Then
                    txtDescuento.Text() = txtDescuentoDolar.Text()
                    MostrarTotalesFactura()
                End If
            Else
                e.Handled = True
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The dollar tax and total boxes accept no typed characters; they change only through the
    ''' totals dialog.
    ''' </summary>
    Private Sub txtImpuestoDolar_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtImpuestoDolar.KeyPress
        e.Handled = True
    End Sub

    Private Sub txtTotalDolar_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTotalDolar.KeyPress
        e.Handled = True
    End Sub


#End Region


End Class
