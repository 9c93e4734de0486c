''' <summary>
''' The EPSON fiscal printer through ImpresoraFiscal, created as CtrlImpresoraFiscal creates it, on
''' the PrinterEPSON stand-in.
''' </summary>
Public Class ImpresoraEPSONTests

    ''' <summary>
    ''' Names the journal file beside the build that Marca counts and Desde reads.
    ''' </summary>
    Private Const Libreria As String = "PrinterEPSON"

    ''' <summary>
    ''' A new object on every call, so counters read before and after a print can only differ if the
    ''' device keeps them, not the object.
    ''' </summary>
    Private Shared Function Impresora() As Utilidad.ImpresoraFiscal.ImpresoraFiscal
        Return New Utilidad.ImpresoraFiscal.ImpresoraFiscal(EnumImpresoras.Impresoras.epson, "COM2")
    End Function

    ''' <summary>
    ''' 20.00 + 8.70 covers the invoice's 28.70 exactly.
    ''' </summary>
    Private Shared Function Pagos() As List(Of FacturaPago)
        Return New List(Of FacturaPago) From {Pago("EFECTIVO", 1, 20), Pago("PUNTO", 2, 8.7)}
    End Function

    <Fact>
    Public Sub ImprimirFactura_DosArticulosYDosPagos_AvanzaLaUltimaFactura()
        ' Read before the mark, so whatever this query sends is left out of the comparison.
        Dim antes As Integer = Impresora().ObtenerUltimaFactura()
        Dim marca As Integer = Documentos.Marca(Libreria)

        Assert.True(Impresora().ImprimirFactura(Factura("AV. BOLIVAR"), Pagos(), 0, False))

        Dim enviados As List(Of String) = Desde(Libreria, marca)
        ' Rates go out without a decimal point (16.00 as 1600, 0.00 as 000), and each payment line
        ' fills 40 columns: EFECTIVO is 8 + 27 spaces + 20.00 is 5, PUNTO is 5 + 31 + 8.70 is 4.
        Assert.Equal({"AbrirPuerto" & vbTab & "2", "AbrirFactura" & vbTab & "MARIA PEREZ" & vbTab & "V123456789",
            "EnviarTexto" & vbTab & "DIRECCION: AV. BOLIVAR", "EnviarTexto" & vbTab & New String("-"c, 40),
            "AgregarItem" & vbTab & "ACETAMINOFEN 500MG X 10" & vbTab & "2.00" & vbTab & "10.00" & vbTab & "1600",
            "AgregarItem" & vbTab & "GASA ESTERIL" & vbTab & "1.00" & vbTab & "5.50" & vbTab & "000",
            "EnviarTexto" & vbTab & New String("-"c, 40),
            "EnviarTexto" & vbTab & "EFECTIVO" & Space(27) & "20.00", "EnviarTexto" & vbTab & "PUNTO" & Space(31) & "8.70",
            "CerrarFactura", "CerrarPuerto"}, enviados)
        ' One printed invoice moves the counter by exactly one.
        Assert.Equal(antes + 1, Impresora().ObtenerUltimaFactura())
    End Sub

    <Fact>
    Public Sub ImprimirFactura_ConIGTF_CierraConElComandoDeBase()
        Dim antes As Integer = Impresora().ObtenerUltimaFactura()
        Dim cab As FacturaCab = Factura("")
        cab.BaseIGTF = 28.7D
        cab.MontoIGTF = 0.86D
        Dim marca As Integer = Documentos.Marca(Libreria)

        ' The last argument selects the closing with the IGTF base.
        Assert.True(Impresora().ImprimirFactura(cab, Pagos(), 0, True))

        Dim enviados As List(Of String) = Desde(Libreria, marca)
        ' The base is formatted in the current culture and stripped of commas, so 28.7 is sent as
        ' 287 where the comma is the decimal mark and as 28.7 where the point is; the expected
        ' text is built the same way.
        Assert.Contains("EnviarComando" & vbTab & "E|U|" & 28.7D.ToString().Replace(",", ""), enviados)
        ' With IGTF the command above closes the document instead of CerrarFactura.
        Assert.DoesNotContain("CerrarFactura", enviados)
        Assert.Equal(antes + 1, Impresora().ObtenerUltimaFactura())
    End Sub

    <Fact>
    Public Sub ImprimirNotaCredito_DevuelveYReintegra_AvanzaLaUltimaNotaCredito()
        Dim antes As Integer = Impresora().ObtenerUltimaNotaCredito()
        Dim nota As FacturaCab = Factura("")
        ' Leaves only the 2 x 10.00 line at 16%, worth 23.20.
        nota.FacturaDet.RemoveAt(1)
        Dim marca As Integer = Documentos.Marca(Libreria)

        ' The sale's 28.70 payment and the refund of -23.20.
        Assert.True(Impresora().ImprimirNotaCredito(nota, New List(Of FacturaPago) From {
            Pago("EFECTIVO", 1, 28.7), Pago("EFECTIVO", 1, -23.2)}, False))

        Dim enviados As List(Of String) = Desde(Libreria, marca)
        ' The first command opens the port; the second opens the note with the client, the
        ' original invoice's number and series, and today's date, and StartsWith lets anything
        ' follow it.
        Assert.StartsWith("AbrirComprobanteNotaCredito" & vbTab & "MARIA PEREZ" & vbTab & "V123456789" & vbTab & "41" & vbTab & "A" & vbTab &
            Now.ToString("dd/MM/yy"), enviados(1))
        ' Only the refund is printed, as the positive 23.20, and the 28.70 payment is not:
        ' EFECTIVO 8 + 27 spaces + 23.20 is 5 = 40 columns.
        Assert.Equal({"AgregarItem" & vbTab & "ACETAMINOFEN 500MG X 10" & vbTab & "2.00" & vbTab & "10.00" & vbTab & "1600",
            "EnviarTexto" & vbTab & New String("-"c, 40), "EnviarTexto" & vbTab & "EFECTIVO" & Space(27) & "23.20",
            "CerrarFactura", "CerrarPuerto"}, enviados.Skip(2))
        Assert.Equal(antes + 1, Impresora().ObtenerUltimaNotaCredito())
    End Sub

    <Fact>
    Public Sub ReportesXyZ_ElZAvanzaElUltimoZ_YSuReimpresionNo()
        Dim antes As Integer = Impresora().ObtenerUltimoZ("")
        Dim marca As Integer = Documentos.Marca(Libreria)

        Assert.True(Impresora().ImprimirX())
        Assert.True(Impresora().ImprimirZ())
        Assert.Equal(antes + 1, Impresora().ObtenerUltimoZ(""))
        ' Reprinting the new Z leaves the counter where the Z left it.
        Assert.True(Impresora().ReImprimirZ(antes + 1))
        Assert.Equal(antes + 1, Impresora().ObtenerUltimoZ(""))

        Dim enviados As List(Of String) = Desde(Libreria, marca)
        Assert.Contains("ImprimirX", enviados)
        Assert.Contains("ImprimirZ", enviados)
        ' The reprint is a memory report from Z antes+1 to the same Z.
        Assert.Contains("RepMemoriaNumero" & vbTab & (antes + 1) & vbTab & (antes + 1) & vbTab & "M", enviados)
    End Sub

    <Fact>
    Public Sub ReimprimirFactura_PreciosDeMilesEnCuarentaColumnasConSuAlicuota()
        Dim cab As FacturaCab = Factura("")
        ' Prices in the thousands test the 40-column layout: the name with its rate mark is padded
        ' so the grouped price fills the rest.
        cab.FacturaDet(0).Cantidad = 1
        cab.FacturaDet(0).PrecioBruto = 12345.25D
        cab.FacturaDet(1).PrecioBruto = 1234.25D
        ' The reprint takes its payments from the header, not from a parameter.
        cab.Facturapago = Pagos()
        Dim marca As Integer = Documentos.Marca(Libreria)

        Assert.True(Impresora().ReimprimirFactura(cab))

        Dim enviados As List(Of String) = Desde(Libreria, marca)
        ' The 16% line is marked (G): 31 columns + 12,345.25 (9) = 40.
        Assert.Contains("ImprimirComprobanteNoFiscal" & vbTab & "ACETAMINOFEN 500MG X 10(G)".PadRight(31) & 12345.25D.ToString("##,##0.00"), enviados)
        ' The exempt line is marked (E): 32 columns + 1,234.25 (8) = 40.
        Assert.Contains("ImprimirComprobanteNoFiscal" & vbTab & "GASA ESTERIL(E)".PadRight(32) & 1234.25D.ToString("##,##0.00"), enviados)
    End Sub

    <Fact>
    Public Sub ObtenerSerialImpresora_EsElDeLaImpresora()
        ' Expected from the PrinterEPSON.Serial app setting.
        Assert.Equal(Serial(Libreria), Impresora().ObtenerSerialImpresora())
    End Sub

    <Fact>
    Public Sub AbrirGavetaDinero_LaImpresoraAbreLaGaveta()
        Dim marca As Integer = Documentos.Marca(Libreria)

        Impresora().AbrirGavetaDinero()

        ' The drawer opens within its own port session.
        Assert.Equal({"AbrirPuerto" & vbTab & "2", "AbrirGaveta", "CerrarPuerto"}, Desde(Libreria, marca))
    End Sub

End Class
