' Reconciles and closes the cash register configured for this workstation. The Shown handler finds
' the register by machine name and its latest opening, and turns the user away when either is
' missing, when the opening is closed or blocked, or when it belongs to another user. Otherwise it
' loads one movement row per payment type and the treasury transfers already made into grids. The
' user enters physical counts and transfer amounts in dgMovimientos, and the cell handlers
' recompute each row's difference, its colour, the totals row and _MontoPase. The buttons save the
' movements, send a transfer to treasury (built by DatosPase), queue an X report, or close the
' register after the chain of checks in ValidarCierre.
Imports EntidadNegocio.FMS
Imports LogicaNegocio.FMS
Imports EntidadNegocio.CMS
Imports Presentacion.Plantilla
Imports EntidadNegocio.SDS
Imports LogicaNegocio.RALBETO
Imports EntidadNegocio.General
Imports LogicaNegocio.SDS
Imports EntidadNegocio
Public Class frmCuadreCaja2

    ''' <summary>
    ''' Register configured for this machine, set in Shown. Its NumeroCaja is shown in the header
    ''' and goes into the print-queue entry and the dispatch-order lookups.
    ''' </summary>
    Private _caja As New EntidadNegocio.SDS.Caja
    Private _ctrlCaja As New LogicaNegocio.SDS.CtrlCaja
    ''' <summary>
    ''' Latest opening of the register. Its NumeroApertura keys the movements, transfers, pending
    ''' notes and paused sales. btnCierre writes its status and close date before GuardarCierre
    ''' persists it.
    ''' </summary>
    Private _aperturaCaja As New EntidadNegocio.SDS.Caja
    ''' <summary>
    ''' Treasury transfers already recorded for the opening, bound to dgPasesATesoreria.
    ''' </summary>
    Private _lstPases As List(Of EntidadNegocio.FMS.TesoreriaCab)
    Private _ctrlTesoreria As New LogicaNegocio.FMS.CtrlTesoreria
    ''' <summary>
    ''' Sum of colPase over the grid rows, refreshed in CellEndEdit and used by DatosPase as the
    ''' transfer amount. Being Integer, the decimal total is rounded when assigned.
    ''' </summary>
    Private _MontoPase As Integer = 0
    Private _tipoPago As New TipoPago
    Private _idTesoreria As Integer = 0
    Private WithEvents _ctrlimpresorafiscal As LogicaNegocio.SDS.CtrlImpresoraFiscal
    Private _ctrlParametro As New LogicaNegocio.RALBETO.ctrlParametro
    ''' <summary>
    ''' Becomes True once a supervisor authorizes a close that has a difference, so btnCierre skips
    ''' its own confirmation.
    ''' </summary>
    Private _Autenticar As Boolean
    ''' <summary>
    ''' One entry per payment type with opening, system, physical, treasury, transfer and difference
    ''' amounts. It is replaced by each ObtenerMovimientos call and handed to the save, close and
    ''' transfer calls.
    ''' </summary>
    Private _listaTipoPagos As New List(Of TipoPago)
    ''' <summary>
    ''' True when the CONSULTAR_FORMAPAGO_EN_CERO parameter is zero. The grid then hides payment
    ''' types with no opening and no system amount.
    ''' </summary>
    Private _consultarTipoPagosEnCero As Boolean
    Private _ctrlImpresora As New LogicaNegocio.SDS.CtrlImpresora
    ''' <summary>
    ''' Payment types from CtrlTipoPago, read only to find the "DOLARES" factor.
    ''' </summary>
    Private _listaFactor As New List(Of TipoPago)
    Dim _ctrlTipoPagos As New CtrlTipoPago
    ''' <summary>
    ''' Transfer header rebuilt by DatosPase and saved by btnPase.
    ''' </summary>
    Dim _tesoreria As New TesoreriaCab
    Private _status As StatusStrip
    Private _label As ToolStripLabel
    Private WithEvents _frmmensajeimpresorafiscal As Presentacion.Plantilla.frmMensaje
    ''' <summary>
    ''' Keeps the caller's status strip and label so that closing the form can repaint them.
    ''' </summary>
    Public Sub New(ByVal _control As StatusStrip, ByRef _contrllbl As ToolStripLabel)
        InitializeComponent()
        _status = _control
        _label = _contrllbl
    End Sub

    ''' <summary>
    ''' Every failed check shows a warning, disposes the form and returns, so Inicializar only runs
    ''' with a register and an open opening owned by the user.
    ''' </summary>
    Private Sub frmCuadreCaja2_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        _caja = _ctrlCaja.ObtenerCajaPorEstacion(My.Computer.Name)

        If _caja Is Nothing Then
            MessageBox.Show("Debe configurar la caja.!", "Cierre de Caja", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Me.Dispose()
            Return

        End If

        ' ObtenerUltimaApertura receives the register number and returns the most recent opening,
        ' which may already be closed.
        _aperturaCaja = _ctrlCaja.ObtenerUltimaApertura(_caja.NumeroCaja)

        If IsNothing(_aperturaCaja) = True Then
            MessageBox.Show("No Existe Apertura de Caja.!", "Cierre de Caja", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Me.Dispose()
            Return
        End If

        ' "CE" is the status btnCierre writes on closing, so an opening that is already closed is
        ' reported as missing.
        If _aperturaCaja.EstatusCaja = "CE" Then
            MessageBox.Show("No Existe Apertura de Caja.!", "Cierre de Caja", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Me.Dispose()
            Return
        End If

        If _aperturaCaja.EstatusCaja = "BL" Then
            MessageBox.Show("Caja Bloqueada.!", "Cierre de Caja", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Me.Dispose()
            Return
        End If

        ' Only the user who opened the register, or ADMINISTRADOR, may reconcile it.
        If _aperturaCaja.Usuario.Login <> Configuracion.Usuario.Login And Configuracion.Usuario.Login <> "ADMINISTRADOR" Then
            MessageBox.Show("El usuario logueado no coincide con el usuario de la apertura de Caja.!", "Cierre de Caja", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Me.Dispose()
            Return
        End If


        ' Inicializar binds the grid first, because EstablecerDiferencia and EstablecerColor walk
        ' its rows and Totales fills the totals row afterwards.
        Inicializar()
        EstablecerDiferencia()
        EstablecerColor()
        Totales()
        dgMovimientos.Focus()
    End Sub

    ''' <summary>
    ''' Asks before closing. "No" cancels the close; "Yes" restores the caller's status label
    ''' colour.
    ''' </summary>
    Private Sub frmCuadreCaja2_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            If MessageBox.Show("¿Está Seguro de Cerrar la Ventana?", "Salir", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
                e.Cancel = True
            Else
                _label.BackColor = Color.LightSteelBlue
                _status.Refresh()

            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Looks up a dispatch-order header for the register through ObtenerItemCab with the fourth
    ''' flag False and, when one comes back, voids it by its order number. Errors are shown, not
    ''' rethrown.
    ''' </summary>
    Private Sub AnularOrdenDespacho()
        Try
            'Anula la orden de despacho
            Dim crtlOrden As New LogicaNegocio.SDS.CtrlOrdenDespacho
            Dim orden As New EntidadNegocio.SDS.FacturaCab
            orden = crtlOrden.ObtenerItemCab(_caja.NumeroCaja, 1, EntidadNegocio.General.EnumBuscarPor.OrdenDespacho.NumeroApertura, False, True)
            If IsNothing(orden) = False Then
                crtlOrden.Anular(orden.NumeroOrdendespacho, False)
            End If
            crtlOrden = Nothing
            orden = Nothing
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Same lookup with the fourth flag True. The header found is updated with value 2 instead of
    ''' being voided.
    ''' </summary>
    Private Sub AnularPresupuesto()
        Try
            'Anula el presupuesto
            Dim crtlOrden As New LogicaNegocio.SDS.CtrlOrdenDespacho
            Dim presupuesto As New EntidadNegocio.SDS.FacturaCab
            presupuesto = crtlOrden.ObtenerItemCab(_caja.NumeroCaja, 1, EntidadNegocio.General.EnumBuscarPor.OrdenDespacho.NumeroApertura, True, True)
            If IsNothing(presupuesto) = False Then
                crtlOrden.ActualizarCab(presupuesto.NumeroOrdendespacho, 2, EntidadNegocio.General.EnumBuscarPor.OrdenDespacho.NumeroApertura)
            End If
            crtlOrden = Nothing
            presupuesto = Nothing
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' All set-up happens in Shown instead, so its message boxes and early Dispose come after the
    ''' form is first displayed.
    ''' </summary>
    Private Sub frmCuadreCaja2_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub

    ''' <summary>
    ''' Scans Application.OpenForms by Form.Name and stops at the first match. ValidarCierre uses it
    ''' to detect an open point-of-sale form.
    ''' </summary>
    Private Function FormularioVentaEstaCargado(ByVal NombreFormulario As String) As Boolean
        Dim encontrado As Boolean = False

        For Each oForm As Form In Application.OpenForms
            If oForm.Name = NombreFormulario Then
                encontrado = True
                Exit For
            End If
        Next

        Return encontrado
    End Function

    ''' <summary>
    ''' Shows frmMensaje modally, owned by this form, and blocks until it closes.
    ''' </summary>
    Private Sub _ComenzandoImpresion(ByVal Titulo As String, ByVal Mensaje As String)
        _frmmensajeimpresorafiscal = New Presentacion.Plantilla.frmMensaje(Titulo, Mensaje, False, True)
        _frmmensajeimpresorafiscal.ShowDialog(Me)
    End Sub

    ''' <summary>
    ''' Returns False when the entry could not be queued.
    ''' </summary>
    Function EnviarAColaImpresion() As Object
        Try
            ''ColaImpresion 
            Dim c As New EntidadNegocio.SDS.ColaImpresion
            c.Caja = _caja.NumeroCaja.ToString()
            c.Tipo = EntidadNegocio.General.EnumTipos.EnumTipoColaImpresion.CierreXCaja
            c.Cliente = "Cierre X Caja " + _caja.NumeroCaja.ToString
            c.Numero = 0
            c.NumeroAperturaCaja = _aperturaCaja.NumeroApertura
            _ctrlImpresora.GuardarDocumentoColaImpresion(c)
        Catch ex As Exception
            Return False
        End Try

        Return True
    End Function

    Private Sub btnCierre_Click(sender As Object, e As EventArgs) Handles btnCierre.Click
        Try
            ' Commits a pending cell edit so that the checks read the value just typed.
            dgMovimientos.EndEdit()
            If ValidarCierre() = True Then
                ' The status and close date are written before the confirmation, so GuardarCierre
                ' persists them with the movements.
                _aperturaCaja.EstatusCaja = "CE"
                _aperturaCaja.FechaCierre = Date.Now
                ' After a supervisor authorized the difference in ValidarCierre, no second
                ' confirmation is asked.
                If _Autenticar = True Then
                    GuardarCierre()
                Else
                    If MessageBox.Show("¿Está seguro de cerrar la caja?", "Guardar información", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                        GuardarCierre()
                    End If
                End If

            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub btnPase_Click(sender As Object, e As EventArgs) Handles btnPase.Click
        Try
            dgMovimientos.EndEdit()
            ' DatosPase builds _tesoreria and lowers the physical amount and count of each
            ' transferred payment type in _listaTipoPagos before the save.
            If DatosPase() = True Then

                If _ctrlTesoreria.GuardarPaseTesoreria(_tesoreria, _listaTipoPagos) Then
                    MessageBox.Show("Retiro de dinero Realizado", "Guardar información", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    ' After a successful transfer, transfers and movements are reloaded from the
                    ' store and rebound, so the grids show the persisted state.
                    ObtenerPases()
                    CargarPases()
                    ObtenerMovimientos()
                    CargarMovimientos()
                    Totales()
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btnReporteX_Click(sender As Object, e As EventArgs) Handles btnReporteX.Click
        Try
            ' The X report is only queued here; the modal message just tells the user it was sent.
            If CBool(EnviarAColaImpresion()) Then
                _ComenzandoImpresion("Imprimiendo Cierre X", "Cierre X enviado a la impresora fiscal")
            Else
                MessageBox.Show("No se pudo enviar el Cierre X a la cola de impresión.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnGuardar_Click(sender As Object, e As EventArgs) Handles btnGuardar.Click
        Try
            dgMovimientos.EndEdit()
            Dim result As Boolean = True
            ' Saving requires an observation on every row with a difference; DiferenciaEnCuadre
            ' shows the warning itself.
            If DiferenciaEnCuadre() = True Then
                If result = True Then
                    ' Persists the whole list against the opening, then reloads and recomputes
                    ' differences, colours and totals from the stored data.
                    If _ctrlCaja.GuardarMovimientos(_aperturaCaja, _listaTipoPagos) Then
                        MessageBox.Show("Movimientos Guardados", "Guardar información", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        ObtenerPases()
                        CargarPases()
                        ObtenerMovimientos()
                        CargarMovimientos()
                        EstablecerDiferencia()
                        EstablecerColor()
                        Totales()
                    End If
                End If

            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub ObtenerFactor()
        Try
            ' Failures are shown and _listaFactor keeps its previous list.
            _listaFactor = _ctrlTipoPagos.ObtenerItems()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

    End Sub
    Private Sub Inicializar()
        txtNumeroCaja.Text = _caja.NumeroCaja
        txtFechaCierre.Text = FormatDateTime(_aperturaCaja.FechaApertura, DateFormat.ShortDate)
        ' The opening amount is taken from the register record, not from the opening.
        txtMontoApertura.Text = Format(_caja.MontoApertura, "##,##0.00")
        ObtenerMovimientos()
        CargarMovimientos()
        ObtenerPases()
        CargarPases()
        ObtenerFactor()
        ' Needs an entry described exactly "DOLARES". SelectionChanged later replaces this text
        ' with the rate of the selected row.
        txtTasa.Text = Format(_listaFactor.Find(Function(x) x.Descripcion = "DOLARES").FactorValor, "##,##0.00")
    End Sub

    Private Sub ObtenerMovimientos()

        Try
            ' Replaces the list; rows edited but not saved are discarded.
            _listaTipoPagos = _ctrlCaja.ObtenerMovimientosTipoPagos(_aperturaCaja.NumeroApertura)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub CargarMovimientos()

        dgMovimientos.AutoGenerateColumns = False
        ' Clearing DataSource first makes the grid rebind even when the same list reference is
        ' assigned again.
        dgMovimientos.DataSource = Nothing
        ' Reads the parameter on every load. For example, a value of 0 hides a payment type with
        ' Apertura 0 and Sistema 0, and a value of 1 shows every payment type.
        _consultarTipoPagosEnCero = (CDec(_ctrlParametro.ObtenerParametros("").Find(Function(x) x.Modulo = "CUADRECAJA" And x.Codigo = "CONSULTAR_FORMAPAGO_EN_CERO").Valor) = 0)
        If _consultarTipoPagosEnCero = True Then
            dgMovimientos.DataSource = _listaTipoPagos.FindAll(Function(x) x.Apertura <> 0 Or x.Sistema <> 0)
        Else
            dgMovimientos.DataSource = _listaTipoPagos
        End If
        ' Only ADMINISTRADOR sees the system amount, the count and the difference columns; other
        ' users count blind.
        If EntidadNegocio.CMS.Configuracion.Usuario.Login = "ADMINISTRADOR" Then
            dgMovimientos.Columns("colSistema").Visible = True
            dgTotales.Columns("colTotalMonto").Visible = True
            dgMovimientos.Columns("colCantidad").Visible = True
            dgTotales.Columns("colTotalCantidad").Visible = True
            dgMovimientos.Columns("colDiferencia").Visible = True
            dgTotales.Columns("colTotalDiferencia").Visible = True
        Else
            dgMovimientos.Columns("colSistema").Visible = False
            dgTotales.Columns("colTotalMonto").Visible = False
            dgMovimientos.Columns("colCantidad").Visible = False
            dgTotales.Columns("colTotalCantidad").Visible = False
            dgMovimientos.Columns("colDiferencia").Visible = False
            dgTotales.Columns("colTotalDiferencia").Visible = False
        End If


    End Sub

    ''' <summary>
    ''' Sums over _listaTipoPagos rather than the grid rows, so rows hidden by the filter are
    ''' included. Any error leaves the totals row as it was.
    ''' </summary>
    Private Sub Totales()
        Try
            ' Rows(0) is the one row the designer adds to the totals grid.
            dgTotales.Rows(0).Cells("colTotalDescripcion").Value = "TOTALES"
            dgTotales.Rows(0).Cells("colTotalApertura").Value = Format(_listaTipoPagos.Select(Function(c) c.Apertura).Sum, "##,##0.00")
            dgTotales.Rows(0).Cells("colTotalMonto").Value = Format(_listaTipoPagos.Select(Function(c) c.Sistema).Sum, "##,##0.00")
            dgTotales.Rows(0).Cells("colTotalCantidad").Value = _listaTipoPagos.Select(Function(c) c.CantidadTipoPago).Sum
            dgTotales.Rows(0).Cells("colTotalFisico").Value = Format(_listaTipoPagos.Select(Function(c) c.Fisico).Sum, "##,##0.00")
            dgTotales.Rows(0).Cells("colTotalTesoreria").Value = Format(_listaTipoPagos.Select(Function(c) c.Tesoreria).Sum, "##,##0.00")
            dgTotales.Rows(0).Cells("colTotalPase").Value = Format(_listaTipoPagos.Select(Function(c) c.Pase).Sum, "##,##0.00")
            dgTotales.Rows(0).Cells("colTotalDiferencia").Value = Format(_listaTipoPagos.Select(Function(c) c.Diferencia).Sum, "##,##0.00")
            dgMovimientos.Refresh()
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' For cash payment types with a rate, the value typed in Fisico or Pase is taken as units and
    ''' multiplied by the rate. For example, 10 with Tasa 36.50 becomes 365.00. The row and column
    ''' come from CurrentRow and CurrentCell, not from e.
    ''' </summary>
    Private Sub dgMovimientos_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles dgMovimientos.CellValueChanged
        Try
            Dim _tipoPago As New TipoPago
            _tipoPago = dgMovimientos.CurrentRow.DataBoundItem
            Dim colIndex As Integer
            colIndex = dgMovimientos.CurrentCell.ColumnIndex
            Dim rowIndex As Integer
            rowIndex = dgMovimientos.CurrentCell.RowIndex

            Dim headerText As String = dgMovimientos.Columns(colIndex).Name.ToString()

            If headerText = "colFisico" Then
                If _tipoPago.BEfectivo = True And _tipoPago.Tasa > 0 Then
                    _tipoPago.Fisico = _tipoPago.Fisico * _tipoPago.Tasa
                End If

            End If
            If headerText = "colPase" Then
                If _tipoPago.BEfectivo = True And _tipoPago.Tasa > 0 Then
                    _tipoPago.Pase = _tipoPago.Pase * _tipoPago.Tasa
                End If

            End If

        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Commits the edit and shows the rate of the selected payment type in txtTasa. Errors, such as
    ''' having no current row, are ignored.
    ''' </summary>
    Private Sub dgMovimientos_SelectionChanged(sender As Object, e As EventArgs) Handles dgMovimientos.SelectionChanged
        Try
            dgMovimientos.EndEdit()
            Dim _tipoPago As New TipoPago
            _tipoPago = dgMovimientos.CurrentRow.DataBoundItem
            txtTasa.Text = ""
            txtTasa.Text = _tipoPago.Tasa
            txtTasa.Refresh()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Colours a row LightCoral when its bound Diferencia is nonzero and White otherwise. It is
    ''' rerun after every recalculation.
    ''' </summary>
    Private Sub EstablecerColor()

        Try
            For Each row As DataGridViewRow In dgMovimientos.Rows
                Dim _tPagos As TipoPago = row.DataBoundItem
                If _tPagos.Diferencia <> 0 Then
                    row.DefaultCellStyle.BackColor = Color.LightCoral
                Else
                    row.DefaultCellStyle.BackColor = Color.White
                End If
            Next
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Difference per row. With Apertura 100, Sistema 500, Fisico 550, Tesoreria 0 and Pase 0, it
    ''' is |600 - 550| = 50.
    ''' </summary>
    Private Sub EstablecerDiferencia()

        Try

            For Each row As DataGridViewRow In dgMovimientos.Rows
                Dim _tPagos As TipoPago = row.DataBoundItem
                If _tPagos.Apertura > 0 And _tPagos.Sistema <> 0 Then
                    row.Cells("colDiferencia").Value = Format(Math.Abs((row.Cells("colApertura").Value + row.Cells("colSistema").Value) - (row.Cells("colFisico").Value + row.Cells("colTesoreria").Value + row.Cells("colPase").Value)), "##,##0.00")
                ElseIf _tPagos.Apertura = 0 And _tPagos.Sistema > 0 Then
                    row.Cells("colDiferencia").Value = Math.Abs((row.Cells("colApertura").Value + row.Cells("colSistema").Value) - (row.Cells("colFisico").Value + row.Cells("colTesoreria").Value + row.Cells("colPase").Value))
                ElseIf _tPagos.Apertura = 0 And _tPagos.Sistema < 0 Then
                    row.Cells("colDiferencia").Value = (row.Cells("colApertura").Value + row.Cells("colSistema").Value) + (row.Cells("colFisico").Value + row.Cells("colTesoreria").Value + row.Cells("colPase").Value)
                Else
                    row.DefaultCellStyle.BackColor = Color.White
                End If
            Next
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' A row with a system amount but no physical count passes only when everything went to
    ''' treasury. For example, Apertura 0, Sistema 300 and Tesoreria 300 give 0 and pass. Rows with
    ''' Sistema 0 are not checked.
    ''' </summary>
    Private Function ValidarMontosFisico() As Boolean
        ValidarMontosFisico = True

        For Each row As DataGridViewRow In dgMovimientos.Rows
            If row.Cells("colSistema").Value <> 0 And row.Cells("colFisico").Value = 0 Then
                If row.Cells("colApertura").Value + row.Cells("colSistema").Value - row.Cells("colTesoreria").Value = 0 Then
                    ValidarMontosFisico = True
                Else
                    ValidarMontosFisico = False
                End If
            End If
        Next
        If ValidarMontosFisico = False Then
            MessageBox.Show("Registrar Montos en Físico a los renglones que no han sido llenados con datos en el Sistema", "Cierre de Caja", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If

    End Function

    ''' <summary>
    ''' Scans every row and fails when any row has a nonzero difference without an observation. The
    ''' warning is shown once.
    ''' </summary>
    Private Function DiferenciaEnCuadre() As Boolean
        DiferenciaEnCuadre = True

        For Each row As DataGridViewRow In dgMovimientos.Rows
            If row.Cells("colDiferencia").Value <> 0 And row.Cells("colObservacion").Value = Nothing Then
                DiferenciaEnCuadre = False
            End If
        Next
        If DiferenciaEnCuadre = False Then
            MessageBox.Show("Agregue una observación a los renglones donde existe diferencia. ", "Cierre de Caja", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If

    End Function

    ''' <summary>
    ''' Recomputes the difference of the edited row on its bound object. Sistema &gt; 0 or Apertura
    ''' &gt; 0 uses the absolute gap. For example, Apertura 0, Sistema 300 and Fisico 280 give
    ''' 20.00. Other rows use the additive form.
    ''' </summary>
    Private Sub dgMovimientos_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles dgMovimientos.CellEndEdit
        Try
            Dim _tPagos As New TipoPago
            Dim colIndex As Integer
            colIndex = dgMovimientos.CurrentCell.ColumnIndex
            Dim rowIndex As Integer
            rowIndex = dgMovimientos.CurrentCell.RowIndex

            Dim headerText As String = dgMovimientos.Columns(colIndex).Name.ToString()
            Dim totalFisico As Decimal = 0
            Dim totalDiferencia As Decimal = 0
            Dim totalPase As Decimal = 0
            _tPagos = dgMovimientos.CurrentRow.DataBoundItem

            If _tPagos.Sistema > 0 Then
                _tPagos.Diferencia = Format(Math.Abs((_tPagos.Apertura + _tPagos.Sistema) - (_tPagos.Fisico + _tPagos.Tesoreria + _tPagos.Pase)), "##,##0.00")
            Else
                If _tPagos.Apertura > 0 Then
                    _tPagos.Diferencia = Format(Math.Abs((_tPagos.Apertura + _tPagos.Sistema) - (_tPagos.Fisico + _tPagos.Tesoreria + _tPagos.Pase)), "##,##0.00")
                Else
                    _tPagos.Diferencia = Format(_tPagos.Apertura + _tPagos.Sistema + (_tPagos.Fisico + _tPagos.Tesoreria + _tPagos.Pase), "##,##0.00")
                End If
            End If

            EstablecerColor()

            ' A transfer larger than the physical amount is rejected and reset to zero.
            If _tPagos.Pase > _tPagos.Fisico Then
                MessageBox.Show("El Monto a pasar no puede ser mayor al monto en Físco.", "Pase", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                _tPagos.Pase = 0
            End If

            ' These totals are summed from the grid rows, unlike Totales, which sums the list.
            For Each row As DataGridViewRow In dgMovimientos.Rows
                totalFisico = totalFisico + row.Cells("colFisico").Value
                totalDiferencia = totalDiferencia + row.Cells("colDiferencia").Value
                totalPase = totalPase + row.Cells("colPase").Value

            Next

            dgTotales.Rows(0).Cells("colTotalFisico").Value = Format(totalFisico, "##,##0.00")
            dgTotales.Rows(0).Cells("colTotalPase").Value = Format(totalPase, "##,##0.00")
            dgTotales.Rows(0).Cells("colTotalDiferencia").Value = Format(totalDiferencia, "##,##0.00")
            ' The transfer total is kept for DatosPase.
            _MontoPase = totalPase
            dgMovimientos.Refresh()
            dgTotales.Refresh()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub dgMovimientos_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs) Handles dgMovimientos.EditingControlShowing
        Try
            Dim colIndex As Integer
            colIndex = dgMovimientos.CurrentCell.ColumnIndex
            Dim headerText As String = dgMovimientos.Columns(colIndex).Name.ToString()
            ' Only the physical and transfer columns get the numeric editing format from
            ' UtilidadPlantilla.FormatoCeldaGrid.
            If headerText = "colFisico" Then
                UtilidadPlantilla.FormatoCeldaGrid(dgMovimientos, e, colIndex, UtilidadPlantilla.TipoFormato.Numerico)
            End If

            If headerText = "colPase" Then
                UtilidadPlantilla.FormatoCeldaGrid(dgMovimientos, e, colIndex, UtilidadPlantilla.TipoFormato.Numerico)
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub dgMovimientos_KeyDown(sender As Object, e As KeyEventArgs) Handles dgMovimientos.KeyDown
        Try
            Dim colIndex As Integer = dgMovimientos.CurrentCell.ColumnIndex
            Dim rowIndex As Integer = dgMovimientos.CurrentCell.RowIndex

            Dim headerText As String = dgMovimientos.Columns(colIndex).Name.ToString()

            ' Enter commits the edit and moves right, and from colObservacion wraps to the first
            ' cell of the next row. Suppressing the key stops the grid's default move down. Past
            ' the last row or column, the index error is swallowed and the current cell stays.
            If e.KeyCode = Keys.Enter And dgMovimientos.EndEdit Then
                e.SuppressKeyPress = True
                If headerText = "colObservacion" Then
                    dgMovimientos.CurrentCell = dgMovimientos.Rows(rowIndex + 1).Cells(0)
                Else
                    dgMovimientos.CurrentCell = dgMovimientos.Rows(rowIndex).Cells(colIndex + 1)
                End If
            End If
        Catch ex As Exception

        End Try

    End Sub
    Private Sub dgMovimientos_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles dgMovimientos.DataError
        ' Cancelling suppresses the grid's default error dialog when a typed value cannot be
        ' converted.
        e.Cancel = True
    End Sub
    Private Sub GuardarCierre()
        Try
            ' Persists the opening with status "CE" and its movements. The form is disposed only
            ' on success, so a failed save leaves it open.
            If _ctrlCaja.GuardarCierre(_aperturaCaja, _listaTipoPagos) Then
                MessageBox.Show("Cierre de Caja Realizado", "Guardar información", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.Dispose()

            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Stops at the first failed check: an open point-of-sale form, then pending notes and paused
    ''' sales, then physical counts, then observations. A nonzero total difference finally needs a
    ''' confirmation and a "CERRARCAJA" authorization.
    ''' </summary>
    Private Function ValidarCierre() As Boolean
        ValidarCierre = True
        If FormularioVentaEstaCargado("frmPuntoVentaNew") Then
            MessageBox.Show("El Punto de Venta está abierto. No se puede cerrar la caja", "Cierre de Caja", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            ValidarCierre = False
        Else
            If EstatusOrdenesDespacho() Then
                If ValidarMontosFisico() Then
                    If DiferenciaEnCuadre() Then
                        ' The totals cell holds formatted text and is converted to a number for
                        ' this comparison.
                        If dgTotales.Rows(0).Cells("colTotalDiferencia").Value <> 0 Then
                            If MessageBox.Show("Existe Diferencia En Caja. ¿Desea Realizar el Cierre?", "Cierre de Caja", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
                                ValidarCierre = False
                            Else
                                Dim Autorizar As New Presentacion.Plantilla.frmAccesoControlado("CERRARCAJA", "", "")
                                Autorizar.ShowDialog()
                                If Autorizar.AccionAutorizada Then
                                    ValidarCierre = True
                                    _Autenticar = True
                                Else

                                    ' AccionSalir set means the user left the authorization
                                    ' dialog, so no rejection message is shown.
                                    If Autorizar.AccionAutorizada = False And Autorizar.AccionSalir = False Then
                                        MessageBox.Show("Usuario no autorizado para cerrar la caja", "Cierre de Caja", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                        ValidarCierre = False
                                    Else
                                        ValidarCierre = False
                                    End If
                                End If
                            End If

                        End If
                    Else
                        ValidarCierre = False
                    End If

                Else
                    ValidarCierre = False

                End If

            Else
                ValidarCierre = False
            End If

        End If

    End Function

    Private Function DatosPase() As Boolean
        Try
            dgMovimientos.EndEdit()
            Dim result As Boolean = True

            _tesoreria = New TesoreriaCab
            Dim lista As New List(Of TesoreriaCab)
            ' The header amount is the grid transfer total kept by CellEndEdit.
            _tesoreria.Monto = Format(_MontoPase, "##,##0.00")
            _tesoreria.Tipo = New Atributo
            _tesoreria.Tipo.Id = 39
            _tesoreria.IdCajaBitacora = _aperturaCaja.NumeroApertura
            lista = _ctrlTesoreria.ObtenerItems(_tesoreria.IdCajaBitacora)
            ' Reuses the first nonzero treasury id recorded for this opening. If there is none,
            ' Find returns Nothing and the exception makes the method return False.
            _tesoreria.IdTesoreria = lista.Find(Function(x) x.IdTesoreria <> 0).IdTesoreria
            _tesoreria.Observacion = "PASE TESORERIA"
            _tesoreria.Estatus = EntidadNegocio.General.EnumEstatus.EstadoPaseTesoreria.RegistradoEnTesoreria
            _tesoreria.Edicion = EntidadNegocio.General.EnumEstatus.Edicion.Normal

            If _tesoreria.Monto > 0 Then
                _tesoreria.TesoreriaDetalle = New List(Of TesoreriaDet)
                ' One detail per payment type with a nonzero transfer, carrying the payment type
                ' id and the amount.
                For Each tpago As TipoPago In _listaTipoPagos.FindAll(Function(x) x.Pase <> 0)
                    Dim tdetalle As New TesoreriaDet
                    tdetalle.TipoPago = New TipoPago
                    tdetalle.TipoPago.IdTipoPago = tpago.IdTipoPago
                    tdetalle.Monto = tpago.Pase

                    If tpago.Tasa > 0 Then
                        ' The transfer must be a whole number of units at the rate. For example,
                        ' Tasa 36.50 and Pase 365 give 10, while Pase 100 gives 2.74 and is
                        ' rejected.
                        Dim residuo As Double = Format(tpago.Pase / tpago.Tasa, "###,###0.00")
                        If residuo <> CInt(residuo) Or tpago.Pase < tpago.Tasa Or residuo <> CInt(residuo) Then
                            MessageBox.Show("El monto a pasar deber ser equivalente a la cantidad.", "Pases a Tesoreria", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            result = False
                        End If
                        If result = True Then
                            ' The units transferred come off the count: with the example above, 10
                            ' units and 365.00 of the physical amount.
                            tpago.CantidadTipoPago = CInt(tpago.CantidadTipoPago - (tpago.Pase / tpago.Tasa))
                            tpago.Fisico = tpago.Fisico - tpago.Pase
                        End If
                    Else
                        If result = True Then
                            ' Without a rate, the transferred amount itself is taken off the
                            ' count.
                            tpago.CantidadTipoPago = CInt(tpago.CantidadTipoPago - tpago.Pase)
                            tpago.Fisico = tpago.Fisico - tpago.Pase
                        End If
                    End If

                    _tesoreria.TesoreriaDetalle.Add(tdetalle)
                Next
            Else
                MessageBox.Show("No Existe Información para Pase a Tesoreria.", "Pases a Tesoreria", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
            Return result
        Catch ex As Exception
            Return False
        End Try

    End Function

    Private Function EstatusOrdenesDespacho() As Boolean
        Try
            Dim result As Boolean = True
            ' Pending dispatch notes for the opening only need a confirmation to go on.
            If _ctrlCaja.EstatusOrdenesDespachoCab(_aperturaCaja.NumeroApertura) Then
                If MessageBox.Show("Existen Notas pendientes por facturar. ¿Desea Realizar el Cierre?", "Cierre de Caja", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    result = True
                Else
                    result = False
                End If
            End If

            If result AndAlso _ctrlCaja.EstatusVentasPausadas(_aperturaCaja.NumeroApertura) Then
                ' Pending dispatch notes only ask; paused sales must be cancelled for the close to
                ' go ahead. Once the close was declined for pending notes, nothing is asked or
                ' cancelled here.
                If MessageBox.Show("Existen Ventas Pausadas en el Punto de Venta. ¿Desea Cancelarlas?", "Cierre de Caja", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
                    result = False
                Else
                    _ctrlCaja.CancelarVentasPausadas(_aperturaCaja.NumeroApertura)
                    result = True
                End If
            End If

            Return result
        Catch ex As Exception
            ' Any error from the lookups blocks the close.
            Return False

        End Try
    End Function

    Private Sub ObtenerPases()
        Try
            ' Failures are shown and the previous list stays bound.
            _lstPases = _ctrlTesoreria.ObtenerPases(_aperturaCaja.NumeroApertura)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub CargarPases()
        dgPasesATesoreria.AutoGenerateColumns = False
        ' Cleared first so the grid rebinds to the newly loaded list.
        dgPasesATesoreria.DataSource = Nothing
        dgPasesATesoreria.DataSource = _lstPases
    End Sub

    Private Sub dgMovimientos_KeyPress(sender As Object, e As KeyPressEventArgs) Handles dgMovimientos.KeyPress


    End Sub

End Class
