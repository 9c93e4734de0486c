' Lets the cashier of an open register pick a sale invoice, mark how many of each remaining line
' to return, and post the return as a credit note. The Shown handler first checks the station's
' register, an opening dated today by the current user, the clocks and the fiscal printer, and
' disposes the form on the first failure. An invoice is loaded by number or from the catalogue
' into _facturaCab and _lstFacturaDet, the list the grid is bound to. Grid edits and the
' total/partial radio buttons change CantDevolver on its items, and cargarTotales sums them into
' the labels. Procesar reads those labels, collects negated refund payments, prints the note when
' a fiscal printer is enabled and saves it through CtrlDevolucionVenta.
Imports EntidadNegocio.SDS
Imports LogicaNegocio.SDS
Imports EntidadNegocio.General
Imports Presentacion.Plantilla
Public Class frmDevolucionVenta
    ''' <summary>
    ''' Holds the text editor of the quantity cell the grid last showed; ProcessCmdKey reads and
    ''' rewrites its text, and it stays Nothing until a cell editor has been shown.
    ''' </summary>
    Private cellTextBox As DataGridViewTextBoxEditingControl
    ''' <summary>
    ''' Cash register resolved from the machine name in Shown; its number, printer type and serial
    ''' drive invoice lookup and fiscal printing.
    ''' </summary>
    Private _caja As Caja
    Private _ctrlcaja As CtrlCaja
    ''' <summary>
    ''' Latest opening of that register; Shown requires it to exist, not be CE or BL, be dated today
    ''' and belong to the logged-in user, and Procesar links the note to it.
    ''' </summary>
    Private _aperturacaja As AperturaCaja
    Private _ctrlaperturacaja As CtrlAperturaCaja
    ''' <summary>
    ''' Invoice header currently loaded; it is replaced on each lookup and filled with the note
    ''' totals before saving.
    ''' </summary>
    Private _facturaCab As FacturaCab
    Private _facturaDet As FacturaDet
    ''' <summary>
    ''' Lines of the loaded invoice that still have quantity left to return (Cantidad greater than
    ''' CantDevuelta); the grid is bound to this list, so grid edits land in its items.
    ''' </summary>
    Private _lstFacturaDet As List(Of FacturaDet)
    Private _ctrlFactura As CtrlFactura
    Private _ctrlDevolucionVenta As CtrlDevolucionVenta
    Private WithEvents _catalago As frmCatalogo
    ''' <summary>
    ''' Declared WithEvents so the printer's start, error and end events open and close the wait
    ''' dialog below; Procesar clears it at the end and creates it again when it is needed.
    ''' </summary>
    Private WithEvents _ctrlimpresorafiscal As CtrlImpresoraFiscal
    ''' <summary>
    ''' Wait dialog created when the printer starts an operation and disposed on its end or error
    ''' event.
    ''' </summary>
    Private WithEvents _frmmensajeimpresorafiscal As frmMensaje
    Private _ctrlParametro As LogicaNegocio.RALBETO.ctrlParametro = New LogicaNegocio.RALBETO.ctrlParametro
    Private _politicaReembolso As Boolean
    ''' <summary>
    ''' Re-entry guard that is true while CellValueChanged is recomputing totals.
    ''' </summary>
    Private _totalizando As Boolean

    ''' <summary>
    ''' Asks for confirmation; answering No cancels the close, including the one started by Salir.
    ''' </summary>
    Private Sub frmDevolucionVenta_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If MessageBox.Show("¿Está Seguro de Cerrar la Ventana?", "Salir", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
            e.Cancel = True
        End If
    End Sub
    Private Sub frmDevolucionVenta_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        MenuDevoluciones1.TeclaPresionada(e.KeyCode)
    End Sub
    ''' <summary>
    ''' Runs gatekeeping checks in order; the first failure shows a message, disposes the form and
    ''' returns, so later checks and the refund parameter are reached only when every earlier check
    ''' passes.
    ''' </summary>
    Private Sub frmDevolucionVenta_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown

        ' The register is found by this computer's name; no match means the station cannot make
        ' returns.
        _caja = _ctrlcaja.ObtenerCajaPorEstacion(My.Computer.Name)
        If (IsNothing(_caja)) Then
            MessageBox.Show("Estación No Configurada para Devolución de Venta.!", "Devolución de Venta", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Me.Dispose()
            Return
        End If

        _aperturacaja = _ctrlaperturacaja.ObtenerUltimaApertura(_caja.NumeroCaja)
        _aperturacaja = _ctrlaperturacaja.ObtenerUltimaApertura(_caja.NumeroCaja)
        If IsNothing(_aperturacaja) Then
            MessageBox.Show("No Existe Apertura de Caja.!", "Devolución de Venta", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Me.Dispose()
            Return
        End If
        ' A closed opening (CE) is reported with the same message as no opening at all.
        If _aperturacaja.Status = "CE" Then
            MessageBox.Show("No Existe Apertura de Caja.!", "Devolución de Venta", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Me.Dispose()
            Return
        End If
        If _aperturacaja.Status = "BL" Then
            MessageBox.Show("Caja Bloqueada.!", "Devolución de Venta", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Me.Dispose()
            Return
        End If
        ' Compares only the calendar day of the opening with the local clock; formatting both as
        ' yyyyMMdd ignores the time of day.
        If Not (Format(_aperturacaja.FechaApertura, "yyyyMMdd") = Format(Date.Now, "yyyyMMdd")) Then
            MessageBox.Show("Fecha Apertura de Caja no Corresponde con la Fecha del Sistema.!", "Devolución de Venta", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Me.Dispose()
            Return
        End If
        ' Only the cashier who opened the register may make returns on it.
        If _aperturacaja.UsuarioCajero.Codigo <> EntidadNegocio.CMS.Configuracion.Usuario.Codigo Then
            MessageBox.Show("Usuario no Valido para Devoluciones de Venta.!", "Devolución de Venta", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Me.Dispose()
            Return
        End If
        'Valida la Fecha para la apertura
        Dim FechaServidor As Date = New LogicaNegocio.CMS.CtrlConfiguracion().ObtenerFechaServidor()
        ' Second clock check: the station's short date must match the date the server reports.
        If FormatDateTime(Date.Now, DateFormat.ShortDate) <> FormatDateTime(FechaServidor, DateFormat.ShortDate) Then
            MessageBox.Show("La Fecha de la Estación es Diferente a la Fecha del Servidor.!" + vbCr + "Se Recomienda Configurar la Fecha de la Estación." + vbCr + "Fecha del Servidor:" & FechaServidor, "Apertura de Caja", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Me.Dispose()
            Return
        End If
        Dim _ctrlImpresora As New LogicaNegocio.SDS.CtrlImpresora
        Dim _impresora As New EntidadNegocio.SDS.Impresora
        _impresora = _ctrlImpresora.ObtenerImpresoraCaja(_caja)
        ' The printer checks run only when the register's printer is enabled; otherwise the form
        ' opens without a fiscal printer and Procesar falls back to a generated note number.
        If _impresora.Estatus Then
            _ctrlimpresorafiscal = New CtrlImpresoraFiscal(_caja.TipoImpresoraFiscal, _impresora.Puerto)
            If Not _ctrlimpresorafiscal.ImpresoraEstaPrendida(_caja.TipoImpresoraFiscal) Then
                MessageBox.Show("La impresora fiscal no esta encendida." + vbCr + "Enciendala e intente de nuevo", "Devolucion en Venta", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Me.Dispose()
                Return
            End If
            ' The serial read from the device must equal the serial stored on the register.
            If _ctrlimpresorafiscal.ObtenerSerial(_caja.TipoImpresoraFiscal) <> _caja.Serie Then
                MessageBox.Show("Serie de Impresora Fiscal no Corresponde a la Configurada en Caja.!", "Devolucion en Venta", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Me.Dispose()
                Return
            End If
        End If
        ' Sets the refund flag to True only when the NOTACREDITO / POLITICA_REEMBOLSO parameter's
        ' value converts to 1.
        _politicaReembolso = IIf(CInt(_ctrlParametro.ObtenerParametros("").Find(Function(x) x.Modulo = "NOTACREDITO" And x.Codigo = "POLITICA_REEMBOLSO").Valor) = 1, True, False)

    End Sub
    ''' <summary>
    ''' Builds the controllers and empty entities before any handler runs; Shown later replaces
    ''' _caja and _aperturacaja with the real register and opening.
    ''' </summary>
    Sub New()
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
    End Sub

    Private Sub frmDevolucionVenta_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ' Applies the shared combo-cell template to the grid before any data is bound.
        Presentacion.Plantilla.CeldaComboValor.Aplicar(dgDetalle)
        MyBase.WindowState = FormWindowState.Normal
        ' Fills the whole-return concept combo once; LlenarComboGrid fills the grid's own concept
        ' column each time the grid is rebound.
        LlenarComboDevolucion()
        txtNroFactura.Focus()
        HelpTopicID = 9
    End Sub
    ''' <summary>
    ''' Copies the loaded invoice's header fields into the form; the return date is always today's
    ''' short date.
    ''' </summary>
    Private Sub LlenarCabecera()
        txtNroFactura.Text = _facturaCab.NumeroFactura
        txtRif.Text = _facturaCab.Cliente.Rif
        txtNombre.Text = _facturaCab.Cliente.Nombre
        txtFechaFact.Text = _facturaCab.FechaFactura
        txtFechaDev.Text = FormatDateTime(Now.Date, DateFormat.ShortDate)
    End Sub
    ''' <summary>
    ''' Binds grid column 4 to the return concepts with prefix DEN_, showing Descripcion and storing
    ''' Id; any error is shown in a message box rather than thrown.
    ''' </summary>
    Private Sub LlenarComboGrid()
        Try
            Dim _cboConcepto As DataGridViewComboBoxColumn = dgDetalle.Columns(4)
            _cboConcepto.DataSource = _ctrlDevolucionVenta.ObtenerConceptos(EnumTipos.TipoLista.ConceptoDevolucion, "DEN_", String.Empty)
            _cboConcepto.DisplayMember = "Descripcion"
            _cboConcepto.ValueMember = "Id"
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Loads the same concept list into the top combo and selects its first item; DevolucionTotal
    ''' and the concept handler copy the selected item into each line's Concepto.
    ''' </summary>
    Private Sub LlenarComboDevolucion()
        Try
            CboConceptoDevolucion.DataSource = _ctrlDevolucionVenta.ObtenerConceptos(EnumTipos.TipoLista.ConceptoDevolucion, "DEN_", String.Empty)
            CboConceptoDevolucion.DisplayMember = "Descripcion"
            CboConceptoDevolucion.ValueMember = "Id"
            CboConceptoDevolucion.SelectedIndex = 0
            CboConceptoDevolucion.Refresh()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Rebinds the grid to the current list: clearing DataSource first makes the grid re-read the
    ''' list even when the same instance is assigned again. Selecting cell (3, 0) puts the cursor on
    ''' the first quantity to return, so the list needs at least one row.
    ''' </summary>
    Private Sub LlenarGrid()
        LlenarComboGrid()
        dgDetalle.AutoGenerateColumns = False
        dgDetalle.DataSource = Nothing
        dgDetalle.DataSource = _lstFacturaDet
        dgDetalle.Focus()
        dgDetalle.Item(3, 0).Selected = True

    End Sub
    ''' <summary>
    ''' Resets both total panels, the note's and the invoice's, to zero.
    ''' </summary>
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
    ''' Invoice-side totals over lines with Cantidad above zero: gravado sums PrecioNeto times
    ''' Cantidad where Alicuota is above zero, and exento does the same where Alicuota is zero.
    ''' Discount is Descuento times Cantidad, while tax and total add the stored Impuesto and
    ''' MontoTotal as they are. Example: 3 taxed units at 10.00 and 2 exempt units at 5.00 give
    ''' gravado 30.00 and exento 10.00.
    ''' </summary>
    Private Sub cargarTotalesFactura()
        ' Commits any pending cell edit so the bound list holds the latest values before summing.
        dgDetalle.EndEdit()
        lblNumArticulosFactura.Text = (From p In _lstFacturaDet _
                               Where p.Cantidad > 0 _
                               Select p.Cantidad).Sum
        lblGravadoFactura.Text = Format((From p In _lstFacturaDet _
                               Where p.Cantidad > 0 And p.Alicuota > 0 _
                               Select p.PrecioNeto * p.Cantidad).Sum, "##,##0.00")
        lblExentoFactura.Text = Format((From p In _lstFacturaDet _
                               Where p.Cantidad > 0 And p.Alicuota = 0 _
                               Select p.PrecioNeto * p.Cantidad).Sum, "##,##0.00")

        lblDescuentoFactura.Text = Format((From p In _lstFacturaDet _
                               Where p.Cantidad > 0 _
                               Select p.Descuento * p.Cantidad).Sum, "##,##0.00")

        lblImpuestoFactura.Text = Format((From p In _lstFacturaDet _
                                    Where p.Cantidad > 0 _
                                    Select p.Impuesto).Sum, "##,##0.00")

        lblTotalFactura.Text = Format((From p In _lstFacturaDet _
                             Where p.Cantidad > 0 _
                             Select p.MontoTotal).Sum, "##,##0.00")
    End Sub
    ''' <summary>
    ''' Note-side totals with the same shape as cargarTotalesFactura, but driven by CantDevolver and
    ''' using ImpuestoDevolucion and MontoTotalDevolucion, so lines with nothing to return add zero.
    ''' Example: returning 2 units of a taxed line at 10.00 adds 20.00 to gravado.
    ''' </summary>
    Private Sub cargarTotales()

        dgDetalle.EndEdit()
        lblNumArticulos.Text = (From p In _lstFacturaDet _
                              Where p.CantDevolver > 0 _
                              Select p.CantDevolver).Sum
        lblGravadoNota.Text = Format((From p In _lstFacturaDet _
                               Where p.CantDevolver > 0 And p.Alicuota > 0 _
                               Select p.PrecioNeto * p.CantDevolver).Sum, "##,##0.00")
        lblExentoNota.Text = Format((From p In _lstFacturaDet _
                               Where p.CantDevolver > 0 And p.Alicuota = 0 _
                               Select p.PrecioNeto * p.CantDevolver).Sum, "##,##0.00")

        lblDescuentoNota.Text = Format((From p In _lstFacturaDet _
                              Where p.CantDevolver > 0 _
                              Select p.Descuento * p.CantDevolver).Sum, "##,##0.00")

        lblImpuestoNota.Text = Format((From p In _lstFacturaDet _
                                      Where p.CantDevolver > 0 _
                                      Select p.ImpuestoDevolucion).Sum, "##,##0.00")

        lblTotalDev.Text = Format((From p In _lstFacturaDet _
                               Where p.CantDevolver > 0 _
                               Select p.MontoTotalDevolucion).Sum, "##,##0.00")
    End Sub
    ''' <summary>
    ''' Turns the selected lines into a credit note: the note total opens a refund payment dialog,
    ''' the returned payments are negated, and the header is filled from the lines. The note is then
    ''' printed on the fiscal printer when one is enabled and saved with the payments; any exception
    ''' is shown in a message box.
    ''' </summary>
    Private Sub MenuDevoluciones1_MenuProcesar(sender As Object, e As EventArgs) Handles MenuDevoluciones1.MenuProcesar

        dgDetalle.EndEdit()

        Dim _pagos, _listaPagos As New List(Of FacturaPago)
        ' The note total is read back from the label that cargarTotales formats, so it reflects
        ' the last recomputation; zero means no quantity was entered.
        If CDec(lblTotalDev.Text) > 0 Then
            Try
                If MessageBox.Show("¿Está seguro de guardar la información?", "Guardar información", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    Dim frm As New frmPagoVentaVuelto(CDbl(lblTotalDev.Text), CDbl(lblTotalDev.Text) * 2, CDbl(lblTotalDev.Text), True)
                    frm.StartPosition = FormStartPosition.CenterParent
                    frm.ShowDialog()
                    SendKeys.Send(Keys.Enter)
                    If frm.DialogResult = Windows.Forms.DialogResult.OK Then

                        ' Payments with a zero amount are dropped, and the kept ones are negated
                        ' in place, so _listaPagos, which goes to the printer, and _pagos, which
                        ' is saved, hold the same negative objects.
                        _listaPagos = (From f In frm.Pagos _
                                                    Where f.Monto > 0 _
                                                    Select f).ToList()
                        For Each _pago As FacturaPago In _listaPagos
                            _pago.Cantidad = _pago.Cantidad * -1
                            _pago.Monto = _pago.Monto * -1
                            _pagos.Add(_pago)
                        Next
                        frm = Nothing
                    Else
                        frm = Nothing
                        Return
                    End If
                    ' Total and tax come from the labels, while gravado and exento are recomputed
                    ' here from each line's Gravado field rather than from Alicuota as the labels
                    ' are.
                    _facturaCab.MontoTotal = CDec(lblTotalDev.Text)
                    _facturaCab.MontoGravado = (From p In _lstFacturaDet _
                                               Where p.CantDevolver > 0 And p.Gravado > 0 _
                                 Select p.PrecioNeto * p.CantDevolver).Sum
                    _facturaCab.MontoExento = (From p In _lstFacturaDet _
                                              Where p.CantDevolver > 0 And p.Gravado = 0 _
                                Select p.PrecioNeto * p.CantDevolver).Sum
                    _facturaCab.MontoImpuesto = CDec(lblImpuestoNota.Text)
                    _facturaCab.IdCajaBitacora = _aperturacaja
                    _facturaCab.Observacion = txtObservacion.Text
                    _facturaCab.OrigenAjuste = EnumOrigenUbicacion.DevolucionVenta

                    ' Only lines with something to return go on the header that is sent to the
                    ' printer.
                    Dim lista As IEnumerable(Of FacturaDet) = (From p In _lstFacturaDet _
                                                              Where p.CantDevolver > 0 _
                                                              Select p)

                    _facturaCab.FacturaDet = lista.ToList()
                    ' Sw starts True, so without an enabled printer the flow goes straight to
                    ' numbering and saving.
                    Dim Sw As Boolean = True
                    Dim _ctrlImpresora As New LogicaNegocio.SDS.CtrlImpresora
                    Dim _impresora As New EntidadNegocio.SDS.Impresora

                    ' Reads the printer configuration again; the controller is created here if
                    ' Shown did not create it or a previous Procesar cleared it.
                    _impresora = _ctrlImpresora.ObtenerImpresoraCaja(_caja)
                    If _ctrlimpresorafiscal Is Nothing Then
                        _ctrlimpresorafiscal = New CtrlImpresoraFiscal(_caja.TipoImpresoraFiscal, _impresora.Puerto)
                    End If
                    Dim _impresoraEstatus As Boolean = False
                    _impresoraEstatus = _impresora.Estatus
                    If _impresoraEstatus Then
                        Sw = _ctrlimpresorafiscal.ImpresoraEstaPrendida(_caja.TipoImpresoraFiscal)
                    End If
                    If Sw Then
                        If _impresoraEstatus Then
                            ' With a fiscal printer, the note number is the device's last
                            ' credit-note number plus one, read before printing; for example 41
                            ' becomes 42.
                            _facturaCab.NumeroNota = _ctrlimpresorafiscal.ObtenerUltimaNotaCredito(_caja.TipoImpresoraFiscal) + 1
                            SendKeys.Send(Keys.Enter)
                            Sw = _ctrlimpresorafiscal.ImprimirNotaCreditoFiscal(_caja.TipoImpresoraFiscal, _facturaCab, _listaPagos, False)
                        Else
                            ' Without a printer, the number is the sum of the current day, month,
                            ' year, hour, minute and second.
                            _facturaCab.NumeroNota = Date.Now.Day + Date.Now.Month + Date.Now.Year + Date.Now.Hour + Date.Now.Minute + Date.Now.Second
                            Sw = True
                        End If
                        ' Saving happens only when printing succeeded or no printer is used, so a
                        ' failed print leaves nothing saved.
                        If Sw Then
                            ' Before saving, the header's detail is set back to the full loaded
                            ' list, so Guardar receives every line, including those with nothing
                            ' to return.
                            _facturaCab.FacturaDet = _lstFacturaDet
                            ' Only a successful save clears the entry and totals panels; after a
                            ' failed save the entered data stays on the form.
                            If _ctrlDevolucionVenta.Guardar(_facturaCab, _lstFacturaDet, _pagos) Then
                                MessageBox.Show("Información guardada con exito con el numero de nota: " & _facturaCab.NumeroNota.ToString, "Guardar información", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                LimpiarControles(tblpDevoluciones)
                                LimpiarControles(tblpTotales)
                            End If
                        End If
                    End If
                    ' Runs after every confirmed attempt, even a failed print or save, so the note
                    ' total labels read zero afterwards.
                    InicializarTotales()
                End If
                ' The printer controller is dropped after each Procesar, so the next one builds a
                ' new controller from the register configuration.
                _ctrlimpresorafiscal = Nothing
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        Else
            MessageBox.Show("Debe Indicar Los Productos a Devolver", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ''' <summary>
    ''' Clears the entry panel and the totals but leaves _facturaCab and _lstFacturaDet as they
    ''' were.
    ''' </summary>
    Private Sub MenuDevoluciones1_MenuCancelar(sender As Object, e As EventArgs) Handles MenuDevoluciones1.MenuCancelar
        LimpiarControles(tblpDevoluciones)
        InicializarTotales()
    End Sub

    Private Sub MenuDevoluciones1_MenuSalir(sender As Object, e As EventArgs) Handles MenuDevoluciones1.MenuSalir
        Me.Close()
    End Sub
    ''' <summary>
    ''' Opens the invoice catalogue; on OK it clears the form, takes the first selected header and
    ''' loads only the lines that still have quantity left, or shows a message when none remain.
    ''' </summary>
    Private Sub Catalogo()
        Dim _catalogoPlus As New frmCatalagoPlus(EnumCatalago.Catalogo.Factuas, 1, False, Nothing, Nothing, 0, Nothing)
        _catalogoPlus.ShowDialog()
        If _catalogoPlus.DialogResult = Windows.Forms.DialogResult.OK Then
            LimpiarControles(tblpDevoluciones)
            InicializarTotales()
            _facturaCab = _catalogoPlus.FacturaCab(0)
            _lstFacturaDet = (From d In _ctrlFactura.ObtenerItemsDet(_facturaCab.IdFactura) _
                             Where d.Cantidad > d.CantDevuelta _
                             Select d).ToList

            If _lstFacturaDet.Count > 0 Then
                LlenarCabecera()
                LlenarGrid()
                cargarTotalesFactura()
            Else
                MessageBox.Show("Factura devuelta en su totalidad.", "Dato invalido", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        End If
        _catalogoPlus = Nothing
    End Sub
    Private Sub btnCatalogo_Click(sender As Object, e As EventArgs) Handles btnCatalogo.Click
        Try

            Catalogo()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
    ''' <summary>
    ''' Pressing Enter in the invoice number box looks the number up, and an empty box opens the
    ''' catalogue instead; FormatoNumeroEntero handles the key first.
    ''' </summary>
    Private Sub txtNroFactura_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtNroFactura.KeyPress
        FormatoNumeroEntero(e)
        If e.KeyChar = ChrW(Keys.Enter) Then
            If txtNroFactura.Text <> "" Then
                Dim _lstFacturaCab As New List(Of FacturaCab)
                ' The register number is passed along with the invoice number, and the first match
                ' becomes the loaded invoice.
                _lstFacturaCab = _ctrlFactura.ObtenerItems(txtNroFactura.Text, _caja.NumeroCaja, EnumBuscarPor.Factura.NumeroFactura)
                If _lstFacturaCab.Count > 0 Then
                    _facturaCab = _lstFacturaCab(0)
                    _lstFacturaDet = (From d In _ctrlFactura.ObtenerItemsDet(_facturaCab.IdFactura) _
                                     Where d.Cantidad > d.CantDevuelta _
                                     Select d).ToList
                    If _lstFacturaDet.Count > 0 Then
                        LlenarCabecera()
                        LlenarGrid()
                        ' Every lookup starts in partial mode, which reloads the lines with zero
                        ' to return and unlocks the quantity column.
                        RbnDevParcial.Checked = True
                        DevolucionTotal(False)
                        cargarTotalesFactura()
                    Else
                        MessageBox.Show("Factura Fue Devuelta en su Totalidad.!", "Devolución", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        txtNroFactura.SelectAll()
                    End If
                Else
                    MessageBox.Show("No Existe Factura Nro. " & txtNroFactura.Text, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    LimpiarControles(tblpDevoluciones)
                End If

            Else
                Catalogo()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Invalid values typed into bound cells are cancelled silently instead of raising the grid's
    ''' default error dialog.
    ''' </summary>
    Private Sub dgDetalle_DataError(sender As Object, e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgDetalle.DataError
        e.Cancel = True
    End Sub
    ''' <summary>
    ''' Each time a column 3 cell opens its text editor, a digits-only key filter is attached, and
    ''' the editor is kept for ProcessCmdKey.
    ''' </summary>
    Private Sub dgDetalle_EditingControlShowing(sender As Object, e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgDetalle.EditingControlShowing
        'referencia a la celda 
        cellTextBox = TryCast(e.Control, DataGridViewTextBoxEditingControl)
        Dim index As Integer = dgDetalle.CurrentCell.ColumnIndex

        Select Case index
            Case 3
                ' This runs again whenever the editor is shown, adding another handler each time;
                ' every handler applies the same filter, so the result does not change.
                AddHandler cellTextBox.KeyPress, New KeyPressEventHandler(AddressOf OnlyNumbers_KeyPress)
                dgDetalle.Refresh()
        End Select
    End Sub
    ''' <summary>
    ''' Only digits and Backspace get through, so a quantity is a whole number that is zero or more.
    ''' </summary>
    Private Sub OnlyNumbers_KeyPress(sender As Object, e As KeyPressEventArgs)
        If Not Char.IsDigit(e.KeyChar) AndAlso
           Not e.KeyChar = Chr(Keys.Back) Then
            e.Handled = True
        End If

    End Sub

    ''' <summary>
    ''' Intercepts Enter and Tab outside the invoice box to drive grid navigation. On a quantity
    ''' cell it checks the entry against what is left, writes the line amount, recomputes the totals
    ''' and moves to the concept cell; on a concept cell it moves to the next row's quantity.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If (keyData = Keys.Return Or keyData = Keys.Tab) AndAlso Not txtNroFactura.Focused Then
            If dgDetalle.SelectedCells.Count > 0 Then
                If dgDetalle.CurrentRow.Cells(3).Selected Then
                    msg = Nothing
                    ' The quantity is the editor's text while the cell is edited, else the cell's own
                    ' (no editor has been shown on a cell not yet edited or read-only).
                    Dim cantidad As String = If(dgDetalle.IsCurrentCellInEditMode AndAlso cellTextBox IsNot Nothing, cellTextBox.Text, CStr(dgDetalle.CurrentRow.Cells(3).Value))
                    ' The available quantity is column 1 minus column 2; for example 5 and 2 allow
                    ' up to 3. Val of empty text is 0, which passes this check.
                    If (Val(cantidad) <= dgDetalle.CurrentRow.Cells(1).Value - dgDetalle.CurrentRow.Cells(2).Value) Then
                        ' Column 11 gets column 8 plus column 10, times the quantity; for example
                        ' (10.00 + 1.60) × 2 = 23.20.
                        dgDetalle.CurrentRow.Cells(11).Value = (dgDetalle.CurrentRow.Cells(8).Value + dgDetalle.CurrentRow.Cells(10).Value) * CInt(cantidad)
                        cargarTotales()
                        ' A zero quantity keeps the cursor on the quantity cell.
                        If Val(cantidad) > 0 Then
                            dgDetalle.CurrentRow.Cells(4).Selected = True
                        End If
                    Else
                        ' An entry that is too large is replaced by the maximum available and
                        ' selected; returning True consumes the key, so no navigation happens.
                        MessageBox.Show("Cantidad a Devolver Excede la Cantidad Disponible", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        cellTextBox.Focus()
                        cellTextBox.Text = dgDetalle.CurrentRow.Cells(1).Value - dgDetalle.CurrentRow.Cells(2).Value
                        cellTextBox.SelectAll()
                        Return True
                    End If
                ElseIf dgDetalle.CurrentRow.Cells(4).Selected And dgDetalle.CurrentRow.Index + 1 < dgDetalle.RowCount Then
                    dgDetalle.Item(3, dgDetalle.CurrentRow.Index + 1).Selected = True
                End If
            End If
        End If

        ' Hands the key to normal processing; for a quantity cell, msg was cleared above.
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
    ''' <summary>
    ''' Shows a non-modal wait dialog owned by this form while the printer works.
    ''' </summary>
    Private Sub _ctrlimpresorafiscal_ComenzandoOperacion(Titulo As String, Mensaje As String) Handles _ctrlimpresorafiscal.ComenzandoOperacion
        _frmmensajeimpresorafiscal = New frmMensaje(Titulo, Mensaje, frmMensaje.TipoMensaje.Espera, True)
        _frmmensajeimpresorafiscal.Show(Me)
        _frmmensajeimpresorafiscal.BringToFront()
    End Sub
    ''' <summary>
    ''' Shows the printer's error message, then closes the wait dialog.
    ''' </summary>
    Private Sub _ctrlimpresorafiscal_ErrorImpresora(Mensaje As Object) Handles _ctrlimpresorafiscal.ErrorImpresora
        MessageBox.Show(Mensaje, "Error en Impresora", MessageBoxButtons.OK, MessageBoxIcon.Error)
        _frmmensajeimpresorafiscal.Dispose()
        _frmmensajeimpresorafiscal = Nothing
    End Sub
    Private Sub _ctrlimpresorafiscal_FinOperacion() Handles _ctrlimpresorafiscal.FinOperacion
        _frmmensajeimpresorafiscal.Dispose()
        _frmmensajeimpresorafiscal = Nothing
    End Sub

    Private Sub MenuDevoluciones1_Load(sender As Object, e As EventArgs) Handles MenuDevoluciones1.Load

    End Sub
    ''' <summary>
    ''' Switches between total and partial return: a total return locks the Cantidad column and
    ''' shows the concept combo. The lines are reloaded from the data store, which discards earlier
    ''' grid edits; CantDevolver becomes the full remainder or zero, and each line gets the combo's
    ''' first concept before the grid is rebound and the totals recomputed.
    ''' </summary>
    Private Sub DevolucionTotal(_devTotal As Boolean)
        ActivarYDesactivarCeldas(_devTotal)
        CboConceptoDevolucion.SelectedIndex = 0
        CboConceptoDevolucion.Refresh()
        Label3.Visible = _devTotal
        CboConceptoDevolucion.Visible = _devTotal
        If Not IsNothing(_facturaCab) Then
            _lstFacturaDet = (From d In _ctrlFactura.ObtenerItemsDet(_facturaCab.IdFactura) _
                           Where d.Cantidad > d.CantDevuelta _
                           Select d).ToList
            If _lstFacturaDet.Count > 0 Then
                For Each detalle As FacturaDet In _lstFacturaDet
                    ' Example: a line with Cantidad 5 and CantDevuelta 2 gets 3 in total mode and
                    ' 0 in partial mode.
                    detalle.CantDevolver = IIf(_devTotal, detalle.Cantidad - detalle.CantDevuelta, 0)
                    detalle.Concepto = CboConceptoDevolucion.SelectedItem
                Next
                LlenarGrid()
                cargarTotales()
            End If
        End If
    End Sub
    Private Sub RbnDevParcial_Click(sender As Object, e As EventArgs) Handles RbnDevParcial.Click
        DevolucionTotal(False)
    End Sub

    Private Sub RbnDevTotal_Click(sender As Object, e As EventArgs) Handles RbnDevTotal.Click
        DevolucionTotal(True)
    End Sub

    ''' <summary>
    ''' Acts only while the combo is visible, which is total-return mode; it reloads the remaining
    ''' lines with their full remainder and the newly chosen concept, then rebinds the grid.
    ''' </summary>
    Private Sub CboConceptoDevolucion_SelectedValueChanged(sender As Object, e As EventArgs) Handles CboConceptoDevolucion.SelectedValueChanged
        If CboConceptoDevolucion.Visible = True Then
            If Not IsNothing(_facturaCab) Then
                _lstFacturaDet = (From d In _ctrlFactura.ObtenerItemsDet(_facturaCab.IdFactura) _
                               Where d.Cantidad > d.CantDevuelta _
                               Select d).ToList
                If _lstFacturaDet.Count > 0 Then
                    For Each detalle As FacturaDet In _lstFacturaDet
                        detalle.CantDevolver = detalle.Cantidad - detalle.CantDevuelta

                        detalle.Concepto = CboConceptoDevolucion.SelectedItem
                    Next
                    LlenarGrid()
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Any cell change recomputes the note totals, but only once an invoice and rows are loaded.
    ''' The EndEdit in cargarTotales commits the same cell again; that change is not totalled twice.
    ''' </summary>
    Private Sub dgDetalle_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles dgDetalle.CellValueChanged
        dgDetalle.Refresh()
        If Not IsNothing(_facturaCab) AndAlso Not _totalizando Then
            If dgDetalle.Rows.Count > 0 Then
                _totalizando = True
                cargarTotales()
                _totalizando = False
            End If
        End If

    End Sub

    ''' <summary>
    ''' Locks or unlocks the grid column named Cantidad; a total return passes True.
    ''' </summary>
    Private Sub ActivarYDesactivarCeldas(_desactivar As Boolean)


        dgDetalle.Columns("Cantidad").ReadOnly = _desactivar
        dgDetalle.Refresh()

    End Sub
End Class
