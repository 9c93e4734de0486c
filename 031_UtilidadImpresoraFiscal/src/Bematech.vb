' Adapts the ImpresoraBase printer interface to the BemaFI32 fiscal-printer library and the
' BemaCD32 customer-display library. Most overrides forward their arguments to one library call,
' store the return code in the shared _iretorno field, pass it to the library's analysis routines
' and return it; exceptions are rethrown, except where a method returns 0 instead. Before calling,
' some methods reshape their arguments: amounts get comma decimals, discounts and tax rates become
' four-digit codes, and descriptions are cut to 20 characters. The serial-number, last-invoice,
' last-credit-note and last-Z queries trigger a serial report and then read fixed line positions
' from a retorno.txt text file. String comparisons in this file use text comparison mode.
Option Compare Text

Imports Utilidad.ImpresoraFiscal.Libreria.Bematech.BemaCD32

''' <summary>
''' Each member overrides an ImpresoraBase member; the only state kept here is _iretorno, plus the
''' Port value held by the base class.
''' </summary>
Public Class Bematech
    Inherits ImpresoraBase

#Region "Atributos Fiscales"
    ''' <summary>
    ''' Return code of the most recent library call. Every wrapper overwrites it before reading it,
    ''' so it carries nothing useful from one call to the next; callers should use each method's
    ''' return value.
    ''' </summary>
    Dim _iretorno As Integer
#End Region

#Region "Metodos Financieros"
    ''' <summary>
    ''' Reports nothing left to pay: sets the ByRef amount to 0 and returns 1 without querying the
    ''' printer.
    ''' </summary>
    Public Overrides Function MontoFaltante(ByRef _montoPago As Double) As Integer
        Try
            _montoPago = 0
            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function
#End Region

#Region "Metodos Fiscales"
    ''' <summary>
    ''' Returns 1 without sending anything to the printer.
    ''' </summary>
    Public Overrides Function ImprimirMediosPago() As Integer
        Try
            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Only records the port name in the inherited Port member and returns 1; no library call is
    ''' made. AbrirPuerto opens the port with a library call that takes no arguments.
    ''' </summary>
    Public Overrides Function DefinirPuerto(_puerto As String) As Integer
        Try
            Port = _puerto
            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Single-argument opening call. The RIF and name are joined with no separator, so "X1" and "Y"
    ''' are sent as "X1Y". As in the other fiscal wrappers, the code then goes through
    ''' Analisa_iRetorno, the printer status goes through Analisa_RetornoImpresora, and the code is
    ''' returned.
    ''' </summary>
    Public Overrides Function AbrirComprobanteFactura(_rif As String, _nombre As String) As Integer
        Try
            _iretorno = Libreria.Bematech.BemaFI32.Bematech_FI_AbreCupom(_rif & _nombre)
            Libreria.Bematech.BemaFI32.Analisa_iRetorno(_iretorno)
            Libreria.Bematech.BemaFI32.Analisa_RetornoImpresora()
            Return _iretorno
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' This overload adds an address and uses the MFD variant of the opening call, which takes the
    ''' RIF, name and address as separate arguments.
    ''' </summary>
    Public Overrides Function AbrirComprobanteFactura(_rif As String, _nombre As String, _direccion As String) As Integer
        Try
            _iretorno = Libreria.Bematech.BemaFI32.Bematech_FI_AbreCupomMFD(_rif, _nombre, _direccion)
            Libreria.Bematech.BemaFI32.Analisa_iRetorno(_iretorno)
            Libreria.Bematech.BemaFI32.Analisa_RetornoImpresora()
            Return _iretorno
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Payment form, voucher number and amount go to the library unchanged, so the caller must
    ''' supply them already formatted.
    ''' </summary>
    Public Overrides Function AbrirComprobanteNoFiscal(_formapago As String, _numerocomprobante As String, _valor As String) As Integer
        Try
            _iretorno = Libreria.Bematech.BemaFI32.Bematech_FI_AbreComprovanteNaoFiscalVinculado(_formapago, _numerocomprobante, _valor)
            Libreria.Bematech.BemaFI32.Analisa_iRetorno(_iretorno)
            Libreria.Bematech.BemaFI32.Analisa_RetornoImpresora()
            Return _iretorno
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Only the year is reshaped. Mid(_ano, 3, 2) keeps characters 3 and 4, so a four-digit year is
    ''' sent as its last two digits; a shorter string yields fewer characters or none. Day, month,
    ''' time parts, serial and _coo pass through as given.
    ''' </summary>
    Public Overrides Function AbrirComprobanteNotaCredito(_nombre As String, _numeroserie As String, _rif As String, _dia As String, _mes As String, _ano As String, _hora As String, _minuto As String, _segundo As String, _coo As String) As Integer
        Try
            _iretorno = Libreria.Bematech.BemaFI32.Bematech_FI_AbreNotaDeCredito(_nombre, _numeroserie, _rif, _dia, _mes, Mid(_ano, 3, 2), _hora, _minuto, _segundo, _coo)
            Libreria.Bematech.BemaFI32.Analisa_iRetorno(_iretorno)
            Libreria.Bematech.BemaFI32.Analisa_RetornoImpresora()
            Return _iretorno
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Unlike most wrappers here, this one turns any exception into a return value of 0, so drawer
    ''' failures reach the caller as a code rather than as an error.
    ''' </summary>
    Public Overrides Function AbrirGaveta() As Integer
        Try
            _iretorno = Libreria.Bematech.BemaFI32.Bematech_FI_AcionaGaveta()
            Libreria.Bematech.BemaFI32.Analisa_iRetorno(_iretorno)
            Libreria.Bematech.BemaFI32.Analisa_RetornoImpresora()
            Return _iretorno
        Catch ex As Exception
            Return 0
        End Try
    End Function
    ''' <summary>
    ''' The message is passed straight to the report-opening call. CerrarInformeGerencial makes the
    ''' matching closing call.
    ''' </summary>
    Public Overrides Function AbrirInformeGerencial(_mensaje As String) As Integer
        Try
            _iretorno = Libreria.Bematech.BemaFI32.Bematech_FI_RelatorioGerencial(_mensaje)
            Libreria.Bematech.BemaFI32.Analisa_iRetorno(_iretorno)
            Libreria.Bematech.BemaFI32.Analisa_RetornoImpresora()
            Return _iretorno
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Opens the serial port through the fiscal library. The value stored by DefinirPuerto is not
    ''' passed to this call.
    ''' </summary>
    Public Overrides Function AbrirPuerto() As Integer
        Try
            _iretorno = Libreria.Bematech.BemaFI32.Bematech_FI_AbrePuertaSerial()
            Libreria.Bematech.BemaFI32.Analisa_iRetorno(_iretorno)
            Libreria.Bematech.BemaFI32.Analisa_RetornoImpresora()
            Return _iretorno
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Passes the library a new 14-space string. This method does not modify Cantidad.
    ''' </summary>
    Public Overrides Function Incrementos(ByRef Cantidad As String) As Integer
        Try
            Dim add As String = New String(" ", 14)
            _iretorno = Libreria.Bematech.BemaFI32.Bematech_FI_Acrescimos(add)
            Libreria.Bematech.BemaFI32.Analisa_iRetorno(_iretorno)
            Libreria.Bematech.BemaFI32.Analisa_RetornoImpresora()
            Return _iretorno
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Asks for the tax rates and gives the library a 20-space string for the call.
    ''' </summary>
    Public Overrides Function Alicuotas(ByRef _fecha As String, _alicuotas As String) As Integer
        Try
            _alicuotas = New String(" ", 20)
            _iretorno = Libreria.Bematech.BemaFI32.Bematech_FI_RetornoAliquotas(_alicuotas)
            Libreria.Bematech.BemaFI32.Analisa_iRetorno(_iretorno)
            Libreria.Bematech.BemaFI32.Analisa_RetornoImpresora()
            Return _iretorno
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Overrides Function AnularArticuloAnterior() As Integer
        Try
            _iretorno = Libreria.Bematech.BemaFI32.Bematech_FI_CancelaItemAnterior()
            Libreria.Bematech.BemaFI32.Analisa_iRetorno(_iretorno)
            Libreria.Bematech.BemaFI32.Analisa_RetornoImpresora()
            Return _iretorno
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Cancels the current receipt. AnularComprobanteFiscal makes the same library call.
    ''' </summary>
    Public Overrides Function AnularComprobantFactura() As Integer
        Try
            _iretorno = Libreria.Bematech.BemaFI32.Bematech_FI_CancelaCupom()
            Libreria.Bematech.BemaFI32.Analisa_iRetorno(_iretorno)
            Libreria.Bematech.BemaFI32.Analisa_RetornoImpresora()
            Return _iretorno
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Overrides Function Autenticar() As Integer
        Try
            _iretorno = Libreria.Bematech.BemaFI32.Bematech_FI_Autenticacao()
            Libreria.Bematech.BemaFI32.Analisa_iRetorno(_iretorno)
            Libreria.Bematech.BemaFI32.Analisa_RetornoImpresora()
            Return _iretorno
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Closes the receipt in one call that takes the payment form, discount or surcharge data, paid
    ''' amount and message.
    ''' </summary>
    Public Overrides Function CerrarComprobanteFactura(_formapago As String, _incrementodescuento As String, _tipoincrementodescuento As String, _valorincrementodescuento As String, _valorpago As String, _mensaje As String) As Integer
        Try
            ' The paid amount is sent with a comma as the decimal mark: "150.75" becomes "150,75".
            ' A value with no period gets ",00" appended, so "150" becomes "150,00". All other
            ' arguments are sent unchanged.
            If InStr(_valorpago, ".", vbTextCompare) > 0 Then
                _valorpago = _valorpago.Replace(".", ",")
            Else
                _valorpago = _valorpago & ",00"
            End If
            _iretorno = Libreria.Bematech.BemaFI32.Bematech_FI_FechaCupom(_formapago, _incrementodescuento, _tipoincrementodescuento, _valorincrementodescuento, _valorpago, _mensaje)
            Libreria.Bematech.BemaFI32.Analisa_iRetorno(_iretorno)
            Libreria.Bematech.BemaFI32.Analisa_RetornoImpresora()
            Return _iretorno
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Closes the voucher opened by AbrirComprobanteNoFiscal through its matching library call.
    ''' </summary>
    Public Overrides Function CerrarComprobanteNoFiscal() As Integer
        Try
            _iretorno = Libreria.Bematech.BemaFI32.Bematech_FI_FechaComprovanteNaoFiscalVinculado()
            Libreria.Bematech.BemaFI32.Analisa_iRetorno(_iretorno)
            Libreria.Bematech.BemaFI32.Analisa_RetornoImpresora()
            Return _iretorno
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Overrides Function CerrarInformeGerencial() As Integer
        Try
            _iretorno = Libreria.Bematech.BemaFI32.Bematech_FI_FechaRelatorioGerencial()
            Libreria.Bematech.BemaFI32.Analisa_iRetorno(_iretorno)
            Libreria.Bematech.BemaFI32.Analisa_RetornoImpresora()
            Return _iretorno
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Checks only the call's return code; unlike the other fiscal wrappers, it skips the
    ''' Analisa_RetornoImpresora status step.
    ''' </summary>
    Public Overrides Function CerrarPuerto() As Integer
        Try
            _iretorno = Libreria.Bematech.BemaFI32.Bematech_FI_FechaPortaSerial()
            Libreria.Bematech.BemaFI32.Analisa_iRetorno(_iretorno)
            Return _iretorno
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' The ByRef count is reset to four spaces before the call, so whatever the caller passed in is
    ''' discarded and the library receives that fixed-width string.
    ''' </summary>
    Public Overrides Function ComprobantesAnulados(ByRef _numeroanulados As String) As Integer
        Try
            _numeroanulados = New String(" ", 4)
            _iretorno = Libreria.Bematech.BemaFI32.Bematech_FI_NumeroCuponsCancelados(_numeroanulados)
            Libreria.Bematech.BemaFI32.Analisa_iRetorno(_iretorno)
            Libreria.Bematech.BemaFI32.Analisa_RetornoImpresora()
            Return _iretorno
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Same pattern as ComprobantesAnulados, but the caller's variable is replaced by a blank
    ''' string 1278 characters long before the call.
    ''' </summary>
    Public Overrides Function DatosUltimaReduccionMFD(ByRef _datosreduccion As String) As Integer
        Try
            _datosreduccion = New String(" ", 1278)
            _iretorno = Libreria.Bematech.BemaFI32.Bematech_FI_DadosUltimaReducaoMFD(_datosreduccion)
            Libreria.Bematech.BemaFI32.Analisa_iRetorno(_iretorno)
            Libreria.Bematech.BemaFI32.Analisa_RetornoImpresora()
            Return _iretorno
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Same pattern with a 14-character blank string. Any value the caller passed in is discarded.
    ''' </summary>
    Public Overrides Function Descuentos(ByRef _valordescuentos As String) As Integer
        Try
            _valordescuentos = New String(" ", 14)
            _iretorno = Libreria.Bematech.BemaFI32.Bematech_FI_Descontos(_valordescuentos)
            Libreria.Bematech.BemaFI32.Analisa_iRetorno(_iretorno)
            Libreria.Bematech.BemaFI32.Analisa_RetornoImpresora()
            Return _iretorno
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Shapes the discount, rate and description the same way VenderArticulo does, but calls the
    ''' item-return function instead of the sale function.
    ''' </summary>
    Public Overrides Function DevolverArticulo(_codigo As String, _descripcion As String, _alicuota As String, _cantidad As String, _precio As String, _descuento As String) As Integer
        Try
            _descuento = _descuento.Replace(",", "")
            _descuento = _descuento.Replace(".", "")
            _descuento = String.Format("{0:000#}", Val(_descuento))
            If Val(_alicuota) = 0 Then
                _alicuota = "FF"
            Else
                _alicuota = _alicuota.Replace(",", "")
                _alicuota = _alicuota.Replace(".", "")
                _alicuota = String.Format("{0:000#}", Val(_alicuota))
            End If

            ' The literals between the rate and the quantity, the 2 before the price and the "%"
            ' before the discount are the same for every returned item. Code, quantity and price
            ' are sent as the caller gave them.
            _iretorno = Libreria.Bematech.BemaFI32.Bematech_FI_DevolucionArticulo(_codigo, (IIf(_descripcion.Length > 20, Mid(_descripcion, 1, 20), _descripcion)), _alicuota, "I", _cantidad, 2, _precio, "%", _descuento)
            Libreria.Bematech.BemaFI32.Analisa_iRetorno(_iretorno)
            Libreria.Bematech.BemaFI32.Analisa_RetornoImpresora()

            Return _iretorno
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Same decimal rewrite as CerrarComprobanteFactura: "20.5" is sent as "20,5" with no extra
    ''' padding, and "20" is sent as "20,00".
    ''' </summary>
    Public Overrides Function EfectuarPago(_formapago As String, _valorformapago As String) As Integer
        Try
            If InStr(_valorformapago, ".", vbTextCompare) > 0 Then
                _valorformapago = _valorformapago.Replace(".", ",")
            Else
                _valorformapago = _valorformapago & ",00"
            End If

            _iretorno = Libreria.Bematech.BemaFI32.Bematech_FI_EfetuaFormaPagamento(_formapago, _valorformapago)
            Libreria.Bematech.BemaFI32.Analisa_iRetorno(_iretorno)
            Libreria.Bematech.BemaFI32.Analisa_RetornoImpresora()
            Return _iretorno
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' This overload returns 1 without contacting the printer; it returns 0 only if an exception
    ''' occurs.
    ''' </summary>
    Public Overrides Function EfectuarPago(_formapago As String, _valorformapago As String, _listpago As List(Of EntidadNegocio.SDS.FacturaPago), _tipoDocumento As Integer) As Integer
        Try
            Return 1
        Catch ex As Exception
            Return 0
        End Try
    End Function
    ''' <summary>
    ''' Passes the closing message to the library's finishing call for the receipt.
    ''' </summary>
    Public Overrides Function FinalizarCierreComprobanteFactura(_mensaje As String) As Integer
        Try
            _iretorno = Libreria.Bematech.BemaFI32.Bematech_FI_TerminaFechamentoCupom(_mensaje)
            Libreria.Bematech.BemaFI32.Analisa_iRetorno(_iretorno)
            Libreria.Bematech.BemaFI32.Analisa_RetornoImpresora()
            Return _iretorno
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Overrides Function ImprimirComprobanteNoFiscal(_mensaje As String) As Integer
        Try
            _iretorno = Libreria.Bematech.BemaFI32.Bematech_FI_UsaComprovanteNaoFiscalVinculado(_mensaje)
            Libreria.Bematech.BemaFI32.Analisa_iRetorno(_iretorno)
            Libreria.Bematech.BemaFI32.Analisa_RetornoImpresora()
            Return _iretorno
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Prints the X report. ImprimirX_Archivo is the serial variant that the file-reading queries
    ''' use.
    ''' </summary>
    Public Overrides Function ImprimirX() As Integer
        Try
            _iretorno = Libreria.Bematech.BemaFI32.Bematech_FI_LeituraX()
            Libreria.Bematech.BemaFI32.Analisa_iRetorno(_iretorno)
            Libreria.Bematech.BemaFI32.Analisa_RetornoImpresora()
            Return _iretorno
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' NumeroSerie, UltimaFactura and UltimaNotaCredito call this method and then read retorno.txt,
    ''' so the output of this call is what they parse.
    ''' </summary>
    Public Overrides Function ImprimirX_Archivo() As Integer
        Try
            _iretorno = Libreria.Bematech.BemaFI32.Bematech_FI_LeituraXSerial()
            Libreria.Bematech.BemaFI32.Analisa_iRetorno(_iretorno)
            Libreria.Bematech.BemaFI32.Analisa_RetornoImpresora()
            Return _iretorno
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Date and time strings are sent as given, without reformatting.
    ''' </summary>
    Public Overrides Function ImprimirZ(_fecha As String, _hora As String) As Integer
        Try
            _iretorno = Libreria.Bematech.BemaFI32.Bematech_FI_ReducaoZ(_fecha, _hora)
            Libreria.Bematech.BemaFI32.Analisa_iRetorno(_iretorno)
            Libreria.Bematech.BemaFI32.Analisa_RetornoImpresora()
            Return _iretorno
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Returns 1 without sending a reprint request to the printer.
    ''' </summary>
    Public Overrides Function ReImprimirZ(_nroCierreZ As Integer) As Integer
        Try
            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Returns 1 without contacting the printer; returns 0 only on an exception.
    ''' </summary>
    Public Overrides Function ReImprimirFactura(_nroFactura As Integer) As Integer
        Try
            Return 1
        Catch ex As Exception
            Return 0
        End Try
    End Function
    ''' <summary>
    ''' Same as the invoice-number overload: returns 1 and sends nothing to the printer.
    ''' </summary>
    Public Overrides Function ReImprimirFactura(_facturacab As EntidadNegocio.SDS.FacturaCab) As Integer
        Try
            Return 1
        Catch ex As Exception
            Return 0
        End Try
    End Function
    ''' <summary>
    ''' The three discount or surcharge strings are sent unchanged.
    ''' IniciarCierreComprobanteNotaCredito uses the same library function with fixed values.
    ''' </summary>
    Public Overrides Function IniciarCierreComprobanteFactura(_incrementodescuento As String, _tipoincrementodescuento As String, _valorincrementodescuento As String) As Integer
        Try
            _iretorno = Libreria.Bematech.BemaFI32.Bematech_FI_IniciaFechamentoCupom(_incrementodescuento, _tipoincrementodescuento, _valorincrementodescuento)
            Libreria.Bematech.BemaFI32.Analisa_iRetorno(_iretorno)
            Libreria.Bematech.BemaFI32.Analisa_RetornoImpresora()
            Return _iretorno
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Overrides Function ProgramaCaracterAutenticacion(_parametros As String) As Integer
        Try
            _iretorno = Libreria.Bematech.BemaFI32.Bematech_FI_ProgramaCaracterAutenticacao(_parametros)
            Libreria.Bematech.BemaFI32.Analisa_iRetorno(_iretorno)
            Libreria.Bematech.BemaFI32.Analisa_RetornoImpresora()
            Return _iretorno
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Sends the rate string and the ICMS_ISS integer to the library unchanged.
    ''' </summary>
    Public Overrides Function ProgramarAlicuota(_alicuota As String, ICMS_ISS As Integer) As Integer
        Try
            _iretorno = Libreria.Bematech.BemaFI32.Bematech_FI_ProgramaAlicuota(_alicuota, ICMS_ISS)
            Libreria.Bematech.BemaFI32.Analisa_iRetorno(_iretorno)
            Libreria.Bematech.BemaFI32.Analisa_RetornoImpresora()
            Return _iretorno
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Overrides Function ProgramarRedondeo() As Integer
        Try
            _iretorno = Libreria.Bematech.BemaFI32.Bematech_FI_ProgramaArredondamento()
            Libreria.Bematech.BemaFI32.Analisa_iRetorno(_iretorno)
            Libreria.Bematech.BemaFI32.Analisa_RetornoImpresora()
            Return _iretorno
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Overrides Function ProgramarTruncamiento() As Integer
        Try
            _iretorno = Libreria.Bematech.BemaFI32.Bematech_FI_ProgramaTruncamento()
            Libreria.Bematech.BemaFI32.Analisa_iRetorno(_iretorno)
            Libreria.Bematech.BemaFI32.Analisa_RetornoImpresora()
            Return _iretorno
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' CDbl parses the amount, which is then formatted to two decimals with group separators from
    ''' the current culture, and every period becomes a comma. Under a period-decimal culture, "25"
    ''' formats as "25.00" and is sent as "25,00". A non-numeric amount makes CDbl throw, and the
    ''' exception is rethrown.
    ''' </summary>
    Public Overrides Function Provision(_valor As String, _formapago As String) As Integer
        Try
            _iretorno = Libreria.Bematech.BemaFI32.Bematech_FI_Suprimento(Replace(Format(CDbl(_valor), "###,###0.00"), ".", ","), _formapago)
            Libreria.Bematech.BemaFI32.Analisa_iRetorno(_iretorno)
            Libreria.Bematech.BemaFI32.Analisa_RetornoImpresora()
            Return _iretorno
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Same amount conversion as Provision, but without a payment form.
    ''' </summary>
    Public Overrides Function Sangria(_valor As String) As Integer
        Try
            _iretorno = Libreria.Bematech.BemaFI32.Bematech_FI_Sangria(Replace(Format(CDbl(_valor), "###,###0.00"), ".", ","))
            Libreria.Bematech.BemaFI32.Analisa_iRetorno(_iretorno)
            Libreria.Bematech.BemaFI32.Analisa_RetornoImpresora()
            Return _iretorno
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' The drawer state comes back through the ByRef integer passed to the library.
    ''' </summary>
    Public Overrides Function VerificarEstadoGaveta(ByRef _estadogaveta As Integer) As Integer
        Try
            _iretorno = Libreria.Bematech.BemaFI32.Bematech_FI_VerificaEstadoGaveta(_estadogaveta)
            Libreria.Bematech.BemaFI32.Analisa_iRetorno(_iretorno)
            Libreria.Bematech.BemaFI32.Analisa_RetornoImpresora()
            Return _iretorno
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Overrides Function VenderArticulo(_codigo As String, _descripcion As String, _alicuota As String, _cantidad As String, _precio As String, _descuento As String) As Integer
        Try
            ' The discount has its separators removed and is then padded to at least four digits:
            ' "12.50" becomes "1250", "5" becomes "0005", and an empty or non-numeric string is
            ' read by Val as 0 and becomes "0000".
            _descuento = _descuento.Replace(",", "")
            _descuento = _descuento.Replace(".", "")
            _descuento = String.Format("{0:000#}", Val(_descuento))
            ' A rate that Val reads as zero, including an empty string, is replaced by the literal
            ' "FF". Any other rate is shaped like the discount, so "16,00" becomes "1600" and "8"
            ' becomes "0008".
            If Val(_alicuota) = 0 Then
                _alicuota = "FF"
            Else
                _alicuota = _alicuota.Replace(",", "")
                _alicuota = _alicuota.Replace(".", "")
                _alicuota = String.Format("{0:000#}", Val(_alicuota))
            End If

            ' Descriptions longer than 20 characters are cut to their first 20. The fixed literals
            ' around quantity and price are the same for every item.
            _iretorno = Libreria.Bematech.BemaFI32.Bematech_FI_VendeItem(_codigo, (IIf(_descripcion.Length > 20, Mid(_descripcion, 1, 20), _descripcion)), _alicuota, "I", _cantidad, 2, _precio, "%", _descuento)
            Libreria.Bematech.BemaFI32.Analisa_iRetorno(_iretorno)
            Libreria.Bematech.BemaFI32.Analisa_RetornoImpresora()


            Return _iretorno
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Gets ACK and two status values through the ByRef arguments and returns True only when
    ''' neither status value is above zero; ACK does not affect the result. There is no Try block,
    ''' so library exceptions reach the caller directly, and the library call's own return value is
    ''' not kept.
    ''' </summary>
    Public Overrides Function VerificarEstadoImpresora(ByRef ACK As Integer, ByRef ST1 As Integer, ByRef ST2 As Integer) As Boolean
        Libreria.Bematech.BemaFI32.Bematech_FI_RetornoImpressora(ACK, ST1, ST2)
        If ST1 > 0 Or ST2 > 0 Then
            Return False
        Else
            Return True
        End If
    End Function
    ''' <summary>
    ''' Date and time come back through the ByRef strings that are passed to the library call.
    ''' </summary>
    Public Overrides Function FechaHoraImpresora(ByRef _fecha As String, ByRef _hora As String) As Integer
        Try
            _iretorno = Libreria.Bematech.BemaFI32.Bematech_FI_DataHoraImpressora(_fecha, _hora)
            Libreria.Bematech.BemaFI32.Analisa_iRetorno(_iretorno)
            Libreria.Bematech.BemaFI32.Analisa_RetornoImpresora()
            Return _iretorno
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Overrides Function NumeroSerie() As String
        Try
            Dim retorno As String() = Nothing
            ' Deleting any earlier retorno.txt first means the existence check after the X read
            ' can only find a file from this run.
            If System.IO.File.Exists("c:\proyectos\retorno.txt") Then
                System.IO.File.Delete("c:\proyectos\retorno.txt")
            End If
            ImprimirX_Archivo()
            If System.IO.File.Exists("c:\proyectos\retorno.txt") Then
                retorno = System.IO.File.ReadAllLines("c:\proyectos\retorno.txt")
            Else
                Throw New Exception("No existe el archivo retorno.txt")
            End If
            ' Returns the fifth line from the end, trimmed; with 40 lines read, that is index 35.
            ' A file with fewer than five lines gives a negative index, which throws.
            Return Trim(retorno(retorno.Length - 5))
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Returns an empty string and reads no flag from the printer.
    ''' </summary>
    Public Overrides Function ObtenerFlag() As String
        Return ""
    End Function
    Public Overrides Function UltimaFactura() As Integer
        Try
            Dim retorno As String() = Nothing
            Dim pos As Integer
            Dim serie As String = ""

            ' Runs the serial X read, then parses retorno.txt. If no file is found, it throws with
            ' a message naming retorno.txt.
            ImprimirX_Archivo()

            If System.IO.File.Exists("c:\proyectos\retorno.txt") Then
                retorno = System.IO.File.ReadAllLines("c:\proyectos\retorno.txt")
            Else
                Throw New Exception("No existe el archivo retorno.txt")
            End If

            ' Uses index 11, the twelfth line. Everything after the first colon is kept and
            ' converted with CInt, so "Label: 00123" gives 123. If the line has no colon, the
            ' whole line is converted, and a non-numeric remainder makes CInt throw.
            serie = retorno(11)
            pos = InStr(serie, ":", vbTextCompare)
            If pos > 0 Then
                serie = Mid(serie, pos + 1, serie.Length - pos)
            End If
            Return CInt(serie)
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Overrides Function VerificaImpesoraPrendida() As Integer
        Try
            _iretorno = Libreria.Bematech.BemaFI32.Bematech_FI_VerificaImpressoraLigada()
            Libreria.Bematech.BemaFI32.Analisa_iRetorno(_iretorno)
            Libreria.Bematech.BemaFI32.Analisa_RetornoImpresora()
            Return _iretorno
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Overrides Function ObtenerUltimoZ(_fecha As String) As Integer
        Try
            Dim retorno As String() = Nothing
            Dim pos As Integer
            Dim serie As String = ""
            If System.IO.File.Exists("c:\proyectos\retorno.txt") Then
                System.IO.File.Delete("c:\proyectos\retorno.txt")
            End If
            ' Reads fiscal memory for a single day by passing _fecha as both the start and the end
            ' of the range.
            LecturaMemoriaFiscalSerialFecha(_fecha, _fecha)
            If System.IO.File.Exists("c:\proyectos\retorno.txt") Then
                retorno = System.IO.File.ReadAllLines("c:\proyectos\retorno.txt")
            End If
            ' Parses the line at index 10, the eleventh line, with the same after-colon and CInt
            ' rule as UltimaFactura.
            serie = retorno(10)
            pos = InStr(serie, ":", vbTextCompare)
            If pos > 0 Then
                serie = Mid(serie, pos + 1, serie.Length - pos)
            End If
            Return CInt(serie)
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Sends both range bounds as given. ObtenerUltimoZ reads retorno.txt after calling this
    ''' method.
    ''' </summary>
    Public Overrides Function LecturaMemoriaFiscalSerialFecha(_desde As String, _hasta As String) As Integer
        Try
            _iretorno = Libreria.Bematech.BemaFI32.Bematech_FI_LeituraMemoriaFiscalSerialData(_desde, _hasta)
            Libreria.Bematech.BemaFI32.Analisa_iRetorno(_iretorno)
            Libreria.Bematech.BemaFI32.Analisa_RetornoImpresora()
            Return _iretorno
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Overrides Function UltimaNotaCredito() As Integer
        Try
            Dim retorno As String() = Nothing
            Dim pos As Integer
            Dim serie As String = ""

            If System.IO.File.Exists("c:\proyectos\retorno.txt") Then
                System.IO.File.Delete("c:\proyectos\retorno.txt")
            End If
            ' Uses the same delete, X read and existence check as NumeroSerie.
            ImprimirX_Archivo()
            If System.IO.File.Exists("c:\proyectos\retorno.txt") Then
                retorno = System.IO.File.ReadAllLines("c:\proyectos\retorno.txt")
            Else
                Throw New Exception("No existe el archivo retorno.txt")
            End If

            ' Takes the number from index 12, the thirteenth line, with the same after-colon and
            ' CInt rule as UltimaFactura.
            serie = retorno(12)
            pos = InStr(serie, ":", vbTextCompare)
            If pos > 0 Then
                serie = Mid(serie, pos + 1, serie.Length - pos)
            End If

            Return CInt(serie)
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' The library call gets a fixed first argument "3", followed by the affected invoice, RIF and
    ''' client as given.
    ''' </summary>
    Public Overrides Function AbrirNotaCredito(_facturaafectada As String, _rif As String, _cliente As String, mcf As String) As Integer
        Try
            _iretorno = Libreria.Bematech.BemaFI32.Bematech_FI_Abre_Nota_Cred_Fis("3", _facturaafectada, _rif, _cliente)
            Libreria.Bematech.BemaFI32.Analisa_iRetorno(_iretorno)
            Libreria.Bematech.BemaFI32.Analisa_RetornoImpresora()
            Return _iretorno
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Sends the integer flag unchanged to the library's automatic-Z toggle.
    ''' </summary>
    Public Overrides Function ActivarDesactivarZAutomatico(ActivarDesactivar As Integer) As Integer
        Try
            _iretorno = Libreria.Bematech.BemaFI32.Bematech_FI_ActivaDesactivaReporteZAutomaticoMFD(ActivarDesactivar)
            Libreria.Bematech.BemaFI32.Analisa_iRetorno(_iretorno)
            Libreria.Bematech.BemaFI32.Analisa_RetornoImpresora()
            Return _iretorno
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Makes the same cancel call as AnularComprobantFactura.
    ''' </summary>
    Public Overrides Function AnularComprobanteFiscal() As Integer
        Try
            _iretorno = Libreria.Bematech.BemaFI32.Bematech_FI_CancelaCupom()
            Libreria.Bematech.BemaFI32.Analisa_iRetorno(_iretorno)
            Libreria.Bematech.BemaFI32.Analisa_RetornoImpresora()
            Return _iretorno
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Sends the closing message to the library's credit-note closing call.
    ''' </summary>
    Public Overrides Function CerrarComprobantenNotaCredito(_mensaje As String) As Integer
        Try
            _iretorno = Libreria.Bematech.BemaFI32.Bematech_FI_CierraNotaDeCredito(_mensaje)
            Libreria.Bematech.BemaFI32.Analisa_iRetorno(_iretorno)
            Libreria.Bematech.BemaFI32.Analisa_RetornoImpresora()
            Return _iretorno
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Starts the closing step with the fixed values "A", "%" and "0000" instead of caller values,
    ''' through the same library function that IniciarCierreComprobanteFactura uses.
    ''' </summary>
    Public Overrides Function IniciarCierreComprobanteNotaCredito() As Integer
        Try
            _iretorno = Libreria.Bematech.BemaFI32.Bematech_FI_IniciaFechamentoCupom("A", "%", "0000")
            Libreria.Bematech.BemaFI32.Analisa_iRetorno(_iretorno)
            Libreria.Bematech.BemaFI32.Analisa_RetornoImpresora()
            Return _iretorno
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Returns 0 without querying the printer.
    ''' </summary>
    Public Overrides Function VerificaImpesoraEnLinea() As Integer
        Try
            Return 0
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Returns 0 without sending any payment-form setup to the printer.
    ''' </summary>
    Public Overrides Function DefinirFormasPago() As Integer
        Try
            Return 0
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Returns 1 without sending anything to the printer.
    ''' </summary>
    Public Overrides Function CerrarFacturaIGTF() As Integer
        Try
            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Returns 1 without using the three amounts or contacting the printer.
    ''' </summary>
    Public Overrides Function NotaPieIGTF(_baseIGTF As Decimal, _montoIGTF As Decimal, _montoTotalIGTF As Decimal) As Integer
        Try
            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function
#End Region

#Region "Metodos Display"
    ''' <summary>
    ''' The display wrappers call the BemaCD32 library and check only Analisa_Retorno, with no
    ''' printer-status step; they write to the same _iretorno field as the fiscal methods. This call
    ''' takes the port name directly.
    ''' </summary>
    Public Overrides Function AbrirPuertoSerial(Puerto As String) As Integer
        Try
            _iretorno = Libreria.Bematech.BemaCD32.Bematech_CD_AbrePortaSerial(Puerto)
            Libreria.Bematech.BemaCD32.Analisa_Retorno(_iretorno)
            Return _iretorno
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Overrides Function ApagarCursor() As Integer
        Try
            _iretorno = Libreria.Bematech.BemaCD32.Bematech_CD_ApagaCursor()
            Libreria.Bematech.BemaCD32.Analisa_Retorno(_iretorno)
            Return _iretorno
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Sends the text and the line number as given. Centering is done by the library call.
    ''' </summary>
    Public Overrides Function CentralizarTexto(Texto As String, Linea As Integer) As Integer
        Try
            _iretorno = Libreria.Bematech.BemaCD32.Bematech_CD_CentralizaTexto(Texto, Linea)
            Libreria.Bematech.BemaCD32.Analisa_Retorno(_iretorno)
            Return _iretorno
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Overrides Function ConfigurarModelo(Modelo As Integer) As Integer
        Try
            _iretorno = Libreria.Bematech.BemaCD32.Bematech_CD_ConfiguraModelo(Modelo)
            Libreria.Bematech.BemaCD32.Analisa_Retorno(_iretorno)
            Return _iretorno
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' The command length is passed separately and is not computed from Comando, so the caller must
    ''' keep the two consistent.
    ''' </summary>
    Public Overrides Function EnviarComando(Comando As String, TamanoComando As Integer) As Integer
        Try
            _iretorno = Libreria.Bematech.BemaCD32.Bematech_CD_EnviaComando(Comando, TamanoComando)
            Libreria.Bematech.BemaCD32.Analisa_Retorno(_iretorno)
            Return _iretorno
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Overrides Function EnviarTexto(Texto As String, Linea As Integer, Columna As Integer) As Integer
        Try
            _iretorno = Libreria.Bematech.BemaCD32.Bematech_CD_EnviaTexto(Texto, Linea, Columna)
            Libreria.Bematech.BemaCD32.Analisa_Retorno(_iretorno)
            Return _iretorno
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Overrides Function CerrarPuertoSerial() As Integer
        Try
            _iretorno = Libreria.Bematech.BemaCD32.Bematech_CD_FechaPortaSerial()
            Libreria.Bematech.BemaCD32.Analisa_Retorno(_iretorno)
            Return _iretorno
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Sends the text and the line number unchanged to the library's price call.
    ''' </summary>
    Public Overrides Function FijarPrecio(Texto As String, Linea As Integer) As Integer
        Try
            _iretorno = Libreria.Bematech.BemaCD32.Bematech_CD_FixaPreco(Texto, Linea)
            Libreria.Bematech.BemaCD32.Analisa_Retorno(_iretorno)
            Return _iretorno
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Overrides Function LimpiarDisplay() As Integer
        Try
            _iretorno = Libreria.Bematech.BemaCD32.Bematech_CD_LimpaDisplay()
            Libreria.Bematech.BemaCD32.Analisa_Retorno(_iretorno)
            Return _iretorno
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Overrides Function ModoCursor(Modo As Integer) As Integer
        Try
            _iretorno = Libreria.Bematech.BemaCD32.Bematech_CD_ModoCursor(Modo)
            Libreria.Bematech.BemaCD32.Analisa_Retorno(_iretorno)
            Return _iretorno
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Overrides Function MostrarCursor() As Integer
        Try
            _iretorno = Libreria.Bematech.BemaCD32.Bematech_CD_MostraCursor()
            Libreria.Bematech.BemaCD32.Analisa_Retorno(_iretorno)
            Return _iretorno
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Direction and position count are sent as given, with no check on either value.
    ''' </summary>
    Public Overrides Function MoverCursor(Direccion As String, Posiciones As Integer) As Integer
        Try
            _iretorno = Libreria.Bematech.BemaCD32.Bematech_CD_MoveCursor(Direccion, Posiciones)
            Libreria.Bematech.BemaCD32.Analisa_Retorno(_iretorno)
            Return _iretorno
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Overrides Function MoverTexto(Direccion As String, Posiciones As Integer) As Integer
        Try
            _iretorno = Libreria.Bematech.BemaCD32.Bematech_CD_MoveTexto(Direccion, Posiciones)
            Libreria.Bematech.BemaCD32.Analisa_Retorno(_iretorno)
            Return _iretorno
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Text, starting position and speed go to the library unchanged.
    ''' </summary>
    Public Overrides Function PasarLetraALetra(Texto As String, PosicionInicial As Integer, Velocidad As Integer) As Integer
        Try
            _iretorno = Libreria.Bematech.BemaCD32.Bematech_CD_LetraALetra(Texto, PosicionInicial, Velocidad)
            Libreria.Bematech.BemaCD32.Analisa_Retorno(_iretorno)
            Return _iretorno
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Speed and repeat count are sent as given; this method checks neither value.
    ''' </summary>
    Public Overrides Function Pasartexto(Texto As String, Velocidad As Integer, NumeroVeces As Integer) As Integer
        Try
            _iretorno = Libreria.Bematech.BemaCD32.Bematech_CD_PassaTexto(Texto, Velocidad, NumeroVeces)
            Libreria.Bematech.BemaCD32.Analisa_Retorno(_iretorno)
            Return _iretorno
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Line and column are sent as given; this code checks neither value.
    ''' </summary>
    Public Overrides Function PosicionarCursor(Linea As Integer, Columna As Integer) As Integer
        Try
            _iretorno = Libreria.Bematech.BemaCD32.Bematech_CD_PosicionaCursor(Linea, Columna)
            Libreria.Bematech.BemaCD32.Analisa_Retorno(_iretorno)
            Return _iretorno
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Overrides Function SeleccionarTipoCaracter(Tipocaracter As Integer) As Integer
        Try
            _iretorno = Libreria.Bematech.BemaCD32.Bematech_CD_SelecionaTipoCaracter(Tipocaracter)
            Libreria.Bematech.BemaCD32.Analisa_Retorno(_iretorno)
            Return _iretorno
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Resultado is a local 10-space string passed to the library. It is not returned, so the
    ''' caller gets only the return code.
    ''' </summary>
    Public Overrides Function SumarPrecio(Producto As String, Valor As String, Finaliza As Integer, TextoFinal As String) As Integer
        Try
            Dim Resultado As String = Space(10)
            _iretorno = Libreria.Bematech.BemaCD32.Bematech_CD_SomaPreco(Producto, Valor, Finaliza, TextoFinal, Resultado)
            Libreria.Bematech.BemaCD32.Analisa_Retorno(_iretorno)
            Return _iretorno
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Text, speed and repeat count are sent unchanged to the library's blinking-text call.
    ''' </summary>
    Public Overrides Function TextoIntermitente(Texto As String, Velocidad As Integer, NumeroVeces As Integer) As Integer
        Try
            _iretorno = Libreria.Bematech.BemaCD32.Bematech_CD_PiscaTexto(Texto, Velocidad, NumeroVeces)
            Libreria.Bematech.BemaCD32.Analisa_Retorno(_iretorno)
            Return _iretorno
        Catch ex As Exception
            Throw ex
        End Try
    End Function
#End Region
End Class
