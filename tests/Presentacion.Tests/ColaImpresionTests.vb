Imports System.Configuration
Imports System.IO
Imports EntidadNegocio.FMS

''' <summary>
''' The print queue of this station's register as the program's start runs it: the main window
''' starts the queue worker after the login and ends it when it closes; the register prints on the
''' HKA fiscal printer stand-in whose serial the program's configuration gives.
''' </summary>
Public Class ColaImpresionTests
    Implements IDisposable

    Private ReadOnly _efectivo As TipoPago
    Private ReadOnly _caja As Caja
    Private ReadOnly _apertura As AperturaCaja

    ''' <summary>
    ''' This station's register, printing its own queue on the fiscal printer, open.
    ''' </summary>
    Public Sub New()
        IniciarSesion()
        Dim programa As String = Path.Combine(Path.GetDirectoryName(GetType(ColaImpresionTests).Assembly.Location), "Presentacion.exe")
        Dim serial As String = ConfigurationManager.OpenExeConfiguration(programa).AppSettings.Settings("TfhkaNet.Serial").Value
        _efectivo = FormaDePago(Unico("EFECTIVO "))
        _caja = ConfigurarCaja(My.Computer.Name, serial, {_efectivo})
        _apertura = New CtrlAperturaCaja().ObtenerUltimaApertura(_caja.NumeroCaja)
        If _apertura Is Nothing OrElse _apertura.Status <> "AB" Then _apertura = AbrirCaja(_caja, 0D)
    End Sub

    ''' <summary>
    ''' A sale of the opening, invoiced and put in the register's print queue as the point of sale
    ''' does; returns the invoice id.
    ''' </summary>
    Private Function VentaEnCola(Optional ByVal iva As Integer = 1, Optional ByVal total As Double = 23.2) As Integer
        Dim factura As Integer = Venta(iva, total)
        Encolar(EnumTipos.EnumTipoColaImpresion.Factura, factura)
        Return factura
    End Function

    Private Sub Encolar(ByVal tipo As EnumTipos.EnumTipoColaImpresion, ByVal numero As Integer)
        Assert.True(New CtrlImpresora().GuardarDocumentoColaImpresion(New ColaImpresion With {
            .Caja = _caja.NumeroCaja.ToString(), .Tipo = tipo, .Numero = numero,
            .NumeroAperturaCaja = _apertura.NumeroApertura}))
    End Sub

    Private Function Venta(Optional ByVal iva As Integer = 1, Optional ByVal total As Double = 23.2) As Integer
        Dim lote As Integer
        Dim orden As Integer = Vender(_apertura, NuevoCliente().Codigo, ProductoConExistencia(5, lote, iva), 2, 10D)
        Return Facturar(orden, _apertura, New List(Of FacturaPago) From {Pago(_efectivo, total, _apertura)})
    End Function

    ''' <summary>
    ''' The whole invoice returned and refunded in cash, as the return screen saves it; returns the
    ''' credit note's id.
    ''' </summary>
    Private Function Devolucion(ByVal id As Integer) As Integer
        Dim factura As FacturaCab = New CtrlFactura().ObtenerItem(id)
        Dim ctrl As New CtrlDevolucionVenta()
        factura.FacturaDet.Single().CantDevolver = 2
        factura.IdCajaBitacora = _apertura
        factura.Observacion = "PRODUCTO DEFECTUOSO"
        factura.OrigenAjuste = EnumTipos.OrigenAjuste.DevolucionVentas
        ConfirmandoMensajes(Sub() Assert.True(ctrl.Guardar(factura, factura.FacturaDet, New List(Of FacturaPago) From {Pago(_efectivo, -factura.MontoTotal, _apertura)})))
        Return ctrl.ObtenerIDNotaCredito(id, factura.Cliente.Codigo)
    End Function

    ''' <summary>
    ''' The register's fiscal printer names slot 2 EFECTIVO, as Impresora Fiscal › Tipos de Pago saves it,
    ''' and the cash form takes it in that printer's column, as Configurar Forma de Pago saves it.
    ''' </summary>
    Private Sub ConfigurarPagoImpresora()
        Dim impresora As Integer = New CtrlImpresoraRALBETO().ObtenerImpresoraFiscal().Single(Function(i) i.ICaja = _caja.NumeroCaja).IImpresoraFiscal
        Assert.True(New CtrlCaja().GuardarTipoPagoImpresora2(New List(Of TipoPagoImpresora) From {
            New TipoPagoImpresora With {.IImpresoraFiscal = impresora, .Descripcion = "EFECTIVO", .TipoPagoImpresora = 2}}))
        Dim ctrl As New LogicaNegocio.FMS.CtrlTipoPago()
        Dim forma As TipoPago = ctrl.ObtenerItemsFormaTipoPago().Single(Function(f) f.IdTipoPago = _efectivo.IdTipoPago)
        CallByName(forma, "TipoPago" & impresora, CallType.Set,
                   ctrl.ObtenerItemsTipoPagoImpresora().Single(Function(t) t.NroImpresoraFiscal = impresora AndAlso t.TipoPagoImpresora = 2).TipoPago)
        forma.Edicion = EnumEstatus.Edicion.Editado
        ConfirmandoMensajes(Sub() Assert.True(ctrl.GuardarListaTipoPagos(New List(Of TipoPago) From {forma})))
    End Sub

    Private Function UltimaFacturaImpresa() As Integer
        Dim impresora As New CtrlImpresoraFiscal(_caja.TipoImpresoraFiscal, "COM1")
        Dim ultima As Integer = impresora.ObtenerUltimaFactura(_caja.TipoImpresoraFiscal)
        impresora.CerrarPuertoSerial()
        Return ultima
    End Function

    <Fact>
    Public Sub Programa_ImprimeCadaVentaDeLaColaUnaVez_YSuNumeroQuedaTrasReiniciar()
        ' A new installation: no printer journal beside the program yet, on a printer in service
        ' whose last invoice and credit note the program's configuration gives.
        Dim carpeta As String = Path.GetDirectoryName(GetType(ColaImpresionTests).Assembly.Location)
        File.Delete(Path.Combine(carpeta, "TfhkaNet.diario.txt"))
        Dim ajustes As KeyValueConfigurationCollection = ConfigurationManager.OpenExeConfiguration(Path.Combine(carpeta, "Presentacion.exe")).AppSettings.Settings
        Dim ultima As Integer = CInt(ajustes("TfhkaNet.UltimaFactura").Value)
        ConfigurarPagoImpresora()
        ' The second sale is of a product at the reduced rate (12%: 20 + 2.40).
        Dim facturas As Integer() = {VentaEnCola(), VentaEnCola(2, 22.4)}

        Dim salida As List(Of String) = ProgramaTests.Conducir("ESPERA=15")

        Assert.Empty(ProgramaTests.Mensajes(salida))
        Assert.Equal({ultima + 1, ultima + 2}, facturas.Select(Function(f) New CtrlFactura().ObtenerItem(f).NumeroFactura).ToArray())
        ' The journal holds the two (read here without the program's setting), each paid in cash
        ' under the slot configured for it.
        Assert.Equal(2, UltimaFacturaImpresa())
        Dim pagos As Func(Of String()) = Function() File.ReadAllLines(Path.Combine(carpeta, "TfhkaNet.diario.txt")).
            Select(Function(l) l.Split(ControlChars.Tab)).Where(Function(c) c(1) = "SendCmd" AndAlso c(2).StartsWith("2")).Select(Function(c) c(2)).ToArray()
        Assert.Equal({"202000000002320", "202000000002240"}, pagos())

        ' The first sale returned, its credit note queued as the return screen does: started again,
        ' the program prints it at once, neither sale again, and the numbers stay.
        Dim nota As Integer = Devolucion(facturas(0))
        Encolar(EnumTipos.EnumTipoColaImpresion.ImpresionNotaCreditoFiscal, nota)
        ProgramaTests.Conducir("ESPERA=8")

        Assert.Equal(2, UltimaFacturaImpresa())
        Assert.Equal({"202000000002320", "202000000002240", "202000000002320"}, pagos())
        Assert.Equal({ultima + 1, ultima + 2}, facturas.Select(Function(f) New CtrlFactura().ObtenerItem(f).NumeroFactura).ToArray())
        Assert.Equal(CInt(ajustes("TfhkaNet.UltimaNotaCredito").Value) + 1, New CtrlDevolucionVenta().ObtenerItem(nota).IdDevolucioncli)
    End Sub

    <Fact>
    Public Sub Programa_ReporteX_SeImprimeParaLaAperturaAbierta()
        Dim anterior As Integer = CInt(Fila("SELECT COALESCE(MAX(ICOLA), 0) AS ICOLA FROM COLAIMPRESION")("ICOLA"))

        Dim salida As List(Of String) = ProgramaTests.Conducir("tsbtnReporteX", "ESPERA=8")

        Assert.Empty(ProgramaTests.Mensajes(salida))
        Dim cola As Dictionary(Of String, Object) = Fila("SELECT ITIPODOCUMENTO, ICAJABITACORA, BPROCESADO FROM COLAIMPRESION WHERE ICOLA > @p0", anterior)
        Assert.Equal(CInt(EnumTipos.EnumTipoColaImpresion.CierreX), CInt(cola("ITIPODOCUMENTO")))
        Assert.Equal(_apertura.NumeroApertura, CInt(cola("ICAJABITACORA")))
        Assert.True(CBool(cola("BPROCESADO")))
    End Sub

    ''' <summary>
    ''' The opening is closed as the cash count closes it, so that the other program tests find the
    ''' register closed.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Dim ctrl As New CtrlCaja()
        Dim cierre As New Caja With {.NumeroCaja = _caja.NumeroCaja, .NumeroApertura = _apertura.NumeroApertura, .EstatusCaja = "CE",
                                     .FechaCierre = Date.Now, .Usuario = EntidadNegocio.CMS.Configuracion.Usuario}
        ConfirmandoMensajes(Sub() Assert.True(ctrl.GuardarCierre(cierre, ctrl.ObtenerMovimientosTipoPagos(_apertura.NumeroApertura))))
    End Sub

End Class
