' Shows the sale or return figures, then builds one editable payment row per payment type of the
' register tied to this machine. The same FacturaPago objects back both the grid and Pagos, so
' edits in the grid are what the caller reads. Each finished edit recomputes the delivered and
' pending labels. Accept closes with OK only when the rows add up to the change; Cancel empties
' the rows but keeps the dialog open, and Exit closes with Cancel.
Imports EntidadNegocio.SDS
Imports EntidadNegocio.FMS
Imports EntidadNegocio.General
Imports LogicaNegocio.SDS
Imports LogicaNegocio.RALBETO

''' <summary>
''' Change and refund dialog: the amount to hand back (the change of a sale, or the total of a
''' return when Devolucion is True) is split among the register's payment types. Accept requires
''' the amounts to add up to that figure and leaves them in Pagos, with the IGTF base and tax of
''' the foreign-currency part in BaseIGTFPantalla and IGTFPantalla.
''' </summary>
Public Class frmPagoVentaVuelto

#Region "Variables Privadas"
    Private _totalFactura As Double
    Private _totalPagado As Double
    Private _cambio As Double
    Private _devolucion As Boolean
    ''' <summary>
    ''' Grid data source and the list returned by Pagos; cleared and refilled on each load.
    ''' </summary>
    Private _pagos As New List(Of FacturaPago)
    Private _tipospago As New List(Of TipoPago)
    ''' <summary>
    ''' Set only by CalcularIGTF on a successful Accept; otherwise they keep their default of zero.
    ''' </summary>
    Private _BaseIGTFPantalla As Decimal
    Private _IGTFPantalla As Decimal
#End Region

#Region "Propiedades"
    Public ReadOnly Property Pagos() As List(Of FacturaPago)
        Get
            Return _pagos
        End Get
    End Property

    Public ReadOnly Property BaseIGTFPantalla() As Decimal
        Get
            Return _BaseIGTFPantalla
        End Get
    End Property

    Public ReadOnly Property IGTFPantalla() As Decimal
        Get
            Return _IGTFPantalla
        End Get
    End Property
#End Region

#Region "Constructor"
    Public Sub New(ByVal TotalFactura As Double, ByVal TotalPagado As Double, ByVal Cambio As Double, ByVal Devolucion As Boolean)
        InitializeComponent()
        _totalFactura = TotalFactura
        _totalPagado = TotalPagado
        _cambio = Cambio
        _devolucion = Devolucion
        ' Without this the grid would add a column for every FacturaPago property instead of using
        ' the designer's columns.
        dgVuelto.AutoGenerateColumns = False
    End Sub
#End Region

#Region "Metodos"
    ''' <summary>
    ''' One row per active payment type of this station's register; the register's default type
    ''' starts with the whole amount.
    ''' </summary>
    Private Sub InicializarListaDePagos()
        Dim _ctrlcaja As New CtrlCaja
        Dim _caja As Caja = _ctrlcaja.ObtenerCajaPorEstacion(My.Computer.Name)
        _tipospago = _ctrlcaja.ObtenerTipoPagos(_caja.NumeroCaja)
        _pagos.Clear()
        For Each _tpago As TipoPago In _tipospago
            ' Inactive types and the consolidated-invoice type never get a row.
            If _tpago.Status = EnumEstatus.Registro.Activo AndAlso _tpago.Descripcion <> "FACTURA CONSOLIDADA" Then
                Dim _fp As New FacturaPago
                _fp.IdTipoPago = _tpago.IdTipoPago
                _fp.Descripcion = _tpago.Descripcion
                _fp.IdFormaPagoImpresora = _tpago.IdFormaPagoImpresora
                _fp.FormaPagoImpresora = _tpago.FormaPagoImpresora
                _fp.Factor = _tpago.FactorValor
                _fp.ImpuestoIGTF = _tpago.ImpuestoIGTF
                _fp.MontoIGTF = _tpago.MontoIGTF
                _fp.NumeroCaja = _caja.NumeroCaja
                ' Starting the default type with the whole change lets Accept pass at once: with a
                ' change of 50, that row holds 50 and the pending label shows 0.
                If _tpago.PtoVtaPredeterminado Then _fp.Monto = _cambio
                _pagos.Add(_fp)
            End If
        Next
        ' Clearing the source first makes the grid rebind to the same list instance and pick up
        ' the rows just built.
        dgVuelto.DataSource = Nothing
        dgVuelto.DataSource = _pagos
        Mostrartotales()
    End Sub

    Private Sub Mostrartotales()
        ' Pending is the change minus the sum of all rows: change 100 with 60 entered shows 40,
        ' and overpaying shows a negative value.
        Dim _entregado As Double = _pagos.Sum(Function(f) f.Monto)
        lblEntregado.Text = Format(_entregado, "###,###0.00")
        lblPendiente.Text = Format(_cambio - _entregado, "###,###0.00")
    End Sub

    ''' <summary>
    ''' The IGTF applies when the PUNTOVENTA/IMPUESTO_IGTF parameter says so: 3% of what is handed
    ''' back in the payment types that carry the tax.
    ''' </summary>
    Private Sub CalcularIGTF()
        ' The parameter is found by module and code; if it is missing, both IGTF values become
        ' zero.
        Dim _parametro As EntidadNegocio.RALBETO.Parametro = New ctrlParametro().ObtenerParametros("").Find(Function(w) w.Modulo = "PUNTOVENTA" And w.Codigo = "IMPUESTO_IGTF")
        If _parametro IsNot Nothing AndAlso CType(_parametro.Valor, Decimal) = TipoAplicacionIGTF.Aplicado Then
            ' Only rows flagged ImpuestoIGTF form the base, rounded half away from zero: a base of
            ' 33.335 becomes 33.34, and 33.34 × 0.03 = 1.0002 gives a tax of 1.00.
            _BaseIGTFPantalla = Decimal.Round(CDec(_pagos.Where(Function(f) f.ImpuestoIGTF).Sum(Function(f) f.Monto)), 2, MidpointRounding.AwayFromZero)
            _IGTFPantalla = Decimal.Round(_BaseIGTFPantalla * 0.03D, 2, MidpointRounding.AwayFromZero)
        Else
            _BaseIGTFPantalla = 0D
            _IGTFPantalla = 0D
        End If
    End Sub
#End Region

#Region "Eventos del Formulario"
    Private Sub frmPagoVentaVuelto_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Me.Text = If(_devolucion, "Devolución de Pago", "Vuelto")
            lblTotalFactura.Text = Format(_totalFactura, "###,###0.00")
            lblTotalPagado.Text = Format(_totalPagado, "###,###0.00")
            lblCambio.Text = Format(_cambio, "###,###0.00")
            InicializarListaDePagos()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub frmPagoVentaVuelto_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        MenuAceptarCancelar1.TeclaPresionada(e.KeyCode)
    End Sub

    ''' <summary>
    ''' A quantity in a type with a factor (foreign currency) gives the amount: Monto = Cantidad × Factor.
    ''' </summary>
    Private Sub dgVuelto_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles dgVuelto.CellEndEdit
        Dim _fp As FacturaPago = CType(dgVuelto.Rows(e.RowIndex).DataBoundItem, FacturaPago)
        ' Only a quantity edit in a row with a factor rewrites Monto: 10 × 36.5 gives 365. An
        ' amount typed straight into Monto is kept as is.
        If dgVuelto.Columns(e.ColumnIndex).Name = "colCantidad" AndAlso _fp.Factor > 0 Then
            _fp.Monto = _fp.Cantidad * _fp.Factor
            ' A plain List raises no change notifications, so the grid must be redrawn to show the
            ' new Monto.
            dgVuelto.Refresh()
        End If
        Mostrartotales()
    End Sub

    Private Sub dgVuelto_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles dgVuelto.DataError
        ' Bad input, such as text in a numeric cell, is refused without the grid's default error
        ' dialog.
        e.Cancel = True
    End Sub
#End Region

#Region "Eventos de la botonera"
    Private Sub MenuAceptarCancelar1_MenuAceptar(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuAceptar
        Try
            ' Commits a value still being typed, so the sum below includes it.
            dgVuelto.EndEdit()
            Mostrartotales()
            ' Both sides are compared at two decimals, so 99.996 entered against a change of 100
            ' counts as equal.
            If Math.Round(_pagos.Sum(Function(f) f.Monto), 2) <> Math.Round(_cambio, 2) Then
                MessageBox.Show("El monto entregado debe ser igual a " & lblCambio.Text & ".!", "Validar Datos", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            ' The tax is worked out only once the amounts balance; setting DialogResult then
            ' closes the modal dialog.
            CalcularIGTF()
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub MenuAceptarCancelar1_MenuCancelar(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuCancelar
        ' Zeroing every row also drops the default type's starting amount; the user must enter the
        ' split again.
        For Each _fp As FacturaPago In _pagos
            _fp.Monto = 0
            _fp.Cantidad = 0
        Next
        dgVuelto.Refresh()
        Mostrartotales()
    End Sub

    Private Sub MenuAceptarCancelar1_MenuSalir(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuSalir
        ' Leaves Pagos as edited and the IGTF values unchanged; the caller tells this outcome
        ' apart by the Cancel result.
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
    End Sub
#End Region

End Class
