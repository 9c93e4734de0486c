' Windows form that records a sales return against an invoice from this station's cash register
' and queues the resulting credit note for the fiscal printer. On Shown it checks these conditions
' in order: no cash-count form is open, the station has a register, the register's last opening
' exists and is neither CE nor BL, and the local date matches the server date. Any failed check
' disposes the form. An invoice is picked by number or from a catalog, and its lines that still
' have quantity to return are loaded into _lstFacturaDet and bound to dgDetalle. Quantity edits
' flow through ProcessCmdKey and CellValueChanged into the return totals. Processing validates the
' grid, collects refund payments as negative amounts, fills _facturaCab from the totals, saves
' through CtrlDevolucionVenta and then inserts a print-queue row.
Imports Presentacion.Plantilla
Imports EntidadNegocio.RALBETO
Imports EntidadNegocio.FMS
Imports EntidadNegocio.SDS
Imports EntidadNegocio.MMS
Imports LogicaNegocio.SDS
Imports EntidadNegocio.General.EnumTipos
Imports LogicaNegocio.MMS
Imports EntidadNegocio.General

Public Class frmDevolucionVenta2
#Region "Atributos"
    ''' <summary>
    ''' Replaced every time a grid cell enters edit mode; it becomes Nothing for the combo column.
    ''' ProcessCmdKey reads whichever text editor was shown most recently.
    ''' </summary>
    Private cellTextBox As DataGridViewTextBoxEditingControl
    Private _caja As Caja
    Private _ctrlcaja As CtrlCaja
    Private _aperturacaja As AperturaCaja
    Private _ctrlaperturacaja As CtrlAperturaCaja
    ''' <summary>
    ''' The invoice being returned. Cancel sets it to Nothing, which stops CellValueChanged and
    ''' DevolucionTotal from doing any work.
    ''' </summary>
    Private _facturaCab As FacturaCab
    Private _facturaDet As FacturaDet
    ''' <summary>
    ''' Holds only lines whose Cantidad exceeds CantDevuelta. It is rebuilt from the server on every
    ''' invoice load, mode switch and concept change, so earlier grid edits are replaced each time.
    ''' </summary>
    Private _lstFacturaDet As List(Of FacturaDet)
    Private _ctrlFactura As CtrlFactura
    Private _ctrlDevolucionVenta As CtrlDevolucionVenta
    Private WithEvents _catalago As frmCatalogo
    Private WithEvents _ctrlimpresorafiscal As CtrlImpresoraFiscal
    Private WithEvents _frmmensajeimpresorafiscal As frmMensaje
    Private _ctrlParametro As New LogicaNegocio.RALBETO.ctrlParametro()
    ''' <summary>
    ''' Set in Shown from the NOTACREDITO / POLITICA_REEMBOLSO parameter: a value of 1 gives True
    ''' and any other integer gives False.
    ''' </summary>
    Private _politicaReembolso As Boolean
    Private _ctrlImpresora As LogicaNegocio.SDS.CtrlImpresora = New LogicaNegocio.SDS.CtrlImpresora
    ''' <summary>
    ''' Copied from the payment dialog and written into the credit note header together with _IGTF.
    ''' </summary>
    Private _BaseIGTF As Decimal
    Private _IGTF As Decimal
    ''' <summary>
    ''' Status strip and label supplied by the owner; FormClosing recolors this label when the
    ''' window closes.
    ''' </summary>
    Private _status As StatusStrip
    Private _label As ToolStripLabel
    ''' <summary>
    ''' Raised by dgDetalle_CellValueChanged while cargarTotales runs.
    ''' </summary>
    Private _totalizando As Boolean
#End Region
    Public Event ComenzandoImpresion(ByVal Titulo As String, ByVal Mensaje As String)
    Public Event FinalizandoImpresion()
    ''' <summary>
    ''' Asks for confirmation. No cancels the close; Yes recolors the owner's label LightSteelBlue
    ''' and repaints the strip. An exception here is ignored, so the close still proceeds.
    ''' </summary>
    Private Sub frmDevolucionVenta_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            If MessageBox.Show("¿Está Seguro de Cerrar la Ventana?", "Salir", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
                e.Cancel = True
            Else
                _label.BackColor = Drawing.Color.LightSteelBlue
                _status.Refresh()
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Hands the form's key codes to the menu control, which handles its own shortcuts.
    ''' </summary>
    Private Sub frmDevolucionVenta_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        MenuDevoluciones1.TeclaPresionada(e.KeyCode)
    End Sub
    ''' <summary>
    ''' Looks through Application.OpenForms for a form whose upper-cased Name is FRMCUADRECAJA, so
    ''' the match ignores case.
    ''' </summary>
    Private Function FormularioCuadreCajaEstaCargado() As Boolean
        Dim i As Integer = 0
        For i = 0 To Application.OpenForms.Count - 1 Step 1
            Dim s As String = Application.OpenForms.Item(i).Name
            If UCase(s) = "FRMCUADRECAJA" Then Return True
        Next
        Return False
    End Function
    Private Sub frmDevolucionVenta_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        ' Each guard below shows a warning, disposes the form and returns. The later steps can
        ' therefore rely on _caja and _aperturacaja being loaded from the server.
        If FormularioCuadreCajaEstaCargado() Then
            MessageBox.Show("El Cuadre de Caja esta Activo. La Devolucion No Procede", "Devolución de Venta", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Me.Dispose()
            Return
        End If
        ' The register is looked up by this machine's name, so an unconfigured station cannot open
        ' the form.
        _caja = _ctrlcaja.ObtenerCajaPorEstacion(My.Computer.Name)
        If IsNothing(_caja) Then
            MessageBox.Show("Estación No Configurada para Devolución de Venta.!", "Devolución de Venta", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Me.Dispose()
            Return
        End If
        _aperturacaja = _ctrlaperturacaja.ObtenerUltimaApertura(_caja.NumeroCaja)
        _aperturacaja = _ctrlaperturacaja.ObtenerUltimaApertura(_caja.NumeroCaja)
        If IsNothing(_aperturacaja) Then
            MessageBox.Show("No Existe Apertura de Caja.!", "Devolución de Venta", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Me.Dispose()
            Return
        End If
        ' An opening with status CE gets the same message as a missing opening, while BL is
        ' reported as a blocked register.
        If (_aperturacaja.Status = "CE") Then
            MessageBox.Show("No Existe Apertura de Caja.!", "Devolución de Venta", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Me.Dispose()
            Return
        End If
        If (_aperturacaja.Status = "BL") Then
            MessageBox.Show("Caja Bloqueada.!", "Devolución de Venta", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Me.Dispose()
            Return
        End If
        Dim _fecha As Date = New LogicaNegocio.CMS.CtrlConfiguracion().ObtenerFechaServidor
        ' Both dates are reduced to short-date strings, so only the calendar day is compared:
        ' 08:00 locally against 23:00 on the server on the same day passes.
        If FormatDateTime(Now(), DateFormat.ShortDate) <> FormatDateTime(_fecha, DateFormat.ShortDate) Then
            MessageBox.Show("La Fecha de la Estación es Diferente a la Fecha del Servidor.!" & vbCr & _
                            "Se Recomienda Configurar la Fecha de la Estación." & vbCr & _
                            "Fecha del Servidor:" & _fecha, "Apertura de Caja", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Me.Dispose()
            Return
        End If
        Dim _ctrlimp As New LogicaNegocio.SDS.CtrlImpresora
        Dim _impresora As New Impresora
        Dim _estatusimpresora As String
        _impresora = _ctrlimp.ObtenerImpresoraCaja(_caja)
        _estatusimpresora = _impresora.Estatus
        ' The parameter must exist, because List.Find returns Nothing when no entry has module
        ' NOTACREDITO and code POLITICA_REEMBOLSO.
        _politicaReembolso = IIf(CInt(_ctrlParametro.ObtenerParametros("").Find(Function(x) x.Modulo = "NOTACREDITO" And x.Codigo = "POLITICA_REEMBOLSO").Valor()) = 1, True, False)
    End Sub
    ''' <summary>
    ''' Creates the controllers and empty entities that Shown uses before it replaces _caja and
    ''' _aperturacaja. It also keeps the owner's status strip and label for FormClosing.
    ''' </summary>
    Sub New(ByVal _control As StatusStrip, ByRef _contrllbl As ToolStripLabel)
        InitializeComponent()
        _caja = New Caja
        _ctrlaperturacaja = New CtrlAperturaCaja
        _aperturacaja = New AperturaCaja
        _ctrlcaja = New CtrlCaja
        _facturaCab = New FacturaCab
        _facturaDet = New FacturaDet
        _lstFacturaDet = New List(Of FacturaDet)
        _ctrlFactura = New CtrlFactura
        _ctrlDevolucionVenta = New CtrlDevolucionVenta
        _status = _control
        _label = _contrllbl
    End Sub
    ''' <summary>
    ''' Prepares the grid's combo cells, loads the return concepts into both the header combo and
    ''' grid column 4, and puts focus in the invoice number box.
    ''' </summary>
    Private Sub frmDevolucionVenta_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Presentacion.Plantilla.CeldaComboValor.Aplicar(dgDetalle)
        Control.CheckForIllegalCrossThreadCalls = False
        Me.WindowState = FormWindowState.Normal
        LlenarComboDevolucion()
        LlenarComboGrid()
        txtNroFactura.Focus()
        Me.HelpTopicID() = 9
    End Sub
#Region "Sub's"
    ''' <summary>
    ''' Copies the invoice number, client Rif and Nombre, and invoice date into the header; the
    ''' return date is always today's local date.
    ''' </summary>
    Private Sub LlenarCabecera()
        txtNroFactura.Text = _facturaCab.NumeroFactura
        txtRif.Text = _facturaCab.Cliente.Rif
        txtNombre.Text = _facturaCab.Cliente.Nombre
        txtFechaFact.Text = _facturaCab.FechaFactura
        txtFechaDev.Text = FormatDateTime(Now.Date, DateFormat.ShortDate)
    End Sub
    Private Sub LlenarComboGrid()
        Try
            ' Column 4 is the per-line concept combo. It is bound by Descripcion and Id to the
            ' same concept query as CboConceptoDevolucion.
            Dim combo As DataGridViewComboBoxColumn = dgDetalle.Columns(4)
            combo.DataSource = _ctrlDevolucionVenta.ObtenerConceptos(EnumTipos.TipoLista.Devoluciones, "DEN_", String.Empty)
            combo.DisplayMember = "Descripcion"
            combo.ValueMember = "Id"
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub LlenarComboDevolucion()
        Try
            CboConceptoDevolucion.DataSource = _ctrlDevolucionVenta.ObtenerConceptos(EnumTipos.TipoLista.Devoluciones, "DEN_", String.Empty)
            CboConceptoDevolucion.DisplayMember = "Descripcion"
            CboConceptoDevolucion.ValueMember = "Id"
            ' Selecting index 0 needs a non-empty concept list; with an empty list the combo
            ' throws, and the catch shows that error.
            CboConceptoDevolucion.SelectedIndex = 0
            CboConceptoDevolucion.Refresh()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Uses the designer's columns rather than generated ones. DataSource is cleared before
    ''' rebinding so the grid rereads the list, since List(Of T) raises no change notifications.
    ''' Selecting cell (3,0) needs at least one row, and every caller checks Count first.
    ''' </summary>
    Private Sub LlenarGrid()
        dgDetalle.AutoGenerateColumns = False
        dgDetalle.DataSource = Nothing
        dgDetalle.DataSource = _lstFacturaDet
        dgDetalle.Focus()
        dgDetalle(3, 0).Selected = True
    End Sub
    Private Sub InicializarTotales()
        lblNumArticulos.Text = "0"
        lblGravadoNota.Text = "0.00"
        lblExentoNota.Text = "0.00"
        lblDescuentoNota.Text = "0.00"
        lblImpuestoNota.Text = "0.00"
        lblTotalDev.Text = "0.00"
        lblNumArticulosFactura.Text = "0"
        lblGravadoFactura.Text = "0.00"
        lblExentoFactura.Text = "0.00"
        lblDescuentoFactura.Text = "0.00"
        lblImpuestoFactura.Text = "0.00"
        lblTotalFactura.Text = "0.00"
    End Sub
    ''' <summary>
    ''' Invoice-side totals over the loaded lines only, so lines already fully returned are not
    ''' counted. Taxed and exempt amounts split on Alicuota: lines (PrecioNeto 10, Cantidad 2,
    ''' Alicuota 16) and (PrecioNeto 5, Cantidad 1, Alicuota 0) give 20.00 taxed and 5.00 exempt.
    ''' Discount is Descuento times Cantidad, while Impuesto and MontoTotal are summed as stored per
    ''' line.
    ''' </summary>
    Private Sub cargarTotalesFactura()
        ' Commits a cell still being edited so its value reaches the bound item before summing.
        dgDetalle.EndEdit()
        lblNumArticulosFactura.Text = _lstFacturaDet.Where(Function(p) p.Cantidad > 0).Select(Function(p) p.Cantidad).Sum
        lblGravadoFactura.Text = Format(_lstFacturaDet.Where(Function(p) p.Cantidad > 0 And p.Alicuota > 0).Select(Function(p) p.PrecioNeto * p.Cantidad).Sum, "##,##0.00")
        lblExentoFactura.Text = Format(_lstFacturaDet.Where(Function(p) p.Cantidad > 0 And p.Alicuota = 0).Select(Function(p) p.PrecioNeto * p.Cantidad).Sum, "##,##0.00")
        lblDescuentoFactura.Text = Format(_lstFacturaDet.Where(Function(p) p.Cantidad > 0).Select(Function(p) p.Descuento * p.Cantidad).Sum, "##,##0.00")
        lblImpuestoFactura.Text = Format(_lstFacturaDet.Where(Function(p) p.Cantidad > 0).Select(Function(p) p.Impuesto).Sum, "##,##0.00")
        lblTotalFactura.Text = Format(_lstFacturaDet.Where(Function(p) p.Cantidad > 0).Select(Function(p) (p.MontoTotal)).Sum, "##,##0.00")
    End Sub
    ''' <summary>
    ''' The same sums for the credit note, driven by CantDevolver: returning 1 unit of a line at
    ''' PrecioNeto 10 with Alicuota 16 adds 10.00 taxed. Tax and total use the per-line
    ''' ImpuestoDevolucion and MontoTotalDevolucion. Lines with CantDevolver 0 drop out of every
    ''' sum.
    ''' </summary>
    Private Sub cargarTotales()
        dgDetalle.EndEdit()
        lblNumArticulos.Text = _lstFacturaDet.Where(Function(p) p.CantDevolver > 0).Select(Function(p) p.CantDevolver).Sum
        ' The ##,##0.00 pattern shows 1234.5 as 1,234.50, using the current culture's separators.
        lblGravadoNota.Text = Format(_lstFacturaDet.Where(Function(p) p.CantDevolver > 0 And p.Alicuota > 0).Select(Function(p) p.PrecioNeto * p.CantDevolver).Sum, "##,##0.00")
        lblExentoNota.Text = Format(_lstFacturaDet.Where(Function(p) p.CantDevolver > 0 And p.Alicuota = 0).Select(Function(p) p.PrecioNeto * p.CantDevolver).Sum, "##,##0.00")
        lblDescuentoNota.Text = Format(_lstFacturaDet.Where(Function(p) p.CantDevolver > 0).Select(Function(p) p.Descuento * p.CantDevolver).Sum, "##,##0.00")
        lblImpuestoNota.Text = Format(_lstFacturaDet.Where(Function(p) p.CantDevolver > 0).Select(Function(p) p.ImpuestoDevolucion).Sum, "##,##0.00")
        lblTotalDev.Text = Format(_lstFacturaDet.Where(Function(p) p.CantDevolver > 0).Select(Function(p) (p.MontoTotalDevolucion)).Sum, "##,##0.00")
    End Sub
    ''' <summary>
    ''' Saves the return. It commits the grid edit, checks quantities, requires a positive note
    ''' total and asks for confirmation, then collects refund payments before anything is written.
    ''' </summary>
    Private Sub MenuDevoluciones1_MenuProcesar(ByVal sender As Object, ByVal e As EventArgs) Handles MenuDevoluciones1.MenuProcesar
        Try
            dgDetalle.EndEdit()
            If ValidarGrid() = True Then
                Dim lstFacturaPago As New List(Of FacturaPago)
                Dim lstFacturaPagoDevolucion As New List(Of FacturaPago)
                If CDec(lblTotalDev.Text) > 0 Then
                    Try
                        If MessageBox.Show("¿Está seguro de guardar la información?", "Guardar información", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                            Dim frm As New frmPagoVentaVuelto(lblTotalDev.Text, lblTotalDev.Text * 2, lblTotalDev.Text, True)
                            frm.StartPosition = FormStartPosition.CenterParent
                            frm.ShowDialog()
                            SendKeys.Send("{ENTER}")
                            ' Only an OK result continues. Any other result disposes the dialog
                            ' and returns before the header is touched.
                            If frm.DialogResult = Windows.Forms.DialogResult.OK Then
                                _BaseIGTF = frm.BaseIGTFPantalla
                                _IGTF = frm.IGTFPantalla
                                ' Keeps payments whose Monto is above zero and negates both
                                ' Cantidad and Monto, so a 50.00 cash line reaches Guardar as
                                ' -50.00 paid back.
                                lstFacturaPagoDevolucion = frm.Pagos.Where(Function(f) f.Monto > 0).Select(Function(f) f).ToList ' Llenar con pagos
                                For Each pago As FacturaPago In lstFacturaPagoDevolucion
                                    pago.Cantidad = pago.Cantidad * -1
                                    pago.Monto = pago.Monto * -1
                                    lstFacturaPago.Add(pago)
                                Next
                                frm.Dispose()
                                frm = Nothing
                            Else
                                frm.Dispose()
                                frm = Nothing
                                Return
                            End If
                            ' Header totals come from the displayed labels and from the lines,
                            ' with taxed and exempt amounts split on each line's Gravado value.
                            _facturaCab.MontoTotal = lblTotalDev.Text
                            _facturaCab.MontoGravado = _lstFacturaDet.Where(Function(p) p.CantDevolver > 0 And p.Gravado > 0).Select(Function(p) p.PrecioNeto * p.CantDevolver).Sum
                            _facturaCab.MontoExento = _lstFacturaDet.Where(Function(p) p.CantDevolver > 0 And p.Gravado = 0).Select(Function(p) p.PrecioNeto * p.CantDevolver).Sum
                            _facturaCab.MontoImpuesto = lblImpuestoNota.Text
                            ' Links the credit note to the register opening that is current for
                            ' this station.
                            _facturaCab.IdCajaBitacora = _aperturacaja
                            _facturaCab.Observacion = txtObservacion.Text

                            _facturaCab.OrigenAjuste = 84
                            _facturaCab.BaseIGTF = _BaseIGTF
                            _facturaCab.MontoIGTF = _IGTF

                            _facturaCab.FacturaDet = (From p In _lstFacturaDet Where p.CantDevolver > 0).Select(Function(p) p).ToList
                            _facturaCab.FacturaDet = _lstFacturaDet
                            ' After a successful save, the note id is looked up by invoice id and
                            ' client code and a print-queue row is written. A modal printing
                            ' message is shown, then both panels are cleared.
                            If _ctrlDevolucionVenta.Guardar(_facturaCab, _lstFacturaDet, lstFacturaPago) Then
                                Dim idnotacredito As Integer = 0
                                idnotacredito = _ctrlDevolucionVenta.ObtenerIDNotaCredito(_facturaCab.IdFactura, _facturaCab.Cliente.Codigo)
                                If Me.EnviarAColaImpresion(idnotacredito, _facturaCab.Cliente.Nombre) Then
                                    _ComenzandoImpresion("Imprimiendo Nota de Credito Fiscal", "Nota de Credito Fiscal enviada a la impresora fiscal")
                                End If

                                Me.tblpDevoluciones.LimpiarControles()
                                Me.tblpTotales.LimpiarControles()
                            End If
                            ' Totals are reset once the user has confirmed, whether or not Guardar
                            ' succeeded.
                            InicializarTotales()
                        End If
                        _ctrlimpresorafiscal = Nothing
                        Return
                    Catch ex As Exception
                        MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End Try
                Else
                    MessageBox.Show("Debe Indicar Los Productos a Devolver", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
        Catch ex As Exception


        End Try
    End Sub
    ''' <summary>
    ''' Walks every grid row and fails on the first one whose Cantidad cell exceeds
    ''' colCantidadFactura, warning the user. An error during the comparison is shown and also
    ''' counts as invalid.
    ''' </summary>
    Private Function ValidarGrid() As Boolean
        Try
            For Each fila As DataGridViewRow In dgDetalle.Rows
                If fila.Cells("Cantidad").Value > fila.Cells("colCantidadFactura").Value Then
                    MessageBox.Show("Cantidad a Devolver Excede la Cantidad Disponible", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If
            Next
            Return True
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Clears the header controls and the grid and drops _facturaCab, so no reloading or totalling
    ''' happens until a new invoice is chosen.
    ''' </summary>
    Private Sub MenuDevoluciones1_MenuCancelar(ByVal sender As Object, ByVal e As EventArgs) Handles MenuDevoluciones1.MenuCancelar
        Try
            Me.tblpDevoluciones.LimpiarControles()
            dgDetalle.DataSource = Nothing
            dgDetalle.Refresh()
            _facturaCab = Nothing
            InicializarTotales()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub MenuDevoluciones1_MenuSalir(ByVal sender As Object, ByVal e As EventArgs) Handles MenuDevoluciones1.MenuSalir
        Me.Close()
    End Sub
    ''' <summary>
    ''' Opens the sale-invoice catalog modally. On OK, the first selected invoice becomes
    ''' _facturaCab and its open lines are loaded. If no line has quantity left, the user is told
    ''' the invoice was returned in full and the grid is not rebound.
    ''' </summary>
    Private Sub Catalogo()
        Dim Catalagofactura As New frmCatalagoPlus(EnumCatalago.Catalogo.FacturaVenta, 1, False, Nothing, Nothing, 0, Nothing)

        Catalagofactura.ShowDialog()
        If Catalagofactura.DialogResult = Windows.Forms.DialogResult.OK Then
            Me.tblpDevoluciones.LimpiarControles()
            InicializarTotales()

            _facturaCab = Catalagofactura.FacturaCab(0)
            ' A line qualifies while Cantidad exceeds CantDevuelta: 5 sold with 2 returned keeps
            ' it with 3 left, while 5 sold with 5 returned drops it.
            _lstFacturaDet = _ctrlFactura.ObtenerItemsDet(_facturaCab.IdFactura).Where(Function(d) d.Cantidad > d.CantDevuelta).Select(Function(d) d).ToList
            If _lstFacturaDet.Count > 0 Then
                LlenarCabecera()
                LlenarGrid()
                cargarTotalesFactura()
            Else
                MessageBox.Show("Factura devuelta en su totalidad.", "Dato invalido", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        End If
        Catalagofactura = Nothing
    End Sub
    Private Sub btnCatalogo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCatalogo.Click
        Try
            Catalogo()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub txtNroFactura_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNroFactura.KeyPress
        FormatoNumeroEntero(e)
        ' Enter with a number searches by invoice number; Enter with an empty box opens the
        ' catalog instead.
        If e.KeyChar = ChrW(Keys.Enter) Then
            If txtNroFactura.Text <> "" Then
                Dim ListaFacturaCab As New List(Of FacturaCab)
                ' The search is restricted to _caja.NumeroCaja, so invoices from other registers
                ' are not found here.
                ListaFacturaCab = _ctrlFactura.ObtenerItems(Me.txtNroFactura.Text, _caja.NumeroCaja, EnumBuscarPor.Factura.NumeroFactura)
                If ListaFacturaCab.Count > 0 Then
                    _facturaCab = ListaFacturaCab(0)
                    _lstFacturaDet = _ctrlFactura.ObtenerItemsDet(_facturaCab.IdFactura).Where(Function(d) d.Cantidad > d.CantDevuelta).Select(Function(d) d).ToList
                    If _lstFacturaDet.Count > 0 Then
                        LlenarCabecera()
                        LlenarGrid()
                        ' A freshly loaded invoice starts in partial mode. DevolucionTotal(False)
                        ' reloads the lines with CantDevolver 0 and leaves the quantity column
                        ' editable.
                        RbnDevParcial.Checked = True
                        DevolucionTotal(False)
                        cargarTotalesFactura()
                    Else
                        MessageBox.Show("Factura Fue Devuelta en su Totalidad.!", "Devolución", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Me.txtNroFactura.SelectAll()
                    End If
                Else
                    MessageBox.Show("No Existe Factura Nro. " & Me.txtNroFactura.Text, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Me.tblpDevoluciones.LimpiarControles()
                End If
            Else
                Catalogo()
            End If
        End If
    End Sub
#End Region
#Region "Events"
    ''' <summary>
    ''' Cancelling handles grid data errors here, so the grid's default error dialog does not
    ''' appear.
    ''' </summary>
    Private Sub dgDetalle_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgDetalle.DataError
        e.Cancel = True
    End Sub
    ''' <summary>
    ''' Attaches the digits-only filter when column 3, the return quantity, is edited. The handler
    ''' is removed first so it does not stack, because the grid reuses the same editing control.
    ''' </summary>
    Private Sub dgDetalle_EditingControlShowing(ByVal sender As Object, ByVal e As DataGridViewEditingControlShowingEventArgs) Handles dgDetalle.EditingControlShowing
        cellTextBox = TryCast(e.Control, DataGridViewTextBoxEditingControl)
        Select Case dgDetalle.CurrentCell.ColumnIndex
            Case 3
                RemoveHandler cellTextBox.KeyPress, AddressOf OnlyNumbers_KeyPress
                AddHandler cellTextBox.KeyPress, AddressOf OnlyNumbers_KeyPress
                dgDetalle.Refresh()
        End Select
    End Sub
    ''' <summary>
    ''' Lets through only digits and Backspace, so a typed quantity cannot be negative or
    ''' fractional.
    ''' </summary>
    Private Sub OnlyNumbers_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If Not Char.IsDigit(e.KeyChar) AndAlso e.KeyChar <> Convert.ToChar(Keys.Back) Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Intercepts Enter and Tab outside the invoice number box to drive editing of the return
    ''' quantity cell (column 3) and the concept cell (column 4).
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As Keys) As Boolean
        If (keyData = Keys.Enter Or keyData = Keys.Tab) And Not txtNroFactura.Focused Then
            If dgDetalle.SelectedCells.Count > 0 Then
                If Not cellTextBox Is Nothing Then
                    If cellTextBox.Text = "" Then
                        ' An empty quantity is filled with the remaining amount, Cells(1) minus
                        ' Cells(2): for example, 5 and 2 give 3.
                        cellTextBox.Text = dgDetalle.CurrentRow.Cells(1).Value - dgDetalle.CurrentRow.Cells(2).Value
                        Return MyBase.ProcessCmdKey(msg, keyData)
                    End If
                    If dgDetalle.CurrentRow.Cells(3).Selected Then
                        'Capturo el evento de que presionó enter
                        msg = Nothing
                        ' If the quantity is within the remaining amount, column 11 becomes
                        ' (Cells(8)+Cells(10)) times the quantity, e.g. (10.00+1.60)*2 = 23.20.
                        ' Totals are then refreshed, and a positive quantity moves the selection
                        ' to the concept cell.
                        If Val(cellTextBox.Text) <= (dgDetalle.CurrentRow.Cells(1).Value - dgDetalle.CurrentRow.Cells(2).Value) Then
                            dgDetalle.CurrentRow.Cells(11).Value = (dgDetalle.CurrentRow.Cells(8).Value + dgDetalle.CurrentRow.Cells(10).Value) * CInt(cellTextBox.Text)
                            cargarTotales()
                            If Val(cellTextBox.Text) > 0 Then dgDetalle.CurrentRow.Cells(4).Selected = True
                        Else
                            MessageBox.Show("Cantidad a Devolver Excede la Cantidad Disponible", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            cellTextBox.Focus()
                            cellTextBox.Text = dgDetalle.CurrentRow.Cells(1).Value - dgDetalle.CurrentRow.Cells(2).Value
                            cellTextBox.SelectAll()
                            Return True
                        End If
                    Else
                        ' From the concept cell, Enter or Tab selects the quantity cell of the
                        ' next row; on the last row, no new cell is selected.
                        If dgDetalle.CurrentRow.Cells(4).Selected And dgDetalle.CurrentRow.Index + 1 < dgDetalle.RowCount Then
                            dgDetalle(3, dgDetalle.CurrentRow.Index + 1).Selected = True
                        End If
                    End If
                End If
            End If
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
    ''' <summary>
    ''' Shows a non-modal printing message owned by this form. FinOperacion or ErrorImpresora later
    ''' disposes it and clears the field.
    ''' </summary>
    Private Sub _ctrlimpresorafiscal_ComenzandoOperacion(ByVal Titulo As String, ByVal Mensaje As String) Handles _ctrlimpresorafiscal.ComenzandoOperacion
        _frmmensajeimpresorafiscal = New frmMensaje(Titulo, Mensaje, frmMensaje.TipoMensaje.Imprimiendo, True)
        _frmmensajeimpresorafiscal.Show(Me)
        _frmmensajeimpresorafiscal.BringToFront()
    End Sub
    Private Sub _ctrlimpresorafiscal_ErrorImpresora(ByVal Mensaje As Object) Handles _ctrlimpresorafiscal.ErrorImpresora
        MessageBox.Show(Mensaje, "Error en Impresora", MessageBoxButtons.OK, MessageBoxIcon.Error)
        _frmmensajeimpresorafiscal.Dispose()
        _frmmensajeimpresorafiscal = Nothing
    End Sub
    Private Sub _ctrlimpresorafiscal_FinOperacion() Handles _ctrlimpresorafiscal.FinOperacion
        _frmmensajeimpresorafiscal.Dispose()
        _frmmensajeimpresorafiscal = Nothing
    End Sub
    ''' <summary>
    ''' Switches between total and partial return. Total mode makes the quantity column read-only,
    ''' shows the concept combo, and sets each line's CantDevolver to its remaining amount with the
    ''' combo's concept. Partial mode makes the column editable, hides the combo, and sets each
    ''' CantDevolver to 0. Lines are reloaded from the server first, so any typed quantities are
    ''' discarded.
    ''' </summary>
    Private Sub DevolucionTotal(ByVal _devTotal As Boolean)
        ActivarYDesactivarCeldas(_devTotal)
        CboConceptoDevolucion.SelectedIndex = 0
        CboConceptoDevolucion.Refresh()
        Label3.Visible = _devTotal
        CboConceptoDevolucion.Visible = _devTotal
        If Not IsNothing(_facturaCab) Then
            _lstFacturaDet = _ctrlFactura.ObtenerItemsDet(_facturaCab.IdFactura).Where(Function(d) d.Cantidad > d.CantDevuelta).Select(Function(d) d).ToList
            If _lstFacturaDet.Count > 0 Then
                For Each _item In _lstFacturaDet
                    ' With Cantidad 5 and CantDevuelta 2, the line gets 3 in total mode and 0 in
                    ' partial mode.
                    _item.CantDevolver = IIf(_devTotal, _item.Cantidad - _item.CantDevuelta, 0)
                    'si devolucion es total envia el concepto seleccionado en el combo
                    If _devTotal = True Then _item.Concepto = CboConceptoDevolucion.SelectedItem
                Next
                LlenarGrid()
                cargarTotales()
            End If
        End If
    End Sub
    Private Sub RbnDevParcial_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RbnDevParcial.Click
        DevolucionTotal(False)
    End Sub
    Private Sub RbnDevTotal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RbnDevTotal.Click
        DevolucionTotal(True)
    End Sub
    ''' <summary>
    ''' Acts only while the combo is visible, which is total mode. It reloads the open lines, sets
    ''' each to its full remaining quantity and stamps the newly chosen concept on all of them.
    ''' </summary>
    Private Sub CboConceptoDevolucion_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboConceptoDevolucion.SelectedValueChanged
        If CboConceptoDevolucion.Visible = True Then
            If Not IsNothing(_facturaCab) Then
                _lstFacturaDet = _ctrlFactura.ObtenerItemsDet(_facturaCab.IdFactura).Where(Function(d) d.Cantidad > d.CantDevuelta).Select(Function(d) d).ToList
                If _lstFacturaDet.Count > 0 Then
                    For Each _item In _lstFacturaDet
                        _item.CantDevolver = _item.Cantidad - _item.CantDevuelta
                        _item.Concepto = CboConceptoDevolucion.SelectedItem
                    Next
                    LlenarGrid()
                End If
            End If
        End If
    End Sub
    Private Sub dgDetalle_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgDetalle.CellValueChanged
        dgDetalle.Refresh()
        ' The EndEdit in cargarTotales commits the same cell again; that change is not totalled twice.
        If Not IsNothing(_facturaCab) AndAlso Not _totalizando Then
            If dgDetalle.Rows.Count > 0 Then
                _totalizando = True
                cargarTotales()
                _totalizando = False
            End If
        End If
    End Sub
#End Region
#Region "Functions"
    ''' <summary>
    ''' The column named Cantidad becomes read-only when _desactivar is True, which happens in
    ''' total-return mode.
    ''' </summary>
    Private Sub ActivarYDesactivarCeldas(ByVal _desactivar As Boolean)
        dgDetalle.Columns("Cantidad").ReadOnly = _desactivar
        dgDetalle.Refresh()
    End Sub
    ''' <summary>
    ''' Shows the printing message modally, so execution waits here until that window closes, then
    ''' disposes it.
    ''' </summary>
    Private Sub _ComenzandoImpresion(ByVal Titulo As String, ByVal Mensaje As String)
        _frmmensajeimpresorafiscal = New frmMensaje(Titulo, Mensaje, frmMensaje.TipoMensaje.Imprimiendo, True)
        _frmmensajeimpresorafiscal.ShowDialog(Me)
        _frmmensajeimpresorafiscal.Dispose()
        _frmmensajeimpresorafiscal = Nothing
    End Sub
    ''' <summary>
    ''' The error is shown and False is returned when the job cannot be queued.
    ''' </summary>
    Public Function EnviarAColaImpresion(ByVal _idNotaCredito As Integer, ByVal _cliente As String)
        Try
            'Se inserta en tabla cola de impresion para la impresora fiscal de la nota de credito
            Dim colaImpresora As New ColaImpresion
            ' The queue row carries the register number, the note type, the client name, the
            ' credit note id as text and the current opening number. Printing itself is not
            ' started here.
            colaImpresora.Caja = _caja.NumeroCaja.ToString
            colaImpresora.Tipo = EnumTipoColaImpresion.ImpresionNotaCreditoFiscal
            colaImpresora.Cliente = _cliente
            colaImpresora.Numero = _idNotaCredito.ToString
            colaImpresora.NumeroAperturaCaja = _aperturacaja.NumeroApertura
            _ctrlImpresora.GuardarDocumentoColaImpresion(colaImpresora)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
        ' Reached only when GuardarDocumentoColaImpresion returned without throwing.
        Return True
    End Function
#End Region

    Public Delegate Sub actualizarestadobotonpantalla(ByVal _color As Color, ByVal _mensaje As String)
    Public Delegate Sub cerrarpantallaEspera()
    Public Delegate Sub lanzarpantallaEspera()
    Public Delegate Sub pantallaResumen(ByVal _numeroFactura As Integer)

End Class
