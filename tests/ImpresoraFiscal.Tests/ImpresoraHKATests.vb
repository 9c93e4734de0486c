''' <summary>
''' The HKA fiscal printer (kind hAlmacenFiscal) through ImpresoraFiscal, created as
''' CtrlImpresoraFiscal creates it, on the TfhkaNet stand-in.
''' </summary>
Public Class ImpresoraHKATests

    Private Const Libreria As String = "TfhkaNet"

    Private Shared Function Impresora(Optional ByVal puerto As String = "COM1") As Utilidad.ImpresoraFiscal.ImpresoraFiscal
        Return New Utilidad.ImpresoraFiscal.ImpresoraFiscal(EnumImpresoras.Impresoras.hAlmacenFiscal, puerto)
    End Function

    ''' <summary>
    ''' The commands the printer got after the mark, without the port's opening and closing.
    ''' </summary>
    Private Shared Function Comandos(ByVal marca As Integer) As List(Of String)
        Return Desde(Libreria, marca).Where(Function(c) c.StartsWith("SendCmd" & vbTab)).Select(Function(c) c.Substring(8)).ToList
    End Function

    <Fact>
    Public Sub ImprimirFactura_DosArticulosYDosPagos_AvanzaLaUltimaFactura()
        Dim antes As Integer = Impresora().ObtenerUltimaFactura()
        Dim marca As Integer = Documentos.Marca(Libreria)

        Assert.True(Impresora().ImprimirFactura(Factura(""), New List(Of FacturaPago) From {
            Pago("EFECTIVO", 1, 20), Pago("PUNTO", 2, 8.7)}, 0, False))

        Assert.Equal(New List(Of String) From {
            "PH06" & New String("-"c, 40), "iR*V123456789", "iS*MARIA PEREZ",
            "!000000100000002000ACETAMINOFEN 500MG X 10", " 000000055000001000GASA ESTERIL",
            "3", "201000000002000", "202000000000870"}, Comandos(marca))
        Assert.Equal(antes + 1, Impresora().ObtenerUltimaFactura())
    End Sub

    <Fact>
    Public Sub ImprimirFactura_PagosQueNoCubrenElTotal_PagaElRestoConLaForma1()
        Dim antes As Integer = Impresora().ObtenerUltimaFactura()
        Dim marca As Integer = Documentos.Marca(Libreria)

        ' 20.00 of 28.70 paid: the printer still asks for 8.70, which goes out as form 01.
        Assert.True(Impresora().ImprimirFactura(Factura(""), New List(Of FacturaPago) From {
            Pago("EFECTIVO", 1, 20), Pago("PUNTO", 2, 0)}, 0, False))

        Assert.Equal({"201000000002000", "201000000000870"}, Comandos(marca).Skip(6))
        Assert.Equal(antes + 1, Impresora().ObtenerUltimaFactura())
    End Sub

    ''' <summary>
    ''' A printer programmed with flag 21 at 01 or 02 (the stand-in's flags are all 0) takes the
    ''' price with 3 or 4 decimals: 5.50 is 5.500 or 5.5000.
    ''' </summary>
    <Theory>
    <InlineData("01", " 000000550000001000GASA ESTERIL")>
    <InlineData("02", " 000005500000001000GASA ESTERIL")>
    Public Sub ImprimirFactura_ConFlagDeMasDecimales_LosCentimosLlenanSuCampo(ByVal flag As String, ByVal linea As String)
        Dim fiscal As Utilidad.ImpresoraFiscal.ImpresoraFiscal = Impresora()
        GetType(Utilidad.ImpresoraFiscal.HKA).GetField("_flag", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).SetValue(fiscal.fc, flag)
        Dim marca As Integer = Documentos.Marca(Libreria)

        ' Paid whole with form 01.
        Assert.True(fiscal.ImprimirFactura(Factura(""), New List(Of FacturaPago), 1, False))

        Assert.Equal(linea, Comandos(marca)(4))
    End Sub

    <Fact>
    Public Sub ImprimirNotaCredito_DevuelveYReintegra_AvanzaLaUltimaNotaCredito()
        Dim antes As Integer = Impresora().ObtenerUltimaNotaCredito()
        Dim devolucion As Integer = Impresora().ObtenerUltimaDevolucion()
        Dim nota As FacturaCab = Factura("")
        nota.FacturaDet.RemoveAt(1)
        Dim marca As Integer = Documentos.Marca(Libreria)

        ' The sale's own payment is left out; the refund of -23.20 is paid back as 23.20.
        Assert.True(Impresora().ImprimirNotaCredito(nota, New List(Of FacturaPago) From {
            Pago("EFECTIVO", 1, 28.7), Pago("EFECTIVO", 1, -23.2)}, False))

        Dim enviados As List(Of String) = Comandos(marca)
        Assert.Equal("iF*41", enviados(2))
        Assert.Equal("iD*" & Now.Day & "/" & Now.Month & "/" & Now.Year, enviados(3))
        Assert.Equal({"d1000000100000002000ACETAMINOFEN 500MG X 10", "3", "201000000002320"}, enviados.Skip(5))
        Assert.Equal(antes + 1, Impresora().ObtenerUltimaNotaCredito())
        ' The return is that credit note.
        Assert.Equal(devolucion + 1, Impresora().ObtenerUltimaDevolucion())
    End Sub

    <Fact>
    Public Sub ReportesXyZ_ElZAvanzaElUltimoZ_YSuReimpresionNo()
        Dim antes As Integer = Impresora().ObtenerUltimoZ("")
        Dim marca As Integer = Documentos.Marca(Libreria)

        Assert.True(Impresora().ImprimirX())
        Assert.True(Impresora().ImprimirZ())
        Assert.Equal(antes + 1, Impresora().ObtenerUltimoZ(""))
        Assert.True(Impresora().ReImprimirZ(antes + 1))
        Assert.Equal(antes + 1, Impresora().ObtenerUltimoZ(""))

        Dim reportes = Desde(Libreria, marca).Where(Function(c) c.StartsWith("Print")).ToList
        Assert.Equal({"PrintXReport", "PrintZReport", "PrintZReport" & vbTab & (antes + 1) & vbTab & (antes + 1)}, reportes)
    End Sub

    <Fact>
    Public Sub ObtenerSerialImpresora_EsElDeLaImpresora()
        Assert.Equal(Serial(Libreria), Impresora().ObtenerSerialImpresora())
    End Sub

    <Fact>
    Public Sub PuertoQueNoAbre_NoImprimeYLasConsultasFallan()
        Dim marca As Integer = Documentos.Marca(Libreria)

        Assert.False(Impresora("").ImprimirFactura(Factura(""), New List(Of FacturaPago) From {Pago("EFECTIVO", 1, 28.7)}, 0, False))
        Assert.Equal(marca, Documentos.Marca(Libreria))
        ' -1 marks a failed read, which CtrlImpresoraFiscal retries; the serial query throws, and
        ' CtrlImpresoraFiscal answers "False", which matches no register's serial.
        Assert.Equal(-1, Impresora("").ObtenerUltimaFactura())
        Assert.ThrowsAny(Of Exception)(Function() Impresora("").ObtenerSerialImpresora())
    End Sub

End Class
