' Drives a fiscal printer through a single Impresora driver object. It sends header lines with the
' customer's RIF, name and address, then builds item and payment command strings whose numeric
' field widths depend on a two-digit flag, and reads status reports to return counters and
' amounts. AbrirPuerto must run before VenderArticulo, DevolverArticulo or EfectuarPago with an
' amount, because it caches that flag in _flag. Most public methods return 1 on success; failures
' either return 0 or -1 or rethrow, depending on the method. Option Compare Text makes the =
' comparisons and Select Case string matches below case-insensitive.
Option Compare Text

Imports TfhkaNet.IF.VE

Public Class HKA
    Inherits Utilidad.ImpresoraFiscal.ImpresoraBase

    ''' <summary>
    ''' One driver instance is shared by every method, so the port opened by AbrirPuerto stays open
    ''' for later SendCmd calls until CerrarPuerto or CerrarPuertoSerial closes it.
    ''' </summary>
    Dim Impresora As New Tfhka
    ''' <summary>
    ''' Holds the boolean from the latest driver call. Only DefinirFormasPago, AbrirPuerto,
    ''' VerificarEstadoGaveta and VerificaImpesoraPrendida branch on it; the other methods overwrite
    ''' it and return their own code.
    ''' </summary>
    Dim Respuesta As Boolean

    ''' <summary>
    ''' Reporte receives the Z report read by ObtenerUltimoZ. ReporteS1, ReporteS2 and ReporteS3
    ''' hold the latest S1, S2 and S3 reads made by the counter methods, MontoFaltante and
    ''' ObtenerFlag.
    ''' </summary>
    Dim Reporte As ReportData
    Dim ReporteArray() As ReportData
    Dim cadena() As ReportData
    Dim ReporteS1 As S1PrinterData
    Dim ReporteS2 As S2PrinterData
    Dim ReporteS3 As S3PrinterData
    Dim ReporteS4 As S4PrinterData
    Dim ReporteS5 As S5PrinterData
    Dim ReporteS8E As S8EPrinterData
    Dim ReporteS8P As S8PPrinterData

    ''' <summary>
    ''' Filled from GetPrinterStatus by VerificarEstadoImpresora and VerificaImpesoraEnLinea; the
    ''' latter returns its PrinterErrorCode.
    ''' </summary>
    Dim StatusError As TfhkaNet.IF.PrinterStatus 'Booleano para verificar error
    Dim ModeloPais As TfhkaNet.IF.SVPrinterData

    ''' <summary>
    ''' Set to a short tag naming the operation last attempted: "abrir", "cerrar", "gaveta" or
    ''' "conexion".
    ''' </summary>
    Dim localizador As String
    Dim _port As String
    ''' <summary>
    ''' Shadows the base Port, so code that holds this object as ImpresoraBase reads the base
    ''' property instead. AbrirPuerto passes this value to OpenFpCtrl.
    ''' </summary>
    Public Shadows Property Port() As String
        Get
            Return _port
        End Get
        Set(ByVal value As String)
            _port = value
        End Set
    End Property

    Dim _ctrlParametro As New LogicaNegocio.RALBETO.ctrlParametro
    Dim _listParametro As New List(Of EntidadNegocio.RALBETO.Parametro)


    '====================================

    Private Sub Load()
    End Sub

    ' -------------------------------------------------------------------------------------------------------------------
    ' 1. FACTURACION
    ' -------------------------------------------------------------------------------------------------------------------
    Public Overrides Function AbrirComprobanteFactura(_rif As String, _nombre As String) As Integer
        ' Sends only the dashed separator, RIF and name lines; the overload with an address adds
        ' the address lines after them.
        Try
            Cabecera(_rif, _nombre)
            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Only stores the port name. It takes effect on the next AbrirPuerto, and only if the port is
    ''' not already open, because AbrirPuerto returns early while StatusPort is true.
    ''' </summary>
    Public Overrides Function DefinirPuerto(_puerto As String) As Integer
        Try
            Port = _puerto
            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Overrides Function AbrirComprobanteFactura(_rif As String, _nombre As String, _direccion As String) As Integer
        Try
            Cabecera(_rif, _nombre)
            ' The first address line carries the "Direccion:" prefix plus 30 characters. The later
            ' lines carry 40-character slices starting at 30, 70 and 110, so text past 150
            ' characters is not sent. Example: an 85-character address gives i03 with characters
            ' 0-29, i04 with 30-69 and i05 with 70-84.
            Respuesta = Impresora.SendCmd("i03" & "Direccion:" & LimiteString(_direccion, 0, 30))
            If _direccion.Length > 30 Then Respuesta = Impresora.SendCmd("i04" & LimiteString(_direccion, 30, 40))
            If _direccion.Length > 70 Then Respuesta = Impresora.SendCmd("i05" & LimiteString(_direccion, 70, 40))
            If _direccion.Length > 110 Then Respuesta = Impresora.SendCmd("i06" & LimiteString(_direccion, 110, 40))
            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Prints a 40-dash separator, then the RIF after "*" (Chr(42)), then the name in up to three
    ''' 40-character pieces on iS, i01 and i02. Example: a 95-character name is sent as 0-39, 40-79
    ''' and 80-94, and anything past 120 is dropped. A Nothing name throws inside LimiteString, and
    ''' the calling method rethrows it.
    ''' </summary>
    Private Sub Cabecera(_rif As String, _nombre As String)
        Respuesta = Impresora.SendCmd("PH06" & New String("-", 40))
        Respuesta = Impresora.SendCmd("iR" & Chr(42) & _rif)
        Respuesta = Impresora.SendCmd("iS" & Chr(42) & LimiteString(_nombre, 0, 40))
        If _nombre.Length > 40 Then Respuesta = Impresora.SendCmd("i01" & LimiteString(_nombre, 40, 40))
        If _nombre.Length > 80 Then Respuesta = Impresora.SendCmd("i02" & LimiteString(_nombre, 80, 40))
    End Sub

    Public Overrides Function AbrirComprobanteNoFiscal(_formapago As String, _numerocomprobante As String, _valor As String) As Integer
        Try
            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Overrides Function MontoFaltante(ByRef _montoPago As Double) As Integer
        Try
            ' Zeroed first, so a caller's variable holds 0 rather than a stale amount if
            ' GetS2PrinterData throws.
            _montoPago = 0
            ReporteS2 = Impresora.GetS2PrinterData()
            _montoPago = ReporteS2.AmountPayable
            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Overrides Function AbrirComprobanteNotaCredito(_nombre As String, _numeroserie As String, _rif As String, _dia As String, _mes As String, _ano As String, _hora As String, _minuto As String, _segundo As String, _nroFactura As String) As Integer
        Try
            ' Same RIF and name lines as Cabecera but without the dashed separator. After them
            ' come the affected invoice number (iF), the date built as day/month/year from the
            ' given strings (iD) and the serial (iI).
            Respuesta = Impresora.SendCmd("iR" & Chr(42) & _rif)
            Respuesta = Impresora.SendCmd("iS" & Chr(42) & LimiteString(_nombre, 0, 40))
                If _nombre.Length > 40 Then Respuesta = Impresora.SendCmd("i01" & LimiteString(_nombre, 40, 40))
                If _nombre.Length > 80 Then Respuesta = Impresora.SendCmd("i02" & LimiteString(_nombre, 80, 40))
                Respuesta = Impresora.SendCmd("iF" & Chr(42) & _nroFactura)
                Respuesta = Impresora.SendCmd("iD" & Chr(42) & _dia & "/" & _mes & "/" & _ano)
                Respuesta = Impresora.SendCmd("iI" & Chr(42) & _numeroserie)
                Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    'AGREGAR ARTICULO
    Private Function AgregarItemNotadeCredito(cantidad As Integer, descripcion As String, precio As Decimal, alicuota As String) As String

        ' Maps the rate text to the two-character prefix "d0" to "d3" used on credit-note lines,
        ' accepting either "." or "," as the decimal mark. An unmatched rate leaves the prefix
        ' empty, so the frame then starts directly with the price digits.
        Dim _alicuota = ""
        If alicuota = "0.00" Or alicuota = "0,00" Then
            _alicuota = "d0"
        ElseIf alicuota = "16.00" Or alicuota = "16,00" Then
            _alicuota = "d1"
        ElseIf alicuota = "12.00" Or alicuota = "12,00" Then
            _alicuota = "d2"
        ElseIf alicuota = "alicuota Tasa Adicional" Then
            _alicuota = "d3"
        End If

        ' Descriptions are cut to 37 characters; shorter ones are sent unpadded at the end of the
        ' frame.
        descripcion = LimiteString(descripcion, 0, 37)

        ' Passes the cached _flag. If AbrirPuerto never ran, _flag is Nothing, which matches no
        ' Case and falls to the same layout as "00".
        Return TramaFacturaNotaCredito(cantidad, descripcion, precio, _alicuota, _flag)

    End Function

    Public Overrides Function DevolverArticulo(_codigo As String, _descripcion As String, _alicuota As String, _cantidad As String, _precio As String, _descuento As String) As Integer
        Try

            ' The string quantity and price are converted implicitly to Integer and Decimal here.
            ' Non-numeric text throws InvalidCastException, which is rethrown, and a fractional
            ' quantity is rounded to a whole number.
            Dim item As String = AgregarItemNotadeCredito(_cantidad, _descripcion, _precio, _alicuota)

            Respuesta = Impresora.SendCmd(item)

            Return 1
        Catch ex As Exception
            Throw ex
        End Try

    End Function

    Public Overrides Function AbrirGaveta() As Integer
        Try
            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Overrides Function AbrirInformeGerencial(_mensaje As String) As Integer
        Try
            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Calls CheckFPrinter once, then retries up to three more times with 100 ms pauses, so a dead
    ''' printer costs about 300 ms plus the call times. Every exception is swallowed, so callers get
    ''' False instead of an error.
    ''' </summary>
    Private Function ChequearImpresoraEncendida() As Boolean
        Dim status As Boolean = False
        Try
            status = Impresora.CheckFPrinter()
            If Not status Then
                For i As Integer = 1 To 3
                    Threading.Thread.Sleep(100)
                    Try
                        status = Impresora.CheckFPrinter()
                    Catch ex As Exception

                    End Try
                    If status Then
                        Exit For
                    End If
                Next
            End If
        Catch ex As Exception

        End Try
        Return status
    End Function

    '' 4. IMPRESION FISCAL
    Private _flag As String
    ''' <summary>
    ''' If the port is already open, this only refreshes _flag and returns 1. Otherwise it opens
    ''' Port first. ObtenerFlag's text is reformatted to two digits, so "1" becomes "01" and "0"
    ''' becomes "00", matching the Case labels used by the frame builders. Any exception maps to 0.
    ''' </summary>
    Public Overrides Function AbrirPuerto() As Integer
        localizador = "abrir"
        Try
            If Impresora.StatusPort Then
                _flag = String.Format("{0:00}", CInt(ObtenerFlag()))
                Return 1
            End If
            Respuesta = Impresora.OpenFpCtrl(Port)
            If Not Respuesta = False Then
                If Respuesta Then
                    _flag = String.Format("{0:00}", CInt(ObtenerFlag()))
                    Return 1
                Else
                    Return 0
                End If
            Else
                Return 0
            End If
        Catch ex As Exception
            Return 0
        End Try
    End Function

    Public Overrides Function Incrementos(ByRef _valorincremento As String) As Integer
        Try
            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Overrides Function Alicuotas(ByRef _fecha As String, ByVal _alicuotas As String) As Integer
        Try
            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Overrides Function AnularArticuloAnterior() As Integer
        Try
            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Overrides Function AnularComprobantFactura() As Integer
        Try
            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Overrides Function Autenticar() As Integer
        Try
            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Overrides Function CerrarComprobanteFactura(_formapago As String, _incrementodescuento As String, _tipoincrementodescuento As String, _valorincrementodescuento As String, _valorpago As String, _mensaje As String) As Integer
        Try
            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Overrides Function CerrarComprobanteNoFiscal() As Integer
        Try
            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Overrides Function CerrarInformeGerencial() As Integer
        Try
            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Returns 0 when the port is not open, so a second close reports 0. Driver exceptions also map
    ''' to 0 rather than propagating.
    ''' </summary>
    Public Overrides Function CerrarPuerto() As Integer
        Try
            If Impresora.StatusPort Then
                localizador = "cerrar"
                Impresora.CloseFpCtrl()
                Return 1
            End If
            Return 0
        Catch ex As Exception
            Return 0
        End Try
    End Function

    Public Overrides Function ComprobantesAnulados(ByRef _numeroanulados As String) As Integer
        Try
            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Overrides Function DatosUltimaReduccionMFD(ByRef _datosreduccion As String) As Integer
        Try
            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Overrides Function Descuentos(ByRef _valordescuentos As String) As Integer
        Try
            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' With an amount, this builds a "2"-prefixed frame sized by _flag. With Nothing, it sends "1"
    ''' plus the two-digit payment code; for example, _formapago "1" gives "101". CDec parses the
    ''' amount with the current culture, and a non-numeric code throws InvalidCastException, which
    ''' is rethrown.
    ''' </summary>
    Public Overrides Function EfectuarPago(_formapago As String, _valorformapago As String) As Integer
        Try
            If _valorformapago IsNot Nothing Then
                Dim precio As Decimal = CDec(_valorformapago)
                Dim item As String = TramaEfectuarPago(_formapago, precio, _flag)

                Respuesta = Impresora.SendCmd(item)
            Else
                'comando para aceptar el pago.
                Respuesta = Impresora.SendCmd(String.Format("{0}{1:00}", 1, CInt(_formapago)))
            End If

            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Frame = "2", two-digit payment code, whole part, then fraction times 100. Example for flag
    ''' "00", code "01" and 123.45: "2" + "01" + "0000000123" + "45" = "201000000012345". Flags
    ''' "00", "01", "02" and Case Else build that same 10+2 layout. "30" widens the whole part to 15
    ''' digits, and "12" formats the Decimal itself in a 12-digit field without a separate fraction.
    ''' </summary>
    Private Shared Function TramaEfectuarPago(_formapago As String, precio As Decimal, _flag As String) As String
        Select Case _flag
            Case "00"
                Return String.Format("{0}{1:00}{2:0000000000}{3:00}", 2, CInt(_formapago), CLng(Math.Truncate(precio)), (precio - CLng(Math.Truncate(precio))) * 100)
            Case "01"
                Return String.Format("{0}{1:00}{2:0000000000}{3:00}", 2, CInt(_formapago), CLng(Math.Truncate(precio)), (precio - CLng(Math.Truncate(precio))) * 100)
            Case "02"
                Return String.Format("{0}{1:00}{2:0000000000}{3:00}", 2, CInt(_formapago), CLng(Math.Truncate(precio)), (precio - CLng(Math.Truncate(precio))) * 100)
            Case "11"
                Return String.Format("{0}{1:00}{2:00000000000}{3:0}", 2, CInt(_formapago), CLng(Math.Truncate(precio)), (precio - CLng(Math.Truncate(precio))) * 100)
            Case "12"
                Return String.Format("{0}{1:00}{2:000000000000}", 2, CInt(_formapago), precio)
            Case "30"
                Return String.Format("{0}{1:00}{2:000000000000000}{3:00}", 2, CInt(_formapago), CLng(Math.Truncate(precio)), (precio - CLng(Math.Truncate(precio))) * 100)
            Case Else
                Return String.Format("{0}{1:00}{2:0000000000}{3:00}", 2, CInt(_formapago), CLng(Math.Truncate(precio)), (precio - CLng(Math.Truncate(precio))) * 100)
        End Select
    End Function

    ''' <summary>
    ''' Sends one "PE" command per payment type from the business layer: a two-digit id followed by
    ''' the description cut to 14 characters. Example: id 3, "Tarjeta de Debito" gives "PE03Tarjeta
    ''' de Deb". A failed send sets the result to 0 but the loop still sends the rest. An empty list
    ''' returns 1.
    ''' </summary>
    Public Overrides Function DefinirFormasPago() As Integer
        Dim _ctrTP As New LogicaNegocio.FMS.CtrlTipoPago
        Dim _ok As Integer = 1
        Try
            Dim _listTipoPago As List(Of EntidadNegocio.FMS.TipoPago)

            _listTipoPago = _ctrTP.ObtenerItemsImpresora

            Respuesta = False

            For Each _itemTP As EntidadNegocio.FMS.TipoPago In _listTipoPago
                Respuesta = Impresora.SendCmd(String.Format("{0}{1:00}{2}", "PE", _itemTP.IdTipoPago, LimiteString(_itemTP.Descripcion, 0, 14)))
                If Not Respuesta Then
                    _ok = 0
                End If
            Next

            Return _ok

        Catch ex As Exception
            Throw ex
        End Try
    End Function


    Public Overrides Function FinalizarCierreComprobanteFactura(_mensaje As String) As Integer
        Try
            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Overrides Function ImprimirComprobanteNoFiscal(_mensaje As String) As Integer
        Try
            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Driver exceptions are rethrown here, while ImprimirZ and ReImprimirZ turn them into 0.
    ''' </summary>
    Public Overrides Function ImprimirX() As Integer
        Try
            Impresora.PrintXReport()
            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Overrides Function ImprimirX_Archivo() As Integer
        Try
            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Overrides Function ImprimirZ(_fecha As String, _hora As String) As Integer
        Try
            Impresora.PrintZReport()
            Return 1
        Catch ex As Exception
            Return 0
        End Try

    End Function


    Public Overrides Function ReImprimirZ(_nroCierreZ As Integer) As Integer
        Try
            ' Passing the same number as both ends of the range reprints that single Z report.
            Impresora.PrintZReport(_nroCierreZ, _nroCierreZ)
            Return 1
        Catch ex As Exception
            Return 0
        End Try
    End Function

    Public Overrides Function ReImprimirFactura(_nroFactura As Integer) As Integer
        Try
            ' "RF" followed by the same number twice, zero-padded to 7 digits as a from-to pair.
            ' Example: 1234 gives "RF00012340001234".
            Dim item As String = "RF" & _nroFactura.ToString("D7") & _nroFactura.ToString("D7")

            Respuesta = Impresora.SendCmd(item)

            Return 1
        Catch ex As Exception
            Return 0
        End Try
    End Function

    Public Overrides Function IniciarCierreComprobanteFactura(_incrementodescuento As String, _tipoincrementodescuento As String, _valorincrementodescuento As String) As Integer
        Try
            ' Sends the same single command "3" as IniciarCierreComprobanteNotaCredito and the
            ' first step of CerrarComprobantenNotaCredito.
            Respuesta = Impresora.SendCmd("3") 'formato texto, 3 cada salto de linea en 5

            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Overrides Function ProgramaCaracterAutenticacion(_parametros As String) As Integer
        Try
            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Overrides Function ProgramarAlicuota(_alicuota As String, ICMS_ISS As Integer) As Integer
        Try
            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Overrides Function ProgramarRedondeo() As Integer
        Try
            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Overrides Function ProgramarTruncamiento() As Integer
        Try
            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Overrides Function Provision(_valor As String, _formapago As String) As Integer
        Try
            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Overrides Function Sangria(_valor As String) As Integer
        Try
            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Overrides Function VenderArticulo(_codigo As String, _descripcion As String, _alicuota As String, _cantidad As String, _precio As String, _descuento As String) As Integer
        Try

            ' Follows the same path as DevolverArticulo, but AgregarItemFactura gives a
            ' one-character rate prefix instead of "d" plus a digit.
            Dim item As String = AgregarItemFactura(_cantidad, _descripcion, _precio, _alicuota)

            Respuesta = Impresora.SendCmd(item)

            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Overrides Function NotaPieIGTF(_baseIGTF As Decimal, _montoIGTF As Decimal, _montoTotalIGTF As Decimal) As Integer
        Try

            ' Amounts are printed with the Decimal's default ToString after "Bs ", so the decimal
            ' mark follows the current culture and trailing zeros are kept as stored.
            Dim baseIGTF As String = String.Format("{0}{1}", "Bs ", _baseIGTF)
            Dim montoIGTF As String = String.Format("{0}{1}", "Bs ", _montoIGTF)
            Dim montoTotalIGTF As String = String.Format("{0}{1}", "Bs ", _montoTotalIGTF)
            Dim item As String
            ' The i02 line is "BI IGTF  ", the base right-aligned in 18, " IGTF 3,00%  ", then the
            ' tax right-aligned in 15. The rate text is fixed and is not derived from the
            ' arguments. PadLeft never truncates, so a longer amount widens the line.
            item = String.Format("{0}{1}{2}{3}", "i02" & "BI IGTF  ", baseIGTF.PadLeft(18, " "), " IGTF 3,00%  ", montoIGTF.PadLeft(15, " "))

            ' The separator goes out first, then the base/tax line and then the total line on i04.
            Respuesta = Impresora.SendCmd("i01" & New String("-", 56))

            Respuesta = Impresora.SendCmd(item)
            ' The label is 20 characters and the total is right-aligned in 35, giving a
            ' 55-character text that lines up with the i02 line.
            item = String.Format("{0}{1}", "i04" & "MONTO A PAGAR IGTF  ", montoTotalIGTF.PadLeft(35, " "))
            Respuesta = Impresora.SendCmd(item)

            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Private Sub PiedePagina()

    End Sub

    'AGREGAR ARTICULO
    Private Function AgregarItemFactura(cantidad As Integer, descripcion As String, precio As Decimal, alicuota As String) As String

        ' Same rate matching as the credit-note version, but each rate maps to one character. An
        ' unmatched rate leaves the prefix empty.
        Dim _alicuota = ""
        If alicuota = "0.00" Or alicuota = "0,00" Then
            _alicuota = " " '32
        ElseIf alicuota = "16.00" Or alicuota = "16,00" Then
            _alicuota = "!" '33
        ElseIf alicuota = "12.00" Or alicuota = "12,00" Then
            _alicuota = """" '34
        ElseIf alicuota = "alicuota Tasa Adicional" Then
            _alicuota = "#" '35

        End If

        descripcion = LimiteString(descripcion, 0, 37)

        ' Invoice and credit-note item lines share one builder and differ only in the prefix
        ' passed here.
        Return TramaFacturaNotaCredito(cantidad, descripcion, precio, _alicuota, _flag)

    End Function

    ''' <summary>
    ''' Frame = rate prefix, price whole part, price fraction, quantity, "000", then the
    ''' description. Example for flag "00", prefix "!", 25.50 and quantity 3 with "CAFE": "!" +
    ''' "00000025" + "50" + "00003" + "000" + "CAFE". Flags "01" and "02" keep 10 price digits but
    ''' move them to 7+3 and 6+4, scaling the fraction by 1000 and 10000. "30" uses 14+2 price
    ''' digits and a 14-digit quantity, and "12" formats the Decimal in a 10-digit field.
    ''' </summary>
    Private Function TramaFacturaNotaCredito(ByVal cantidad As Integer, ByVal descripcion As String, ByVal precio As Decimal, ByVal caracterAlicuota As String, ByVal _flag As String) As String
        Select Case _flag
            Case "00"
                Return String.Format("{0}{1:00000000}{2:00}{3:00000}{4:000}{5}", caracterAlicuota, CLng(Math.Truncate(precio)), (precio - CLng(Math.Truncate(precio))) * 100, cantidad, 0, descripcion)
            Case "01"
                Return String.Format("{0}{1:0000000}{2:000}{3:00000}{4:000}{5}", caracterAlicuota, CLng(Math.Truncate(precio)), (precio - CLng(Math.Truncate(precio))) * 1000, cantidad, 0, descripcion)
            Case "02"
                Return String.Format("{0}{1:000000}{2:0000}{3:00000}{4:000}{5}", caracterAlicuota, CLng(Math.Truncate(precio)), (precio - CLng(Math.Truncate(precio))) * 10000, cantidad, 0, descripcion)
            Case "11"
                Return String.Format("{0}{1:000000000}{2:0}{3:00000}{4:000}{5}", caracterAlicuota, CLng(Math.Truncate(precio)), (precio - CLng(Math.Truncate(precio))) * 100, cantidad, 0, descripcion)
            Case "12"
                Return String.Format("{0}{1:0000000000}{2:00000}{3:000}{4}", caracterAlicuota, precio, cantidad, 0, descripcion)
            Case "30"
                Return String.Format("{0}{1:00000000000000}{2:00}{3:00000000000000}{4:000}{5}", caracterAlicuota, CLng(Math.Truncate(precio)), (precio - CLng(Math.Truncate(precio))) * 100, cantidad, 0, descripcion)
            Case Else '00
                Return String.Format("{0}{1:00000000}{2:00}{3:00000}{4:000}{5}", caracterAlicuota, CLng(Math.Truncate(precio)), (precio - CLng(Math.Truncate(precio))) * 100, cantidad, 0, descripcion)
        End Select
    End Function

    '' 5. COMANDOS AUXILIARES
    Private Function LimiteString(expresion As String, inicio As Integer, caracteres As Integer) As String
        ' Returns up to caracteres characters starting at inicio. Example: ("ABCDE", 2, 10) has 3
        ' characters left, which is not more than 10, so it returns "CDE". Substring throws if
        ' inicio is past the end, which is why callers guard each continuation with a Length
        ' check. IIf evaluates both branches, and its Object result is converted implicitly to
        ' Integer.
        Return expresion.Substring(inicio, IIf(expresion.Length - inicio <= caracteres, expresion.Length - inicio, caracteres))
    End Function

    '' 6. ESTADO DE LA IMPRESORA
    Public Overrides Function VerificarEstadoGaveta(ByRef _estadogaveta As Integer) As Integer
        ' The drawer state is reported only through the 1/0 return, taken from CheckDrawer.
        Try
            Respuesta = Impresora.CheckDrawer
            localizador = "gaveta"
            If Respuesta Then
                Return 1
            Else
                Return 0
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Overrides Function VerificarEstadoImpresora(ByRef ACK As Integer, ByRef ST1 As Integer, ByRef ST2 As Integer) As Boolean
        ' Returns True whenever GetPrinterStatus succeeds; the error and status text is assembled
        ' only into a local string. Driver exceptions are rethrown.
        Try

            'Se consulta al status de la impresora
            StatusError = Impresora.GetPrinterStatus

            Dim msjError As String = ""
            msjError = msjError & "La validez del error de la impresora es:" & StatusError.ErrorValidity & vbNewLine
            msjError = msjError & "El codigo de error de la impresora es:" & StatusError.PrinterErrorCode & vbNewLine
            msjError = msjError & "La descripcion del error de la impresora es:" & StatusError.PrinterErrorDescription & vbNewLine
            msjError = msjError & "El codigo de status de la impresora es:" & StatusError.PrinterStatusCode & vbNewLine
            msjError = msjError & "La descripcion del status de la impresora es:" & StatusError.PrinterStatusDescription

            Return True
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Overrides Function VerificaImpesoraEnLinea() As Integer
        Try
            ' The printer's own error code is returned unchanged as this method's result.
            StatusError = Impresora.GetPrinterStatus

            Return StatusError.PrinterErrorCode

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Overrides Function FechaHoraImpresora(ByRef _fecha As String, ByRef _hora As String) As Integer
        Try
            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    '' 7. MEMORIA FISCAL
    Public Overrides Function NumeroSerie() As String
        'Se solicita el reporte de status de cierre diario S1
        ReporteS1 = Impresora.GetS1PrinterData()
        ' There is no Try here, so a failed S1 read propagates straight to the caller.
        Return ReporteS1.RegisteredMachineNumber
    End Function

    ''FLAG
    Public Overrides Function ObtenerFlag() As String
        ' The flag is read from the printer only while _flag is empty. Nothing also compares equal
        ' to "" in VB, so the first AbrirPuerto reads position 21 of AllSystemFlags. After that,
        ' the cached value is returned, so "01" comes back as "1" and AbrirPuerto pads it again. A
        ' failed read gives "0", which becomes "00".
        Dim _flge As String = ""
        Try
            If _flag = "" Then
                ReporteS3 = Impresora.GetS3PrinterData()
                _flge = ReporteS3.AllSystemFlags(21).ToString
            Else
                _flge = CInt(_flag).ToString
            End If
        Catch ex As Exception
            _flge = "0"
        End Try
        Return _flge
    End Function

    Public Overrides Function UltimaFactura() As Integer
        Try
            'Se solicita el reporte de status de cierre diario S1
            ReporteS1 = Impresora.GetS1PrinterData()
            ' Returns -1 on any failure so callers can tell a failed read from a real invoice
            ' number. UltimaNotaCredito rethrows instead.
            Return ReporteS1.LastInvoiceNumber
        Catch ex As Exception
            Return -1
        End Try

    End Function

    Public Overrides Function VerificaImpesoraPrendida() As Integer
        Try
            ' Uses the retrying check, so this returns 0 only after all four attempts fail.
            Respuesta = ChequearImpresoraEncendida()
            localizador = "conexion"
            If Respuesta Then
                Return 1
            Else
                Return 0
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Overrides Function ObtenerUltimoZ(_fecha As String) As Integer
        Dim _cont As Integer
        Try
            ' A failed read returns 0, which cannot be told apart from a printer that reports 0 as
            ' its last Z number.
            Reporte = Impresora.GetZReport()
            _cont = Reporte.NumberOfLastZReport
        Catch ex As Exception
            _cont = 0
        End Try

        Return _cont
    End Function

    Public Overrides Function LecturaMemoriaFiscalSerialFecha(_desde As String, _hasta As String) As Integer
        Return 0
    End Function

    '' QCF 2.0
    Public Overrides Function UltimaNotaCredito() As Integer
        ' Reads the same S1 report as UltimaFactura, but driver exceptions are rethrown rather
        ' than turned into -1.
        Try
            ReporteS1 = Impresora.GetS1PrinterData()
            Return ReporteS1.LastCreditNoteNumber
        Catch ex As Exception
            Throw ex
        End Try

    End Function

    Public Overrides Function AbrirNotaCredito(_facturaafectada As String, _rif As String, _cliente As String, mcf As String) As Integer
        Try
            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Overrides Function ActivarDesactivarZAutomatico(ActivarDesactivar As Integer) As Integer
        Try
            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Overrides Function AnularComprobanteFiscal() As Integer
        Try
            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Overrides Function CerrarComprobantenNotaCredito(_mensaje As String) As Integer
        Try
            ' The "3" command is sent before _mensaje is parsed, so a non-numeric _mensaje throws
            ' after "3" has already reached the printer. Example: "1" then gives a second command
            ' of "101".
            Respuesta = Impresora.SendCmd("3") 'formato texto, 3 cada salto de linea en 5

            Dim item As String = String.Format("{0}{1:00}", 1, CInt(_mensaje))

            Respuesta = Impresora.SendCmd(item)

            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Overrides Function IniciarCierreComprobanteNotaCredito() As Integer
        Try
            ' Only the single "3" command is sent; the closing payment code goes through
            ' CerrarComprobantenNotaCredito.
            Respuesta = Impresora.SendCmd("3") 'formato texto
            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Overrides Function CerrarFacturaIGTF() As Integer
        Try

            ' Sends the fixed three-character command "199", which begins with the same "1" as the
            ' payment-acceptance frames built in EfectuarPago and CerrarComprobantenNotaCredito.
            Respuesta = Impresora.SendCmd("199")

            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function
#Region "Comandos para punto de ventas"

    Public Overrides Function AbrirPuertoSerial(Puerto As String) As Integer
        Try
            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Overrides Function ApagarCursor() As Integer
        Try

            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Overrides Function CentralizarTexto(Texto As String, Linea As Integer) As Integer
        Try

            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Overrides Function ConfigurarModelo(Modelo As Integer) As Integer
        Try

            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Overrides Function EnviarComando(Comando As String, TamanoComando As Integer) As Integer
        Try

            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Overrides Function EnviarTexto(Texto As String, Linea As Integer, Columna As Integer) As Integer
        Try

            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Overrides Function ImprimirMediosPago() As Integer
        Try

            ' Sends the single command "D" over the already-open port; nothing checks that the
            ' port is open first.
            localizador = "cerrar"
            Respuesta = Impresora.SendCmd("D")
            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Overrides Function CerrarPuertoSerial() As Integer
        Try
            ' Same behavior as CerrarPuerto: it closes only when StatusPort is true and maps
            ' failures to 0.
            If Impresora.StatusPort Then
                localizador = "cerrar"
                Impresora.CloseFpCtrl()
                Return 1
            End If
            Return 0
        Catch ex As Exception
            Return 0
        End Try
    End Function

    Public Overrides Function FijarPrecio(Texto As String, Linea As Integer) As Integer
        Try

            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Overrides Function LimpiarDisplay() As Integer
        Try

            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Overrides Function ModoCursor(Modo As Integer) As Integer
        Try

            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Overrides Function MostrarCursor() As Integer
        Try

            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Overrides Function MoverCursor(Direccion As String, Posiciones As Integer) As Integer
        Try

            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Overrides Function MoverTexto(Direccion As String, Posiciones As Integer) As Integer
        Try

            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Overrides Function PasarLetraALetra(Texto As String, PosicionInicial As Integer, Velocidad As Integer) As Integer
        Try

            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Overrides Function Pasartexto(Texto As String, Velocidad As Integer, NumeroVeces As Integer) As Integer
        Try

            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Overrides Function PosicionarCursor(Linea As Integer, Columna As Integer) As Integer
        Try

            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Overrides Function SeleccionarTipoCaracter(Tipocaracter As Integer) As Integer
        Try

            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Overrides Function SumarPrecio(Producto As String, Valor As String, Finaliza As Integer, TextoFinal As String) As Integer
        Try

            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Overrides Function TextoIntermitente(Texto As String, Velocidad As Integer, NumeroVeces As Integer) As Integer
        Try

            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Overrides Function EfectuarPago(_formapago As String, _valorformapago As String, _listpago As List(Of EntidadNegocio.SDS.FacturaPago), _tipoDocumento As Integer) As Integer
        Try

            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Overrides Function ReImprimirFactura(_facturacab As EntidadNegocio.SDS.FacturaCab) As Integer
        Try

            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function

#End Region

End Class
