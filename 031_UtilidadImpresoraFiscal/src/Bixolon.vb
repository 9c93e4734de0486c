' Bixolon plugs into the ImpresoraBase contract by overriding each member it is handed, but none
' of the shown overrides sends anything to a device: each one returns a fixed value (1, 0, True or
' an empty string) and ignores its arguments. The only state written is the Port member, set by
' DefinirPuerto, and the ByRef amount in MontoFaltante, which is set to zero. ByRef outputs
' elsewhere are left exactly as the caller passed them. Since no member reads Port or depends on
' another having run first, calls may come in any order and repeat freely without changing later
' results.
Partial Public Class Bixolon
    Inherits ImpresoraBase

    ''' <summary>
    ''' The ByRef argument is overwritten, not read: a caller passing 150.0 gets 0 back in that
    ''' variable and 1 as the function result, so any loop that pays until the missing amount
    ''' reaches zero stops after its first check.
    ''' </summary>
    Public Overrides Function MontoFaltante(ByRef _montoPago As Double) As Integer
        Try

            '*** Monto Faltante
            _montoPago = 0
            Return 1

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Returns 1 without producing any output, so callers that branch on the result take the same
    ''' path as for the other 1-returning members here.
    ''' </summary>
    Public Overrides Function ImprimirMediosPago() As Integer
        Try
            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Stores the given port name in the Port member and returns 1. No other member shown here
    ''' reads Port, so the stored value has no effect inside this class.
    ''' </summary>
    Public Overrides Function DefinirPuerto(_puerto As String) As Integer
        Try
            '*** Definir Puerto
            Me.Port = _puerto

            Return 1
        Catch ex As Exception
            ' Of every Try body here, only this one runs more than a constant Return, so this is
            ' the one catch that can receive something: whatever the Port setter raises.
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Both AbrirComprobanteFactura overloads ignore their customer data and return 1, so the
    ''' result does not depend on whether a _direccion is supplied.
    ''' </summary>
    Public Overrides Function AbrirComprobanteFactura(_rif As String, _nombre As String) As Integer
        Try

            '*** Abrir Factura
            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Overrides Function AbrirComprobanteFactura(_rif As String, _nombre As String, _direccion As String) As Integer
        Try
            '*** Abrir Factura
            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' The form of payment, document number and value are all ignored; the result is 1 whatever
    ''' strings are passed, including Nothing.
    ''' </summary>
    Public Overrides Function AbrirComprobanteNoFiscal(_formapago As String, _numerocomprobante As String, _valor As String) As Integer
        Try

            '*** Abrir Comprobante No Fiscal
            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Takes ten string parts of the referenced document (name, serial, tax id, date and time
    ''' fields and _coo) and validates none of them; any combination, even empty strings, yields 1.
    ''' </summary>
    Public Overrides Function AbrirComprobanteNotaCredito(_nombre As String, _numeroserie As String, _rif As String, _dia As String, _mes As String, ano As String, _hora As String, _minuto As String, _segundo As String, _coo As String) As Integer
        Try

            '*** Abrir Nota de Crédito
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

            '*** Informe Gerencial
            Return 1

        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Returns 1 without opening anything and without reading the Port value that DefinirPuerto
    ''' stored.
    ''' </summary>
    Public Overrides Function AbrirPuerto() As Integer
        Try
            '*** Abrir Puerto
            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' The ByRef _valorincremento is never assigned, so the caller reads back exactly the string it
    ''' passed in.
    ''' </summary>
    Public Overrides Function Incrementos(ByRef _valorincremento As String) As Integer
        Try

            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Only _fecha is ByRef, and it is not written; _alicuotas is passed by value and also ignored,
    ''' so nothing comes back but the result 1.
    ''' </summary>
    Public Overrides Function Alicuotas(ByRef _fecha As String, _alicuotas As String) As Integer
        Try

            '*** Obtener Alícuotas
            Return 1

        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Overrides Function AnularArticuloAnterior() As Integer
        Try

            '*** Anular Artículo Anterior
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
    ''' <summary>
    ''' All six closing parameters (payment form, surcharge or discount settings, amount paid and
    ''' message) are ignored; the result is 1 for any input.
    ''' </summary>
    Public Overrides Function CerrarComprobanteFactura(_formapago As String, _incrementodescuento As String, _tipoincrementodescuento As String, _valorincrementodescuento As String, _valorpago As String, _mensaje As String) As Integer
        Try

            '*** Cerrar Factura
            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Overrides Function CerrarComprobanteNoFiscal() As Integer
        Try

            '*** Cerrar Comprobante No Fiscal
            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Overrides Function CerrarInformeGerencial() As Integer
        Try

            '*** Cerrar Informe Gerencial
            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Overrides Function CerrarPuerto() As Integer
        Try
            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Like the other query members with ByRef strings, this leaves _numeroanulados unchanged, so a
    ''' caller that pre-fills it with "7" still reads "7" afterwards.
    ''' </summary>
    Public Overrides Function ComprobantesAnulados(ByRef _numeroanulados As String) As Integer
        Try
            '*** Comprobante Anulados
            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' _datosreduccion is ByRef but untouched; callers parsing it get back their own initial value.
    ''' </summary>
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
    Public Overrides Function DevolverArticulo(_codigo As String, _descripcion As String, _alicuota As String, _cantidad As String, _precio As String, _descuento As String) As Integer
        Try

            '*** Devolver Artículo
            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Both EfectuarPago overloads return 1 regardless of the payment form or value strings.
    ''' </summary>
    Public Overrides Function EfectuarPago(_formapago As String, _valorformapago As String) As Integer
        Try

            '*** Pagar
            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' The list-based overload ignores every argument and returns 1, like the one above.
    ''' </summary>
    Public Overrides Function EfectuarPago(_formapago As String, _valorformapago As String, _listpago As List(Of EntidadNegocio.SDS.FacturaPago), _tipoDocumento As Integer) As Integer
        Try
            Return 1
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
    Public Overrides Function ImprimirX() As Integer
        Try

            '*** Imprimir X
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
    ''' <summary>
    ''' The date and time strings are not parsed or checked, so malformed values still give 1.
    ''' </summary>
    Public Overrides Function ImprimirZ(_fecha As String, _hora As String) As Integer
        Try
            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Any integer, including zero or a negative number, gives 1.
    ''' </summary>
    Public Overrides Function ReImprimirZ(_nroCierreZ As Integer) As Integer
        Try
            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' This overload and the one below are the only members whose catch returns 0 instead of
    ''' rethrowing, so for them an exception would surface as a 0 result rather than propagating to
    ''' the caller.
    ''' </summary>
    Public Overrides Function ReImprimirFactura(_nroFactura As Integer) As Integer
        Try
            Return 1
        Catch ex As Exception
            Return 0
        End Try
    End Function
    ''' <summary>
    ''' Takes the whole FacturaCab object instead of a number; the object is never dereferenced, so
    ''' passing Nothing still returns 1.
    ''' </summary>
    Public Overrides Function ReImprimirFactura(_facturacab As EntidadNegocio.SDS.FacturaCab) As Integer
        Try
            Return 1
        Catch ex As Exception
            Return 0
        End Try
    End Function
    ''' <summary>
    ''' Returns 1 whatever the surcharge or discount type and value, so the later
    ''' CerrarComprobanteFactura or FinalizarCierreComprobanteFactura call sees no stored discount
    ''' state.
    ''' </summary>
    Public Overrides Function IniciarCierreComprobanteFactura(_incrementodescuento As String, _tipoincrementodescuento As String, _valorincrementodescuento As String) As Integer
        Try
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
    ''' <summary>
    ''' Neither the rate string nor the ICMS_ISS selector is used; every value gives 1.
    ''' </summary>
    Public Overrides Function ProgramarAlicuota(_alicuota As String, ICMS_ISS As Integer) As Integer
        Try

            '*** Programar Alícuotas
            Return 1

        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Overrides Function ProgramarRedondeo() As Integer
        Try

            '*** Programar Redondeo
            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Overrides Function ProgramarTruncamiento() As Integer
        Try

            '*** Programar Truncamiento
            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Overrides Function Provision(_valor As String, _formapago As String) As Integer
        Try

            '*** Provisión
            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Overrides Function Sangria(_valor As String) As Integer
        Try

            '*** Sangria
            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Item code, description, rate, quantity, price and discount are all ignored, so a quantity of
    ''' "0" or a negative price is accepted with 1 like any other sale.
    ''' </summary>
    Public Overrides Function VenderArticulo(_codigo As String, _descripcion As String, _alicuota As String, _cantidad As String, _precio As String, _descuento As String) As Integer
        Try

            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' _estadogaveta is ByRef but never set; the caller's prior integer remains.
    ''' </summary>
    Public Overrides Function VerificarEstadoGaveta(ByRef _estadogaveta As Integer) As Integer
        Try
            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Returns True and leaves ACK, ST1 and ST2 unchanged, so a caller that initialises them to 0
    ''' reads 0 for all three status values.
    ''' </summary>
    Public Overrides Function VerificarEstadoImpresora(ByRef ACK As Integer, ByRef ST1 As Integer, ByRef ST2 As Integer) As Boolean
        Try

            Return True
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Neither _fecha nor _hora is filled in; both keep the caller's values and the result is 1.
    ''' </summary>
    Public Overrides Function FechaHoraImpresora(ByRef _fecha As String, ByRef _hora As String) As Integer
        Try
            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Unlike most members this has no Try block and returns an empty string.
    ''' </summary>
    Public Overrides Function NumeroSerie() As String
        Return ""
    End Function
    ''' <summary>
    ''' Returns an empty string with no Try block, the same as NumeroSerie.
    ''' </summary>
    Public Overrides Function ObtenerFlag() As String
        Return ""
    End Function
    ''' <summary>
    ''' The number returned is the constant 1, the same value every 1-returning member here gives.
    ''' </summary>
    Public Overrides Function UltimaFactura() As Integer
        Try
            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Overrides Function VerificaImpesoraPrendida() As Integer
        Try
            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' The _fecha argument is ignored; the result is 1 for any date string.
    ''' </summary>
    Public Overrides Function ObtenerUltimoZ(_fecha As String) As Integer
        Try

            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Returns 0 with no Try block for any pair of range strings; with the two members that also
    ''' return 0 below, it is one of three that answer 0 rather than 1.
    ''' </summary>
    Public Overrides Function LecturaMemoriaFiscalSerialFecha(_desde As String, _hasta As String) As Integer
        Return 0
    End Function
    ''' <summary>
    ''' Like UltimaFactura, the value is the constant 1.
    ''' </summary>
    Public Overrides Function UltimaNotaCredito() As Integer
        Try

            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' The affected document, tax id, client name and mcf are ignored; the result is 1.
    ''' </summary>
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
            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Overrides Function IniciarCierreComprobanteNotaCredito() As Integer
        Try
            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Returns 0 while VerificaImpesoraPrendida returns 1, so a caller checking both receives
    ''' different answers from the two checks.
    ''' </summary>
    Public Overrides Function VerificaImpesoraEnLinea() As Integer
        Try

            Return 0
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Returns 0, unlike the other setup members here such as ProgramarRedondeo and
    ''' ProgramarTruncamiento, which return 1.
    ''' </summary>
    Public Overrides Function DefinirFormasPago() As Integer
        Try

            Return 0
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Overrides Function CerrarFacturaIGTF() As Integer
        Try
            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Takes Decimal amounts where most other members take strings; base, amount and total are not
    ''' compared or used, so inconsistent figures still give 1.
    ''' </summary>
    Public Overrides Function NotaPieIGTF(_baseIGTF As Decimal, _montoIGTF As Decimal, _montoTotalIGTF As Decimal) As Integer
        Try
            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Returns 1 without storing Puerto, so the Port value set by DefinirPuerto is not changed by
    ''' this call.
    ''' </summary>
    Public Overrides Function AbrirPuertoSerial(Puerto As String) As Integer
        Try

            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' This member and the text and cursor members below (through TextoIntermitente) accept
    ''' positions, speeds, repeat counts and text and return 1 without range checks, so out-of-range
    ''' line, column or speed values are accepted the same as valid ones.
    ''' </summary>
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
    ''' <summary>
    ''' TamanoComando is not compared with the length of Comando; a mismatch still gives 1.
    ''' </summary>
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
    ''' <summary>
    ''' Returns 1 whether or not AbrirPuertoSerial was called first, since no open state is kept.
    ''' </summary>
    Public Overrides Function CerrarPuertoSerial() As Integer
        Try

            Return 1
        Catch ex As Exception
            Throw ex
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
    ''' <summary>
    ''' Any start position and speed, including negatives, return 1.
    ''' </summary>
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
    ''' <summary>
    ''' The Finaliza flag does not change the result: both its values, and any TextoFinal, give 1.
    ''' </summary>
    Public Overrides Function SumarPrecio(Producto As String, Valor As String, Finaliza As Integer, TextoFinal As String) As Integer
        Try

            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Speed and repeat count are ignored; zero repeats still returns 1.
    ''' </summary>
    Public Overrides Function TextoIntermitente(Texto As String, Velocidad As Integer, NumeroVeces As Integer) As Integer
        Try

            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function
End Class
