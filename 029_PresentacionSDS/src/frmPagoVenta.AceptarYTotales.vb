' Runs the accept, cancel and exit actions of the sale payment dialog, checks the entered
' payments, and keeps the totals, IGTF and change labels in step with the payment grid. Each cell
' edit goes through dgPagoPrincipal_CellValueChanged, which unlocks the columns a payment type
' needs, converts between quantity and amount using the row's factor, and calls Mostrartotales.
' Accepting refreshes the totals, runs ValidarInformacion, may collect change through
' frmPagoVentaVuelto as negated payment rows, and then stores the payments, the amount paid and
' the change in form fields with DialogResult OK. The labels act as shared state, because later
' steps parse the text that Mostrartotales wrote.
Imports LogicaNegocio.MMS
Imports EntidadNegocio.MMS
Imports LogicaNegocio.CMS
Imports EntidadNegocio.CMS
Imports EntidadNegocio.FMS
Imports LogicaNegocio.FMS
Imports Presentacion.Plantilla.Tools
Imports EntidadNegocio.SDS
Imports LogicaNegocio.SDS
Imports Presentacion.Plantilla.Reporte
Imports EntidadNegocio.General
Imports LogicaNegocio.RALBETO
Imports EntidadNegocio.RALBETO


Partial Public Class frmPagoVenta
    Inherits Presentacion.Plantilla.FrmPlantilla

    Private Sub MenuAceptarCancelar1_MenuAceptar(sender As System.Object, e As System.EventArgs) Handles MenuAceptarCancelar1.MenuAceptar
        Try

            ' Totals are refreshed first so that the change test and the validation below read
            ' current label values.
            Mostrartotales()

            If ValidarInformacion() Then
                Dim ListaPagosNueva As List(Of EntidadNegocio.SDS.FacturaPago)

                ' Only rows with a positive amount are returned, so grid rows left at zero are
                ' dropped.
                ListaPagosNueva = (From f As EntidadNegocio.SDS.FacturaPago In _listfacturapago Where f.Monto > 0 Select f).ToList

                ' The label text is converted for this comparison, and a positive value means
                ' overpayment. For example, 1,100.00 paid against 1,030.00 including IGTF gives
                ' 70.00, which opens the change dialog.
                If lblCambio.Text > 0 Then

                    Dim _frmPagoVentaVuelto As New frmPagoVentaVuelto(lblTotalFacturaIGTF.Text, lblTotalPago.Text, lblCambio.Text, False)
                    _frmPagoVentaVuelto.StartPosition = FormStartPosition.CenterParent
                    _frmPagoVentaVuelto.ShowDialog()
                    ' Queues an Enter key press for whatever has focus once the modal change
                    ' dialog has closed.
                    SendKeys.Send("{ENTER}")
                    If _frmPagoVentaVuelto.DialogResult = Windows.Forms.DialogResult.OK Then
                        Dim ListaDevolucion As IEnumerable(Of EntidadNegocio.SDS.FacturaPago)
                        ListaDevolucion = From f As EntidadNegocio.SDS.FacturaPago In _frmPagoVentaVuelto.Pagos
                                          Where f.Monto > 0
                                          Select f

                        ' Change rows are negated so they count against the payments. A 70.00
                        ' change row is added as -70.00, and its quantity is negated as well.
                        For Each Dev In ListaDevolucion
                            Dev.Cantidad = Dev.Cantidad * (-1)
                            Dev.Monto = Dev.Monto * (-1)
                            ListaPagosNueva.Add(Dev)
                        Next
                    Else
                        ' Cancelling the change dialog leaves the payment screen open, and nothing
                        ' is stored.
                        _frmPagoVentaVuelto.Dispose()
                        Exit Sub
                    End If

                    _frmPagoVentaVuelto.Dispose()
                    _frmPagoVentaVuelto = Nothing
                End If

                ' The caller reads _pagos, _supago and _sucambio after the dialog ends, and
                ' DialogResult OK is what marks them as accepted.
                Me.Close()
                _pagos = ListaPagosNueva
                _supago = lblTotalPago.Text
                _sucambio = lblCambio.Text
                Me.DialogResult = Windows.Forms.DialogResult.OK
            End If

        Catch ex As Exception

            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

    End Sub

    ''' <summary>
    ''' Asks CtrlProducto to update sale discounts with the origin code "IF". Any error is only
    ''' shown in a message box.
    ''' </summary>
    Private Sub DsctoVenta()
        Try
            Dim _ctrlProducto As New CtrlProducto
            Dim _Origen As String = "IF"

            _ctrlProducto.ActualizarDescuentoVenta(_Origen)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Sub

    ''' <summary>
    ''' Returns False at the first failed rule and moves focus to the cell or field at fault. The
    ''' order is: per-row approval and bank, then the client name, then the paid total against the
    ''' invoice total with and without IGTF.
    ''' </summary>
    Private Function ValidarInformacion() As Boolean
        Try

            ' Commits the cell still being typed into, so the loop reads its final value.
            dgPagoPrincipal.EndEdit()

            For i As Integer = 0 To dgPagoPrincipal.RowCount - 1
                If dgPagoPrincipal.Rows(i).Cells("Monto").Value > 0 Then
                    Dim cb As DataGridViewComboBoxCell = DirectCast(dgPagoPrincipal.Rows(i).Cells("Nombre"), DataGridViewComboBoxCell)
                    ' CellValueChanged makes Aprobacion editable only when the payment type has
                    ' the Lote flag, so an editable empty cell means a required value is missing.
                    If Not dgPagoPrincipal.Rows(i).Cells("Aprobacion").ReadOnly AndAlso dgPagoPrincipal.Rows(i).Cells("Aprobacion").Value = "" Then
                        MessageBox.Show("Debe Ingresar un Numero de Aprobacion o Lote Para el Tipo de Pago " & BuscarTipoPagoEnLista(cb.Value) + ".!", "Validar Pago", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        dgPagoPrincipal.CurrentCell = dgPagoPrincipal.Rows(i).Cells("Aprobacion")
                        dgPagoPrincipal.Focus()
                        dgPagoPrincipal.BeginEdit(True)
                        Return False
                    ElseIf Not dgPagoPrincipal.Rows(i).Cells("Banco").ReadOnly AndAlso dgPagoPrincipal.Rows(i).Cells("Banco").Value = 0 Then
                        MessageBox.Show("Debe Seleccionar un Banco Para el Tipo de Pago " & BuscarTipoPagoEnLista(cb.Value) + ".!", "Validar Pago", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        dgPagoPrincipal.CurrentCell = dgPagoPrincipal.Rows(i).Cells("Banco")
                        dgPagoPrincipal.Focus()
                        Return False
                    End If
                    cb = Nothing
                End If
            Next
            If txtNombre.Text = "" Then
                MessageBox.Show("Ingrese datos del cliente.!", "Validar Datos", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                txtCedulaRif.Focus()
                Return False
            End If
            ' Both checks parse formatted label text. When IGTF is positive, the second check is
            ' the stricter one.
            If CDbl(lblTotalPago.Text) < CDbl(lblTotalFactura.Text) Then
                MessageBox.Show("Ingrese un Monto de Pago Igual o Mayor al Monto Total de la Factura.!", "Validar Datos", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If

            ''validar IGTF

            If CDbl(lblTotalPago.Text) < CDbl(lblTotalFacturaIGTF.Text) Then
                MessageBox.Show("Ingrese un Monto de Pago Igual o Mayor al Monto Total de la Factura mas el IGTF.!", "Validar Datos", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If

            Return True

        Catch ex As Exception

            ' Any exception, such as a cell value that cannot be compared, makes the data count as
            ' invalid.
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False

        End Try

    End Function

    Private Function BuscarTipoPagoEnLista(ByVal Valor As Integer) As String
        Try

            Dim td As TipoPago
            Dim descripcion As String

            ' If no type matches, Item(0) throws. The Catch then returns "", so the validation
            ' message simply lacks the type name.
            td = (From tp As TipoPago In _listtipospagos
                  Where tp.IdTipoPago = Valor
                  Select tp).ToList.Item(0)

            descripcion = td.Descripcion

            Return "(" & UCase(descripcion) & ")"

        Catch ex As Exception

            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return ""

        End Try
    End Function


    ''' <summary>
    ''' Cancel resets the screen for a fresh entry but keeps the form open.
    ''' </summary>
    Private Sub MenuAceptarCancelar1_MenuCancelar(sender As System.Object, e As System.EventArgs) Handles MenuAceptarCancelar1.MenuCancelar
        GroupBox3.Visible = False
        lblSaldoNotaCredito.Text = Format(0, "###,###0.00")
        lblSaldoNotaCreditoDolares.Text = Format(0, "###,###0.00")
        txtCedulaRif.Text = ""
        InicializarListaDePagos()
        txtCedulaRif.Focus()
        Mostrartotales()
    End Sub

    Private Sub MenuAceptarCancelar1_MenuSalir(sender As System.Object, e As System.EventArgs) Handles MenuAceptarCancelar1.MenuSalir
        ' Close ends the dialog without setting DialogResult OK, so no payments are returned.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Only stores the total, client code and delivery flag, and creates the controllers and empty
    ''' lists. Payment rows come from InicializarListaDePagos.
    ''' </summary>
    Public Sub New(ByVal TotalFactura As Double, ByVal CodigoCliente As Integer, Optional ByVal Delivery As Boolean = False)


        InitializeComponent()


        lblTotalFactura.Text = Format(TotalFactura, "###,###0.00")
        _totalFactura = New Decimal(TotalFactura)

        ' Change starts at minus the total because nothing is paid yet. For example, 1500 shows as
        ' -1,500.00.
        lblCambio.Text = Format((TotalFactura * -1), "###,###0.00")


        _codigocliente = CodigoCliente

        _ctrltipopago = New CtrlTipoPago

        _ctrlfactura = New CtrlFactura

        _ctrlcaja = New CtrlCaja

        _listfacturapago = New List(Of EntidadNegocio.SDS.FacturaPago)
        _listtipospagos = New List(Of EntidadNegocio.FMS.TipoPago)

        _cliente = New Cliente
        _ctrlcliente = New CtrlCliente
        _listbanco = New List(Of Banco)
        _listcuentabanco = New List(Of CuentaBanco)
        _ctrlbanco = New CtrlBanco
        _ctrlParametro = New ctrlParametro

        _delivery = Delivery

    End Sub

    Private Sub dgPagoPrincipal_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgPagoPrincipal.CellValueChanged
        Try
            ' The target row comes from CurrentRow, not e.RowIndex. A payment-type change makes
            ' each detail column editable and white, or read-only and silver, according to the
            ' type's flags, and ValidarInformacion relies on those ReadOnly states.
            If e.ColumnIndex = 2 AndAlso dgPagoPrincipal.CurrentRow IsNot Nothing Then

                Dim RowIndex As Integer = dgPagoPrincipal.CurrentRow.Index
                Dim CeldaTipoPago As DataGridViewComboBoxCell = DirectCast(dgPagoPrincipal.Rows(RowIndex).Cells("Nombre"), DataGridViewComboBoxCell)
                Dim td As New EntidadNegocio.FMS.TipoPago
                ' If no type matches, Find returns Nothing and the next line throws. The empty
                ' Catch swallows that, so the column states stay as they were.
                td = _listatipopagos.Find(Function(tp) tp.IdTipoPago = CeldaTipoPago.Value)

                dgPagoPrincipal.Rows(RowIndex).Cells("Monto").ReadOnly = False
                If td.Documento Then
                    dgPagoPrincipal.Rows(RowIndex).Cells("Documento").ReadOnly = False
                    dgPagoPrincipal.Rows(RowIndex).Cells("Documento").Style.BackColor = Color.White
                Else
                    dgPagoPrincipal.Rows(RowIndex).Cells("Documento").ReadOnly = True
                    dgPagoPrincipal.Rows(RowIndex).Cells("Documento").Style.BackColor = Color.Silver
                End If

                If td.Lote Then
                    dgPagoPrincipal.Rows(RowIndex).Cells("Aprobacion").ReadOnly = False
                    dgPagoPrincipal.Rows(RowIndex).Cells("Aprobacion").Style.BackColor = Color.White
                Else
                    dgPagoPrincipal.Rows(RowIndex).Cells("Aprobacion").ReadOnly = True
                    dgPagoPrincipal.Rows(RowIndex).Cells("Aprobacion").Style.BackColor = Color.Silver
                End If


                If td.Banco Then
                    dgPagoPrincipal.Rows(RowIndex).Cells("Banco").ReadOnly = False
                    dgPagoPrincipal.Rows(RowIndex).Cells("Banco").Style.BackColor = Color.White

                Else
                    dgPagoPrincipal.Rows(RowIndex).Cells("Banco").ReadOnly = True
                    dgPagoPrincipal.Rows(RowIndex).Cells("Banco").Style.BackColor = Color.Silver

                End If

                If td.PtoVenta Then
                    dgPagoPrincipal.Rows(RowIndex).Cells("PuntoVenta").ReadOnly = False
                    dgPagoPrincipal.Rows(RowIndex).Cells("PuntoVenta").Style.BackColor = Color.White

                Else
                    dgPagoPrincipal.Rows(RowIndex).Cells("PuntoVenta").ReadOnly = True
                    dgPagoPrincipal.Rows(RowIndex).Cells("PuntoVenta").Style.BackColor = Color.Silver

                End If

                CeldaTipoPago = Nothing
            End If


            If e.ColumnIndex = 3 AndAlso dgPagoPrincipal.CurrentRow IsNot Nothing Then
                Dim RowIndex As Integer = dgPagoPrincipal.CurrentRow.Index
                ' Amount is quantity times factor, for example 20 × 36.5 = 730. Writing Monto
                ' raises this event again for the amount column, where the reverse calculation
                ' runs.
                If dgPagoPrincipal.Rows(RowIndex).Cells("Cantidad").Value >= 0 And dgPagoPrincipal.Rows(RowIndex).Cells("Factor").Value > 0 Then
                    Presentacion.Plantilla.UtilidadPlantilla.AsignarCelda(dgPagoPrincipal.Rows(RowIndex).Cells("Monto"), dgPagoPrincipal.Rows(RowIndex).Cells("Cantidad").Value * dgPagoPrincipal.Rows(RowIndex).Cells("Factor").Value)
                    Mostrartotales()
                End If


            End If

            If e.ColumnIndex = 4 AndAlso dgPagoPrincipal.CurrentRow IsNot Nothing Then
                Dim RowIndex As Integer = dgPagoPrincipal.CurrentRow.Index
                ' Same product, but here the quantity must be strictly positive.
                If dgPagoPrincipal.Rows(RowIndex).Cells("Cantidad").Value > 0 And dgPagoPrincipal.Rows(RowIndex).Cells("Factor").Value > 0 Then

                    Presentacion.Plantilla.UtilidadPlantilla.AsignarCelda(dgPagoPrincipal.Rows(RowIndex).Cells("Monto"), dgPagoPrincipal.Rows(RowIndex).Cells("Cantidad").Value * dgPagoPrincipal.Rows(RowIndex).Cells("Factor").Value)
                    Mostrartotales()
                End If

            End If

            If e.ColumnIndex = 5 AndAlso dgPagoPrincipal.CurrentRow IsNot Nothing Then
                Dim RowIndex As Integer = dgPagoPrincipal.CurrentRow.Index

                If dgPagoPrincipal.Rows(RowIndex).Cells("Monto").Value > 0 And dgPagoPrincipal.Rows(RowIndex).Cells("Factor").Value > 0 Then
                    ' This is the reverse calculation; for example, 730 / 36.5 = 20. The Factor >
                    ' 0 test avoids dividing by zero. Cantidad is whole: the quotient is rounded as
                    ' the grid converts it on .NET (Mono's grid would refuse the Double).
                    Presentacion.Plantilla.UtilidadPlantilla.AsignarCelda(dgPagoPrincipal.Rows(RowIndex).Cells("Cantidad"), CInt(dgPagoPrincipal.Rows(RowIndex).Cells("Monto").Value / dgPagoPrincipal.Rows(RowIndex).Cells("Factor").Value))
                End If

                ' A zero amount clears Cantidad instead of dividing; a Cantidad already 0 is left as
                ' it is (AsignarCelda), so the two columns do not set each other again.
                If dgPagoPrincipal.Rows(RowIndex).Cells("Monto").Value = 0 And dgPagoPrincipal.Rows(RowIndex).Cells("Factor").Value > 0 Then
                    Presentacion.Plantilla.UtilidadPlantilla.AsignarCelda(dgPagoPrincipal.Rows(RowIndex).Cells("Cantidad"), 0)
                End If

                ' Caps a credit-note payment at the available balance shown in
                ' lblSaldoNotaCredito. If the balance is 500.00 and 800 is typed, Monto becomes
                ' 500, the edit is cancelled and focus moves to column 4.
                With CType(dgPagoPrincipal.Rows(RowIndex).DataBoundItem, EntidadNegocio.SDS.FacturaPago)
                    If _tipopagoNotaCredito IsNot Nothing AndAlso .IdTipoPago = _tipopagoNotaCredito.IdTipoPago AndAlso .Monto > CDbl(lblSaldoNotaCredito.Text) Then
                        .Monto = CDbl(lblSaldoNotaCredito.Text)
                        dgPagoPrincipal.CancelEdit()
                        dgPagoPrincipal.CurrentCell = dgPagoPrincipal.Rows(RowIndex).Cells(4)
                    End If
                End With
                Mostrartotales()

            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub Mostrartotales()
        Try
            Dim MontoTotalPago As Double = (From x As DataGridViewRow In dgPagoPrincipal.Rows Select Convert.ToDouble(x.Cells("Monto").Value)).Sum
            Dim MontoTotalPagoIgtf As Decimal = CType((From x In _listfacturapago Where x.ImpuestoIGTF = True Select x.Monto).Sum, Decimal)
            Dim MontoTotalPagoNOIgtf As Decimal = CType((From x In _listfacturapago Where x.ImpuestoIGTF = False Select x.Monto).Sum, Decimal)
            Dim SubtotalFacturacion As Decimal = CType(CDbl(lblTotalFactura.Text), Decimal)
            Dim _igtfPagoPrincipal As Decimal = 0D
            ' Each sum is rounded to two decimals with halves away from zero, so 10.005 becomes
            ' 10.01.
            MontoTotalPagoIgtf = Decimal.Round(MontoTotalPagoIgtf, 2, MidpointRounding.AwayFromZero)
            MontoTotalPagoNOIgtf = Decimal.Round(MontoTotalPagoNOIgtf, 2, MidpointRounding.AwayFromZero)
            If _aplicaIGTV Then

                'para generar el IGTF primero debemos obtener la base segun el total de pagos que ya estan hechos y el total pagado en esta pantalla, tomando en cuenta que dentro del grid lo que se pago en bolivares quedan en bolivares y lo que se difere en dolares, se debe convertir de bolivares  a  dolares sa la  tasa correspondiente.

                _baseIGTFActual = ObtenerBaseIGTF(SubtotalFacturacion, MontoTotalPagoIgtf, _divisasAnterior, MontoTotalPagoNOIgtf, _bolivaresAnterior, 0.03D, _baseIGTFActual)

                ' The tax is 3% of the base, rounded the same way. For example, a base of 500.00
                ' gives 15.00.
                _igtfPagoPrincipal = Decimal.Round(CType(_baseIGTFActual * (3 / 100), Decimal), 2, MidpointRounding.AwayFromZero)
            Else
                _igtfPagoPrincipal = 0D
                _baseIGTFActual = 0D
            End If
            ' Stores the base and tax in fields so they can be read outside this method.
            BaseIGTFPantalla = _baseIGTFActual
            IGTFPantalla = _igtfPagoPrincipal

            lblTotalFacturaIGTF.Text = Format(SubtotalFacturacion + _igtfPagoPrincipal, "###,###0.00")
            ' Label text is converted implicitly for each division by _tasaCambioDolar.
            lblTotalFacturaDolaresIGTF.Text = Format(lblTotalFacturaIGTF.Text / _tasaCambioDolar, "###,###0.00")

            lblTotalPago.Text = Format(MontoTotalPago, "###,###0.00")
            ' Change is the list payments minus the invoice plus IGTF. For example, 1,100.00 paid
            ' on a 1,000.00 subtotal with 15.00 IGTF gives 85.00.
            lblCambio.Text = Format(MontoTotalPagoNOIgtf + MontoTotalPagoIgtf - (SubtotalFacturacion + _igtfPagoPrincipal), "###,###0.00")
            lblCambioDolares.Text = Format(lblCambio.Text / _tasaCambioDolar, "###,###0.00")


            lblTotalFacturaDolares.Text = Format(lblTotalFactura.Text / _tasaCambioDolar, "###,###0.00")

            lblTotalPagoDolares.Text = Format(lblTotalPago.Text / _tasaCambioDolar, "###,###0.00")

            ' Passes the new paid and change texts on to MostrarTotalDisplay.
            MostrarTotalDisplay(lblTotalPago.Text, lblCambio.Text)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Handling this event stops the grid's default error dialog. Setting Cancel cancels the
    ''' operation that failed, so the bad value is not committed.
    ''' </summary>
    Private Sub dgPagoPrincipal_DataError(sender As Object, e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgPagoPrincipal.DataError
        e.Cancel = True
    End Sub
End Class
