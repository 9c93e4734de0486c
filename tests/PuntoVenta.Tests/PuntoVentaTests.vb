' Drives the point of sale window through its controls as a cashier would, then checks the outcome
' through the business controllers and direct SQL reads of the database. The constructor gives
' each test a session, an open register taking cash, debit card and credit note, a new customer,
' and a product priced 100 with 10 in stock. xUnit builds a new instance for each test, so this
' setup is made fresh every time. Private helpers open the window, search for and insert the
' product, and fill the payment dialog. Responder wraps each action that opens modal windows,
' passes every window to a handler that switches on its name, and returns the message texts the
' tests search. Tests that print start the print queue's thread, poll the database until the job
' is done or a time limit passes, then stop the thread.
Imports System.Configuration
Imports EntidadNegocio.MMS

''' <summary>
''' The point of sale (frmPuntoVentaNew) as the main window opens it, in its three modes, and its
''' payment dialog (frmPagoVenta), on this station's register and the fiscal printer stand-in.
''' </summary>
Public Class PuntoVentaTests

    ''' <summary>
    ''' Payment types looked up by description in the constructor. The register opened in _apertura
    ''' accepts these two plus NOTA DE CREDITO, and Pagar finds their rows in the payment grid by
    ''' IdTipoPago.
    ''' </summary>
    Private ReadOnly _efectivo As TipoPago
    Private ReadOnly _debito As TipoPago
    ''' <summary>
    ''' The register opening for this station. Its NumeroCaja keys the open-order lookups and the
    ''' print queue checks.
    ''' </summary>
    Private ReadOnly _apertura As AperturaCaja
    Private ReadOnly _cliente As Cliente
    ''' <summary>
    ''' The product each helper search expects, since Agregar asserts the catalog shows this product
    ''' alone. It costs 100 with 10 in stock, so one unit with 16% tax comes to 116 and stock checks
    ''' start from 10.
    ''' </summary>
    Private ReadOnly _producto As Producto

    ''' <summary>
    ''' The session is started before any lookup through the business layer.
    ''' </summary>
    Public Sub New()
        IniciarSesion()
        _efectivo = FormaDePago("EFECTIVO")
        _debito = FormaDePago("TARJETA DE DEBITO")
        _apertura = CajaAbierta({_efectivo, _debito, FormaDePago("NOTA DE CREDITO")})
        _cliente = NuevoCliente()
        _producto = ProductoEnVenta(100D, 10)
    End Sub

    ''' <summary>
    ''' Each call builds a new window with its own status strip and label, in the mode given, and
    ''' hands it to Abrir. Callers dispose it in Finally, except where the window closes itself.
    ''' </summary>
    Private Function Venta(ByVal modo As EnumTipos.TipoModoPuntodeVenta) As frmPuntoVentaNew
        Return Abrir(New frmPuntoVentaNew(New StatusStrip, New ToolStripStatusLabel, modo))
    End Function

    ''' <summary>
    ''' Types texto in the search box and searches with tecla (Enter: the consolidated search).
    ''' </summary>
    Private Sub Buscar(ByVal forma As frmPuntoVentaNew, ByVal texto As String, ByVal tecla As Keys)
        ' Enter is sent as a typed carriage return to the box itself; other keys, such as F2 and
        ' F3, go to the form.
        Dim buscar As TextBox = Control(Of TextBox)(forma, "txtBuscar")
        buscar.Text = texto
        If tecla = Keys.Enter Then
            Caracter(buscar, ChrW(13))
        Else
            Apoyo.Tecla(forma, tecla)
        End If
    End Sub

    ''' <summary>
    ''' Searches, checks that the catalog shows exactly the fixture product, then inserts it into
    ''' the sale. It fails for any other product, so tests that sell another product search and
    ''' insert it by hand.
    ''' </summary>
    Private Sub Agregar(ByVal forma As frmPuntoVentaNew, ByVal texto As String, ByVal tecla As Keys)
        Buscar(forma, texto, tecla)
        Dim catalogo As DataGridView = Control(Of DataGridView)(forma, "dgCatalogo")
        Assert.Equal(_producto.Id, CType(Assert.Single(catalogo.Rows.Cast(Of DataGridViewRow)()).DataBoundItem, ProductoDet).Id)
        Control(Of Presentacion.Plantilla.MenuInsertarSuprimir)(forma, "MenuInsertarSuprimir1").mstpItemInsert.PerformClick()
    End Sub

    Private Function Menu(ByVal forma As frmPuntoVentaNew) As Presentacion.Plantilla.MenuPuntoVenta
        Return Control(Of Presentacion.Plantilla.MenuPuntoVenta)(forma, "MenuPuntoVenta1")
    End Function

    ''' <summary>
    ''' The register's order still in the EnPedido state, looked up in budget mode when presupuesto
    ''' is True. Tests read it as Nothing once the sale is invoiced or the budget is saved.
    ''' </summary>
    Private Function OrdenAbierta(Optional ByVal presupuesto As Boolean = False) As FacturaCab
        Return New CtrlOrdenDespacho().ObtenerItemCab(_apertura.NumeroCaja, EnumEstatus.EstadoOrdenDespacho.EnPedido, EnumBuscarPor.OrdenDespacho.Estatus, presupuesto, True)
    End Function

    ''' <summary>
    ''' The payment dialog as the cashier fills it: the customer by RIF, then efectivo in cash and
    ''' debito by debit card, then accept (leaving, when the dialog refuses the payment); the change
    ''' goes back in cash.
    ''' </summary>
    Private Sub Pagar(ByVal dialogo As Form, ByVal efectivo As Decimal, ByVal debito As Decimal)
        ' Handles whichever window Responder passes in, chosen by name: the payment dialog, the
        ' change dialog that follows an overpayment, and the sale's message box. Any other window
        ' is left untouched.
        Select Case dialogo.Name
            Case "frmPagoVenta"
                Dim cedula As TextBox = Control(Of TextBox)(dialogo, "txtCedulaRif")
                cedula.Text = _cliente.Rif
                Apoyo.Tecla(cedula, Keys.Enter)
                ' Enter on the RIF looks the customer up, and the name field confirms the customer
                ' was found before any amount goes in.
                Assert.Equal(_cliente.Nombre, Control(Of TextBox)(dialogo, "txtNombre").Text)
                Dim pagos As DataGridView = Control(Of DataGridView)(dialogo, "dgPagoPrincipal")
                ' Gives the row index of a payment type's line. Single throws unless exactly one
                ' row carries that type, so a register without the type fails here.
                Dim fila As Func(Of TipoPago, Integer) = Function(f) pagos.Rows.Cast(Of DataGridViewRow)().Single(Function(r) CType(r.DataBoundItem, FacturaPago).IdTipoPago = f.IdTipoPago).Index
                Editar(pagos, fila(_efectivo), "Monto", efectivo)
                ' A zero debit amount leaves that row as the dialog filled it.
                If debito > 0 Then Editar(pagos, fila(_debito), "Monto", debito)
                Dim botonera As Presentacion.Plantilla.MenuAceptarCancelar = Control(Of Presentacion.Plantilla.MenuAceptarCancelar)(dialogo, "MenuAceptarCancelar1")
                botonera.mstpItemAceptar.PerformClick()
                ' A refused payment leaves DialogResult at None with the dialog still open. Escape
                ' closes it so the test can go on and check the refusal.
                If dialogo.DialogResult = DialogResult.None Then Apoyo.Tecla(dialogo, Keys.Escape)
            Case "frmPagoVentaVuelto"
                Dim vuelto As DataGridView = Control(Of DataGridView)(dialogo, "dgVuelto")
                ' Every change row is set to 0 so that only cash returns the change. For example,
                ' 364 paid on 313.20 puts 50.80 in cash.
                For Each fila As DataGridViewRow In vuelto.Rows
                    CType(fila.DataBoundItem, FacturaPago).Monto = 0
                Next
                Dim efectivoFila As Integer = vuelto.Rows.Cast(Of DataGridViewRow)().Single(Function(r) CType(r.DataBoundItem, FacturaPago).IdTipoPago = _efectivo.IdTipoPago).Index
                ' The change label's text is typed into the cash row exactly as it is displayed.
                Editar(vuelto, efectivoFila, "colMonto", Control(Of Label)(dialogo, "lblCambio").Text)
                Control(Of Presentacion.Plantilla.MenuAceptarCancelar)(dialogo, "MenuAceptarCancelar1").mstpItemAceptar.PerformClick()
            Case "frmMensajeVenta"
                Control(Of Button)(dialogo, "btnAceptar").PerformClick()
        End Select
    End Sub

    <Fact>
    Public Sub Venta_SeFacturaConDosPagosYVueltoSeDescargaYSeImprime()
        Dim forma As frmPuntoVentaNew = Venta(EnumTipos.TipoModoPuntodeVenta.ModoVenta)
        Try
            ' Found by its bar code (consolidated search) and again by description (F3): one line
            ' of quantity 2, then 3 typed, then 10% off.
            Agregar(forma, _producto.CodigoBarras, Keys.Enter)
            Dim detalle As DataGridView = Control(Of DataGridView)(forma, "dgProductos")
            Agregar(forma, _producto.Descripcion, Keys.F3)
            Dim linea As FacturaDet = CType(Assert.Single(detalle.Rows.Cast(Of DataGridViewRow)()).DataBoundItem, FacturaDet)
            Assert.Equal(2, linea.Cantidad)
            Editar(detalle, 0, "Cantidad", 3)
            ' The discount prompt is answered with 10, taken as a percentage on the line.
            Responder(DialogResult.OK, Sub() Campo(Of ToolStripMenuItem)(forma, "CambiarDescuentoToolStripMenuItem").PerformClick(),
                      Sub(prompt) Contestar(prompt, "10"))
            ' Each edit is written to the open order as it is made, so the stored line already has
            ' quantity 3 and the discount before invoicing.
            Dim orden As Integer = CInt(OrdenAbierta().NumeroOrdendespacho)
            Dim enOrden As FacturaDet = New CtrlOrdenDespacho().ObtenerItemsDet(orden, True).Single()
            Assert.Equal(3, enOrden.Cantidad)
            Assert.Equal(10D, enOrden.DescuentoFicha)
            ' 3 x 100 less 10% is 270, plus 16% tax: 313.20.
            Assert.Equal(Format(313.2D, "###,###0.00"), Control(Of Label)(forma, "lblTotalAPagar").Text)

            ' What other screens left in this register's fiscal queue counts as printed, so the
            ' queue takes up this sale alone.
            Dim ctrlImpresora As New CtrlImpresora()
            For Each pendiente As ColaImpresion In ctrlImpresora.ObtenerItemsFiscal(New ColaImpresion With {
                .Caja = "0", .NroCajaImpresora = _apertura.NumeroCaja, .TipoImpresora = EnumTipos.TipoImpresora.Fiscal})
                ctrlImpresora.GuardarDocumentoProcesadoColaImpresion(pendiente)
            Next
            ' Pays 200 cash and 164 by debit, 364 in all. That is 50.80 over the 313.20 total, so
            ' the change dialog follows; OK answers the prompts along the way.
            Dim mensajes As List(Of String) = Responder(DialogResult.OK, Sub() Menu(forma).mstpItemFacturar.PerformClick(),
                                                        Sub(dialogo) Pagar(dialogo, 200D, 164D))
            Assert.DoesNotContain(mensajes, Function(m) m.StartsWith("Error"))

            ' The invoice is found by the order number it came from; 0 means no invoice was made.
            Dim idFactura As Integer = New CtrlFactura().ObtenerIDFactura(orden)
            Assert.NotEqual(0, idFactura)
            Dim factura As FacturaCab = New CtrlFactura().ObtenerItem(idFactura)
            Assert.Equal(_cliente.Rif, factura.Cliente.Rif)
            Assert.Equal(313.2D, factura.MontoTotal)
            ' The payments add up to the total because the change is stored as a negative cash
            ' payment: 200 + 164 - 50.80 = 313.20.
            Assert.Equal(313.2, factura.Facturapago.Sum(Function(p) p.Monto), 2)
            Assert.Equal(-50.8, factura.Facturapago.Single(Function(p) p.Monto < 0).Monto, 2)
            ' The 10 in stock less the 3 sold.
            Assert.Equal(7, Existencia(_producto.Id))
            Assert.Empty(detalle.Rows)
            Assert.Null(OrdenAbierta())

            ' Queued for this register's fiscal printer, which the queue numbers it on.
            Dim cola As Dictionary(Of String, Object) = Fila("SELECT ICOLA, ITIPODOCUMENTO FROM COLAIMPRESION WHERE INUMERODOCUMENTO = @p0 ORDER BY ICOLA DESC", idFactura)
            Assert.Equal(CInt(EnumTipos.EnumTipoColaImpresion.Factura), CInt(cola("ITIPODOCUMENTO")))
            Dim caja As Caja = New CtrlCaja().ObtenerCajaPorEstacion(My.Computer.Name)
            ' The printer model comes from the register's record, and COM1 is the port opened
            ' here.
            Dim impresora As New CtrlImpresoraFiscal(caja.TipoImpresoraFiscal, "COM1")
            ' A fiscal printer in use has printed invoices before; a new journal has not.
            If impresora.ObtenerUltimaFactura(caja.TipoImpresoraFiscal) <= 0 Then
                ' Printing one invoice directly gives the printer a last number to count from.
                Assert.True(impresora.ImprimirFacturaFiscal(caja.TipoImpresoraFiscal, factura, factura.Facturapago, 0, False))
            End If
            Dim ultima As Integer = impresora.ObtenerUltimaFactura(caja.TipoImpresoraFiscal)
            impresora.CerrarPuertoSerial()
            Dim impresion As New CtrlColaImpresion()
            impresion.Iniciar()
            ' Polls every half second for up to 90 seconds. NumeroFactura stays 0 until the queue
            ' prints the invoice and stores the printer's number.
            Dim limite As Date = Date.Now.AddSeconds(90)
            While New CtrlFactura().ObtenerItem(idFactura).NumeroFactura = 0 AndAlso Date.Now < limite
                Threading.Thread.Sleep(500)
            End While
            impresion.FinalizarHiloCola()
            Dim impresa As FacturaCab = New CtrlFactura().ObtenerItem(idFactura)
            ' The queue printed this invoice next, so its number follows the last one read.
            Assert.Equal(CLng(ultima + 1), impresa.NumeroFactura)
            ' The invoice must carry the serial from the app settings key as its series.
            Assert.Equal(ConfigurationManager.AppSettings("TfhkaNet.Serial"), impresa.SerieFactura)
        Finally
            forma.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub Venta_ElTotalDeLaLineaEsSuNetoMasSuImpuesto()
        ' At 1.05 the whole line rounded at once would be 3.29 (2.835 + 0.4536), while net and tax
        ' rounded apart add to 3.28, which the test expects. The product is inserted by hand
        ' because Agregar expects the fixture product.
        Dim producto As Producto = ProductoEnVenta(1.05D, 10)
        Dim forma As frmPuntoVentaNew = Venta(EnumTipos.TipoModoPuntodeVenta.ModoVenta)
        Try
            Buscar(forma, producto.CodigoBarras, Keys.Enter)
            Control(Of Presentacion.Plantilla.MenuInsertarSuprimir)(forma, "MenuInsertarSuprimir1").mstpItemInsert.PerformClick()
            Dim detalle As DataGridView = Control(Of DataGridView)(forma, "dgProductos")
            Editar(detalle, 0, "Cantidad", 3)
            Responder(DialogResult.OK, Sub() Campo(Of ToolStripMenuItem)(forma, "CambiarDescuentoToolStripMenuItem").PerformClick(),
                      Sub(prompt) Contestar(prompt, "10"))

            ' 3 x 1.05 is 3.15, less 10% (0.32) is 2.83, plus 16% tax (0.45): 3.28, on the line as
            ' in the total to pay.
            Dim linea As FacturaDet = CType(Assert.Single(detalle.Rows.Cast(Of DataGridViewRow)()).DataBoundItem, FacturaDet)
            Assert.Equal({2.83D, 0.45D}, {linea.MontoNeto, linea.Impuesto})
            ' The grid's Total cell and the form's total both show the sum of the rounded parts.
            Assert.Equal(3.28D, CDec(detalle.Rows(0).Cells("Total").Value))
            Assert.Equal(Format(3.28D, "###,###0.00"), Control(Of Label)(forma, "lblTotalAPagar").Text)
        Finally
            forma.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub Venta_EnCajaQueImprimeTicketsPoneSuNotaDeEntregaEnColaYSeImprime()
        ' The register takes a ticket printer, as frmImpresoraTiquera and the register screen save them.
        Dim tiqueras As New LogicaNegocio.RALBETO.CtrlImpresoraTiquera()
        ' Eight hex digits of a new GUID keep the printer name unique across runs, so Single below
        ' finds only this printer.
        Dim nombre As String = "TIQUERA " & Guid.NewGuid().ToString("N").Substring(0, 8)
        Dim cajas As New CtrlCaja()
        Dim caja As Caja = cajas.ObtenerCajaPorEstacion(My.Computer.Name)
        ' Yes answers the save confirmation.
        Responder(DialogResult.Yes, Sub() Assert.True(tiqueras.GuardarImpresoraTiquera(New List(Of EntidadNegocio.RALBETO.ImpresoraTiquera) From {
            New EntidadNegocio.RALBETO.ImpresoraTiquera With {.Descripcion = nombre, .Caja = caja.NumeroCaja, .Ancho = 80, .Edicion = EnumEstatus.Edicion.Actualizado}})))
        Dim tiquera As Integer = tiqueras.ObtenerImpresoraTiquera().Single(Function(t) t.Descripcion = nombre).Id
        ' The register keeps its number and station and is switched to pull printing with the new
        ' ticket printer.
        Responder(DialogResult.Yes, Sub() Assert.True(cajas.GuardarCaja(New List(Of Caja) From {New Caja With {
            .NumeroCaja = caja.NumeroCaja, .NombreEstacion = caja.NombreEstacion, .PullImpresion = True, .Estatus = True, .Tiquera = tiquera}})))
        Dim forma As frmPuntoVentaNew = Venta(EnumTipos.TipoModoPuntodeVenta.ModoVenta)
        Try
            Agregar(forma, _producto.CodigoBarras, Keys.Enter)
            Dim orden As Integer = CInt(OrdenAbierta().NumeroOrdendespacho)
            ' 116 in cash pays exactly 100 plus 16% tax, so no change dialog appears.
            Responder(DialogResult.OK, Sub() Menu(forma).mstpItemFacturar.PerformClick(), Sub(dialogo) Pagar(dialogo, 116D, 0D))
            Assert.NotEqual(0, New CtrlFactura().ObtenerIDFactura(orden))

            ' The delivery note is queued under the order number, not the invoice id.
            Dim nota As Dictionary(Of String, Object) = Fila("SELECT ICOLA FROM COLAIMPRESION WHERE INUMERODOCUMENTO = @p0 AND ITIPODOCUMENTO = @p1",
                                                             orden, CInt(EnumTipos.EnumTipoColaImpresion.TicketNotaEntrega))
            Assert.NotNull(nota)
            ' Reads the queue row's processed flag afresh on each call.
            Dim impresa As Func(Of Boolean) = Function() CBool(Fila("SELECT BPROCESADO FROM COLAIMPRESION WHERE ICOLA = @p0", nota("ICOLA"))("BPROCESADO"))
            Dim impresion As New CtrlColaImpresion()
            impresion.Iniciar()
            ' Polls twice a second for up to 60 seconds; the final assertion fails if the queue
            ' never processed the note.
            Dim limite As Date = Date.Now.AddSeconds(60)
            While Not impresa() AndAlso Date.Now < limite
                Threading.Thread.Sleep(500)
            End While
            impresion.FinalizarHiloCola()
            Assert.True(impresa())
        Finally
            forma.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub Venta_SePausaYSeRetoma()
        Dim forma As frmPuntoVentaNew = Venta(EnumTipos.TipoModoPuntodeVenta.ModoVenta)
        Try
            Agregar(forma, _producto.CodigoBarras, Keys.Enter)
            Dim orden As Integer = CInt(OrdenAbierta().NumeroOrdendespacho)

            ' The pause reason is typed into the prompt and is stored upper-cased.
            Responder(DialogResult.OK, Sub() Menu(forma).mstpItemPausar.PerformClick(), Sub(prompt) Contestar(prompt, "vuelve luego"))
            ' Looked up by number, because the order has left the EnPedido state that OrdenAbierta
            ' searches.
            Dim pausada As FacturaCab = New CtrlOrdenDespacho().ObtenerItemCab(_apertura.NumeroCaja, orden, EnumBuscarPor.OrdenDespacho.Numero, False, True)
            Assert.Equal(EnumEstatus.EstadoOrdenDespacho.Pausada, pausada.EstadoOrdenDespacho)
            Assert.Equal("VUELVE LUEGO", pausada.Observacion)
            Dim detalle As DataGridView = Control(Of DataGridView)(forma, "dgProductos")
            ' Pausing clears the sale from the screen.
            Assert.Empty(detalle.Rows)

            ' Activar opens a catalog of orders, and Elegir picks the one whose Número column
            ' matches.
            Responder(DialogResult.OK, Sub() Menu(forma).mstpItemActivar.PerformClick(), Sub(catalogo) Elegir(catalogo, "Número", CStr(orden)))
            ' Resuming makes this the register's open order again, with its line back on screen.
            Assert.Equal(orden, CInt(OrdenAbierta().NumeroOrdendespacho))
            Assert.Equal(_producto.Id, CType(Assert.Single(detalle.Rows.Cast(Of DataGridViewRow)()).DataBoundItem, FacturaDet).Producto.Id)
        Finally
            forma.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub Venta_SeCancelaYSeSale()
        ' No Try/Finally here, because the Salir button closes the window at the end.
        Dim forma As frmPuntoVentaNew = Venta(EnumTipos.TipoModoPuntodeVenta.ModoVenta)
        Agregar(forma, _producto.CodigoBarras, Keys.Enter)
        Dim orden As Integer = CInt(OrdenAbierta().NumeroOrdendespacho)

        ' Yes confirms the cancel prompt, whose text mentions Cancelar.
        Dim mensajes As List(Of String) = Responder(DialogResult.Yes, Sub() Menu(forma).mstpItemCancelar.PerformClick())
        Assert.Contains(mensajes, Function(m) m.Contains("Cancelar"))
        ' The voided order keeps its header, now in the Anulada state, while its lines are
        ' removed.
        Assert.Equal(EnumEstatus.EstadoOrdenDespacho.Anulada, New CtrlOrdenDespacho().ObtenerItemCab(_apertura.NumeroCaja, orden, EnumBuscarPor.OrdenDespacho.Numero, False, False).EstadoOrdenDespacho)
        Assert.Empty(New CtrlOrdenDespacho().ObtenerItemsDet(orden, True))
        Assert.Empty(Control(Of DataGridView)(forma, "dgProductos").Rows)

        Menu(forma).mstpItemSalir.PerformClick()
        ' Lets the close run before the check that the window is disposed.
        Application.DoEvents()
        Assert.True(forma.IsDisposed)
    End Sub

    <Fact>
    Public Sub Presupuesto_SeGuardaComoOrdenDeDespacho()
        Dim forma As frmPuntoVentaNew = Venta(EnumTipos.TipoModoPuntodeVenta.ModoPresupuesto)
        Try
            Agregar(forma, _producto.Descripcion, Keys.F3)
            ' Budget orders are looked up with the presupuesto flag set.
            Dim orden As Integer = CInt(OrdenAbierta(True).NumeroOrdendespacho)

            ' In budget mode, Facturar saves a budget instead and reports its number.
            Dim mensajes As List(Of String) = Responder(DialogResult.OK, Sub() Menu(forma).mstpItemFacturar.PerformClick())
            Assert.Contains(mensajes, Function(m) m.Contains("Presupuesto Nro. " & orden))
            ' Single fails unless exactly one budget has this number.
            Dim presupuesto As FacturaCab = New CtrlOrdenDespacho().ObtenerItemsCabPresupuesto(orden, EnumBuscarPor.OrdenDespacho.Numero, True).Single()
            Assert.Equal(_producto.Id, New CtrlOrdenDespacho().ObtenerItemsDet(orden, True).Single().Producto.Id)
            Assert.Null(OrdenAbierta(True))
            ' Stock stays at 10, because a budget moves no goods.
            Assert.Equal(10, Existencia(_producto.Id))
        Finally
            forma.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub Presupuesto_SeCargaEnLaVentaAlPrecioDeHoy()
        ' A budget made days ago at 90, today listed at 100.
        Dim linea As New FacturaDet With {.PrecioBruto = 90D, .Cantidad = 2}
        linea.Producto.Id = _producto.Id
        ' presupuesto goes in as 0 and is read afterwards as the new order's number.
        Dim presupuesto As Integer = 0
        Dim ordenes As New CtrlOrdenDespacho()
        ' The line is written straight to an order as a budget, at price 90, for this customer.
        Assert.True(ordenes.ActualizarItem(linea, _apertura, True, presupuesto, 0, _cliente.Codigo))
        Assert.True(ordenes.ActualizarCab(presupuesto, Nothing, EnumEstatus.EstadoOrdenDespacho.EnProceso, Nothing))
        Dim forma As frmPuntoVentaNew = Venta(EnumTipos.TipoModoPuntodeVenta.ModoVenta)
        Try
            ' The budget catalog is answered by number; any other window is accepted through its
            ' Aceptar button.
            Responder(DialogResult.OK, Sub() Menu(forma).mstpItemPresupuesto.PerformClick(),
                      Sub(dialogo)
                          If dialogo.Name = "frmCatalogo" Then
                              Elegir(dialogo, "Número", CStr(presupuesto))
                          Else
                              Control(Of Presentacion.Plantilla.MenuAceptarCancelar)(dialogo, "MenuAceptarCancelar1").mstpItemAceptar.PerformClick()
                          End If
                      End Sub)

            Assert.Equal(presupuesto, CInt(OrdenAbierta().NumeroOrdendespacho))
            Dim cargada As FacturaDet = CType(Assert.Single(Control(Of DataGridView)(forma, "dgProductos").Rows.Cast(Of DataGridViewRow)()).DataBoundItem, FacturaDet)
            Assert.Equal(2, cargada.Cantidad)
            ' The line loads at today's price of 100, not the stored 90, and keeps its quantity.
            Assert.Equal(100D, cargada.PrecioBruto)
        Finally
            forma.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub Venta_CantidadCeroNoSeAcepta()
        Dim forma As frmPuntoVentaNew = Venta(EnumTipos.TipoModoPuntodeVenta.ModoVenta)
        Try
            Agregar(forma, _producto.CodigoBarras, Keys.Enter)
            Dim detalle As DataGridView = Control(Of DataGridView)(forma, "dgProductos")

            ' Zero is typed and the edit is then cancelled, so the cell's old value must stand.
            Editar(detalle, 0, "Cantidad", 0)
            detalle.CancelEdit()

            Assert.Equal(1, CType(detalle.Rows(0).DataBoundItem, FacturaDet).Cantidad)
            ' The stored order line also still has quantity 1.
            Assert.Equal(1, New CtrlOrdenDespacho().ObtenerItemsDet(CInt(OrdenAbierta().NumeroOrdendespacho), True).Single().Cantidad)
        Finally
            forma.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub Venta_PagoMenorAlTotalNoSeFactura()
        Dim forma As frmPuntoVentaNew = Venta(EnumTipos.TipoModoPuntodeVenta.ModoVenta)
        Try
            Agregar(forma, _producto.CodigoBarras, Keys.Enter)
            Dim orden As Integer = CInt(OrdenAbierta().NumeroOrdendespacho)

            ' 100 in cash is 16 short of the 116 due.
            Dim mensajes As List(Of String) = Responder(DialogResult.OK, Sub() Menu(forma).mstpItemFacturar.PerformClick(),
                                                        Sub(dialogo) Pagar(dialogo, 100D, 0D))

            Assert.Contains(mensajes, Function(m) m.Contains("Monto de Pago Igual o Mayor"))
            Assert.Equal(0, New CtrlFactura().ObtenerIDFactura(orden))
            ' The order stays open and its line stays on screen.
            Assert.Equal(orden, CInt(OrdenAbierta().NumeroOrdendespacho))
            Assert.Single(Control(Of DataGridView)(forma, "dgProductos").Rows)
        Finally
            forma.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub Venta_UnPagoEnCeroYLuegoElMontoSeFactura()
        Dim forma As frmPuntoVentaNew = Venta(EnumTipos.TipoModoPuntodeVenta.ModoVenta)
        Try
            Agregar(forma, _producto.CodigoBarras, Keys.Enter)
            Dim orden As Integer = CInt(OrdenAbierta().NumeroOrdendespacho)

            ' The cash row takes 0 first, then the whole 116.00.
            Responder(DialogResult.OK, Sub() Menu(forma).mstpItemFacturar.PerformClick(),
                      Sub(dialogo)
                          ' On the first pass the cash row is set to 0. Pagar then runs on every
                          ' window, retyping the RIF and setting cash to 116.
                          If dialogo.Name = "frmPagoVenta" Then
                              Dim cedula As TextBox = Control(Of TextBox)(dialogo, "txtCedulaRif")
                              cedula.Text = _cliente.Rif
                              Apoyo.Tecla(cedula, Keys.Enter)
                              Dim pagos As DataGridView = Control(Of DataGridView)(dialogo, "dgPagoPrincipal")
                              Editar(pagos, pagos.Rows.Cast(Of DataGridViewRow)().Single(Function(r) CType(r.DataBoundItem, FacturaPago).IdTipoPago = _efectivo.IdTipoPago).Index, "Monto", 0)
                          End If
                          Pagar(dialogo, 116D, 0D)
                      End Sub)

            Dim idFactura As Integer = New CtrlFactura().ObtenerIDFactura(orden)
            Assert.NotEqual(0, idFactura)
            ' Only the final 116 is stored, not the 0 entered first.
            Assert.Equal(116.0, New CtrlFactura().ObtenerItem(idFactura).Facturapago.Sum(Function(p) p.Monto), 2)
        Finally
            forma.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub Venta_LaCalculadoraLlenaElPagoYEscDejaLaVentaUsable()
        Dim forma As frmPuntoVentaNew = Venta(EnumTipos.TipoModoPuntodeVenta.ModoVenta)
        Try
            Agregar(forma, _producto.CodigoBarras, Keys.Enter)
            ' Read inside the handler while the payment dialog is still open.
            Dim monto As Double = 0
            Responder(DialogResult.OK, Sub() Menu(forma).mstpItemFacturar.PerformClick(),
                      Sub(dialogo)
                          Select Case dialogo.Name
                              Case "frmPagoVenta"
                                  Dim cedula As TextBox = Control(Of TextBox)(dialogo, "txtCedulaRif")
                                  cedula.Text = _cliente.Rif
                                  Apoyo.Tecla(cedula, Keys.Enter)
                                  Dim pagos As DataGridView = Control(Of DataGridView)(dialogo, "dgPagoPrincipal")
                                  Dim fila As DataGridViewRow = pagos.Rows.Cast(Of DataGridViewRow)().Single(Function(r) CType(r.DataBoundItem, FacturaPago).IdTipoPago = _efectivo.IdTipoPago)
                                  ' F2 acts on the current cell, so the cash Monto cell is made
                                  ' current first.
                                  pagos.CurrentCell = fila.Cells("Monto")
                                  ' F2 on the row opens the calculator, answered below; Esc then leaves.
                                  Pulsar(pagos, Keys.F2)
                                  ' Pulsar only posts the key. DoEvents delivers it, and the
                                  ' calculator then runs as a dialog inside this call, answered by
                                  ' the frmCalculadora case.
                                  Application.DoEvents()
                                  monto = CType(fila.DataBoundItem, FacturaPago).Monto
                                  Apoyo.Tecla(dialogo, Keys.Escape)
                              Case "frmCalculadora"
                                  ' 50+66 makes 116, the total due, and F10 accepts it into the
                                  ' row.
                                  Control(Of TextBox)(dialogo, "txtOperacion").Text = "50+66"
                                  Pulsar(Control(Of TextBox)(dialogo, "txtOperacion"), Keys.F10)
                          End Select
                      End Sub)

            Assert.Equal(116.0, monto, 2)
            ' Mono keeps a window it disabled for a dialog disabled until that dialog closes.
            Dim habilitada As MethodInfo = GetType(Form).Assembly.GetType("System.Windows.Forms.XplatUI").GetMethod("IsEnabled", BindingFlags.Static Or BindingFlags.NonPublic Or BindingFlags.Public)
            Assert.True(CBool(habilitada.Invoke(Nothing, New Object() {forma.Handle})))
        Finally
            forma.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' The payment window of a sale of the product, with the customer found by RIF, every row at 0
    ''' and the cash row's Monto current; enPagos runs on it (calculadora on a dialog it opens),
    ''' then Esc leaves it.
    ''' </summary>
    Private Sub EnElPago(ByVal enPagos As Action(Of Form, DataGridView, DataGridViewRow), Optional ByVal calculadora As Action(Of Form) = Nothing)
        Dim forma As frmPuntoVentaNew = Venta(EnumTipos.TipoModoPuntodeVenta.ModoVenta)
        Try
            Agregar(forma, _producto.CodigoBarras, Keys.Enter)
            ' Yes answers any confirmation along the way. Windows other than the payment dialog go
            ' to calculadora.
            Responder(DialogResult.Yes, Sub() Menu(forma).mstpItemFacturar.PerformClick(),
                      Sub(dialogo)
                          If dialogo.Name <> "frmPagoVenta" Then
                              calculadora(dialogo)
                              Return
                          End If
                          Dim cedula As TextBox = Control(Of TextBox)(dialogo, "txtCedulaRif")
                          cedula.Text = _cliente.Rif
                          Apoyo.Tecla(cedula, Keys.Enter)
                          Dim pagos As DataGridView = Control(Of DataGridView)(dialogo, "dgPagoPrincipal")
                          Dim fila As DataGridViewRow = pagos.Rows.Cast(Of DataGridViewRow)().Single(Function(r) CType(r.DataBoundItem, FacturaPago).IdTipoPago = _efectivo.IdTipoPago)
                          ' Every row starts at 0, so afterwards the cash Monto holds only what
                          ' enPagos or its calculator put there.
                          For Each otra As DataGridViewRow In pagos.Rows
                              CType(otra.DataBoundItem, FacturaPago).Monto = 0
                          Next
                          pagos.CurrentCell = fila.Cells("Monto")
                          enPagos(dialogo, pagos, fila)
                          ' Escape closes the dialog without invoicing; the tests check only what
                          ' was shown or filled.
                          Apoyo.Tecla(dialogo, Keys.Escape)
                      End Sub)
        Finally
            forma.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Presses tecla on the control: its key-down message goes through the message loop, as the
    ''' keyboard's does.
    ''' </summary>
    Private Shared Sub Pulsar(ByVal destino As Control, ByVal tecla As Keys)
        ' XplatUI and Msg are internal to Mono's Windows Forms, so both are found by name and the
        ' method is matched by its exact parameter types.
        Dim xplat As Type = GetType(Form).Assembly.GetType("System.Windows.Forms.XplatUI")
        Dim mensaje As Type = GetType(Form).Assembly.GetType("System.Windows.Forms.Msg")
        ' Posts 0x100, the key-down message, with the key code as wParam. The message is queued
        ' rather than handled at once, so callers run Application.DoEvents afterwards.
        xplat.GetMethod("PostMessage", BindingFlags.Static Or BindingFlags.NonPublic, Nothing, {GetType(IntPtr), mensaje, GetType(IntPtr), GetType(IntPtr)}, Nothing) _
            .Invoke(Nothing, New Object() {destino.Handle, [Enum].ToObject(mensaje, &H100), New IntPtr(tecla), IntPtr.Zero})
    End Sub

    ''' <summary>
    ''' Types texto in the grid's current cell and leaves it with tecla, as the keyboard does.
    ''' </summary>
    Private Shared Sub Teclear(ByVal grid As DataGridView, ByVal texto As String, ByVal tecla As Keys)
        ' True selects the cell's text, so texto replaces it.
        grid.BeginEdit(True)
        grid.EditingControl.Text = texto
        ' Marks the cell as changed so the leaving key commits the typed value.
        grid.NotifyCurrentCellDirty(True)
        ' ProcessDialogKey is protected, so it is called by reflection. It handles Tab or Enter as
        ' a real key press would, committing the edit and moving the current cell.
        GetType(DataGridView).GetMethod("ProcessDialogKey", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(grid, New Object() {tecla})
        ' Runs the events the commit raised before the caller reads the grid.
        Application.DoEvents()
    End Sub

    <Fact>
    Public Sub Venta_ElMontoTecleadoActualizaElTotalPagadoYElCambio()
        Dim vistos As String() = Nothing
        EnElPago(Sub(dialogo, pagos, fila)
                     ' 150 typed into cash and Tab to leave: 150 paid on a 116 total leaves 34 in
                     ' change.
                     Teclear(pagos, "150", Keys.Tab)
                     ' Read while the dialog is open; the Cantidad column echoes the typed amount.
                     vistos = {Campo(Of Label)(dialogo, "lblTotalPago").Text, Campo(Of Label)(dialogo, "lblCambio").Text, CStr(fila.Cells("Cantidad").Value)}
                 End Sub)

        Assert.Equal({"150.00", "34.00", "150"}, vistos)
    End Sub

    <Fact>
    Public Sub Venta_LaCalculadoraTicketLlenaElPago()
        Dim monto As Double = -1
        Dim cambios As Integer = 0
        Dim contados As Double() = Nothing
        EnElPago(Sub(dialogo, pagos, fila)
                     ' Opens the ticket calculator, which the calculadora handler answers; its
                     ' accepted total lands in the cash row.
                     Campo(Of ToolStripMenuItem)(dialogo, "CalculadoraTicketToolStripMenuItem").PerformClick()
                     Application.DoEvents()
                     monto = CType(fila.DataBoundItem, FacturaPago).Monto
                 End Sub,
                 Sub(calculadora)
                     ' Denominación 10 (the invoice total gives its count), then Cantidad 5.
                     Dim grid As DataGridView = Control(Of DataGridView)(calculadora, "dgCalculadoraCT")
                     ' Cells that answer each other without end are cut short here, so the test ends.
                     AddHandler grid.CellValueChanged, Sub()
                                                           cambios += 1
                                                           If cambios > 50 Then Throw New InvalidOperationException("CellValueChanged sin fin")
                                                       End Sub
                     Teclear(grid, "10", Keys.Tab)
                     ' Read right after the first entry, before the count is retyped.
                     contados = {CDbl(grid.Rows(0).Cells(0).Value), CDbl(grid.Rows(0).Cells(2).Value)}
                     grid.CurrentCell = grid.Rows(0).Cells(0)
                     ' 5 typed in the count cell makes 5 x 10 = 50, which Aceptar puts in cash.
                     Teclear(grid, "5", Keys.Tab)
                     Control(Of Presentacion.Plantilla.MenuAceptarCancelar)(calculadora, "MenuAceptarCancelar1").mstpItemAceptar.PerformClick()
                 End Sub)

        ' At least one change was raised, and the loop guard never tripped.
        Assert.InRange(cambios, 1, 50)
        ' 116 / 10 gives 12 vouchers, 120.
        Assert.Equal({12.0, 120.0}, contados)
        Assert.Equal(50.0, monto, 2)
    End Sub

    <Fact>
    Public Sub Venta_LaCalculadoraTicketSinLaFilaBorradaLlenaElPago()
        Dim monto As Double = -1
        EnElPago(Sub(dialogo, pagos, fila)
                     Campo(Of ToolStripMenuItem)(dialogo, "CalculadoraTicketToolStripMenuItem").PerformClick()
                     Application.DoEvents()
                     monto = CType(fila.DataBoundItem, FacturaPago).Monto
                 End Sub,
                 Sub(calculadora)
                     ' 12 vouchers of 10 (120), then a second row of 5 vouchers of 10 (50), deleted.
                     Dim grid As DataGridView = Control(Of DataGridView)(calculadora, "dgCalculadoraCT")
                     Teclear(grid, "10", Keys.Tab)
                     ' Row 1 is the new row. 5 goes in its first cell, then Tab moves on and 10
                     ' goes in the next cell.
                     grid.CurrentCell = grid.Rows(1).Cells(0)
                     Teclear(grid, "5", Keys.Tab)
                     Teclear(grid, "10", Keys.Tab)
                     ' Back on row 1, Delete removes it, leaving only row 0's 120.
                     grid.CurrentCell = grid.Rows(1).Cells(0)
                     Apoyo.Tecla(grid, Keys.Delete)
                     Control(Of Presentacion.Plantilla.MenuAceptarCancelar)(calculadora, "MenuAceptarCancelar1").mstpItemAceptar.PerformClick()
                 End Sub)

        Assert.Equal(120.0, monto, 2)
    End Sub

    <Fact>
    Public Sub Venta_LaCalculadoraTicketCanceladaNoLlenaElPago()
        Dim monto As Double = -1
        EnElPago(Sub(dialogo, pagos, fila)
                     Campo(Of ToolStripMenuItem)(dialogo, "CalculadoraTicketToolStripMenuItem").PerformClick()
                     Application.DoEvents()
                     monto = CType(fila.DataBoundItem, FacturaPago).Monto
                 End Sub,
                 Sub(calculadora)
                     ' 12 vouchers of 10 (120), cancelled, then accepted.
                     Teclear(Control(Of DataGridView)(calculadora, "dgCalculadoraCT"), "10", Keys.Tab)
                     Dim botones As Presentacion.Plantilla.MenuAceptarCancelar = Control(Of Presentacion.Plantilla.MenuAceptarCancelar)(calculadora, "MenuAceptarCancelar1")
                     ' Cancel comes first; the expected amount stays 0, so the Aceptar after it
                     ' fills nothing.
                     botones.mstpItemCancelar.PerformClick()
                     botones.mstpItemAceptar.PerformClick()
                 End Sub)

        Assert.Equal(0.0, monto, 2)
    End Sub

    <Fact>
    Public Sub Venta_LaCalculadoraDeDenominacionesLlenaElPago()
        ' A unique description lets Single below find this denomination alone.
        Dim descripcion As String = Unico("BILLETE ")
        Dim lista As New List(Of Denominaciones) From {New Denominaciones With {.Orden = 1, .Factor = 100D, .Descripcion = descripcion,
                                                                             .Status = EnumEstatus.Registro.Activo, .Edicion = EnumEstatus.Edicion.Nuevo}}
        Dim denominaciones As New LogicaNegocio.FMS.CtrlDenominaciones()
        ' The controller loads the existing denominations before the new one is saved.
        denominaciones.ObtenerItems()
        Responder(DialogResult.Yes, Sub() Assert.True(denominaciones.Guardar(lista)))
        Dim monto As Double = -1
        EnElPago(Sub(dialogo, pagos, fila)
                     Campo(Of ToolStripMenuItem)(dialogo, "CalculadoraDenominaciones").PerformClick()
                     Application.DoEvents()
                     monto = CType(fila.DataBoundItem, FacturaPago).Monto
                 End Sub,
                 Sub(calculadora)
                     Dim grid As DataGridView = Control(Of DataGridView)(calculadora, "dgEfectivo")
                     ' Cell 3 of the new denomination's row takes the count: 2 notes of factor 100
                     ' make 200.
                     grid.CurrentCell = grid.Rows.Cast(Of DataGridViewRow)().Single(Function(r) CType(r.DataBoundItem, Denominaciones).Descripcion = descripcion).Cells(3)
                     Teclear(grid, "2", Keys.Enter)
                     ' F10 accepts; the closing prompt is answered Yes.
                     Apoyo.Tecla(calculadora, Keys.F10)
                 End Sub)

        Assert.Equal(200.0, monto, 2)
    End Sub

    <Fact>
    Public Sub Venta_SinExistenciaSuficienteQuedaSinFacturar()
        Dim forma As frmPuntoVentaNew = Venta(EnumTipos.TipoModoPuntodeVenta.ModoVenta)
        Try
            Agregar(forma, _producto.CodigoBarras, Keys.Enter)
            Dim detalle As DataGridView = Control(Of DataGridView)(forma, "dgProductos")
            ' 11 is one more than the 10 in stock.
            Editar(detalle, 0, "Cantidad", 11)
            Dim orden As Integer = CInt(OrdenAbierta().NumeroOrdendespacho)

            ' 1276 is 11 x 116, so the payment covers the total and only the stock can refuse the
            ' sale.
            Dim mensajes As List(Of String) = Responder(DialogResult.OK, Sub() Menu(forma).mstpItemFacturar.PerformClick(),
                                                        Sub(dialogo) Pagar(dialogo, 1276D, 0D))

            Assert.Contains(mensajes, Function(m) m.Contains("Existencia insuficiente"))
            Assert.Equal(0, New CtrlFactura().ObtenerIDFactura(orden))
            ' Stock, the open order and the line's quantity are all left as they were.
            Assert.Equal(10, Existencia(_producto.Id))
            Assert.Equal(orden, CInt(OrdenAbierta().NumeroOrdendespacho))
            Assert.Equal(11, CType(Assert.Single(detalle.Rows.Cast(Of DataGridViewRow)()).DataBoundItem, FacturaDet).Cantidad)
        Finally
            forma.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub Venta_SePagaConTarjetaYSuBancoConLosMontosEnDolares()
        Dim codigo As String = Unico("B")
        Responder(DialogResult.Yes, Sub() Assert.True(New LogicaNegocio.FMS.CtrlBanco().GuardarBancos(New List(Of Banco) From {
            New Banco With {.Codigo = codigo, .Descripcion = "BANCO " & codigo, .Estatus = EnumEstatus.Registro.Activo, .Edicion = EnumEstatus.Edicion.Nuevo}})))
        ' The bank is read back to get its Id.
        Dim banco As Banco = New LogicaNegocio.FMS.CtrlBanco().ObtenerItems().Single(Function(b) b.Codigo = codigo)
        ' The register also takes a card and the dollars a new installation has (rate 1), and no
        ' longer NOTA DE CREDITO, unticked as Configurar Cajas saves it.
        Dim tarjeta As New TipoPago With {.Descripcion = Unico("TARJETA "), .Banco = True, .Status = EnumEstatus.Registro.Activo, .Edicion = EnumEstatus.Edicion.NuevoRegistro}
        Dim formas As New LogicaNegocio.FMS.CtrlTipoPago()
        formas.ObtenerItems()
        Responder(DialogResult.Yes, Sub() Assert.True(formas.Guardar(New List(Of TipoPago) From {tarjeta})))
        ' Read back by description to get the saved Id.
        tarjeta = FormaDePago(tarjeta.Descripcion)
        Dim dolares As TipoPago = New LogicaNegocio.FMS.CtrlTipoPago().ObtenerItem("DOLARES")
        ' Reopens the register with cash, the new card and dollars.
        CajaAbierta({_efectivo, tarjeta, dolares})
        Dim caja As Caja = New CtrlCaja().ObtenerCajaPorEstacion(My.Computer.Name)
        ' Only NOTA DE CREDITO is listed, with Seleccionado False, so saving unticks it for this
        ' register.
        caja.ListaTipoPagos = New List(Of TipoPago) From {New TipoPago With {.IdTipoPago = FormaDePago("NOTA DE CREDITO").IdTipoPago, .Seleccionado = False, .Tasa = 1D}}
        Responder(DialogResult.Yes, Sub() Assert.True(New CtrlCaja().GuardarTipoPago(caja)))
        Dim forma As frmPuntoVentaNew = Venta(EnumTipos.TipoModoPuntodeVenta.ModoVenta)
        Try
            Agregar(forma, _producto.CodigoBarras, Keys.Enter)
            Dim orden As Integer = CInt(OrdenAbierta().NumeroOrdendespacho)

            Dim mensajes As List(Of String) = Responder(DialogResult.OK, Sub() Menu(forma).mstpItemFacturar.PerformClick(),
                Sub(dialogo)
                    ' The change and message windows go through Pagar; with exactly 116 paid, no
                    ' change is due.
                    If dialogo.Name <> "frmPagoVenta" Then
                        Pagar(dialogo, 0D, 0D)
                        Return
                    End If
                    Dim cedula As TextBox = Control(Of TextBox)(dialogo, "txtCedulaRif")
                    cedula.Text = _cliente.Rif
                    Apoyo.Tecla(cedula, Keys.Enter)
                    ' At rate 1, the dollar total shows the same text as the local total.
                    Assert.Equal(Campo(Of Label)(dialogo, "lblTotalFactura").Text, Campo(Of Label)(dialogo, "lblTotalFacturaDolares").Text)
                    Dim pagos As DataGridView = Control(Of DataGridView)(dialogo, "dgPagoPrincipal")
                    Dim fila As DataGridViewRow = pagos.Rows.Cast(Of DataGridViewRow)().Single(Function(r) CType(r.DataBoundItem, FacturaPago).IdTipoPago = tarjeta.IdTipoPago)
                    For Each otra As DataGridViewRow In pagos.Rows
                        If otra IsNot fila Then CType(otra.DataBoundItem, FacturaPago).Monto = 0
                    Next
                    ' 43 by card plus 73 in dollars is the 116 due.
                    Editar(pagos, fila.Index, "Monto", 43)
                    ' The dollars ask for no lot and no bank.
                    Editar(pagos, pagos.Rows.Cast(Of DataGridViewRow)().Single(Function(r) CType(r.DataBoundItem, FacturaPago).IdTipoPago = dolares.IdTipoPago).Index, "Monto", 73)
                    ' The bank column must offer the new bank before it is chosen for the card
                    ' row.
                    Assert.Contains(banco.Id, CType(CType(pagos.Columns("Banco"), DataGridViewComboBoxColumn).DataSource, List(Of Banco)).Select(Function(b) b.Id))
                    fila.Cells("Banco").Value = banco.Id
                    Control(Of Presentacion.Plantilla.MenuAceptarCancelar)(dialogo, "MenuAceptarCancelar1").mstpItemAceptar.PerformClick()
                    If dialogo.DialogResult = DialogResult.None Then Apoyo.Tecla(dialogo, Keys.Escape)
                End Sub)

            Dim idFactura As Integer = New CtrlFactura().ObtenerIDFactura(orden)
            ' On failure, the messages shown are joined into the assertion text.
            Assert.True(idFactura > 0, String.Join(" | ", mensajes))
            ' The card payment stores the chosen bank's Id in ICUENTAENTIDAD.
            Assert.Equal(banco.Id, CInt(Fila("SELECT ICUENTAENTIDAD FROM FACTURAPAGO WHERE IFACTURA = @p0 AND IFORMAPAGO = @p1", idFactura, tarjeta.IdTipoPago)("ICUENTAENTIDAD")))
            Assert.Equal(73D, CDec(Fila("SELECT NMONTO FROM FACTURAPAGO WHERE IFACTURA = @p0 AND IFORMAPAGO = @p1", idFactura, dolares.IdTipoPago)("NMONTO")))
        Finally
            forma.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub Catalogo_MuestraLaExistenciaDeLosAlmacenesDeVenta()
        ' Five more units in a warehouse that does not sell.
        Dim nombre As String = Unico("DEPOSITO ")
        Responder(DialogResult.Yes, Sub() Call New LogicaNegocio.MMS.CtrlAlmacen().GuardarListaAlmacenes(New List(Of Almacen) From {
            New Almacen With {.Descripcion = nombre, .Ventas = False, .Estatus = EnumEstatus.Registro.Activo, .Edicion = EnumEstatus.Edicion.Nuevo}}))
        Dim ubicacion As New Ubicacion With {.Descripcion = nombre, .Estatus = EnumEstatus.Registro.Activo, .Edicion = EnumEstatus.Edicion.Nuevo}
        ' The location is tied to the new warehouse by reading the warehouse's Id back.
        ubicacion.IdAlmacen = New LogicaNegocio.MMS.CtrlAlmacen().ObtenerItems().Single(Function(a) a.Descripcion = nombre).Id
        Responder(DialogResult.Yes, Sub() Call New LogicaNegocio.MMS.CtrlUbicacion().GuardarListaUbicaciones(New List(Of Ubicacion) From {ubicacion}))
        ' An adjustment of 5 into lot L1 at the new location, starting from quantity 0.
        Dim linea As New AjusteInventarioDet With {.ProductoId = _producto.Id, .LoteId = New LogicaNegocio.MMS.CtrlProducto().ObtenerProductoLote(_producto.Id, "L1").Id,
            .UbicacionId = New LogicaNegocio.MMS.CtrlUbicacion().ObtenerItems().Single(Function(u) u.Descripcion = nombre).Id,
            .Cantidad = 0, .AjusteCantidad = 5, .MotivoID = 2, .Observacion = "DEPOSITO"}
        Responder(DialogResult.Yes, Sub() Assert.True(New LogicaNegocio.MMS.CtrlAjusteInventario().Aceptar(New List(Of AjusteInventarioDet) From {linea}, EnumTipos.OrigenAjuste.AjusteInventario)))
        ' Total stock is now 15 across warehouses.
        Assert.Equal(15, Existencia(_producto.Id))
        Dim forma As frmPuntoVentaNew = Venta(EnumTipos.TipoModoPuntodeVenta.ModoVenta)
        Try
            Buscar(forma, _producto.Descripcion, Keys.F3)

            Dim catalogo As DataGridView = Control(Of DataGridView)(forma, "dgCatalogo")
            ' The catalog counts only sales warehouses, so it shows 10.
            Assert.Equal(10, CType(Assert.Single(catalogo.Rows.Cast(Of DataGridViewRow)()).DataBoundItem, ProductoDet).Cantidad)
        Finally
            forma.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub Venta_F1ListaElEquivalenteASuPrecioYSeFacturaConSuImpuesto()
        Dim equivalente As Producto = ProductoEnVenta(45.5D, 10)
        ' Links the product to its equivalent straight through the data layer.
        Call New Dato.MMS.AdProducto().ActualizarEquivalente(_producto.Id, New Producto With {.Id = equivalente.Id, .Edicion = EnumEstatus.Edicion.Modificado})
        Dim forma As frmPuntoVentaNew = Venta(EnumTipos.TipoModoPuntodeVenta.ModoVenta)
        Try
            ' F2 finds the product, F1 lists its equivalent and Insert takes it.
            Buscar(forma, _producto.CodigoBarras, Keys.F2)
            Apoyo.Tecla(forma, Keys.F1)
            Dim catalogo As DataGridView = Control(Of DataGridView)(forma, "dgCatalogo")
            ' The catalog lists only the equivalent, and the message shows its own price.
            Assert.Equal(equivalente.Id, CType(Assert.Single(catalogo.Rows.Cast(Of DataGridViewRow)()).DataBoundItem, ProductoDet).Id)
            Assert.Contains("P.V.F. Bs 45.50", Control(Of Label)(forma, "lblMensaje").Text)
            Control(Of Presentacion.Plantilla.MenuInsertarSuprimir)(forma, "MenuInsertarSuprimir1").mstpItemInsert.PerformClick()
            Dim linea As FacturaDet = CType(Assert.Single(Control(Of DataGridView)(forma, "dgProductos").Rows.Cast(Of DataGridViewRow)()).DataBoundItem, FacturaDet)
            ' The line takes the equivalent's price and 16% rate.
            Assert.Equal({45.5D, 16D}, {linea.PrecioBruto, linea.Alicuota})
            Dim orden As Integer = CInt(OrdenAbierta().NumeroOrdendespacho)

            ' 45.50 plus 16% tax: 52.78.
            Responder(DialogResult.OK, Sub() Menu(forma).mstpItemFacturar.PerformClick(), Sub(dialogo) Pagar(dialogo, 52.78D, 0D))
            Dim idFactura As Integer = New CtrlFactura().ObtenerIDFactura(orden)
            Assert.Equal(52.78D, New CtrlFactura().ObtenerItem(idFactura).MontoTotal)
            Dim vendida As Dictionary(Of String, Object) = Fila("SELECT IPRODUCTO, NPRECIOBRUTO, NALICUOTA FROM FACTURADET WHERE IFACTURA = @p0", idFactura)
            ' The invoiced line is stored as the equivalent product, at its own price and rate.
            Assert.Equal({CDec(equivalente.Id), 45.5D, 16D}, {CDec(vendida("IPRODUCTO")), CDec(vendida("NPRECIOBRUTO")), CDec(vendida("NALICUOTA"))})
        Finally
            forma.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub ConsultaDePrecio_MuestraElPrecioSinVender()
        Dim forma As frmPuntoVentaNew = Venta(EnumTipos.TipoModoPuntodeVenta.ModoConsultaPrecio)
        Try
            Buscar(forma, _producto.Descripcion, Keys.Enter)
            ' Insert is sent through the menu's key handler, as the key would be, and DoEvents
            ' lets it run.
            Control(Of Presentacion.Plantilla.MenuInsertarSuprimir)(forma, "MenuInsertarSuprimir1").TeclaPresionada(Keys.Insert)
            Application.DoEvents()

            ' The price is shown, but no line is added and no order line exists for the product.
            Assert.Contains("P.V.F. Bs 100.00", Control(Of Label)(forma, "lblMensaje").Text)
            Assert.Empty(Control(Of DataGridView)(forma, "dgProductos").Rows)
            Assert.Null(Fila("SELECT IORDENDESPACHO FROM ORDENDESPACHODET WHERE IPRODUCTO = @p0", _producto.Id))
        Finally
            forma.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub ReimprimirFactura_ElNumeroYEnterLaPonenEnLaColaDeLaCaja()
        Dim forma As frmPuntoVentaNew = Venta(EnumTipos.TipoModoPuntodeVenta.ModoVenta)
        ' Held outside Try so that Finally can dispose it.
        Dim numero As ToolStripTextBox = Campo(Of ToolStripTextBox)(forma, "TSTxtReimprimirFactura")
        Try
            ' Opciones › Reimprimir Factura opened and 1111 typed in its box.
            Campo(Of ToolStripDropDownButton)(forma, "ToolStripDropDownButton1").ShowDropDown()
            Dim opcion As ToolStripMenuItem = Campo(Of ToolStripMenuItem)(forma, "ReimprimirFacturaToolStripMenuItem")
            opcion.ShowDropDown()
            numero.Focus()
            numero.Text = "1111"

            ' Enter as Mono delivers it: the open drop-down takes the key, then the box sees it come up.
            GetType(ToolStrip).GetMethod("ProcessDialogKey", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(opcion.DropDown, New Object() {Keys.Enter})
            numero.TextBox.GetType().GetMethod("OnKeyUp", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(numero.TextBox, New Object() {New KeyEventArgs(Keys.Enter)})
            Application.DoEvents()

            ' Reads the latest queue row for document 1111.
            Dim cola As Dictionary(Of String, Object) = Fila("SELECT ICAJA, ITIPODOCUMENTO FROM COLAIMPRESION WHERE INUMERODOCUMENTO = 1111 ORDER BY ICOLA DESC")
            Assert.NotNull(cola)
            Assert.Equal(CInt(EnumTipos.EnumTipoColaImpresion.ReimprimirFactura), CInt(cola("ITIPODOCUMENTO")))
            ' The job is queued on this station's register, and the box is cleared afterwards.
            Assert.Equal(_apertura.NumeroCaja, CInt(cola("ICAJA")))
            Assert.Equal("", numero.Text)
        Finally
            ' The drop-down closed and the box it showed disposed here: Mono's form leaves that box to
            ' the finalizer, which can't lay it out.
            Campo(Of ToolStripDropDownButton)(forma, "ToolStripDropDownButton1").HideDropDown()
            numero.Dispose()
            forma.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub Venta_SeRechazaConLaCajaCerrada()
        ' With the register closed first, opening the sale must be refused.
        CerrarCaja(_apertura)
        Dim forma As frmPuntoVentaNew = Nothing
        ' The window is built inside Responder because the refusal message appears while it opens;
        ' OK answers it.
        Dim mensajes As List(Of String) = Responder(DialogResult.OK, Sub() forma = Venta(EnumTipos.TipoModoPuntodeVenta.ModoVenta))

        Assert.Contains(mensajes, Function(m) m.Contains("No Existe Apertura de Caja"))
        ' The refused window disposes itself, so no Finally is needed.
        Assert.True(forma.IsDisposed)
    End Sub

End Class
