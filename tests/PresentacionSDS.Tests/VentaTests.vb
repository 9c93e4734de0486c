''' <summary>
''' What happens to a sale after the counter: its return with the credit note queued for the
''' fiscal printer (frmDevolucionVenta2; the older frmDevolucionVenta prints it at once) and the
''' goods dispatched from the warehouse (frmDespachoMercancia). Each test sells from its own
''' register and opening.
''' </summary>
Public Class VentaTests
    Implements IDisposable

    Private ReadOnly _efectivo As TipoPago
    Private ReadOnly _caja As Caja
    Private ReadOnly _apertura As AperturaCaja
    Private ReadOnly _cliente As Cliente
    Private ReadOnly _producto As EntidadNegocio.MMS.Producto

    Public Sub New()
        IniciarSesion()
        _efectivo = FormaDePago("EFECTIVO")
        _caja = CajaDeEstaEstacion(_efectivo)
        _apertura = AbrirCaja(_caja, 100D)
        _cliente = NuevoCliente()
        _producto = NuevoProducto(10)
        ' The return screen offers the return reasons of list 49 named DEN_; the first one made
        ' through the list's own data class when there is none.
        If New CtrlDevolucionVenta().ObtenerConceptos(EnumTipos.TipoLista.Devoluciones, "DEN_", String.Empty).Count = 0 Then
            Assert.True(New Dato.General.AdAtributo().Guardar(New Atributo With {.Atributo = "DEN_VENCIDO", .Descripcion = "PRODUCTO VENCIDO",
                                                                                 .IdPadre = EnumTipos.TipoLista.Devoluciones, .Edicion = EnumEstatus.Edicion.Modo}))
        End If
    End Sub

    <Fact>
    Public Sub DevolucionVenta_DevuelveLaFacturaYPoneSuNotaDeCreditoEnCola()
        Dim factura As Integer = Vender(_apertura, _cliente, _producto.Id, 3, 10D, _efectivo)
        Dim numero As Integer = Imprimir(_caja, _apertura, factura)
        Assert.Equal(7, Existencia(_producto.Id))
        Dim f As frmDevolucionVenta2 = Abrir(New frmDevolucionVenta2(New StatusStrip, New ToolStripStatusLabel))
        Assert.Empty(MensajesAlAbrir)

        Dim numeroFactura As TextBox = Control(Of TextBox)(f, "txtNroFactura")
        numeroFactura.Text = CStr(numero)
        Caracter(numeroFactura, ChrW(13))
        Assert.Equal(_cliente.Nombre, Control(Of TextBox)(f, "txtNombre").Text)
        Control(Of RadioButton)(f, "RbnDevTotal").PerformClick()
        Assert.Equal("34.80", Control(Of Label)(f, "lblTotalDev").Text)
        ' The refund goes back in the register's default payment form, as the change dialog offers it.
        Dim mensajes As List(Of String) = Responder(
            Sub() Control(Of Presentacion.Plantilla.MenuDevoluciones)(f, "MenuDevoluciones1").mstpItemProcesar.PerformClick(), DialogResult.Yes,
            New Dictionary(Of Type, Action(Of Form)) From {
                {GetType(frmPagoVentaVuelto), Sub(d) Aceptar(d)},
                {GetType(Presentacion.Plantilla.frmMensaje), Sub(m) m.Close()}})

        Dim devolucion As New CtrlDevolucionVenta()
        Dim idNota As Integer = devolucion.ObtenerIDNotaCredito(factura, _cliente.Codigo)
        Assert.True(idNota > 0, String.Join(" | ", mensajes))
        Dim nota As FacturaCab = devolucion.ObtenerItem(idNota)
        Assert.Equal(3, nota.FacturaDet.Single().CantDevolver)
        Assert.Equal(10, Existencia(_producto.Id))
        ' The cash refunded leaves the register and the note keeps no balance.
        Assert.Equal(0.0, New CtrlCaja().ObtenerMovimientosTipoPagos(_apertura.NumeroApertura).Single(Function(m) m.IdTipoPago = _efectivo.IdTipoPago).Sistema)
        Assert.Equal(0D, New CtrlCaja().ObtenerSaldoNotaCreditoCliente(_cliente.Rif))
        Dim cola As Dictionary(Of String, Object) = Fila("SELECT ITIPODOCUMENTO, ICAJABITACORA FROM COLAIMPRESION WHERE INUMERODOCUMENTO = @p0 AND ITIPODOCUMENTO = @p1",
                                                         idNota, CInt(EnumTipos.EnumTipoColaImpresion.ImpresionNotaCreditoFiscal))
        Assert.Equal(_apertura.NumeroApertura, CInt(cola("ICAJABITACORA")))
        Assert.Equal("", numeroFactura.Text)
        f.Dispose()
    End Sub

    <Fact>
    Public Sub DevolucionVenta_ParcialConLaCantidadTecleada()
        DevolverParcialConLaCantidadTecleada(Function() New frmDevolucionVenta2(New StatusStrip, New ToolStripStatusLabel),
                                             Sub(f) Control(Of RadioButton)(f, "RbnDevParcial").PerformClick())
    End Sub

    ''' <summary>
    ''' The older window starts partial. F10 before any quantity is typed is refused, and Enter then
    ''' on the quantity cell not yet edited takes its 0, as after an edit; the return goes on.
    ''' </summary>
    <Fact>
    Public Sub DevolucionVentaAnterior_ParcialConLaCantidadTecleada()
        DevolverParcialConLaCantidadTecleada(Function() New frmDevolucionVenta(),
            Sub(f)
                Dim dg As DataGridView = Control(Of DataGridView)(f, "dgDetalle")
                Assert.Contains(Responder(Sub() Pulsar(dg, Keys.F10), DialogResult.OK), Function(m) m.Contains("Debe Indicar Los Productos a Devolver"))
                Pulsar(dg, Keys.Enter)
                Assert.Equal("0.00", Control(Of Label)(f, "lblTotalDev").Text)
            End Sub)
    End Sub

    ''' <summary>
    ''' A key pressed on a control as the message loop hands it: pre-processed (PreviewKeyDown,
    ''' ProcessCmdKey), then, unless taken there, to the control's window procedure.
    ''' </summary>
    Private Shared Sub Pulsar(ByVal destino As Control, ByVal tecla As Keys)
        Dim m As Message = Message.Create(destino.Handle, &H100, New IntPtr(tecla), IntPtr.Zero)
        If destino.PreProcessControlMessage(m) <> PreProcessControlState.MessageProcessed Then
            GetType(Control).GetMethod("WndProc", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(destino, New Object() {m})
        End If
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Sells 3 units, opens the return screen on that invoice, lets elegirParcial pick a partial
    ''' return (and act on it first), types 2 in the line's Cantidad and saves: the credit note
    ''' returns 2 and the stock gets them back.
    ''' </summary>
    Private Sub DevolverParcialConLaCantidadTecleada(ByVal abrirForma As Func(Of Form), ByVal elegirParcial As Action(Of Form))
        Dim factura As Integer = Vender(_apertura, _cliente, _producto.Id, 3, 10D, _efectivo)
        Dim numero As Integer = Imprimir(_caja, _apertura, factura)
        Dim f As Form = Abrir(abrirForma())
        Dim numeroFactura As TextBox = Control(Of TextBox)(f, "txtNroFactura")
        numeroFactura.Text = CStr(numero)
        Caracter(numeroFactura, ChrW(13))
        elegirParcial(f)

        Escribir(Control(Of DataGridView)(f, "dgDetalle"), 0, "Cantidad", "2")
        Assert.Equal("23.20", Control(Of Label)(f, "lblTotalDev").Text)
        Dim mensajes As List(Of String) = Responder(
            Sub() Control(Of Presentacion.Plantilla.MenuDevoluciones)(f, "MenuDevoluciones1").mstpItemProcesar.PerformClick(), DialogResult.Yes,
            New Dictionary(Of Type, Action(Of Form)) From {
                {GetType(frmPagoVentaVuelto), Sub(d) Aceptar(d)},
                {GetType(Presentacion.Plantilla.frmMensaje), Sub(m) m.Close()}})

        Dim devolucion As New CtrlDevolucionVenta()
        Dim idNota As Integer = devolucion.ObtenerIDNotaCredito(factura, _cliente.Codigo)
        Assert.True(idNota > 0, String.Join(" | ", mensajes))
        Assert.Equal(2, devolucion.ObtenerItem(idNota).FacturaDet.Single().CantDevolver)
        Assert.Equal(9, Existencia(_producto.Id))
        f.Dispose()
    End Sub

    <Fact>
    Public Sub DespachoMercancia_GuardaLaCantidadTecleada_YRechazaLaQueExcede()
        Dim orden As Integer
        Vender(_apertura, _cliente, _producto.Id, 2, 10D, _efectivo, orden)
        Dim f As frmDespachoMercancia = Abrir(New frmDespachoMercancia())
        Assert.Empty(MensajesAlAbrir)
        Dim grid As DataGridView = Control(Of DataGridView)(f, "DataGridView1")
        Dim numeroOrden As TextBox = Control(Of TextBox)(f, "txtNroOrden")

        ' The screen shows the oldest pending order first; each earlier one is dispatched whole.
        For intento As Integer = 1 To 20
            If numeroOrden.Text = CStr(orden) Then Exit For
            For Each fila As DataGridViewRow In grid.Rows
                Escribir(grid, fila.Index, "Column4", CStr(CType(fila.DataBoundItem, frmDespachoMercancia.tipodetalleorden).Cant))
            Next
            Assert.Contains(Responder(Sub() Aceptar(f)), Function(m) m.Contains("Despacho Procesado"))
        Next
        Assert.Equal(CStr(orden), numeroOrden.Text)

        ' "Cantidad a Despachar": more than the 2 held is refused, 1 is stored.
        Escribir(grid, 0, "Column4", "3")
        Assert.Contains(Responder(Sub() Aceptar(f)), Function(m) m.Contains("Verifique las Cantidades"))
        Escribir(grid, 0, "Column4", "1")
        Assert.Contains(Responder(Sub() Aceptar(f)), Function(m) m.Contains("Despacho Procesado"))
        Assert.Equal(1, CInt(Fila("SELECT ICANTIDADDESPACHADA FROM ORDENDESPACHODET WHERE IORDENDESPACHO = @p0", orden)("ICANTIDADDESPACHADA")))
        f.Dispose()
    End Sub

    ''' <summary>
    ''' The register is left closed, so that later settings are not refused for it.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Dim apertura As AperturaCaja = New CtrlAperturaCaja().ObtenerUltimaApertura(_caja.NumeroCaja)
        If apertura IsNot Nothing AndAlso apertura.Status <> "CE" Then CerrarCaja(_caja, apertura)
    End Sub

End Class
