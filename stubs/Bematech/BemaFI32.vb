' Stands in for the Bematech fiscal printer library BemaFI32 and the printer behind it (a vendor
' library and a serial device that can't be had here). Only the functions the program calls are
' provided, as plain managed code: no native library is loaded and no serial port is opened. Each
' command the printer accepts is appended to a journal file, BemaFI32.diario.txt beside the
' program, which plays the printer's fiscal memory; every function answers 1 for success, as
' Analisa_iRetorno takes it, and 0 while the port is not open. The serial reads (LeituraXSerial,
' LeituraMemoriaFiscalSerialData) write their report, counted from the journal, to the file named by
' the setting BemaFI32.Retorno of the program's configuration (retorno.txt beside the program when
' it is not set); the serial number is the setting BemaFI32.Serial.
Imports System.Configuration
Imports System.IO

''' <summary>
''' Imitates the vendor fiscal printer library with one flag and one journal file: opening the port
''' sets _abierto, and until then, or after closing, Anotar refuses every command with 0, so the
''' port must be opened first. The reads that return figures rebuild them on each call through Leer,
''' which replays the whole journal, whereas a real fiscal printer keeps its counters in its own
''' memory. Arguments go to the journal unchecked, so unlike the vendor library no call here fails
''' for a bad value or a printer fault.
''' </summary>
Public Module BemaFI32

    Private _abierto As Boolean

    ''' <summary>
    ''' What the journal says of the printer.
    ''' </summary>
    Private Class Memoria
        Public Facturas, NotasCredito, Cancelados, ReportesZ, NoFiscales As Integer
        Public Gaveta As Integer
        Public Incrementos, Descuentos As Long
        Public Alicuotas As New List(Of String)
        ''' <summary>"", "FACTURA", "NOTA" or "NOFISCAL": the document in progress.</summary>
        Public Documento As String = ""
    End Class

#Region "Puerto"

    ''' <summary>
    ''' Takes no port, finds no device and always answers 1, while the vendor function answers an
    ''' error code when no printer responds.
    ''' </summary>
    Public Function Bematech_FI_AbrePuertaSerial() As Integer
        _abierto = True
        Return Anotar("AbrePuertaSerial")
    End Function

    Public Function Bematech_FI_FechaPortaSerial() As Integer
        Dim retorno As Integer = Anotar("FechaPortaSerial")
        _abierto = False
        Return retorno
    End Function

    Public Function Bematech_FI_VerificaImpressoraLigada() As Integer
        Return If(_abierto, 1, 0)
    End Function

#End Region

#Region "Cupon fiscal"

    Public Function Bematech_FI_AbreCupom(ByVal Cliente As String) As Integer
        Return Anotar("AbreCupom", Cliente)
    End Function

    Public Function Bematech_FI_AbreCupomMFD(ByVal Rif As String, ByVal Nombre As String, ByVal Direccion As String) As Integer
        Return Anotar("AbreCupomMFD", Rif, Nombre, Direccion)
    End Function

    Public Function Bematech_FI_VendeItem(ByVal Codigo As String, ByVal Descripcion As String, ByVal Alicuota As String, ByVal TipoCantidad As String, ByVal Cantidad As String, ByVal Decimales As Integer, ByVal Precio As String, ByVal TipoDescuento As String, ByVal Descuento As String) As Integer
        Return Anotar("VendeItem", Codigo, Descripcion, Alicuota, TipoCantidad, Cantidad, Decimales.ToString, Precio, TipoDescuento, Descuento)
    End Function

    Public Function Bematech_FI_CancelaItemAnterior() As Integer
        Return Anotar("CancelaItemAnterior")
    End Function

    Public Function Bematech_FI_CancelaCupom() As Integer
        Return Anotar("CancelaCupom")
    End Function

    ''' <summary>
    ''' Tipo "A" is an increment and "D" a discount; Valor counts in the totals read back.
    ''' </summary>
    Public Function Bematech_FI_IniciaFechamentoCupom(ByVal Tipo As String, ByVal TipoValor As String, ByVal Valor As String) As Integer
        Return Anotar("IniciaFechamentoCupom", Tipo, TipoValor, Valor)
    End Function

    Public Function Bematech_FI_EfetuaFormaPagamento(ByVal FormaPago As String, ByVal Valor As String) As Integer
        Return Anotar("EfetuaFormaPagamento", FormaPago, Valor)
    End Function

    Public Function Bematech_FI_TerminaFechamentoCupom(ByVal Mensaje As String) As Integer
        Return Anotar("TerminaFechamentoCupom", Mensaje)
    End Function

    Public Function Bematech_FI_FechaCupom(ByVal FormaPago As String, ByVal Tipo As String, ByVal TipoValor As String, ByVal Valor As String, ByVal ValorPago As String, ByVal Mensaje As String) As Integer
        Return Anotar("FechaCupom", FormaPago, Tipo, TipoValor, Valor, ValorPago, Mensaje)
    End Function

#End Region

#Region "Nota de credito"

    Public Function Bematech_FI_AbreNotaDeCredito(ByVal Nombre As String, ByVal Serie As String, ByVal Rif As String, ByVal Dia As String, ByVal Mes As String, ByVal Ano As String, ByVal Hora As String, ByVal Minuto As String, ByVal Segundo As String, ByVal Coo As String) As Integer
        Return Anotar("AbreNotaDeCredito", Nombre, Serie, Rif, Dia, Mes, Ano, Hora, Minuto, Segundo, Coo)
    End Function

    Public Function Bematech_FI_Abre_Nota_Cred_Fis(ByVal Tipo As String, ByVal Factura As String, ByVal Rif As String, ByVal Cliente As String) As Integer
        Return Anotar("AbreNotaDeCredito", Tipo, Factura, Rif, Cliente)
    End Function

    Public Function Bematech_FI_DevolucionArticulo(ByVal Codigo As String, ByVal Descripcion As String, ByVal Alicuota As String, ByVal TipoCantidad As String, ByVal Cantidad As String, ByVal Decimales As Integer, ByVal Precio As String, ByVal TipoDescuento As String, ByVal Descuento As String) As Integer
        Return Anotar("DevolucionArticulo", Codigo, Descripcion, Alicuota, TipoCantidad, Cantidad, Decimales.ToString, Precio, TipoDescuento, Descuento)
    End Function

    Public Function Bematech_FI_CierraNotaDeCredito(ByVal Mensaje As String) As Integer
        Return Anotar("CierraNotaDeCredito", Mensaje)
    End Function

#End Region

#Region "Comprobantes no fiscales e informes"

    Public Function Bematech_FI_AbreComprovanteNaoFiscalVinculado(ByVal FormaPago As String, ByVal Numero As String, ByVal Valor As String) As Integer
        Return Anotar("AbreComprovanteNaoFiscalVinculado", FormaPago, Numero, Valor)
    End Function

    Public Function Bematech_FI_UsaComprovanteNaoFiscalVinculado(ByVal Texto As String) As Integer
        Return Anotar("UsaComprovanteNaoFiscalVinculado", Texto)
    End Function

    Public Function Bematech_FI_FechaComprovanteNaoFiscalVinculado() As Integer
        Return Anotar("FechaComprovanteNaoFiscalVinculado")
    End Function

    Public Function Bematech_FI_RelatorioGerencial(ByVal Texto As String) As Integer
        Return Anotar("RelatorioGerencial", Texto)
    End Function

    Public Function Bematech_FI_FechaRelatorioGerencial() As Integer
        Return Anotar("FechaRelatorioGerencial")
    End Function

    Public Function Bematech_FI_Sangria(ByVal Valor As String) As Integer
        Return Anotar("Sangria", Valor)
    End Function

    Public Function Bematech_FI_Suprimento(ByVal Valor As String, ByVal FormaPago As String) As Integer
        Return Anotar("Suprimento", Valor, FormaPago)
    End Function

    Public Function Bematech_FI_Autenticacao() As Integer
        Return Anotar("Autenticacao")
    End Function

    Public Function Bematech_FI_AcionaGaveta() As Integer
        Return Anotar("AcionaGaveta")
    End Function

#End Region

#Region "Lecturas y reportes"

    Public Function Bematech_FI_LeituraX() As Integer
        Return Anotar("LeituraX")
    End Function

    Public Function Bematech_FI_ReducaoZ(ByVal Fecha As String, ByVal Hora As String) As Integer
        Return Anotar("ReducaoZ", Fecha, Hora)
    End Function

    ''' <summary>
    ''' The X report through the serial port: written to the retorno file, line 11 the last invoice,
    ''' line 12 the last credit note and the fifth line from the end the serial number.
    ''' </summary>
    Public Function Bematech_FI_LeituraXSerial() As Integer
        Dim retorno As Integer = Anotar("LeituraXSerial")
        If retorno <> 1 Then Return retorno
        Dim m As Memoria = Leer()
        Dim raya As New String("-"c, 40)
        File.WriteAllLines(ArchivoRetorno, {"LECTURA X", "Fecha: " & Now.ToString("dd/MM/yyyy"), "Hora: " & Now.ToString("HH:mm:ss"), raya,
            "Alicuotas: " & String.Join(",", m.Alicuotas), "Cupones cancelados: " & m.Cancelados, "Reducciones Z: " & m.ReportesZ,
            "Incrementos: " & m.Incrementos, "Descuentos: " & m.Descuentos, "Comprobantes no fiscales: " & m.NoFiscales, raya,
            "Ultima factura: " & m.Facturas, "Ultima nota de credito: " & m.NotasCredito, raya,
            Serial(), raya, "Lectura X por puerto serial", raya, "FIN"})
        Return retorno
    End Function

    ''' <summary>
    ''' The fiscal memory read for a date range: written to the retorno file, line 10 the last Z.
    ''' </summary>
    Public Function Bematech_FI_LeituraMemoriaFiscalSerialData(ByVal Desde As String, ByVal Hasta As String) As Integer
        Dim retorno As Integer = Anotar("LeituraMemoriaFiscalSerialData", Desde, Hasta)
        If retorno <> 1 Then Return retorno
        Dim m As Memoria = Leer()
        Dim raya As New String("-"c, 40)
        File.WriteAllLines(ArchivoRetorno, {"LECTURA DE MEMORIA FISCAL", "Desde: " & Desde, "Hasta: " & Hasta, raya, "Serial: " & Serial(),
            "Facturas: " & m.Facturas, "Notas de credito: " & m.NotasCredito, "Cupones cancelados: " & m.Cancelados,
            "Alicuotas: " & String.Join(",", m.Alicuotas), raya, "Ultima reduccion Z: " & m.ReportesZ, raya, "FIN"})
        Return retorno
    End Function

    Public Function Bematech_FI_DadosUltimaReducaoMFD(ByRef Datos As String) As Integer
        Dim retorno As Integer = Anotar("DadosUltimaReducaoMFD")
        If retorno = 1 Then Datos = String.Join(",", Leer().ReportesZ, Serial())
        Return retorno
    End Function

    Public Function Bematech_FI_NumeroCuponsCancelados(ByRef Numero As String) As Integer
        Dim retorno As Integer = Anotar("NumeroCuponsCancelados")
        If retorno = 1 Then Numero = Leer().Cancelados.ToString("0000")
        Return retorno
    End Function

    Public Function Bematech_FI_Acrescimos(ByRef Valor As String) As Integer
        Dim retorno As Integer = Anotar("Acrescimos")
        If retorno = 1 Then Valor = Leer().Incrementos.ToString("00000000000000")
        Return retorno
    End Function

    Public Function Bematech_FI_Descontos(ByRef Valor As String) As Integer
        Dim retorno As Integer = Anotar("Descontos")
        If retorno = 1 Then Valor = Leer().Descuentos.ToString("00000000000000")
        Return retorno
    End Function

    Public Function Bematech_FI_RetornoAliquotas(ByRef Alicuotas As String) As Integer
        Dim retorno As Integer = Anotar("RetornoAliquotas")
        If retorno = 1 Then Alicuotas = String.Join(",", Leer().Alicuotas)
        Return retorno
    End Function

    Public Function Bematech_FI_DataHoraImpressora(ByRef Fecha As String, ByRef Hora As String) As Integer
        Dim retorno As Integer = Anotar("DataHoraImpressora")
        If retorno = 1 Then
            Fecha = Now.ToString("ddMMyy")
            Hora = Now.ToString("HHmmss")
        End If
        Return retorno
    End Function

    ''' <summary>
    ''' 1 once the drawer has been opened (nothing here closes it again), else 0.
    ''' </summary>
    Public Function Bematech_FI_VerificaEstadoGaveta(ByRef Estado As Integer) As Integer
        Dim retorno As Integer = Anotar("VerificaEstadoGaveta")
        If retorno = 1 Then Estado = If(Leer().Gaveta > 0, 1, 0)
        Return retorno
    End Function

    ''' <summary>
    ''' ACK and the two status bytes; the printer here reports no paper or fiscal error.
    ''' </summary>
    Public Function Bematech_FI_RetornoImpressora(ByRef ACK As Integer, ByRef ST1 As Integer, ByRef ST2 As Integer) As Integer
        If Not _abierto Then Return 0
        ACK = 6 : ST1 = 0 : ST2 = 0
        Return 1
    End Function

#End Region

#Region "Programacion"

    Public Function Bematech_FI_ProgramaAlicuota(ByVal Alicuota As String, ByVal Tipo As Integer) As Integer
        Return Anotar("ProgramaAlicuota", Alicuota, Tipo.ToString)
    End Function

    Public Function Bematech_FI_ProgramaArredondamento() As Integer
        Return Anotar("ProgramaArredondamento")
    End Function

    Public Function Bematech_FI_ProgramaTruncamento() As Integer
        Return Anotar("ProgramaTruncamento")
    End Function

    Public Function Bematech_FI_ProgramaCaracterAutenticacao(ByVal Parametros As String) As Integer
        Return Anotar("ProgramaCaracterAutenticacao", Parametros)
    End Function

    Public Function Bematech_FI_ActivaDesactivaReporteZAutomaticoMFD(ByVal Activar As Integer) As Integer
        Return Anotar("ActivaDesactivaReporteZAutomaticoMFD", Activar.ToString)
    End Function

#End Region

#Region "Analisis de retorno"

    ''' <summary>
    ''' Turns a return code other than 1 into an error.
    ''' </summary>
    Public Sub Analisa_iRetorno(ByVal iRetorno As Integer)
        If iRetorno = 1 Then Return
        If iRetorno = 0 Then Throw New ApplicationException("Impresora fiscal: error de comunicación, el puerto no está abierto")
        Throw New ApplicationException("Impresora fiscal: error " & iRetorno)
    End Sub

    ''' <summary>
    ''' Turns a printer status with an error bit into an error.
    ''' </summary>
    Public Sub Analisa_RetornoImpresora()
        Dim ack, st1, st2 As Integer
        If Bematech_FI_RetornoImpressora(ack, st1, st2) = 1 AndAlso (st1 > 0 OrElse st2 > 0) Then
            Throw New ApplicationException("Impresora fiscal: estado " & st1 & "," & st2)
        End If
    End Sub

#End Region

#Region "Journal"

    Private ReadOnly Property Archivo As String
        Get
            Return Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "BemaFI32.diario.txt")
        End Get
    End Property

    Private ReadOnly Property ArchivoRetorno As String
        Get
            Dim ruta As String = ConfigurationManager.AppSettings("BemaFI32.Retorno")
            Return If(String.IsNullOrEmpty(ruta), Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "retorno.txt"), ruta)
        End Get
    End Property

    Private Function Serial() As String
        Return ConfigurationManager.AppSettings("BemaFI32.Serial")
    End Function

    ''' <summary>
    ''' Journals one command when the port is open: 1, else 0.
    ''' </summary>
    Private Function Anotar(ByVal ParamArray campos As String()) As Integer
        If Not _abierto Then Return 0
        File.AppendAllText(Archivo, Now.ToString("yyyy-MM-dd HH:mm:ss") & vbTab & String.Join(vbTab, campos) & vbLf)
        Return 1
    End Function

    ''' <summary>
    ''' Stands in for the printer's fiscal memory by replaying the journal in order and tracking the
    ''' open document in Documento. For example, AbreCupom, FechaCupom, AbreCupom, CancelaCupom
    ''' counts one invoice and one cancellation, so NumeroCuponsCancelados gives 0001 and the X
    ''' report shows 1 as the last invoice. Both ways of opening a credit note journal as
    ''' AbreNotaDeCredito, and an IniciaFechamentoCupom with any Tipo other than A adds to the
    ''' discounts.
    ''' </summary>
    Private Function Leer() As Memoria
        Dim m As New Memoria
        If Not File.Exists(Archivo) Then Return m
        For Each linea As String In File.ReadAllLines(Archivo)
            Dim c As String() = linea.Split(CChar(vbTab))
            If c.Length < 2 Then Continue For
            Select Case c(1)
                Case "AbreCupom", "AbreCupomMFD" : m.Documento = "FACTURA"
                Case "AbreNotaDeCredito" : m.Documento = "NOTA"
                Case "AbreComprovanteNaoFiscalVinculado" : m.Documento = "NOFISCAL"
                Case "FechaComprovanteNaoFiscalVinculado"
                    If m.Documento = "NOFISCAL" Then m.NoFiscales += 1 : m.Documento = ""
                Case "TerminaFechamentoCupom", "FechaCupom", "CierraNotaDeCredito"
                    If m.Documento = "FACTURA" Then m.Facturas += 1
                    If m.Documento = "NOTA" Then m.NotasCredito += 1
                    m.Documento = ""
                Case "CancelaCupom"
                    If m.Documento <> "" Then m.Cancelados += 1
                    m.Documento = ""
                Case "IniciaFechamentoCupom"
                    Dim valor As Long
                    If Long.TryParse(c(4), valor) Then
                        If c(2) = "A" Then m.Incrementos += valor Else m.Descuentos += valor
                    End If
                Case "ProgramaAlicuota" : m.Alicuotas.Add(c(2))
                Case "ReducaoZ" : m.ReportesZ += 1
                Case "AcionaGaveta" : m.Gaveta += 1
            End Select
        Next
        Return m
    End Function

#End Region

End Module
