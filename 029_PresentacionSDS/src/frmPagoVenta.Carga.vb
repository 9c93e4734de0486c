' Collects the payments for one sale in a grid. Load reads the parameters, finds the register by
' the machine name and binds the payment-type and bank combo columns. InicializarListaDePagos then
' builds one FacturaPago row per active payment type and puts the invoice total on a preset row.
' ActivarYDesactivarCeldas decides which cells of each row can be edited from its payment type's
' flags, and function keys fill the current row's Monto from the change and total labels. The grid
' stays disabled until a customer is known, either from _codigocliente at load or from
' frmCliente's Guardar event.
Imports EntidadNegocio.SDS
Imports LogicaNegocio.SDS
Imports LogicaNegocio.RALBETO
Imports Presentacion.MMS
Imports EntidadNegocio.MMS
Imports Presentacion.Plantilla
Imports EntidadNegocio.FMS
Imports LogicaNegocio.FMS
Imports Presentacion.FMS
Imports EntidadNegocio.General
Imports EntidadNegocio.CMS
Imports LogicaNegocio.CMS
Imports EntidadNegocio.RALBETO
Partial Public Class frmPagoVenta
    Inherits Presentacion.Plantilla.FrmPlantilla

#Region "Declaraciones"

    ''' <summary>
    ''' Declared WithEvents so the form can handle the child forms' events; the Guardar event of
    ''' _frmcliente is handled below.
    ''' </summary>
    Private WithEvents _catalago As frmCatalogo
    Private WithEvents _frmcalculadora As frmCalculadora
    Private WithEvents _frmcalculadoraticket As frmCalculadoraCTicket
    Private WithEvents _frmcalculadoradenominacion As frmCalculadoraDenominacion
    Private WithEvents _frmcliente As frmCliente

#End Region

#Region "Propiedades"

    ''' <summary>
    ''' Returns _pagos, a field separate from _listfacturapago, the list the grid is bound to.
    ''' </summary>
    Public ReadOnly Property Pagos() As List(Of FacturaPago)
        Get
            Return _pagos
        End Get
    End Property

    Public ReadOnly Property Cliente() As Cliente
        Get
            Return _cliente
        End Get
    End Property

    ''' <summary>
    ''' SuPago and SuCambio are Double, while the IGTF properties below are Decimal.
    ''' </summary>
    Public ReadOnly Property SuPago() As Double
        Get
            Return _supago
        End Get
    End Property

    Public ReadOnly Property SuCambio() As Double
        Get
            Return _sucambio
        End Get
    End Property

    ''' <summary>
    ''' BaseIGTFPantalla and IGTFPantalla are plain read/write backing fields that callers can set
    ''' without any check.
    ''' </summary>
    Public Property BaseIGTFPantalla() As Decimal
        Get
            Return _BaseIGTFPantalla
        End Get
        Set(value As Decimal)
            _BaseIGTFPantalla = value
        End Set
    End Property

    Public Property IGTFPantalla() As Decimal
        Get
            Return _IGTFPantalla
        End Get
        Set(value As Decimal)
            _IGTFPantalla = value
        End Set
    End Property

#End Region

#Region "Metodos"

    ''' <summary>
    ''' Drops the references to lists, controllers and child forms by setting them to Nothing;
    ''' nothing here calls Dispose on them. Setting the WithEvents field _catalago to Nothing also
    ''' detaches its handlers.
    ''' </summary>
    Private Sub frmPagoVenta_Disposed(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Disposed
        _listfacturapago = Nothing
        _listbanco = Nothing
        _listcuentabanco = Nothing
        _listtipospagos = Nothing
        _ctrltipopago = Nothing
        _ctrlfactura = Nothing
        _ctrlcaja = Nothing
        _cliente = Nothing
        _ctrlcliente = Nothing
        _catalago = Nothing
        _ctrlbanco = Nothing
        _ctrlParametro = Nothing
        _listParametro = Nothing
        _tipopagoNotaCredito = Nothing
    End Sub

    ''' <summary>
    ''' Gives the key to MenuAceptarCancelar1 first, then handles the function keys. F6, F7 and F8
    ''' each cancel the cell edit in progress, write Monto on the current row, commit with EndEdit
    ''' and move to Factor. Any exception, such as label text that is not a number or no current
    ''' row, is caught and the key has no further effect.
    ''' </summary>
    Private Sub frmPagoVenta_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        Try
            MenuAceptarCancelar1.TeclaPresionada(e.KeyCode)
            Select Case e.KeyCode
                Case Keys.F2
                    CalculadoraF2ToolStripMenuItem_Click(CalculadoraF2ToolStripMenuItem, Nothing)
                Case Keys.F5
                    ' F5 works only while the complete-customer button is visible.
                    If btnCompletarDatosCliente.Visible Then
                        btnCompletarDatosCliente_Click(btnCompletarDatosCliente, Nothing)
                    End If
                Case Keys.F6
                    ' Only a negative change is copied, with its sign flipped: a lblCambio of
                    ' -150.00 puts 150 in Monto. A zero or positive change puts the text "0.00"
                    ' instead.
                    If CType(lblCambio.Text, Double) < 0 Then
                        dgPagoPrincipal.CancelEdit()
                        dgPagoPrincipal.CurrentRow.Cells("Monto").Value = CType(lblCambio.Text, Double) * -1
                        dgPagoPrincipal.EndEdit()
                        SeleccionarFactor()
                    Else
                        dgPagoPrincipal.CancelEdit()
                        dgPagoPrincipal.CurrentRow.Cells("Monto").Value = Format(0.0, "###,###0.00")
                        dgPagoPrincipal.EndEdit()
                        SeleccionarFactor()
                    End If
                Case Keys.F7
                    If CType(lblCambio.Text, Double) < 0 Then
                        dgPagoPrincipal.CancelEdit()
                        ' Half of the pending amount: a lblCambio of -150.00 gives 75.
                        dgPagoPrincipal.CurrentRow.Cells("Monto").Value = (CType(lblCambio.Text, Double) * -1) / 2
                        dgPagoPrincipal.EndEdit()
                        SeleccionarFactor()
                    Else
                        dgPagoPrincipal.CancelEdit()
                        dgPagoPrincipal.CurrentRow.Cells("Monto").Value = Format(0.0, "###,###0.00")
                        dgPagoPrincipal.EndEdit()
                        SeleccionarFactor()
                    End If
                Case Keys.F8
                    ' Zeroes Monto and Cantidad on every row before giving the whole invoice total
                    ' to the current row, so the total is not counted twice.
                    If CType(lblTotalFactura.Text, Double) > 0 Then

                        dgPagoPrincipal.CancelEdit()
                        For Each FILA As DataGridViewRow In dgPagoPrincipal.Rows
                            FILA.Cells("Monto").Value = 0
                            FILA.Cells("Cantidad").Value = 0
                        Next
                        dgPagoPrincipal.CurrentRow.Cells("Monto").Value = CType(lblTotalFactura.Text, Double)
                        dgPagoPrincipal.EndEdit()
                        SeleccionarFactor()
                    Else
                        dgPagoPrincipal.CancelEdit()
                        dgPagoPrincipal.CurrentRow.Cells("Monto").Value = Format(0.0, "###,###0.00")
                        dgPagoPrincipal.EndEdit()
                        SeleccionarFactor()
                    End If

            End Select
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Moves the current cell to the Factor cell of the same row, so that the rate is the next
    ''' thing the user edits.
    ''' </summary>
    Private Sub SeleccionarFactor()
        dgPagoPrincipal.CurrentCell = dgPagoPrincipal.CurrentRow.Cells("Factor")
        dgPagoPrincipal.CurrentCell.Selected = True
    End Sub

    Private Sub frmPagoVenta_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' Runs outside the Try, so an exception raised here is not reported by the message box
        ' below.
        Presentacion.Plantilla.CeldaComboValor.Aplicar(dgPagoPrincipal)
        Try
            _listParametro = New List(Of Parametro)
            _listParametro = _ctrlParametro.ObtenerParametros("")
            ' If no PUNTOVENTA/IMPUESTO_IGTF parameter exists, Find returns Nothing and reading
            ' Valor throws. The Catch then shows the error and the rest of the load is skipped.
            _aplicaIGTV = CType(_listParametro.Find(Function(w) w.Modulo = "PUNTOVENTA" And w.Codigo = "IMPUESTO_IGTF").Valor, Decimal) = TipoAplicacionIGTF.Aplicado
            _caja = _ctrlcaja.ObtenerCajaPorEstacion(My.Computer.Name)
            ' The payment types are stored on _caja because InicializarListaDePagos reads them
            ' from there.
            _caja.ListaTipoPagos = _ctrlcaja.ObtenerTipoPagos(_caja.NumeroCaja)
            _listtipospagos = _caja.ListaTipoPagos
            Dim ColCombo As DataGridViewComboBoxColumn
            ColCombo = CType(dgPagoPrincipal.Columns("Nombre"), DataGridViewComboBoxColumn)
            ' The Nombre cells hold IdTipoPago values and show Descripcion;
            ' ActivarYDesactivarCeldas reads that value back to find the row's payment type.
            ColCombo.DataSource = _listtipospagos
            ColCombo.DisplayMember = "Descripcion"
            ColCombo.ValueMember = "IdTipoPago"
            _listbanco = _ctrlbanco.ObtenerItems()
            ColCombo = CType(dgPagoPrincipal.Columns("Banco"), DataGridViewComboBoxColumn)
            ColCombo.DataSource = _listbanco
            ColCombo.DisplayMember = "Descripcion"
            ColCombo.ValueMember = "Id"
            ' _listatipopagos is a separate list from _listtipospagos and is the lookup that
            ' ActivarYDesactivarCeldas searches for the flags.
            _listatipopagos = _ctrltipopago.ObtenerItems(_caja.NumeroCaja)
            UtilidadPlantilla.OrganizarTabIndex(TableLayoutPanel4)
            MenuInsertarSuprimir1.mstpItemSupr.Enabled = False
            MenuInsertarSuprimir1.txtBuscar.Enabled = False
            ' Centers the form in the working area with integer division: a 1920-pixel-wide area
            ' and an 800-pixel-wide form give X = 560.
            Dim CentroPantallaX As Integer = (My.Computer.Screen.WorkingArea.Width - Me.Width) \ 2
            Dim CentroPantallaY As Integer = (My.Computer.Screen.WorkingArea.Height - Me.Height) \ 2
            Me.Location = New Point(CentroPantallaX, CentroPantallaY)
            ' Must run after _caja.ListaTipoPagos and the combo data sources are set, because it
            ' binds and styles rows that depend on both.
            InicializarListaDePagos()
            ' When exactly one row has IdTipoPago 1, the paid label is set equal to the invoice
            ' total.
            If _listfacturapago.Where(Function(f) f.IdTipoPago = 1).Select(Function(f) f).ToList.Count = 1 Then
                lblTotalPago.Text = lblTotalFactura.Text
                dgPagoPrincipal.Refresh()
                Mostrartotales()
            End If

            ' With a customer code, the customer is loaded and the grid is enabled. If ObtenerItem
            ' returns Nothing, the fields and the grid are left as they were.
            If _codigocliente <> 0 Then
                _cliente = _ctrlcliente.ObtenerItem(_codigocliente)
                If Not IsNothing(_cliente) Then
                    txtCedulaRif.Text = _cliente.Rif
                    txtNombre.Text = _cliente.Nombre
                    dgPagoPrincipal.Enabled = True
                    dgPagoPrincipal.Focus()
                End If
            Else
                txtCedulaRif.Text = String.Empty
                txtCedulaRif.Focus()
                dgPagoPrincipal.Enabled = False
            End If
            ' The cell states set inside InicializarListaDePagos are not recomputed after
            ' GroupBox3 is hidden here.
            GroupBox3.Visible = False
            Me.Focus()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds _listfacturapago from the active payment types, copying the description, the
    ''' printer payment form, the factor and the IGTF fields, with Cantidad at 0. Outside delivery,
    ''' every active type except FACTURA CONSOLIDADA gets a row; in delivery mode, only FACTURA
    ''' CONSOLIDADA does. For example, with active types A (default), DOLARES and FACTURA
    ''' CONSOLIDADA and no delivery, the grid shows A with Monto equal to _totalFactura and DOLARES
    ''' with no amount set.
    ''' </summary>
    Private Sub InicializarListaDePagos()
        Try
            Dim _tpago As New TipoPago
            Dim _fp As New FacturaPago
            dgPagoPrincipal.AutoGenerateColumns = False
            ' Clearing the list lets repeated calls rebuild it instead of appending, which
            ' requires _listfacturapago to already exist.
            _listfacturapago.Clear()
            For i As Integer = 0 To _caja.ListaTipoPagos.Count - 1
                If _caja.ListaTipoPagos.Item(i).Status = EnumEstatus.Registro.Activo Then
                    _tpago = New TipoPago
                    _fp = New FacturaPago
                    _tpago = _caja.ListaTipoPagos.Item(i)
                    _fp.IdTipoPago = _tpago.IdTipoPago
                    _fp.Descripcion = _tpago.Descripcion
                    _fp.IdFormaPagoImpresora = _tpago.IdFormaPagoImpresora
                    _fp.FormaPagoImpresora = _tpago.FormaPagoImpresora
                    _fp.Cantidad = 0
                    _fp.Factor = _tpago.FactorValor
                    _fp.ImpuestoIGTF = _tpago.ImpuestoIGTF
                    _fp.MontoIGTF = _tpago.MontoIGTF
                    ' The DOLARES factor becomes _tasaCambioDolar and the NOTA DE CREDITO type
                    ' becomes _tipopagoNotaCredito. If several types share a description, the last
                    ' one wins.
                    If _tpago.Descripcion = "DOLARES" Then
                        _tasaCambioDolar = _tpago.FactorValor
                    End If
                    If _tpago.Descripcion = "NOTA DE CREDITO" Then
                        _tipopagoNotaCredito = _tpago
                    End If
                    ' A default type that is FACTURA CONSOLIDADA gets the total outside delivery
                    ' but is then left out of the list below.
                    If _caja.ListaTipoPagos.Item(i).PtoVtaPredeterminado And Not _delivery Then
                        _fp.Monto = _totalFactura
                    ElseIf _delivery And _tpago.Descripcion = "FACTURA CONSOLIDADA" Then
                        _fp.Monto = _totalFactura
                    End If
                    _fp.NumeroCaja = _caja.NumeroCaja
                    If _delivery And _tpago.Descripcion = "FACTURA CONSOLIDADA" Then
                        _listfacturapago.Add(_fp)
                    ElseIf Not _delivery And _tpago.Descripcion <> "FACTURA CONSOLIDADA" Then
                        _listfacturapago.Add(_fp)
                    End If
                    _tpago = Nothing
                    _fp = Nothing
                End If
            Next
            ' Setting the source to Nothing and back makes the grid reread the same list instance;
            ' a List(Of T) does not notify the grid of changes.
            dgPagoPrincipal.DataSource = Nothing
            dgPagoPrincipal.DataSource = _listfacturapago
            ' Both calls read grid rows, so they must come after the binding.
            ActivarYDesactivarCeldas()
            Mostrartotales()
            If txtCedulaRif.Text = "" Then
                txtCedulaRif.Focus()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Row i is assumed to match _listfacturapago(i), which holds because the grid is bound to that
    ''' list in that order. Each payment-type flag makes its cell editable with a white background
    ''' or read-only with a silver one: Cantidad, Factor, Documento, Lote for Aprobacion, Banco, and
    ''' PtoVenta for PuntoVenta.
    ''' </summary>
    Private Sub ActivarYDesactivarCeldas()
        Try
            Dim _tpago As TipoPago
            For i As Integer = 0 To _listfacturapago.Count - 1
                Dim ColBox As DataGridViewComboBoxCell
                ColBox = CType(dgPagoPrincipal.Rows(i).Cells("Nombre"), DataGridViewComboBoxCell)
                _tpago = New TipoPago
                ' If no type in _listatipopagos matches, _ctpago is Nothing and the next line
                ' throws. The empty Catch then ends the loop and later rows keep their previous
                ' state.
                Dim _ctpago As TipoPago = _listatipopagos.Find(Function(f) f.IdTipoPago = CType(ColBox.Value, Integer))
                If _ctpago.Cantidad Then
                    dgPagoPrincipal.Rows(i).Cells("Cantidad").ReadOnly = False
                    dgPagoPrincipal.Rows(i).Cells("Cantidad").Style.BackColor = Color.White
                Else
                    dgPagoPrincipal.Rows(i).Cells("Cantidad").ReadOnly = True
                    dgPagoPrincipal.Rows(i).Cells("Cantidad").Style.BackColor = Color.Silver
                End If
                If _ctpago.Factor Then
                    dgPagoPrincipal.Rows(i).Cells("Factor").ReadOnly = False
                    dgPagoPrincipal.Rows(i).Cells("Factor").Style.BackColor = Color.White
                Else
                    dgPagoPrincipal.Rows(i).Cells("Factor").ReadOnly = True
                    dgPagoPrincipal.Rows(i).Cells("Factor").Style.BackColor = Color.Silver
                End If
                If _ctpago.Documento Then
                    dgPagoPrincipal.Rows(i).Cells("Documento").ReadOnly = False
                    dgPagoPrincipal.Rows(i).Cells("Documento").Style.BackColor = Color.White
                Else
                    dgPagoPrincipal.Rows(i).Cells("Documento").ReadOnly = True
                    dgPagoPrincipal.Rows(i).Cells("Documento").Style.BackColor = Color.Silver
                End If
                If _ctpago.Lote Then
                    dgPagoPrincipal.Rows(i).Cells("Aprobacion").ReadOnly = False
                    dgPagoPrincipal.Rows(i).Cells("Aprobacion").Style.BackColor = Color.White
                Else
                    dgPagoPrincipal.Rows(i).Cells("Aprobacion").ReadOnly = True
                    dgPagoPrincipal.Rows(i).Cells("Aprobacion").Style.BackColor = Color.Silver
                End If
                If _ctpago.Banco Then
                    dgPagoPrincipal.Rows(i).Cells("Banco").ReadOnly = False
                    dgPagoPrincipal.Rows(i).Cells("Banco").Style.BackColor = Color.White
                Else
                    dgPagoPrincipal.Rows(i).Cells("Banco").ReadOnly = True
                    dgPagoPrincipal.Rows(i).Cells("Banco").Style.BackColor = Color.Silver
                End If
                If _ctpago.PtoVenta Then
                    dgPagoPrincipal.Rows(i).Cells("PuntoVenta").ReadOnly = False
                    dgPagoPrincipal.Rows(i).Cells("PuntoVenta").Style.BackColor = Color.White
                Else
                    dgPagoPrincipal.Rows(i).Cells("PuntoVenta").ReadOnly = True
                    dgPagoPrincipal.Rows(i).Cells("PuntoVenta").Style.BackColor = Color.Silver
                End If
                ' The credit-note row's Monto can be edited only while GroupBox3 is visible. A
                ' register without NOTA DE CREDITO has no such row.
                If _tipopagoNotaCredito IsNot Nothing AndAlso CType(dgPagoPrincipal.Rows(i).DataBoundItem, FacturaPago).IdTipoPago = _tipopagoNotaCredito.IdTipoPago Then
                    If GroupBox3.Visible Then
                        dgPagoPrincipal.Rows(i).Cells("Monto").ReadOnly = False
                        dgPagoPrincipal.Rows(i).Cells("Monto").Style.BackColor = Color.White
                    Else
                        dgPagoPrincipal.Rows(i).Cells("Monto").ReadOnly = True
                        dgPagoPrincipal.Rows(i).Cells("Monto").Style.BackColor = Color.Silver
                    End If
                End If
                ColBox = Nothing
            Next
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Applies the same cell rules as ActivarYDesactivarCeldas but walks the grid rows directly and
    ''' fetches each type through _ctrltipopago.ObtenerItem, which means one call per row instead of
    ''' a cached lookup.
    ''' </summary>
    Private Sub ActivarYDesactivarCeldas2()
        Try
            Dim _tpago As TipoPago
            For Each Fila As DataGridViewRow In dgPagoPrincipal.Rows
                Dim ColBox As DataGridViewComboBoxCell
                ColBox = CType(Fila.Cells("Nombre"), DataGridViewComboBoxCell)
                _tpago = New TipoPago
                _tpago = _ctrltipopago.ObtenerItem(ColBox.Value)
                If _tpago.Cantidad Then
                    Fila.Cells("Cantidad").ReadOnly = False
                    Fila.Cells("Cantidad").Style.BackColor = Color.White
                Else
                    Fila.Cells("Cantidad").ReadOnly = True
                    Fila.Cells("Cantidad").Style.BackColor = Color.Silver
                End If
                If _tpago.Factor Then
                    Fila.Cells("Factor").ReadOnly = False
                    Fila.Cells("Factor").Style.BackColor = Color.White
                Else
                    Fila.Cells("Factor").ReadOnly = True
                    Fila.Cells("Factor").Style.BackColor = Color.Silver
                End If
                If _tpago.Documento Then
                    Fila.Cells("Documento").ReadOnly = False
                    Fila.Cells("Documento").Style.BackColor = Color.White
                Else
                    Fila.Cells("Documento").ReadOnly = True
                    Fila.Cells("Documento").Style.BackColor = Color.Silver
                End If
                If _tpago.Lote Then
                    Fila.Cells("Aprobacion").ReadOnly = False
                    Fila.Cells("Aprobacion").Style.BackColor = Color.White
                Else
                    Fila.Cells("Aprobacion").ReadOnly = True
                    Fila.Cells("Aprobacion").Style.BackColor = Color.Silver
                End If
                If _tpago.Banco Then
                    Fila.Cells("Banco").ReadOnly = False
                    Fila.Cells("Banco").Style.BackColor = Color.White
                Else
                    Fila.Cells("Banco").ReadOnly = True
                    Fila.Cells("Banco").Style.BackColor = Color.Silver
                End If
                If _tpago.PtoVenta Then
                    Fila.Cells("PuntoVenta").ReadOnly = False
                    Fila.Cells("PuntoVenta").Style.BackColor = Color.White
                Else
                    Fila.Cells("PuntoVenta").ReadOnly = True
                    Fila.Cells("PuntoVenta").Style.BackColor = Color.Silver
                End If
                ' The credit-note rule is the same as above.
                If _tipopagoNotaCredito IsNot Nothing AndAlso CType(Fila.DataBoundItem, FacturaPago).IdTipoPago = _tipopagoNotaCredito.IdTipoPago Then
                    If GroupBox3.Visible Then
                        Fila.Cells("Monto").ReadOnly = False
                        Fila.Cells("Monto").Style.BackColor = Color.White
                    Else
                        Fila.Cells("Monto").ReadOnly = True
                        Fila.Cells("Monto").Style.BackColor = Color.Silver
                    End If
                End If
                ColBox = Nothing
            Next
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Base of the IGTF: the part of the invoice paid in foreign currency (payments carrying the
    ''' tax, here and before). What the Bs payments leave unpaid is the most it can be, and the
    ''' foreign-currency payment must also cover the tax on it. Nothing paid in foreign currency
    ''' gives no base.
    ''' </summary>
    Private Function ObtenerBaseIGTF(totalFactura As Decimal, divisas As Decimal, divisasAnterior As Decimal, bolivares As Decimal, bolivaresAnterior As Decimal, tasa As Decimal, baseActual As Decimal) As Decimal
        ' Foreign-currency payments from this screen and from earlier screens are combined into
        ' one amount.
        Dim _divisas As Decimal = divisas + divisasAnterior
        If _divisas <= 0D Then Return 0D
        ' Clamped at zero, so Bs payments that already cover the invoice leave a pending amount of
        ' 0 and therefore a base of 0.
        Dim _pendiente As Decimal = Math.Max(totalFactura - (bolivares + bolivaresAnterior), 0D)
        ' Divides by 1 + tasa to remove the tax. With a total of 100, Bs of 50, tasa 0.03 and
        ' divisas of 51.50, the result is 51.50 / 1.03 = 50 against a pending 50, so the base is
        ' 50. Divisas of 103 would give 100, but the pending amount caps it at 50. The result is
        ' rounded to 2 decimals, with midpoints rounded away from zero.
        Return Decimal.Round(Math.Min(_divisas / (1D + tasa), _pendiente), 2, MidpointRounding.AwayFromZero)
    End Function

    ''' <summary>
    ''' Shows what is paid and the change on the register's customer display, when it has one.
    ''' </summary>
    Private Sub MostrarTotalDisplay(pagado As String, cambio As String)
        ' Does nothing when there is no register or the register has no customer display;
        ' otherwise a new CtrlDisplay writes the PAGO text and then the CAMBIO text.
        If _caja Is Nothing OrElse Not _caja.UsaDisplay Then Exit Sub
        Dim _ctrldisplay As New CtrlDisplay
        _ctrldisplay.LimpiarDisplay(_caja.TipoDisplay)
        _ctrldisplay.EnviarTextoDisplay(_caja.TipoDisplay, "PAGO: " & pagado, 1, 1)
        _ctrldisplay.EnviarTextoDisplay(_caja.TipoDisplay, "CAMBIO: " & cambio, 2, 1)
    End Sub

    ''' <summary>
    ''' Opens the customer card on the typed cedula/RIF to complete the customer's data (F5).
    ''' </summary>
    Private Sub btnCompletarDatosCliente_Click(sender As Object, e As EventArgs) Handles btnCompletarDatosCliente.Click
        ' The dialog is modal, so Guardar reaches _frmcliente_Guardar while it is open. Setting
        ' the field to Nothing afterwards detaches the handler.
        _frmcliente = New frmCliente(txtCedulaRif.Text, True)
        _frmcliente.ShowDialog(Me)
        _frmcliente = Nothing
    End Sub

    ''' <summary>
    ''' Keeps the saved customer and its code for the form, shows its RIF and name, and enables the
    ''' grid that Load disabled when there was no customer code.
    ''' </summary>
    Private Sub _frmcliente_Guardar(_clienteGuardado As Cliente) Handles _frmcliente.Guardar
        _cliente = _clienteGuardado
        _codigocliente = _cliente.Codigo
        txtCedulaRif.Text = _cliente.Rif
        txtNombre.Text = _cliente.Nombre
        dgPagoPrincipal.Enabled = True
    End Sub
#End Region

End Class
