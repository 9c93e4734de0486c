' Stands in for the fiscal printer library PrinterEPSON and the printer behind it (a vendor library
' and a serial device that can't be had here). Only the members the program calls are provided. No
' port is opened: every command the printer accepts is appended to a journal file,
' PrinterEPSON.diario.txt beside the program, which plays the printer's fiscal memory, and each
' command answers "OK". Status queries are answered by reading that journal back, so the last
' invoice number is the count of invoices printed, after the setting PrinterEPSON.UltimaFactura (the
' last invoice of a printer in service before its journal began); the last credit note and Z report
' likewise after PrinterEPSON.UltimaNotaCredito and PrinterEPSON.UltimoReporteZ. The serial number
' is the setting PrinterEPSON.Serial of the program's configuration.
Imports System.Configuration
Imports System.IO

''' <summary>
''' One connection to the printer. Commands are accepted only while the port is open; otherwise
''' they answer an error text instead of "OK".
''' </summary>
Public Class Impresora

    Private Const Correcto As String = "OK"
    Private Const PuertoCerrado As String = "ERROR: puerto cerrado"

    Private _puerto As String
    Private _ultimaRespuesta As String = ""

    Public Function AbrirPuerto(ByVal puerto As String) As String
        If String.IsNullOrEmpty(puerto) Then Return Responder("ERROR: puerto no definido")
        _puerto = puerto
        Return Enviar("AbrirPuerto", puerto)
    End Function

    Public Function CerrarPuerto() As String
        Dim respuesta As String = Enviar("CerrarPuerto")
        _puerto = Nothing
        Return respuesta
    End Function

    Public Function AbrirFactura(ByVal nombre As String, ByVal rif As String) As String
        Return Enviar("AbrirFactura", nombre, rif)
    End Function

    Public Function AbrirComprobanteNotaCredito(ByVal nombre As String, ByVal rif As String, ByVal factura As String, ByVal serie As String, ByVal fecha As String, ByVal hora As String) As String
        Return Enviar("AbrirComprobanteNotaCredito", nombre, rif, factura, serie, fecha, hora)
    End Function

    Public Function AgregarItem(ByVal descripcion As String, ByVal cantidad As String, ByVal precio As String, ByVal alicuota As String) As String
        Return Enviar("AgregarItem", descripcion, cantidad, precio, alicuota)
    End Function

    Public Function IniciarCierreFactura() As String
        Return Enviar("IniciarCierreFactura")
    End Function

    ''' <summary>
    ''' Closes the open invoice or credit note; an error when none is open.
    ''' </summary>
    Public Function CerrarFactura() As String
        If _puerto IsNot Nothing AndAlso Leer().Documento = "" Then Return Responder("ERROR: no hay documento abierto")
        Return Enviar("CerrarFactura")
    End Function

    Public Function EnviarTexto(ByVal texto As String) As String
        Return Enviar("EnviarTexto", texto)
    End Function

    ''' <summary>
    ''' A raw command; "E|..." closes the open document, as CerrarFactura does.
    ''' </summary>
    Public Function EnviarComando(ByVal comando As String) As String
        Return Enviar("EnviarComando", comando)
    End Function

    Public Function ImprimirX() As String
        Return Enviar("ImprimirX")
    End Function

    Public Function ImprimirZ() As String
        Return Enviar("ImprimirZ")
    End Function

    Public Function RepMemoriaNumero(ByVal desde As String, ByVal hasta As String, ByVal modo As String) As String
        Return Enviar("RepMemoriaNumero", desde, hasta, modo)
    End Function

    Public Function AbrirComprobanteNoFiscal() As String
        Return Enviar("AbrirComprobanteNoFiscal")
    End Function

    Public Function ImprimirComprobanteNoFiscal(ByVal texto As String) As String
        Return Enviar("ImprimirComprobanteNoFiscal", texto)
    End Function

    Public Function CerrarComprobanteNoFiscal() As String
        Return Enviar("CerrarComprobanteNoFiscal")
    End Function

    Public Function AbrirGaveta() As String
        Return Enviar("AbrirGaveta")
    End Function

    ''' <summary>
    ''' Leaves the status record (see Estatus) in UltimaRespuesta; its third field is the serial.
    ''' </summary>
    Public Function ObtenerSerialImpresora() As String
        Return Estatus("S")
    End Function

    ''' <summary>
    ''' Every status kind leaves the same comma-separated record in UltimaRespuesta:
    ''' 0 printer status, 1 document in progress (00 none, 01 invoice, 02 credit note, 03 non-fiscal),
    ''' 2 serial, 3 error code (00 none), 4 date ddMMyy, 5 time HHmm, 6 X reports, 7 last credit note,
    ''' 8 non-fiscal documents, 9 last invoice, 10 drawer openings, 11 last Z.
    ''' </summary>
    Public Function Estatus(ByVal tipo As String) As String
        If _puerto Is Nothing Then Return Responder(PuertoCerrado)
        Dim m As Memoria = Leer()
        Dim documento As String = If(m.Documento = "FACTURA", "01", If(m.Documento = "NOTA", "02", If(m.Documento = "NOFISCAL", "03", "00")))
        Responder(String.Join(",", "0000", documento, ConfigurationManager.AppSettings("PrinterEPSON.Serial"), "00",
            Now.ToString("ddMMyy"), Now.ToString("HHmm"), m.ReportesX, m.NotasCredito, m.NoFiscales, m.Facturas, m.Gavetas, m.ReportesZ))
        Return Correcto
    End Function

    Public Function UltimaRespuesta() As String
        Return _ultimaRespuesta
    End Function

#Region "Journal"

    ''' <summary>
    ''' What the journal says of the printer.
    ''' </summary>
    Private Class Memoria
        Public Facturas, NotasCredito, NoFiscales, ReportesX, ReportesZ, Gavetas As Integer
        ''' <summary>"", "FACTURA", "NOTA" or "NOFISCAL": the document in progress.</summary>
        Public Documento As String = ""
    End Class

    Private Shared ReadOnly Property Archivo As String
        Get
            Return Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "PrinterEPSON.diario.txt")
        End Get
    End Property

    Private Function Responder(ByVal respuesta As String) As String
        _ultimaRespuesta = respuesta
        Return respuesta
    End Function

    ''' <summary>
    ''' Journals one command when the port is open.
    ''' </summary>
    Private Function Enviar(ByVal ParamArray campos As String()) As String
        If _puerto Is Nothing Then Return Responder(PuertoCerrado)
        File.AppendAllText(Archivo, Now.ToString("yyyy-MM-dd HH:mm:ss") & vbTab & String.Join(vbTab, campos) & vbLf)
        Return Responder(Correcto)
    End Function

    Private Shared Function Leer() As Memoria
        Dim m As New Memoria With {.Facturas = CInt(Val(ConfigurationManager.AppSettings("PrinterEPSON.UltimaFactura"))),
            .NotasCredito = CInt(Val(ConfigurationManager.AppSettings("PrinterEPSON.UltimaNotaCredito"))),
            .ReportesZ = CInt(Val(ConfigurationManager.AppSettings("PrinterEPSON.UltimoReporteZ")))}
        If Not File.Exists(Archivo) Then Return m
        For Each linea As String In File.ReadAllLines(Archivo)
            Dim campos As String() = linea.Split(CChar(vbTab))
            If campos.Length < 2 Then Continue For
            Select Case campos(1)
                Case "AbrirFactura" : m.Documento = "FACTURA"
                Case "AbrirComprobanteNotaCredito" : m.Documento = "NOTA"
                Case "AbrirComprobanteNoFiscal" : m.Documento = "NOFISCAL"
                Case "CerrarComprobanteNoFiscal"
                    If m.Documento = "NOFISCAL" Then m.NoFiscales += 1 : m.Documento = ""
                Case "CerrarFactura"
                    Cerrar(m)
                Case "EnviarComando"
                    If campos.Length > 2 AndAlso campos(2).StartsWith("E|") Then Cerrar(m)
                Case "ImprimirX" : m.ReportesX += 1
                Case "ImprimirZ" : m.ReportesZ += 1
                Case "AbrirGaveta" : m.Gavetas += 1
            End Select
        Next
        Return m
    End Function

    Private Shared Sub Cerrar(ByVal m As Memoria)
        If m.Documento = "FACTURA" Then m.Facturas += 1
        If m.Documento = "NOTA" Then m.NotasCredito += 1
        If m.Documento <> "NOFISCAL" Then m.Documento = ""
    End Sub

#End Region

End Class
