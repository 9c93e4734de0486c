' Runs sales through the point-of-sale controllers against the database, from dispatch order to
' invoice, dispatch and return. Each test starts from the constructor's state: a fresh register
' accepting cash and credit note, opened with 100, plus a new customer and a product holding 10
' units in one lot. Amounts are units times 10 plus 16% tax, so each unit costs 11.6. Devolver
' prepares an invoice as a return and saves it with its refunds. Stock, cash movements and credit
' note balances are then read back to check what each step moved.
Imports EntidadNegocio.FMS

''' <summary>
''' A sale through the point of sale's controllers: the dispatch order (CtrlOrdenDespacho), its
''' invoice (CtrlFactura), its dispatch and its return (CtrlDevolucionVenta). Each test works on
''' its own register, customer and product.
''' </summary>
Public Class VentaTests

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test gets its own register, customer and
    ''' product through these fields.
    ''' </summary>
    Private ReadOnly _efectivo As TipoPago
    Private ReadOnly _notaCredito As TipoPago
    Private ReadOnly _apertura As AperturaCaja
    Private ReadOnly _cliente As Cliente
    Private ReadOnly _producto As Integer
    Private ReadOnly _lote As Integer

    Public Sub New()
        IniciarSesion()
        _efectivo = FormaDePago(Unico("EFECTIVO "))
        ' The credit note form is looked up by a fixed name and is shared; its balance is read per
        ' customer, and the customer is new in each test.
        _notaCredito = FormaDePago("NOTA DE CREDITO")
        _apertura = AbrirCaja(ConfigurarCaja(Unico("ESTACION"), "Z1B8000999", {_efectivo, _notaCredito}), 100D)
        _cliente = NuevoCliente()
        ' The lot holding the 10 units comes back through the second argument.
        _producto = ProductoConExistencia(10, _lote)
    End Sub

    <Fact>
    Public Sub Factura_SeGuardaConSusLineasYPagosYDescargaElInventario()
        ' Three units: 30 taxed, 4.8 tax, 34.8 total, paid exactly in cash.
        Dim orden As Integer = Vender(_apertura, _cliente.Codigo, _producto, 3, 10D)

        Dim id As Integer = Facturar(orden, _apertura, New List(Of FacturaPago) From {Pago(_efectivo, 34.8, _apertura)})

        Assert.NotEqual(0, id)
        Dim factura As FacturaCab = New CtrlFactura().ObtenerItem(id)
        ' The fiscal number stays 0 until the printer assigns it.
        Assert.Equal(0, factura.NumeroFactura)
        Assert.Equal(_cliente.Rif, factura.Cliente.Rif)
        Assert.Equal(30D, factura.MontoGravado)
        Assert.Equal(4.8D, factura.MontoImpuesto)
        Assert.Equal(34.8D, factura.MontoTotal)
        Dim linea As FacturaDet = factura.FacturaDet.Single()
        Assert.Equal(3, linea.Cantidad)
        Assert.Equal(_lote, linea.Producto.Inventario.Lote.Id)
        Assert.Equal(34.8, factura.Facturapago.Single().Monto)
        ' 10 units in stock less 3 sold.
        Assert.Equal(7, Existencia(_producto))
        ' The cash form's system amount for this opening carries the whole sale.
        Assert.Equal(34.8D, New CtrlCaja().ObtenerMovimientosTipoPagos(_apertura.NumeroApertura).
                               Single(Function(m) m.IdTipoPago = _efectivo.IdTipoPago).Sistema)
        Assert.Equal(EnumEstatus.EstadoOrdenDespacho.Cerrada,
                     New CtrlOrdenDespacho().ObtenerItemCab(_apertura.NumeroCaja, orden, EnumBuscarPor.OrdenDespacho.Numero, False, True).EstadoOrdenDespacho)
        Assert.Contains(New CtrlFactura().ObtenerItems(), Function(c) c.Numero = id)
        Assert.Contains(New CtrlFactura().ObtenerItems("", _apertura.NumeroCaja, EnumBuscarPor.Factura.Fecha), Function(f) f.IdFactura = id)
    End Sub

    <Fact>
    Public Sub Factura_SinExistenciaSuficienteNoSeGuardaNiMueveElInventario()
        ' Eleven units against 10 in stock; 11 x 11.6 = 127.6.
        Dim orden As Integer = Vender(_apertura, _cliente.Codigo, _producto, 11, 10D)
        Dim mensajes As List(Of String) = Nothing

        Dim id As Integer = Facturar(orden, _apertura, New List(Of FacturaPago) From {Pago(_efectivo, 127.6, _apertura)}, mensajes)

        ' An id of 0 means nothing was saved, and the reason arrives in the collected messages.
        Assert.Equal(0, id)
        Assert.Contains(mensajes, Function(m) m.Contains("Existencia insuficiente"))
        Assert.Equal(10, Existencia(_producto))
        Assert.Equal(0D, New CtrlCaja().ObtenerMovimientosTipoPagos(_apertura.NumeroApertura).
                             Single(Function(m) m.IdTipoPago = _efectivo.IdTipoPago).Sistema)
    End Sub

    <Fact>
    Public Sub OrdenDespacho_SeCreaSeActualizaYSeDespacha()
        Dim ctrl As New CtrlOrdenDespacho()
        Dim linea As FacturaDet = Nothing
        ' The order line comes back through the last argument, so it can be edited below.
        Dim orden As Integer = Vender(_apertura, _cliente.Codigo, _producto, 2, 10D, linea)

        ' Raising the quantity to 4 makes the sale 4 x 11.6 = 46.4, the amount invoiced below.
        linea.Cantidad = 4
        Assert.True(ctrl.ActualizarItem(linea, _apertura, False, orden, linea.NumeroOrdenDet, _cliente.Codigo))
        Assert.True(ctrl.ActualizarCab(orden, "ENTREGAR EN MOSTRADOR", EnumBuscarPor.OrdenDespacho.Observacion))
        Dim detalle As FacturaDet = ctrl.ObtenerItemsDet(orden, True).Single()
        Assert.Equal(4, detalle.Cantidad)
        Assert.Equal("ENTREGAR EN MOSTRADOR", ctrl.ObtenerItemCab(orden, EnumBuscarPor.OrdenDespacho.Numero, False, True).Observacion)

        Assert.NotEqual(0, Facturar(orden, _apertura, New List(Of FacturaPago) From {Pago(_efectivo, 46.4, _apertura)}))
        ' Once invoiced, the order is awaiting dispatch and is listed under its order number.
        Assert.Contains(ctrl.ObtenerItemsDespacho(), Function(o) o.IdFactura = orden)
        Dim ubicacion As FacturaDetUbicacion = ctrl.ObtenerUbicaciones(orden, _producto, 10).Single()
        Assert.Equal(4, ubicacion.Cantidad)
        Assert.Equal("L1", ubicacion.Lote.Codigo)

        ' Dispatching all 4 units takes the order off the pending list.
        Assert.True(ctrl.ActualizarDetalle(orden, detalle.NumeroOrdenDet, detalle.Producto, 4))
        Assert.DoesNotContain(ctrl.ObtenerItemsDespacho(), Function(o) o.IdFactura = orden)
    End Sub

    <Fact>
    Public Sub DevolucionVenta_DevuelveAlInventarioYDejaSaldoEnLaNotaDeCredito()
        Dim id As Integer = Facturar(Vender(_apertura, _cliente.Codigo, _producto, 3, 10D), _apertura,
                                     New List(Of FacturaPago) From {Pago(_efectivo, 34.8, _apertura)})
        Dim factura As FacturaCab = New CtrlFactura().ObtenerItem(id)
        Dim ctrl As New CtrlDevolucionVenta()
        ' Two of the three units are returned: 2 x 11.6 = 23.2.
        factura.FacturaDet.Single().CantDevolver = 2

        Assert.True(Devolver(ctrl, factura, 23.2D))

        ' Stock went from 10 to 7 on the sale, and back to 9 after the return.
        Assert.Equal(9, Existencia(_producto))
        Assert.Equal(2, New CtrlFactura().ObtenerItemsDet(id).Single().CantDevuelta)
        Dim nota As FacturaCab = ctrl.ObtenerItem(ctrl.ObtenerIDNotaCredito(id, _cliente.Codigo))
        Assert.Equal(23.2D, nota.MontoTotal)
        Assert.Equal(2, nota.FacturaDet.Single().CantDevolver)
        ' With no refunds, the whole returned amount becomes the customer's credit note balance.
        Assert.Equal(23.2D, New CtrlCaja().ObtenerSaldoNotaCreditoCliente(_cliente.Rif))
        ' Searched by its invoice's number, and with the search text left empty.
        Assert.Equal(id, ctrl.ObtenerItems(CStr(id), _apertura.NumeroCaja, EnumBuscarPor.DevolucionVenta.NumeroFactura).Single().NumeroFactura)
        Assert.Contains(ctrl.ObtenerItems("", _apertura.NumeroCaja, EnumBuscarPor.DevolucionVenta.NumeroFactura), Function(d) d.NumeroFactura = id)

        ' Only one unit is left to return: two more are refused and nothing moves.
        Assert.False(Devolver(ctrl, factura, 23.2D))
        Assert.Equal(9, Existencia(_producto))

        ' A sale paid with the credit note spends its balance.
        Assert.NotEqual(0, Facturar(Vender(_apertura, _cliente.Codigo, _producto, 1, 10D), _apertura,
                                    New List(Of FacturaPago) From {Pago(_notaCredito, 11.6, _apertura)}))
        ' 23.2 less the 11.6 spent leaves 11.6.
        Assert.Equal(11.6D, New CtrlCaja().ObtenerSaldoNotaCreditoCliente(_cliente.Rif))
    End Sub

    <Fact>
    Public Sub DevolucionVenta_ReembolsadaEnParteComoNotaDeCredito_LlevaLaSerieDeSuFacturaYEseSaldo()
        ' All 10 units in stock are sold, for 116.
        Dim id As Integer = Facturar(Vender(_apertura, _cliente.Codigo, _producto, 10, 10D), _apertura,
                                     New List(Of FacturaPago) From {Pago(_efectivo, 116, _apertura)})
        Dim factura As FacturaCab = New CtrlFactura().ObtenerItem(id)
        Dim ctrl As New CtrlDevolucionVenta()
        factura.FacturaDet.Single().CantDevolver = 10

        ' 116 returned: 16 paid back in cash, 100 given as a credit note (refunds go negative).
        Assert.True(Devolver(ctrl, factura, 116D, New List(Of FacturaPago) From {Pago(_efectivo, -16, _apertura), Pago(_notaCredito, -100, _apertura)}))

        ' The printer opens the note with its invoice's serial.
        Assert.Equal("Z1B8000999", factura.SerieFactura)
        Assert.Equal(factura.SerieFactura, ctrl.ObtenerItem(ctrl.ObtenerIDNotaCredito(id, _cliente.Codigo)).SerieFactura)
        Assert.Equal(100D, New CtrlCaja().ObtenerSaldoNotaCreditoCliente(_cliente.Rif))
        Assert.NotEqual(0, Facturar(Vender(_apertura, _cliente.Codigo, _producto, 5, 10D), _apertura,
                                    New List(Of FacturaPago) From {Pago(_notaCredito, 58, _apertura)}))
        ' Five units cost 58, paid from the 100 note, which leaves 42.
        Assert.Equal(42D, New CtrlCaja().ObtenerSaldoNotaCreditoCliente(_cliente.Rif))
    End Sub

    ''' <summary>
    ''' Stamps the opening, total, reason and return origin onto the invoice object itself and saves
    ''' it with its marked lines. Because the object is changed in place, a second call sends the
    ''' same lines again. A missing refund list is sent as an empty one.
    ''' </summary>
    Private Function Devolver(ByVal ctrl As CtrlDevolucionVenta, ByVal factura As FacturaCab, ByVal total As Decimal,
                              Optional ByVal reembolsos As List(Of FacturaPago) = Nothing) As Boolean
        factura.IdCajaBitacora = _apertura
        factura.MontoTotal = total
        factura.Observacion = "PRODUCTO DEFECTUOSO"
        factura.OrigenAjuste = EnumTipos.OrigenAjuste.DevolucionVentas
        Dim resultado As Boolean
        ConfirmandoMensajes(Sub() resultado = ctrl.Guardar(factura, factura.FacturaDet, If(reembolsos, New List(Of FacturaPago))))
        Return resultado
    End Function

    <Fact>
    Public Sub VerificarMarcaIGTF_SoloLaOrdenConMontoIGTFQuedaMarcada()
        Dim ctrl As New CtrlOrdenDespacho()
        Dim dolares As TipoPago = FormaDePago(Unico("DIVISAS "))
        Dim conIGTF As Integer = Vender(_apertura, _cliente.Codigo, _producto, 1, 10D)
        ' Same as the first order; the two differ only in how they are paid.
        Dim sinIGTF As Integer = Vender(_apertura, _cliente.Codigo, _producto, 1, 10D)

        ' Paid in a foreign currency form, with an IGTF amount of 0.35; the other order is paid in
        ' cash with zeros.
        Assert.True(ctrl.ActualizarCab(conIGTF, _cliente.Codigo, Nothing, _apertura.NumeroApertura,
                                       New List(Of FacturaPago) From {Pago(dolares, 11.6, _apertura)}, 11.6D, 0.35D))
        Assert.True(ctrl.ActualizarCab(sinIGTF, _cliente.Codigo, Nothing, _apertura.NumeroApertura,
                                       New List(Of FacturaPago) From {Pago(_efectivo, 11.6, _apertura)}, 0D, 0D))

        ' Only the order saved with a nonzero IGTF amount reads as marked.
        Assert.True(ctrl.VerificarMarcaIGTF(conIGTF))
        Assert.False(ctrl.VerificarMarcaIGTF(sinIGTF))
        Assert.Equal(0.35D, ctrl.ObtenerItemCab(_apertura.NumeroCaja, conIGTF, EnumBuscarPor.OrdenDespacho.Numero, False, True).MontoIGTF)
    End Sub

End Class
