' Checks the older sale and budget screens by driving them the way a cashier would, then reading
' the results back through the business controllers. The constructor prepares the state that each
' test owns: a session, the cash payment type, a register opened with cash, a customer, and a
' product priced 100 with 10 in stock. In each test, the product is added through the screen's own
' search first. The open dispatch order's number is read right after that, while that order is
' still in EnPedido. Only then does the test invoice, save, cancel or leave, answering every
' dialog through Responder and checking its messages. Last come the checks of invoice, order
' status and stock.
Imports EntidadNegocio.MMS
Imports Presentacion.Plantilla

''' <summary>
''' The older point-of-sale screens, opened as the old shell opens them (by type name, with no
''' arguments): a sale in frmPuntoVenta and frmPuntoVentaRespaldo, a budget in frmPresupuesto, and
''' cancelling and leaving each, on this station's register.
''' </summary>
Public Class PuntoVentaAnteriorTests

    ''' <summary>
    ''' xUnit builds a new instance for each Fact, so every test gets its own register opening,
    ''' customer and product from the constructor.
    ''' </summary>
    Private ReadOnly _efectivo As TipoPago
    Private ReadOnly _apertura As AperturaCaja
    Private ReadOnly _cliente As Cliente
    Private ReadOnly _producto As Producto

    ''' <summary>
    ''' The product's numbers drive every expected value below: 1 unit gives 100 + 16 tax = 116, 2
    ''' units give 232, and stock falls from 10.
    ''' </summary>
    Public Sub New()
        IniciarSesion()
        _efectivo = FormaDePago("EFECTIVO")
        _apertura = CajaAbierta({_efectivo})
        _cliente = NuevoCliente()
        _producto = ProductoEnVenta(100D, 10)
    End Sub

    ''' <summary>
    ''' The screen as the old shell's menu creates and shows it.
    ''' </summary>
    Private Function Pantalla(Of T As FrmPlantilla)() As T
        ' Assembly.CreateInstance calls the form's public parameterless constructor, so the screen
        ' sets itself up with no arguments; Abrir then shows it.
        Return Abrir(CType(GetType(T).Assembly.CreateInstance(GetType(T).FullName), T))
    End Function

    ''' <summary>
    ''' Searches by status, so this finds the register's order still in EnPedido. The presupuesto
    ''' flag chooses budgets or sales. Once that order is invoiced or saved, this returns Nothing,
    ''' as the tests assert.
    ''' </summary>
    Private Function OrdenAbierta(ByVal presupuesto As Boolean) As FacturaCab
        Return New CtrlOrdenDespacho().ObtenerItemCab(_apertura.NumeroCaja, EnumEstatus.EstadoOrdenDespacho.EnPedido, EnumBuscarPor.OrdenDespacho.Estatus, presupuesto, True)
    End Function

    ''' <summary>
    ''' Searches by order number instead of status, so the order can still be read once it has left
    ''' EnPedido.
    ''' </summary>
    Private Function Estado(ByVal orden As Integer, Optional ByVal presupuesto As Boolean = False) As EnumEstatus.EstadoOrdenDespacho
        Return New CtrlOrdenDespacho().ObtenerItemCab(_apertura.NumeroCaja, orden, EnumBuscarPor.OrdenDespacho.Numero, presupuesto, False).EstadoOrdenDespacho
    End Function

    ''' <summary>
    ''' The two sale screens share this menu strip by name; frmPresupuesto uses MenuGuardarCancelar
    ''' instead.
    ''' </summary>
    Private Function MenuVenta(ByVal forma As Form) As MenuPuntoVenta
        Return Control(Of MenuPuntoVenta)(forma, "MenuPuntoVenta1")
    End Function

    Private Function MenuPresupuesto(ByVal forma As Form) As MenuGuardarCancelar
        Return Control(Of MenuGuardarCancelar)(forma, "MenuGuardarCancelar1")
    End Function

    ''' <summary>
    ''' The product looked up by description in the entry row and taken from the catalogue.
    ''' </summary>
    Private Sub Agregar(ByVal forma As Form)
        ' The search in the entry row fills the catalogue grid. Assert.Single fails if the
        ' description matches any other product, and the second Enter takes the one row shown.
        Buscar(forma, Control(Of DataGridView)(forma, "dgProductos"), _producto.Descripcion)
        Dim catalogo As DataGridView = Control(Of DataGridView)(forma, "dgCatalogo")
        Assert.Equal(_producto.Id, CType(Assert.Single(catalogo.Rows.Cast(Of DataGridViewRow)()).DataBoundItem, ProductoDet).Id)
        Comando(forma, Keys.Enter)
    End Sub

    ''' <summary>
    ''' frmPuntoVentaRespaldo searches as frmPuntoVentaNew does: the search box, then Insert.
    ''' </summary>
    Private Sub AgregarEnRespaldo(ByVal forma As frmPuntoVentaRespaldo)
        ' Unlike the other screens, this one has a separate search box rather than an entry row in
        ' the grid.
        Dim buscar As TextBox = Control(Of TextBox)(forma, "txtBuscar")
        buscar.Text = _producto.Descripcion
        ' Enter is sent as a typed character (carriage return), not as a key press.
        Caracter(buscar, ChrW(13))
        Control(Of MenuInsertarSuprimir)(forma, "MenuInsertarSuprimir1").mstpItemInsert.PerformClick()
    End Sub

    ''' <summary>
    ''' Types a quantity over the first line's, its cell left in edit, and gives the F10 key as the
    ''' keyboard sends it to that cell's editor.
    ''' </summary>
    Private Shared Function F10EnCantidad(ByVal dg As DataGridView, ByVal cantidad As String) As Message
        ' Row 0 is the first product line; the entry row of frmPuntoVenta and frmPresupuesto is
        ' always the last row.
        dg.CurrentCell = dg.Rows(0).Cells("Cantidad")
        dg.BeginEdit(True)
        dg.EditingControl.Text = cantidad
        ' &H100 is WM_KEYDOWN, and wParam carries the F10 virtual key code, so PreProcessMessage
        ' sees F10 with the typed text still uncommitted in the editor.
        Return Message.Create(dg.EditingControl.Handle, &H100, New IntPtr(Keys.F10), IntPtr.Zero)
    End Function

    <Fact>
    Public Sub PuntoVenta_SeFacturaYSeDescargaElInventario()
        Dim forma As frmPuntoVenta = Pantalla(Of frmPuntoVenta)()
        Try
            Agregar(forma)
            ' Read before invoicing, because afterwards OrdenAbierta finds no open order and
            ' returns Nothing.
            Dim orden As Integer = CInt(OrdenAbierta(False).NumeroOrdendespacho)
            ' The 2 typed in the quantity cell and invoiced with F10 there, without Enter.
            Dim detalle As DataGridView = Control(Of DataGridView)(forma, "dgProductos")
            Dim f10 As Message = F10EnCantidad(detalle, "2")
            Dim totales As New List(Of String)

            ' 250 paid against 232 leaves 18 in change, so frmPagoVentaVuelto also appears and
            ' Pagar returns the change in cash.
            Dim mensajes As List(Of String) = Responder(DialogResult.OK, Sub() detalle.EditingControl.PreProcessMessage(f10),
                                                        Sub(dialogo)
                                                            ' Only the payment dialog's total is recorded. Its
                                                            ' count shows how many times payment was asked for.
                                                            If dialogo.Name = "frmPagoVenta" Then totales.Add(Control(Of Label)(dialogo, "lblTotalFactura").Text)
                                                            Pagar(dialogo, _cliente, _efectivo, 250D)
                                                        End Sub)

            Assert.DoesNotContain(mensajes, Function(m) m.StartsWith("Error"))
            ' A zero id means no invoice was made from the order.
            Dim idFactura As Integer = New CtrlFactura().ObtenerIDFactura(orden)
            Assert.NotEqual(0, idFactura)
            Dim factura As FacturaCab = New CtrlFactura().ObtenerItem(idFactura)
            Assert.Equal(_cliente.Rif, factura.Cliente.Rif)
            ' 2 x 100 plus 16% tax, paid once.
            Assert.Equal(Format(232D, "###,###0.00"), Assert.Single(totales))
            Assert.Equal(232D, factura.MontoTotal)
            Assert.Equal(2, factura.FacturaDet.Single().Cantidad)
            ' 10 in stock minus the 2 sold.
            Assert.Equal(8, Existencia(_producto.Id))
            Assert.Null(OrdenAbierta(False))
            ' Only the entry row of the next sale is left.
            Assert.Equal("", CStr(Assert.Single(detalle.Rows.Cast(Of DataGridViewRow)()).Cells("Codigo").Value))
        Finally
            forma.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub PuntoVenta_SinImpresoraFiscal_NoDetieneLaSiguienteFacturaDeLaCola()
        Dim forma As frmPuntoVenta = Pantalla(Of frmPuntoVenta)()
        Dim orden As Integer
        Try
            Agregar(forma)
            orden = CInt(OrdenAbierta(False).NumeroOrdendespacho)
            ' 120 paid against 116 gives 4 in change.
            Responder(DialogResult.OK, Sub() MenuVenta(forma).mstpItemFacturar.PerformClick(), Sub(dialogo) Pagar(dialogo, _cliente, _efectivo, 120D))
        Finally
            ' The screen is disposed before the printer checks, so the form no longer holds the
            ' invoice.
            forma.Dispose()
        End Try
        ' IMPRESORAFISCAL is NO: the sale takes the number the clock makes.
        Dim anterior As FacturaCab = New CtrlFactura().ObtenerItem(New CtrlFactura().ObtenerIDFactura(orden))
        Assert.NotEqual(0L, anterior.NumeroFactura)
        Dim caja As Caja = New CtrlCaja().ObtenerCajaPorEstacion(My.Computer.Name)
        ' This controller talks to the register's configured printer type on COM1.
        Dim impresora As New CtrlImpresoraFiscal(caja.TipoImpresoraFiscal, "COM1")
        ' A fiscal printer in use has printed invoices before; a new journal has not.
        If impresora.ObtenerUltimaFactura(caja.TipoImpresoraFiscal) <= 0 Then
            Assert.True(impresora.ImprimirFacturaFiscal(caja.TipoImpresoraFiscal, anterior, anterior.Facturapago, 0, False))
        End If
        ' The port is closed here, before the print queue's thread is started below.
        impresora.CerrarPuertoSerial()

        ' The register's next sale, invoiced and queued for its printer as frmPuntoVentaNew does.
        Dim linea As New FacturaDet With {.PrecioBruto = 100D, .Cantidad = 1}
        linea.Producto.Id = _producto.Id
        Dim siguiente As Integer = 0
        ' siguiente starts at 0 and is used afterwards as the new order's number for saving and
        ' finding the invoice.
        Assert.True(New CtrlOrdenDespacho().ActualizarItem(linea, _apertura, False, siguiente, 0, _cliente.Codigo))
        Responder(DialogResult.OK, Sub() Assert.True(New CtrlFactura().Guardar(siguiente, _apertura.NumeroApertura, 0, New List(Of FacturaPago) From {
            New FacturaPago With {.IdTipoPago = _efectivo.IdTipoPago, .Monto = 116, .NumeroCajaBitacora = _apertura.NumeroApertura}}, 0, 0)))
        Dim factura As Integer = New CtrlFactura().ObtenerIDFactura(siguiente)
        ' Queued as an invoice for this register and opening, so the queue thread started next has
        ' it to print.
        Assert.True(New CtrlImpresora().GuardarDocumentoColaImpresion(New ColaImpresion With {
            .Caja = caja.NumeroCaja.ToString(), .Tipo = EnumTipos.EnumTipoColaImpresion.Factura, .Numero = factura,
            .NumeroAperturaCaja = _apertura.NumeroApertura}))

        Dim cola As New CtrlColaImpresion()
        cola.Iniciar()
        ' Polls every 500 ms for up to 90 seconds, at most about 180 checks, until the queued
        ' invoice has a number.
        Dim limite As Date = Date.Now.AddSeconds(90)
        While New CtrlFactura().ObtenerItem(factura).NumeroFactura = 0 AndAlso Date.Now < limite
            Threading.Thread.Sleep(500)
        End While
        ' The queue thread is stopped whether or not the number arrived; the assertion below tells
        ' the two cases apart.
        cola.FinalizarHiloCola()

        Assert.NotEqual(0L, New CtrlFactura().ObtenerItem(factura).NumeroFactura)
    End Sub

    <Fact>
    Public Sub PuntoVenta_ConImpresoraFiscal_SeImprimeYSeGuardaConSuNumero()
        ' The setting with IdConfSist 17 is switched to SI only in the loaded list. The Finally
        ' block reloads the stored list so later tests are not affected.
        Dim ajustes As List(Of EntidadNegocio.CMS.DetalleConfiguracion) = New LogicaNegocio.CMS.CtrlDetalleConfiguracion().ObtenerItems()
        ajustes.First(Function(c) c.IdConfSist = 17).Valor = "SI"
        EntidadNegocio.CMS.Configuracion.ListaConfiguracion = ajustes
        Dim caja As Caja = New CtrlCaja().ObtenerCajaPorEstacion(My.Computer.Name)
        Dim impresora As New CtrlImpresoraFiscal(caja.TipoImpresoraFiscal, "COM1")
        Dim forma As frmPuntoVenta = Pantalla(Of frmPuntoVenta)()
        Try
            ' Read before the sale, because the saved invoice is expected to take the next number,
            ' antes + 1.
            Dim antes As Integer = impresora.ObtenerUltimaFactura(caja.TipoImpresoraFiscal)
            Agregar(forma)
            Dim orden As Integer = CInt(OrdenAbierta(False).NumeroOrdendespacho)

            ' One unit, total 116, paid with 120.
            Dim mensajes As List(Of String) = Responder(DialogResult.OK, Sub() MenuVenta(forma).mstpItemFacturar.PerformClick(), Sub(dialogo) Pagar(dialogo, _cliente, _efectivo, 120D))

            Assert.DoesNotContain(mensajes, Function(m) m.StartsWith("Error"))
            ' Printed on the register's fiscal printer (its stand-in's journal), then saved with
            ' the number after the printer's last.
            Dim diario As String = IO.File.ReadAllText(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "TfhkaNet.diario.txt"))
            ' The item line starts with the 16% rate's character, as the printer reads it.
            Assert.Contains(vbTab & "!00000100", diario)
            Assert.Contains(_producto.Descripcion, diario)
            Dim idFactura As Integer = New CtrlFactura().ObtenerIDFactura(orden)
            Assert.NotEqual(0, idFactura)
            Assert.Equal(CLng(antes + 1), New CtrlFactura().ObtenerItem(idFactura).NumeroFactura)
        Finally
            ' Restored even when an assertion fails.
            EntidadNegocio.CMS.Configuracion.ListaConfiguracion = New LogicaNegocio.CMS.CtrlDetalleConfiguracion().ObtenerItems()
            impresora.CerrarPuertoSerial()
            forma.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub PuntoVenta_LaVentaDejadaVuelveAlAbrirYSeCancela()
        Dim forma As frmPuntoVenta = Pantalla(Of frmPuntoVenta)()
        Agregar(forma)
        Dim orden As Integer = CInt(OrdenAbierta(False).NumeroOrdendespacho)
        ' Leaving the screen does not cancel the order: the reopened screen below finds it.
        MenuVenta(forma).mstpItemSalir.PerformClick()
        Application.DoEvents()
        Assert.True(forma.IsDisposed)

        forma = Pantalla(Of frmPuntoVenta)()
        Try
            Dim detalle As DataGridView = Control(Of DataGridView)(forma, "dgProductos")
            ' The order's one line plus the blank entry row.
            Assert.Equal(2, detalle.Rows.Count)
            Assert.Equal(_producto.Id, CInt(detalle.Rows(0).Cells("Codigo").Value))

            ' Yes answers the screen's confirmation question.
            Dim mensajes As List(Of String) = Responder(DialogResult.Yes, Sub() MenuVenta(forma).mstpItemCancelar.PerformClick())

            Assert.Contains(mensajes, Function(m) m.Contains("Cancelar"))
            Assert.Equal(EnumEstatus.EstadoOrdenDespacho.Anulada, Estado(orden))
            ' Cancelling removes the order's lines as well as marking it Anulada.
            Assert.Empty(New CtrlOrdenDespacho().ObtenerItemsDet(orden, True))
            ' Only the entry row remains.
            Assert.Single(detalle.Rows)
        Finally
            forma.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub PuntoVenta_SeRechazaConLaCajaCerrada()
        ' With the opening closed, the screen refuses to work and closes itself.
        CerrarCaja(_apertura)
        Dim forma As frmPuntoVenta = Nothing
        ' The form is created inside Responder, because the message shows while it opens, and
        ' forma is set from within the lambda.
        Dim mensajes As List(Of String) = Responder(DialogResult.OK, Sub() forma = Pantalla(Of frmPuntoVenta)())

        Assert.Contains(mensajes, Function(m) m.Contains("No Existe Apertura de Caja"))
        Assert.True(forma.IsDisposed)
    End Sub

    <Fact>
    Public Sub Presupuesto_SeGuardaConSuClienteComoOrdenDeDespacho()
        Dim forma As frmPresupuesto = Pantalla(Of frmPresupuesto)()
        Try
            Dim cedula As TextBox = Control(Of TextBox)(forma, "txtCedulaRif")
            cedula.Text = _cliente.Rif
            ' Enter in the RIF box looks the customer up and fills in the name.
            Tecla(cedula, Keys.Enter)
            Assert.Equal(_cliente.Nombre, Control(Of TextBox)(forma, "txtNombre").Text)
            Agregar(forma)
            Dim orden As Integer = CInt(OrdenAbierta(True).NumeroOrdendespacho)
            ' The 3 typed in the quantity cell and saved with F10 there, without Enter.
            Dim dg As DataGridView = Control(Of DataGridView)(forma, "dgProductos")
            Dim f10 As Message = F10EnCantidad(dg, "3")

            Dim mensajes As List(Of String) = Responder(DialogResult.OK, Sub() dg.EditingControl.PreProcessMessage(f10))

            ' The success message carries the saved order's number, exactly once.
            Assert.Single(mensajes, Function(m) m.Contains("Presupuesto Nro. " & orden))
            Dim presupuesto As FacturaCab = New CtrlOrdenDespacho().ObtenerItemsCabPresupuesto(orden, EnumBuscarPor.OrdenDespacho.Numero, True).Single()
            Assert.Equal(_cliente.Codigo, presupuesto.Cliente.Codigo)
            Dim linea As FacturaDet = New CtrlOrdenDespacho().ObtenerItemsDet(orden, True).Single()
            Assert.Equal(_producto.Id, linea.Producto.Id)
            Assert.Equal(3, linea.Cantidad)
            Assert.Null(OrdenAbierta(True))
            ' Saving a budget leaves stock at 10, unlike an invoice.
            Assert.Equal(10, Existencia(_producto.Id))
        Finally
            forma.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub Presupuesto_ConLectorDeBarras_ElProductoLeidoOtraVezSumaUnaUnidad()
        ' The setting with IdConfSist 13 is switched to SI only in the loaded list; the Finally
        ' block reloads it.
        Dim ajustes As List(Of EntidadNegocio.CMS.DetalleConfiguracion) = New LogicaNegocio.CMS.CtrlDetalleConfiguracion().ObtenerItems()
        ajustes.First(Function(c) c.IdConfSist = 13).Valor = "SI"
        EntidadNegocio.CMS.Configuracion.ListaConfiguracion = ajustes
        Dim forma As frmPresupuesto = Pantalla(Of frmPresupuesto)()
        Try
            Dim dg As DataGridView = Control(Of DataGridView)(forma, "dgProductos")
            ' The same barcode read twice: one line of 2 units.
            Buscar(forma, dg, _producto.CodigoBarras)
            Buscar(forma, dg, _producto.CodigoBarras)

            Assert.Equal(2, CInt(dg.Rows(0).Cells("Cantidad").Value))
            ' The private _FacturaCab header is read by reflection to check that the in-memory
            ' detail matches the grid.
            Dim cab As FacturaCab = CType(GetType(frmPresupuesto).GetField("_FacturaCab", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(forma), FacturaCab)
            Assert.Equal(2, Assert.Single(cab.FacturaDet).Cantidad)
            ' The budget's order line and the total to pay (2 x 100 plus 16% tax) follow.
            Assert.Equal(2, New CtrlOrdenDespacho().ObtenerItemsDet(CInt(OrdenAbierta(True).NumeroOrdendespacho), True).Single().Cantidad)
            Assert.Equal(Format(232D, "###,###0.00"), Campo(Of Label)(forma, "lblTotalAPagar").Text)
        Finally
            EntidadNegocio.CMS.Configuracion.ListaConfiguracion = New LogicaNegocio.CMS.CtrlDetalleConfiguracion().ObtenerItems()
            forma.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub Presupuesto_SeCancelaYSeSale()
        Dim forma As frmPresupuesto = Pantalla(Of frmPresupuesto)()
        Agregar(forma)
        Dim orden As Integer = CInt(OrdenAbierta(True).NumeroOrdendespacho)

        ' Yes confirms the cancel question.
        Dim mensajes As List(Of String) = Responder(DialogResult.Yes, Sub() MenuPresupuesto(forma).mstpItemCancelar.PerformClick())

        Assert.Contains(mensajes, Function(m) m.Contains("Cancelar el Presupuesto"))
        Assert.Equal(EnumEstatus.EstadoOrdenDespacho.Anulada, Estado(orden, True))
        ' Only the blank entry row is left after cancelling.
        Assert.Single(Control(Of DataGridView)(forma, "dgProductos").Rows)
        ' After cancelling, leaving asks nothing, and the form is disposed.
        MenuPresupuesto(forma).mstpItemSalir.PerformClick()
        Application.DoEvents()
        Assert.True(forma.IsDisposed)
    End Sub

    <Fact>
    Public Sub Presupuesto_SalirSinGuardarPreguntaYLoAnula()
        Dim forma As frmPresupuesto = Pantalla(Of frmPresupuesto)()
        Agregar(forma)
        Dim orden As Integer = CInt(OrdenAbierta(True).NumeroOrdendespacho)

        ' Answering No to the unsaved-budget question keeps the screen open and the order still in
        ' EnPedido.
        Responder(DialogResult.No, Sub() MenuPresupuesto(forma).mstpItemSalir.PerformClick())
        Assert.False(forma.IsDisposed)
        Assert.Equal(orden, CInt(OrdenAbierta(True).NumeroOrdendespacho))

        ' Answering Yes closes the screen and annuls the order.
        Dim mensajes As List(Of String) = Responder(DialogResult.Yes, Sub() MenuPresupuesto(forma).mstpItemSalir.PerformClick())
        Assert.Contains(mensajes, Function(m) m.Contains("sin Guardar"))
        Assert.True(forma.IsDisposed)
        Assert.Equal(EnumEstatus.EstadoOrdenDespacho.Anulada, Estado(orden, True))
    End Sub

    <Fact>
    Public Sub PuntoVentaRespaldo_SeFacturaComoFrmPuntoVentaNew()
        Dim forma As frmPuntoVentaRespaldo = Pantalla(Of frmPuntoVentaRespaldo)()
        Try
            ' Its own layout, once: the tax rate and the register's total are its own labels.
            Assert.NotNull(Control(Of Label)(forma, "lblTasaCambio"))
            AgregarEnRespaldo(forma)
            Dim detalle As DataGridView = Control(Of DataGridView)(forma, "dgProductos")
            ' This grid has no entry row, so its single row is the product line, bound to a
            ' FacturaDet.
            Assert.Equal(_producto.Id, CType(Assert.Single(detalle.Rows.Cast(Of DataGridViewRow)()).DataBoundItem, FacturaDet).Producto.Id)
            Dim orden As Integer = CInt(OrdenAbierta(False).NumeroOrdendespacho)

            Dim mensajes As List(Of String) = Responder(DialogResult.OK, Sub() MenuVenta(forma).mstpItemFacturar.PerformClick(),
                                                        Sub(dialogo) Pagar(dialogo, _cliente, _efectivo, 120D))

            Assert.DoesNotContain(mensajes, Function(m) m.StartsWith("Error"))
            Dim idFactura As Integer = New CtrlFactura().ObtenerIDFactura(orden)
            Assert.NotEqual(0, idFactura)
            ' One unit: 100 + 16% = 116, paid with 120.
            Assert.Equal(116D, New CtrlFactura().ObtenerItem(idFactura).MontoTotal)
            ' 10 in stock minus the 1 sold.
            Assert.Equal(9, Existencia(_producto.Id))
            ' With no entry row, the grid is empty after the invoice.
            Assert.Empty(detalle.Rows)
        Finally
            forma.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub PuntoVentaRespaldo_SeCancelaYSeSale()
        Dim forma As frmPuntoVentaRespaldo = Pantalla(Of frmPuntoVentaRespaldo)()
        AgregarEnRespaldo(forma)
        Dim orden As Integer = CInt(OrdenAbierta(False).NumeroOrdendespacho)

        Dim mensajes As List(Of String) = Responder(DialogResult.Yes, Sub() MenuVenta(forma).mstpItemCancelar.PerformClick())

        Assert.Contains(mensajes, Function(m) m.Contains("Cancelar"))
        Assert.Equal(EnumEstatus.EstadoOrdenDespacho.Anulada, Estado(orden))
        ' Cancelling empties the grid completely, and leaving afterwards asks nothing.
        Assert.Empty(Control(Of DataGridView)(forma, "dgProductos").Rows)
        MenuVenta(forma).mstpItemSalir.PerformClick()
        Application.DoEvents()
        Assert.True(forma.IsDisposed)
    End Sub

End Class
