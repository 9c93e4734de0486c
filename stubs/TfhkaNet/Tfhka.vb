' Stands in for the fiscal printer library TfhkaNet and the printer behind it (a vendor library and a
' serial device that can't be had here). Only the members the program calls are provided. No serial
' port is opened: every command the printer accepts is appended to a journal file,
' TfhkaNet.diario.txt beside the program, which plays the printer's fiscal memory. Status queries
' are answered by reading that journal back, so the last invoice number is the count of invoices
' printed, whichever instance or run printed them, after the setting TfhkaNet.UltimaFactura (the
' last invoice of a printer in service before its journal began); the last credit note and Z report
' likewise after TfhkaNet.UltimaNotaCredito and TfhkaNet.UltimoReporteZ. The registered machine
' number is the setting TfhkaNet.Serial of the program's configuration.
Imports System.Configuration
Imports System.Globalization
Imports System.IO

Namespace [IF]

    ''' <summary>
    ''' Error and status of the printer, as GetPrinterStatus reports them.
    ''' </summary>
    Public Class PrinterStatus
        Public Property ErrorValidity As Boolean
        Public Property PrinterErrorCode As Integer
        Public Property PrinterErrorDescription As String
        Public Property PrinterStatusCode As Integer
        Public Property PrinterStatusDescription As String
    End Class

    ''' <summary>
    ''' Model and country data; the program only declares a variable of this type.
    ''' </summary>
    Public Class SVPrinterData
    End Class

End Namespace

Namespace [IF].VE

    ''' <summary>
    ''' Counters and identity of the printer (status S1).
    ''' </summary>
    Public Class S1PrinterData
        Public Property RegisteredMachineNumber As String
        Public Property LastInvoiceNumber As Integer
        Public Property LastCreditNoteNumber As Integer
    End Class

    ''' <summary>
    ''' The document in progress (status S2): what is still owed on it.
    ''' </summary>
    Public Class S2PrinterData
        Public Property AmountPayable As Double
    End Class

    ''' <summary>
    ''' Programmed flags (status S3); no command the program sends programs one, so all are 0.
    ''' </summary>
    Public Class S3PrinterData
        Public Property AllSystemFlags As Integer() = New Integer(63) {}
    End Class

    ''' <summary>Declared by the program, never read.</summary>
    Public Class S4PrinterData
    End Class

    ''' <summary>Declared by the program, never read.</summary>
    Public Class S5PrinterData
    End Class

    ''' <summary>Declared by the program, never read.</summary>
    Public Class S8EPrinterData
    End Class

    ''' <summary>Declared by the program, never read.</summary>
    Public Class S8PPrinterData
    End Class

    ''' <summary>
    ''' Z report data.
    ''' </summary>
    Public Class ReportData
        Public Property NumberOfLastZReport As Integer
    End Class

    ''' <summary>
    ''' One connection to the printer. Commands are accepted only while the port is open.
    ''' </summary>
    Public Class Tfhka

        ''' <summary>
        ''' Tax rates programmed in the printer, by the rate character of an item line: exempt " ",
        ''' rate 1 "!" and rate 2 """" (16% and 12%, as HKA.vb maps them) and the additional rate "#".
        ''' </summary>
        Private Shared ReadOnly Tasas As New Dictionary(Of Char, Decimal) From {
            {" "c, 0D}, {"!"c, 16D}, {""""c, 12D}, {"#"c, 31D}}

        Private _puerto As String

        Public ReadOnly Property StatusPort As Boolean
            Get
                Return _puerto IsNot Nothing
            End Get
        End Property

        Public Function OpenFpCtrl(ByVal puerto As String) As Boolean
            If String.IsNullOrEmpty(puerto) Then Return False
            _puerto = puerto
            Anotar("OpenFpCtrl", puerto)
            Return True
        End Function

        Public Function CloseFpCtrl() As Boolean
            If Not StatusPort Then Return False
            Anotar("CloseFpCtrl")
            _puerto = Nothing
            Return True
        End Function

        ''' <summary>
        ''' Sends one command; False when the port is not open.
        ''' </summary>
        Public Function SendCmd(ByVal comando As String) As Boolean
            If Not StatusPort OrElse comando Is Nothing Then Return False
            Anotar("SendCmd", comando)
            Return True
        End Function

        Public Function CheckFPrinter() As Boolean
            Return StatusPort
        End Function

        ''' <summary>
        ''' No command the program sends opens the drawer, so it reads as closed.
        ''' </summary>
        Public Function CheckDrawer() As Boolean
            Return False
        End Function

        Public Function PrintXReport() As Boolean
            If Not StatusPort Then Return False
            Anotar("PrintXReport")
            Return True
        End Function

        Public Function PrintZReport() As Boolean
            If Not StatusPort Then Return False
            Anotar("PrintZReport")
            Return True
        End Function

        ''' <summary>
        ''' Reprints the Z reports numbered desde to hasta; closes no new day.
        ''' </summary>
        Public Function PrintZReport(ByVal desde As Integer, ByVal hasta As Integer) As Boolean
            If Not StatusPort Then Return False
            Anotar("PrintZReport", desde.ToString, hasta.ToString)
            Return True
        End Function

        Public Function GetPrinterStatus() As [IF].PrinterStatus
            Dim estado As Memoria = Leer()
            Dim abierto As Boolean = estado.Documento <> ""
            Return New [IF].PrinterStatus With {
                .ErrorValidity = True, .PrinterErrorCode = 0, .PrinterErrorDescription = "Sin error",
                .PrinterStatusCode = If(abierto, 1, 0),
                .PrinterStatusDescription = If(abierto, "Documento fiscal abierto: " & estado.Documento, "En espera")}
        End Function

        Public Function GetS1PrinterData() As S1PrinterData
            Dim estado As Memoria = Leer()
            Return New S1PrinterData With {
                .RegisteredMachineNumber = ConfigurationManager.AppSettings("TfhkaNet.Serial"),
                .LastInvoiceNumber = estado.Facturas, .LastCreditNoteNumber = estado.NotasCredito}
        End Function

        Public Function GetS2PrinterData() As S2PrinterData
            Dim estado As Memoria = Leer()
            Return New S2PrinterData With {.AmountPayable = If(estado.Documento = "", 0, CDbl(estado.Pendiente))}
        End Function

        Public Function GetS3PrinterData() As S3PrinterData
            Leer()
            Return New S3PrinterData
        End Function

        Public Function GetZReport() As ReportData
            Return New ReportData With {.NumberOfLastZReport = Leer().ReportesZ}
        End Function

#Region "Journal"

        ''' <summary>
        ''' What the journal says of the printer.
        ''' </summary>
        Private Class Memoria
            Public Facturas As Integer
            Public NotasCredito As Integer
            Public ReportesZ As Integer
            ''' <summary>"", "FACTURA" or "NOTA DE CREDITO": the document in progress.</summary>
            Public Documento As String = ""
            Public Pendiente As Decimal
        End Class

        Private Shared ReadOnly Property Archivo As String
            Get
                Return Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "TfhkaNet.diario.txt")
            End Get
        End Property

        Private Shared Sub Anotar(ByVal ParamArray campos As String())
            File.AppendAllText(Archivo, Now.ToString("yyyy-MM-dd HH:mm:ss") & vbTab & String.Join(vbTab, campos) & vbLf)
        End Sub

        ''' <summary>
        ''' Replays the journal. A query on a closed port fails, as the printer cannot be reached.
        ''' </summary>
        Private Function Leer() As Memoria
            If Not StatusPort Then Throw New IOException("Puerto cerrado: la impresora no responde")
            Dim estado As New Memoria With {.Facturas = CInt(Val(ConfigurationManager.AppSettings("TfhkaNet.UltimaFactura"))),
                .NotasCredito = CInt(Val(ConfigurationManager.AppSettings("TfhkaNet.UltimaNotaCredito"))),
                .ReportesZ = CInt(Val(ConfigurationManager.AppSettings("TfhkaNet.UltimoReporteZ")))}
            If Not File.Exists(Archivo) Then Return estado
            For Each linea As String In File.ReadAllLines(Archivo)
                Dim campos As String() = linea.Split(CChar(vbTab))
                If campos.Length = 2 AndAlso campos(1) = "PrintZReport" Then
                    estado.ReportesZ += 1
                ElseIf campos.Length >= 3 AndAlso campos(1) = "SendCmd" Then
                    Interpretar(estado, campos(2))
                End If
            Next
            Return estado
        End Function

        ''' <summary>
        ''' Item lines (rate character, 8+2 digit price, 5+3 digit quantity, description; credit
        ''' note lines start with "d" and the rate digit) open a document and add to what is owed;
        ''' "2", a two-digit payment form and a 10+2 digit amount pays part of it; "1" and a payment
        ''' form pays the rest. A document is printed, and its counter moves on, once it is paid.
        ''' Other commands (headers, texts, reprints) change no counter.
        ''' </summary>
        Private Shared Sub Interpretar(ByVal estado As Memoria, ByVal comando As String)
            If comando.Length > 18 AndAlso Tasas.ContainsKey(comando(0)) Then
                Agregar(estado, "FACTURA", comando.Substring(1), Tasas(comando(0)))
            ElseIf comando.Length > 19 AndAlso comando(0) = "d"c AndAlso "0123".IndexOf(comando(1)) >= 0 Then
                Agregar(estado, "NOTA DE CREDITO", comando.Substring(2), Tasas(" !""#"(CInt(CStr(comando(1))))))
            ElseIf comando.Length = 15 AndAlso comando(0) = "2"c AndAlso estado.Documento <> "" Then
                Dim monto As Decimal
                If Decimal.TryParse(comando.Substring(3), NumberStyles.None, CultureInfo.InvariantCulture, monto) Then
                    estado.Pendiente -= monto / 100
                    If estado.Pendiente <= 0 Then Cerrar(estado)
                End If
            ElseIf comando.Length = 3 AndAlso comando(0) = "1"c AndAlso estado.Documento <> "" Then
                Cerrar(estado)
            End If
        End Sub

        Private Shared Sub Agregar(ByVal estado As Memoria, ByVal documento As String, ByVal linea As String, ByVal tasa As Decimal)
            Dim precio, cantidad As Decimal
            If Not Decimal.TryParse(linea.Substring(0, 10), NumberStyles.None, CultureInfo.InvariantCulture, precio) OrElse
               Not Decimal.TryParse(linea.Substring(10, 8), NumberStyles.None, CultureInfo.InvariantCulture, cantidad) Then Return
            If estado.Documento = "" Then
                estado.Documento = documento
                estado.Pendiente = 0
            End If
            Dim monto As Decimal = Decimal.Round(precio / 100 * cantidad / 1000, 2, MidpointRounding.AwayFromZero)
            estado.Pendiente += monto + Decimal.Round(monto * tasa / 100, 2, MidpointRounding.AwayFromZero)
        End Sub

        Private Shared Sub Cerrar(ByVal estado As Memoria)
            If estado.Documento = "FACTURA" Then estado.Facturas += 1 Else estado.NotasCredito += 1
            estado.Documento = ""
            estado.Pendiente = 0
        End Sub

#End Region

    End Class

End Namespace
