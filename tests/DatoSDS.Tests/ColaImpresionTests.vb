' Takes a sale all the way to the fiscal printer through the print queue. It configures a register
' named after this machine, with the printer serial from the app settings, and reuses that
' register's open opening or opens a new one. It then sells and invoices, records the printer's
' last invoice number and releases the serial port. Next it queues the invoice and runs the queue
' worker until the invoice gets a fiscal number. Last it checks that this number follows the
' recorded one, that the invoice carries the printer's serial and that the queue row is marked
' processed.
Imports System.Configuration
Imports EntidadNegocio.FMS

''' <summary>
''' The print queue of this machine's register (CtrlColaImpresion), printing on the fiscal printer
''' stand-in (stubs/TfhkaNet) whose serial is the setting TfhkaNet.Serial.
''' </summary>
Public Class ColaImpresionTests

    Public Sub New()
        IniciarSesion()
    End Sub

    <Fact>
    Public Sub ColaImpresion_UnaFacturaEnColaSeImprimeYQuedaConSuNumeroFiscal()
        Dim serial As String = ConfigurationManager.AppSettings("TfhkaNet.Serial")
        Dim efectivo As TipoPago = FormaDePago(Unico("EFECTIVO "))
        Dim caja As Caja = ConfigurarCaja(My.Computer.Name, serial, {efectivo})
        Dim aperturaAnterior As AperturaCaja = New CtrlAperturaCaja().ObtenerUltimaApertura(caja.NumeroCaja)
        ' The register is tied to the machine name, so an earlier run may have left it open, and a
        ' second opening while it is open is refused; an open opening is reused, and any other
        ' status leads to a new opening.
        Dim apertura As AperturaCaja = If(aperturaAnterior IsNot Nothing AndAlso aperturaAnterior.Status = "AB", aperturaAnterior, AbrirCaja(caja, 0D))
        Dim lote As Integer
        ' Two units at 10 give 20, plus 16% tax of 3.2, for the 23.2 paid in cash on the next
        ' line.
        Dim orden As Integer = Vender(apertura, NuevoCliente().Codigo, ProductoConExistencia(5, lote), 2, 10D)
        Dim factura As Integer = Facturar(orden, apertura, New List(Of FacturaPago) From {Pago(efectivo, 23.2, apertura)})
        Dim impresora As New CtrlImpresoraFiscal(caja.TipoImpresoraFiscal, "COM1")
        ' A fiscal printer in use has printed invoices before; a new journal has not.
        If impresora.ObtenerUltimaFactura(caja.TipoImpresoraFiscal) <= 0 Then
            Dim anterior As FacturaCab = New CtrlFactura().ObtenerItem(factura)
            Assert.True(impresora.ImprimirFacturaFiscal(caja.TipoImpresoraFiscal, anterior, anterior.Facturapago, 0, False))
        End If
        Dim ultima As Integer = impresora.ObtenerUltimaFactura(caja.TipoImpresoraFiscal)
        ' The port is released before the queue worker starts printing through the same printer.
        impresora.CerrarPuertoSerial()
        Assert.True(New CtrlImpresora().GuardarDocumentoColaImpresion(New ColaImpresion With {
            .Caja = caja.NumeroCaja.ToString(), .Tipo = EnumTipos.EnumTipoColaImpresion.Factura, .Numero = factura,
            .NumeroAperturaCaja = apertura.NumeroApertura}))
        ' Queue row id of the newest entry for this invoice, read back later to check its
        ' processed flag.
        Dim icola As Integer = CInt(Fila("SELECT MAX(ICOLA) AS ICOLA FROM COLAIMPRESION WHERE INUMERODOCUMENTO = @p0", factura)("ICOLA"))
        ' The queue screen's restart leaves a queued invoice to the queue: one path prints it.
        Assert.DoesNotContain(New CtrlFactura().ObtenerItems(), Function(c) c.Numero = factura)

        Dim cola As New CtrlColaImpresion()
        cola.Iniciar()
        Dim limite As Date = Date.Now.AddSeconds(90)
        ' Polls every half second until the invoice has a fiscal number or 90 seconds pass; a
        ' timeout falls through to the assertions, where it shows up as a wrong number.
        While New CtrlFactura().ObtenerItem(factura).NumeroFactura = 0 AndAlso Date.Now < limite
            Threading.Thread.Sleep(500)
        End While
        ' The worker thread is stopped before asserting, so it does not keep running after the
        ' test ends.
        cola.FinalizarHiloCola()

        Dim impresa As FacturaCab = New CtrlFactura().ObtenerItem(factura)
        ' If the printer last printed number 7, the queued invoice must now carry 8, so the queue
        ' printed it exactly once.
        Assert.Equal(ultima + 1, impresa.NumeroFactura)
        Assert.Equal(serial, impresa.SerieFactura)
        Assert.True(CBool(Fila("SELECT BPROCESADO FROM COLAIMPRESION WHERE ICOLA = @p0", icola)("BPROCESADO")))
        Assert.DoesNotContain(New CtrlFactura().ObtenerItems(), Function(c) c.Numero = factura)
    End Sub

End Class
