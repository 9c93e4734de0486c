' Declares the abstract contract that each fiscal printer implementation must fulfil, and
' ImpresoraFiscal drives a concrete subclass only through these members. Nearly every operation
' returns an Integer status code whose meaning the implementation defines, and data flows back
' through ByRef arguments. For an invoice, ImpresoraFiscal calls AbrirPuerto, then
' AbrirComprobanteFactura, then VenderArticulo once per line. Payments and closing calls follow in
' an order that depends on the printer kind, and CerrarPuerto comes last. The only state the base
' class holds is the Port string.
Imports System.IO.Ports

Public MustInherit Class ImpresoraBase

    Private _port As String

    ''' <summary>
    ''' Port only stores and returns _port, with no validation and no connection made.
    ''' ImpresoraFiscal hands its port to DefinirPuerto instead, so the two values stay independent
    ''' unless an implementation links them.
    ''' </summary>
    Public Property Port() As String
        Get
            Return _port
        End Get
        Set(ByVal Valor As String)
            _port = Valor
        End Set
    End Property

    ''' <summary>
    ''' ImpresoraFiscal treats a return of 1 from AbrirPuerto, ImprimirX, ImprimirZ, ReImprimirZ and
    ''' DefinirFormasPago as success, and it ignores the codes of most other calls.
    ''' </summary>
    Public MustOverride Function ProgramarAlicuota(ByVal _alicuota As String, ByVal ICMS_ISS As Integer) As Integer
    Public MustOverride Function ProgramarRedondeo() As Integer
    Public MustOverride Function ProgramarTruncamiento() As Integer
    ''' <summary>
    ''' ImpresoraFiscal uses the two-argument overload when the RIF is "*" or the client address is
    ''' empty, and the three-argument overload otherwise.
    ''' </summary>
    Public MustOverride Function AbrirComprobanteFactura(ByVal _rif As String, ByVal _nombre As String) As Integer
    Public MustOverride Function AbrirComprobanteFactura(ByVal _rif As String, ByVal _nombre As String, ByVal _direccion As String) As Integer
    ''' <summary>
    ''' Quantities, prices and discounts travel as String, so each implementation does its own
    ''' formatting and parsing. DevolverArticulo reuses the same parameter shape for returned lines.
    ''' </summary>
    Public MustOverride Function VenderArticulo(ByVal _codigo As String, ByVal _descripcion As String, ByVal _alicuota As String, ByVal _cantidad As String, ByVal _precio As String, ByVal _descuento As String) As Integer
    Public MustOverride Function AnularArticuloAnterior() As Integer
    Public MustOverride Function AnularComprobantFactura() As Integer
    Public MustOverride Function CerrarComprobanteFactura(ByVal _formapago As String, ByVal _incrementodescuento As String, ByVal _tipoincrementodescuento As String, ByVal _valorincrementodescuento As String, ByVal _valorpago As String, ByVal _mensaje As String) As Integer
    Public MustOverride Function CerrarComprobantenNotaCredito(ByVal _mensaje As String) As Integer
    ''' <summary>
    ''' On the hAlmacenFiscal path this runs after every VenderArticulo and before any EfectuarPago,
    ''' always with the fixed arguments "A", "%" and "0000".
    ''' </summary>
    Public MustOverride Function IniciarCierreComprobanteFactura(ByVal _incrementodescuento As String, ByVal _tipoincrementodescuento As String, ByVal _valorincrementodescuento As String) As Integer
    Public MustOverride Function IniciarCierreComprobanteNotaCredito() As Integer
    ''' <summary>
    ''' The two-argument form takes one payment method and amount at a time and is used on the
    ''' hAlmacenFiscal path. There callers also pass an Integer, a Double or Nothing, which Visual
    ''' Basic converts to String. The four-argument form receives the whole payment list plus a
    ''' document type, which ImpresoraFiscal sets to 3 for invoices and 4 for credit notes on the
    ''' epson path.
    ''' </summary>
    Public MustOverride Function EfectuarPago(ByVal _formapago As String, ByVal _valorformapago As String) As Integer
    Public MustOverride Function EfectuarPago(ByVal _formapago As String, ByVal _valorformapago As String, ByVal _listpago As List(Of EntidadNegocio.SDS.FacturaPago), ByVal _tipoDocumento As Integer) As Integer
    ''' <summary>
    ''' Reports the amount still owed through the ByRef Double, and the Integer return is only a
    ''' status. ImpresoraFiscal starts the variable at 0 and reads it back after the call.
    ''' </summary>
    Public MustOverride Function MontoFaltante(ByRef _montoPago As Double) As Integer
    Public MustOverride Function FinalizarCierreComprobanteFactura(ByVal _mensaje As String) As Integer
    ''' <summary>
    ''' ImpresoraFiscal builds the date and time parts from Now as unpadded strings, and it passes
    ''' the credited invoice number as _coo.
    ''' </summary>
    Public MustOverride Function AbrirComprobanteNotaCredito(ByVal _nombre As String, ByVal _numeroserie As String, ByVal _rif As String, ByVal _dia As String, ByVal _mes As String, ByVal ano As String, ByVal _hora As String, ByVal _minuto As String, ByVal _segundo As String, ByVal _coo As String) As Integer
    Public MustOverride Function AbrirNotaCredito(ByVal _facturaafectada As String, ByVal _rif As String, ByVal _cliente As String, mcf As String) As Integer
    Public MustOverride Function DevolverArticulo(ByVal _codigo As String, ByVal _descripcion As String, ByVal _alicuota As String, ByVal _cantidad As String, ByVal _precio As String, ByVal _descuento As String) As Integer
    Public MustOverride Function ImprimirX() As Integer
    Public MustOverride Function ImprimirX_Archivo() As Integer
    Public MustOverride Function ImprimirZ(ByVal _fecha As String, ByVal _hora As String) As Integer
    Public MustOverride Function ReImprimirZ(ByVal _nroCierreZ As Integer) As Integer
    Public MustOverride Function ReImprimirFactura(ByVal _nroFactura As Integer) As Integer
    Public MustOverride Function ReImprimirFactura(ByVal _facturacab As EntidadNegocio.SDS.FacturaCab) As Integer
    Public MustOverride Function AbrirInformeGerencial(ByVal _mensaje As String) As Integer
    Public MustOverride Function CerrarInformeGerencial() As Integer
    Public MustOverride Function AbrirComprobanteNoFiscal(ByVal _formapago As String, ByVal _numerocomprobante As String, ByVal _valor As String) As Integer
    Public MustOverride Function ImprimirComprobanteNoFiscal(ByVal _mensaje As String) As Integer
    Public MustOverride Function CerrarComprobanteNoFiscal() As Integer
    Public MustOverride Function Sangria(ByVal _valor As String) As Integer
    Public MustOverride Function Provision(ByVal _valor As String, ByVal _formapago As String) As Integer
    Public MustOverride Function Incrementos(ByRef _valorincremento As String) As Integer
    ''' <summary>
    ''' Incrementos, DatosUltimaReduccionMFD, Descuentos and ComprobantesAnulados hand their data
    ''' back through the ByRef String and keep the Integer for status.
    ''' </summary>
    Public MustOverride Function DatosUltimaReduccionMFD(ByRef _datosreduccion As String) As Integer
    Public MustOverride Function Descuentos(ByRef _valordescuentos As String) As Integer
    Public MustOverride Function ComprobantesAnulados(ByRef _numeroanulados As String) As Integer
    Public MustOverride Function Alicuotas(ByRef _fecha As String, ByVal _alicuotas As String) As Integer
    Public MustOverride Function AbrirGaveta() As Integer
    Public MustOverride Function Autenticar() As Integer
    Public MustOverride Function VerificarEstadoGaveta(ByRef _estadogaveta As Integer) As Integer
    Public MustOverride Function ProgramaCaracterAutenticacion(ByVal _parametros As String) As Integer
    ''' <summary>
    ''' ImpresoraFiscal calls AbrirPuerto and CerrarPuerto around each printer operation. It reads
    ''' VerificaImpesoraPrendida as powered on when the code is above 0, and VerificaImpesoraEnLinea
    ''' as online when the code is below 2.
    ''' </summary>
    Public MustOverride Function AbrirPuerto() As Integer
    Public MustOverride Function VerificaImpesoraPrendida() As Integer
    Public MustOverride Function VerificaImpesoraEnLinea() As Integer
    Public MustOverride Function CerrarPuerto() As Integer
    ''' <summary>
    ''' Unlike its neighbours, this returns Boolean and passes three status integers back through
    ''' its ByRef arguments.
    ''' </summary>
    Public MustOverride Function VerificarEstadoImpresora(ByRef ACK As Integer, ByRef ST1 As Integer, ByRef ST2 As Integer) As Boolean
    Public MustOverride Function UltimaFactura() As Integer
    Public MustOverride Function UltimaNotaCredito() As Integer
    Public MustOverride Function FechaHoraImpresora(ByRef _fecha As String, ByRef _hora As String) As Integer
    Public MustOverride Function NumeroSerie() As String
    Public MustOverride Function ObtenerFlag() As String
    Public MustOverride Function ObtenerUltimoZ(ByVal _fecha As String) As Integer
    Public MustOverride Function LecturaMemoriaFiscalSerialFecha(ByVal _desde As String, ByVal _hasta As String) As Integer
    Public MustOverride Function ActivarDesactivarZAutomatico(ByVal ActivarDesactivar As Integer) As Integer
    Public MustOverride Function DefinirFormasPago() As Integer
    Public MustOverride Function AnularComprobanteFiscal() As Integer
    ''' <summary>
    ''' Called by ImpresoraFiscal's constructor right after the factory creates the instance, with
    ''' the port string the constructor received.
    ''' </summary>
    Public MustOverride Function DefinirPuerto(ByVal _puerto As String) As Integer
    ''' <summary>
    ''' ImpresoraFiscal wraps the cursor, text and price methods from here on without AbrirPuerto or
    ''' CerrarPuerto around them.
    ''' </summary>
    Public MustOverride Function LimpiarDisplay() As Integer
    Public MustOverride Function MoverCursor(ByVal Direccion As String, ByVal Posiciones As Integer) As Integer
    Public MustOverride Function ApagarCursor() As Integer
    Public MustOverride Function MostrarCursor() As Integer
    Public MustOverride Function ModoCursor(ByVal Modo As Integer) As Integer
    Public MustOverride Function MoverTexto(ByVal Direccion As String, ByVal Posiciones As Integer) As Integer
    Public MustOverride Function EnviarTexto(ByVal Texto As String, ByVal Linea As Integer, ByVal Columna As Integer) As Integer
    Public MustOverride Function Pasartexto(ByVal Texto As String, ByVal Velocidad As Integer, ByVal NumeroVeces As Integer) As Integer
    Public MustOverride Function TextoIntermitente(ByVal Texto As String, ByVal Velocidad As Integer, ByVal NumeroVeces As Integer) As Integer
    Public MustOverride Function CentralizarTexto(ByVal Texto As String, ByVal Linea As Integer) As Integer
    Public MustOverride Function PasarLetraALetra(ByVal Texto As String, ByVal PosicionInicial As Integer, ByVal Velocidad As Integer) As Integer
    Public MustOverride Function FijarPrecio(ByVal Texto As String, ByVal Linea As Integer) As Integer
    Public MustOverride Function SumarPrecio(ByVal Producto As String, ByVal Valor As String, ByVal Finaliza As Integer, ByVal TextoFinal As String) As Integer
    ''' <summary>
    ''' Takes its own port name, separate from the one given to DefinirPuerto.
    ''' </summary>
    Public MustOverride Function AbrirPuertoSerial(ByVal Puerto As String) As Integer
    Public MustOverride Function ImprimirMediosPago() As Integer
    Public MustOverride Function PosicionarCursor(ByVal Linea As Integer, ByVal Columna As Integer) As Integer
    ''' <summary>
    ''' On the epson path ImpresoraFiscal sends a raw "E|U|" string carrying the IGTF base here,
    ''' with 0 as the size argument.
    ''' </summary>
    Public MustOverride Function EnviarComando(ByVal Comando As String, ByVal TamanoComando As Integer) As Integer
    Public MustOverride Function ConfigurarModelo(ByVal Modelo As Integer) As Integer
    Public MustOverride Function SeleccionarTipoCaracter(ByVal Tipocaracter As Integer) As Integer
    Public MustOverride Function CerrarPuertoSerial() As Integer
    ''' <summary>
    ''' On the hAlmacenFiscal path, CerrarFacturaIGTF closes invoices and credit notes when IGTF
    ''' applies. NotaPieIGTF receives the base, the tax and the total including tax for credit notes
    ''' where IGTF is not applied.
    ''' </summary>
    Public MustOverride Function CerrarFacturaIGTF() As Integer
    Public MustOverride Function NotaPieIGTF(ByVal _baseIGTF As Decimal, ByVal _montoIGTF As Decimal, ByVal _montoTotalIGTF As Decimal) As Integer

End Class
