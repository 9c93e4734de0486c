' Wraps one ImpresoraBase implementation chosen by ImpresoraFactory and turns invoice and payment
' objects into the sequence of printer calls each operation needs. The constructor picks the
' implementation and sets its port. Most printer methods then place their work between AbrirPuerto
' and CerrarPuerto, while the display and serial wrappers call straight through. Invoices and
' credit notes follow a fixed order: open the receipt, send each detail line, then close with
' payments in a way that depends on the printer kind stored in _imp. Depending on the method,
' failures come back as False or are rethrown, and an exception always skips CerrarPuerto.
Option Compare Text

Imports EntidadNegocio.SDS
Imports EntidadNegocio.General
Imports LogicaNegocio.FMS

Public Class ImpresoraFiscal

    ''' <summary>
    ''' Set once in the constructor and used by every method. If the factory returned Nothing, the
    ''' constructor's DefinirPuerto call would throw.
    ''' </summary>
    Dim _accesoimpresora As ImpresoraBase = Nothing
    Private _proveedorimpresora As EnumImpresoras.Impresoras
    ''' <summary>
    ''' Holds the enum value as an Integer so Select Case can choose the closing sequence. Printer
    ''' kinds other than hAlmacenFiscal and epson match no case.
    ''' </summary>
    Private _imp As Integer

    ''' <summary>
    ''' Exposes the implementation for calls this class does not wrap. Such calls get no AbrirPuerto
    ''' or CerrarPuerto around them.
    ''' </summary>
    Public ReadOnly Property fc() As ImpresoraBase
        Get
            Return _accesoimpresora
        End Get
    End Property

    Public Sub New(ByVal _impresora As EnumImpresoras.Impresoras, ByVal _puerto As String)

        ' The factory decides which implementation handles the enum value, and the return code of
        ' DefinirPuerto is not checked.
        _accesoimpresora = ImpresoraFactory.InstanciarImpresora(_impresora)
        _accesoimpresora.DefinirPuerto(_puerto)
        _imp = _impresora

    End Sub

    ''' <summary>
    ''' Returns True only after the whole sequence has run on a port that opened with code 1. The
    ''' codes of the individual receipt, item and payment calls are ignored, so True does not prove
    ''' that each step was accepted. _pagoDiscriminado replaces the payment list with a single
    ''' method, and _aplicaIGTV selects the IGTF close.
    ''' </summary>
    Public Function ImprimirFactura(ByVal _facturacab As FacturaCab, ByVal _listpago As List(Of FacturaPago), _pagoDiscriminado As Integer, _aplicaIGTV As Boolean) As Boolean
        Try

            If (_accesoimpresora.AbrirPuerto() = 1) Then

                ' Option Compare Text makes these comparisons ignore case. Or evaluates both
                ' sides, so Cliente is read even when CedulaRif is "*", and a Nothing Cliente
                ' throws, which makes the method return False.
                If _facturacab.CedulaRif = "*" Or _facturacab.Cliente.Direccion = "" Then
                    _accesoimpresora.AbrirComprobanteFactura(_facturacab.CedulaRif, _facturacab.ClienteNombre)
                Else
                    _accesoimpresora.AbrirComprobanteFactura(_facturacab.CedulaRif, _facturacab.ClienteNombre, _facturacab.Cliente.Direccion)
                End If

                ' Each detail line becomes one sale on the open receipt, in list order.
                For Each _detfac As FacturaDet In _facturacab.FacturaDet
                    _accesoimpresora.VenderArticulo(_detfac.Producto.Id, _detfac.ProductoDescripcion, _detfac.Alicuota, _detfac.Cantidad, _detfac.PrecioNeto, _detfac.DescuentoFicha)
                Next

                Select Case _imp
                    Case EnumImpresoras.Impresoras.hAlmacenFiscal
                        _accesoimpresora.IniciarCierreComprobanteFactura("A", "%", "0000")

                        ' With 0, each payment whose Monto is above 0 is sent with its printer
                        ' payment method, and zero or negative amounts are skipped. Any other
                        ' value is sent as the payment method with Nothing as the amount, and
                        ' _listpago is not used.
                        If _pagoDiscriminado = 0 Then
                            For Each _pago In _listpago.Where(Function(x) x.Monto > 0)
                                _accesoimpresora.EfectuarPago(_pago.IdFormaPagoImpresora, _pago.Monto)
                            Next
                        Else
                            _accesoimpresora.EfectuarPago(_pagoDiscriminado, Nothing)
                        End If

                        Dim pagoFaltante As Double = 0

                        ' The remaining balance comes back through the ByRef Double. For example,
                        ' if the implementation reports 40 after payments of 60 on a 100 receipt,
                        ' payment method 1 is charged 40.
                        _accesoimpresora.MontoFaltante(pagoFaltante)

                        If pagoFaltante > 0 Then
                            _accesoimpresora.EfectuarPago(1, pagoFaltante)
                        End If

                        ' Without IGTF, nothing more is sent on this path after the payments.
                        If _aplicaIGTV Then
                            _accesoimpresora.CerrarFacturaIGTF()
                        End If

                    Case EnumImpresoras.Impresoras.epson
                        ' The epson implementation receives the whole payment list at once, with 3
                        ' as the document type.
                        _accesoimpresora.EfectuarPago("", "", _listpago, 3)

                        If _aplicaIGTV And _facturacab.MontoIGTF <> 0 Then
                            ' ToString follows the current culture and Replace strips every comma,
                            ' so a base written as "1,234.50" is sent as "E|U|1234.50". The Else
                            ' branch closes normally when IGTF is off or its amount is 0.
                            _accesoimpresora.EnviarComando("E|U|" + _facturacab.BaseIGTF.ToString().Replace(",", ""), 0)
                        Else
                            _accesoimpresora.CerrarComprobanteFactura("", "", "", "", "", "")
                        End If

                End Select

                ' Reached for every printer kind, including kinds with no Select Case branch,
                ' which get no payment or closing calls before the port closes.
                _accesoimpresora.CerrarPuerto()

                Return True

            End If

            Return False

        Catch ex As Exception

            ' An exception here skips CerrarPuerto and is reported only as False.
            Return False

        End Try
    End Function

    ''' <summary>
    ''' Unlike ImprimirFactura, this does not check the AbrirPuerto result and lets exceptions reach
    ''' the caller, so True only means that no exception occurred.
    ''' </summary>
    Public Function ImprimirNotaCredito(ByVal _facturacab As FacturaCab, ByVal _listpagos As List(Of FacturaPago), _aplicaIGTV As Boolean) As Boolean
        Try

            _accesoimpresora.AbrirPuerto()

            ' The date and time parts come from the local clock without zero padding, so 5 March
            ' is sent as "5" and "3". The number of the invoice being credited goes in the last
            ' argument.
            _accesoimpresora.AbrirComprobanteNotaCredito(_facturacab.ClienteNombre, _facturacab.SerieFactura, _facturacab.CedulaRif, Now.Day.ToString, Now.Month.ToString, Now.Year.ToString, Now.Hour.ToString, Now.Minute.ToString, Now.Second.ToString, _facturacab.NumeroFactura.ToString)

            For Each _det In _facturacab.FacturaDet
                ' Sends CantDevolver, the quantity being returned, rather than the quantity sold.
                _accesoimpresora.DevolverArticulo(_det.Producto.Id, _det.NombreProducto, _det.Alicuota, _det.CantDevolver, _det.PrecioNeto, _det.DescuentoFicha)
            Next

            Select Case _imp
                Case EnumImpresoras.Impresoras.hAlmacenFiscal
                    _accesoimpresora.IniciarCierreComprobanteNotaCredito()

                    ' When IGTF is not applied but the invoice carries an IGTF amount, a footer
                    ' note is added. Its third value is MontoIGTF plus MontoTotal, so 3 and 100
                    ' give 103.
                    If Not _aplicaIGTV And _facturacab.MontoIGTF <> 0 Then
                        _accesoimpresora.NotaPieIGTF(_facturacab.BaseIGTF, _facturacab.MontoIGTF, _facturacab.MontoIGTF + _facturacab.MontoTotal)
                    End If

                    ' Refunds are the negative entries in the list, sent with the sign flipped, so
                    ' a Monto of -50 is paid as 50. Zero and positive entries are skipped.
                    For Each _pago In _listpagos.Where(Function(x) x.Monto < 0)
                        _accesoimpresora.EfectuarPago(_pago.IdFormaPagoImpresora, _pago.Monto * (-1))
                    Next

                    If _aplicaIGTV Then
                        _accesoimpresora.CerrarFacturaIGTF()
                    End If

                Case EnumImpresoras.Impresoras.epson
                    ' Follows the same epson pattern as invoices, but with 4 as the document type.
                    _accesoimpresora.EfectuarPago("", "", _listpagos, 4)

                    If _aplicaIGTV And _facturacab.MontoIGTF <> 0 Then
                        _accesoimpresora.EnviarComando("E|U|" + _facturacab.BaseIGTF.ToString().Replace(",", ""), 0)
                    Else
                        _accesoimpresora.CerrarComprobantenNotaCredito("")
                    End If
            End Select

            _accesoimpresora.CerrarPuerto()

            Return True

        Catch ex As Exception

            ' Rethrows to the caller after CerrarPuerto has been skipped.
            Throw ex

        End Try
    End Function

    ''' <summary>
    ''' Reprints only when AbrirPuerto returns 1, and the reprint's own return code is ignored.
    ''' </summary>
    Public Function ReimprimirFactura(ByVal _numero As Integer) As Boolean
        Try


            If (_accesoimpresora.AbrirPuerto() = 1) Then

                _accesoimpresora.ReImprimirFactura(_numero)

                _accesoimpresora.CerrarPuerto()

                Return True

            End If

            Return False

        Catch ex As Exception

            Return False

        End Try
    End Function

    ''' <summary>
    ''' Uses the same guard and error handling as the numeric overload but hands the whole
    ''' FacturaCab to the implementation.
    ''' </summary>
    Public Function ReimprimirFactura(ByVal _facturacab As FacturaCab) As Boolean
        Try

            If (_accesoimpresora.AbrirPuerto() = 1) Then
                _accesoimpresora.ReImprimirFactura(_facturacab)

                _accesoimpresora.CerrarPuerto()

                Return True

            End If

            Return False

        Catch ex As Exception

            Return False

        End Try
    End Function

    ''' <summary>
    ''' Opens the port, queries, closes and returns the result, without checking the open result.
    ''' Any exception skips CerrarPuerto and is rethrown. The query methods below through
    ''' ObtenerFlag follow the same pattern.
    ''' </summary>
    Public Function ObtenerUltimaFactura() As Integer
        Try
            Dim _resultado As Integer
            _accesoimpresora.AbrirPuerto()

            _resultado = _accesoimpresora.UltimaFactura()

            _accesoimpresora.CerrarPuerto()

            Return _resultado

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function ObtenerUltimaNotaCredito() As Integer
        Try
            Dim _resultado As Integer
            _accesoimpresora.AbrirPuerto()

            _resultado = _accesoimpresora.UltimaNotaCredito()

            _accesoimpresora.CerrarPuerto()

            Return _resultado
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function ObtenerUltimaDevolucion() As Integer
        Try
            Dim _resultado As Integer
            _accesoimpresora.AbrirPuerto()

            ' Calls UltimaNotaCredito, so it returns the same number as ObtenerUltimaNotaCredito.
            _resultado = _accesoimpresora.UltimaNotaCredito()

            _accesoimpresora.CerrarPuerto()

            Return _resultado
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Sub ImprimirX_Archivo()
        Try
            _accesoimpresora.AbrirPuerto()

            _accesoimpresora.ImprimirX_Archivo()

            _accesoimpresora.CerrarPuerto()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Public Function ImprimirDocumentoNoFiscal() As Boolean
        Try
            ' Returns True without contacting the printer, so the Catch never runs.
            Return True
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function ImpresoraEstaprendida() As Boolean
        Try
            Dim _resultado As Boolean
            _accesoimpresora.AbrirPuerto()

            ' Any positive code counts as powered on, while 0 and negative codes count as off.
            If _accesoimpresora.VerificaImpesoraPrendida() > 0 Then
                _resultado = True
            Else
                _resultado = False
            End If

            _accesoimpresora.CerrarPuerto()

            Return _resultado

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function ObtenerSerialImpresora() As String
        Try
            Dim _resultado As String
            _accesoimpresora.AbrirPuerto()

            _resultado = _accesoimpresora.NumeroSerie()

            _accesoimpresora.CerrarPuerto()

            Return _resultado

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function ObtenerFlag() As String
        Try
            Dim _resultado As String
            _accesoimpresora.AbrirPuerto()

            _resultado = _accesoimpresora.ObtenerFlag()

            _accesoimpresora.CerrarPuerto()

            Return _resultado

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function ImpresoraEnLinea() As Boolean
        Try
            Dim _resultado As Boolean
            _accesoimpresora.AbrirPuerto()

            ' Codes below 2, including 0 and negatives, count as online, and 2 or more count as
            ' offline.
            If (_accesoimpresora.VerificaImpesoraEnLinea() < 2) Then
                _resultado = True
            Else
                _resultado = False
            End If

            _accesoimpresora.CerrarPuerto()

            Return _resultado

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function ImprimirX() As Boolean
        Try

            Dim Resultado As Boolean = False

            _accesoimpresora.AbrirPuerto()

            ' Only code 1 counts as success. Any other code and any exception both give False.
            If _accesoimpresora.ImprimirX = 1 Then
                Resultado = True
            End If

            _accesoimpresora.CerrarPuerto()

            Return Resultado

        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Function ImprimirZ() As Boolean
        Try
            Dim Resultado As Boolean = False
            _accesoimpresora.AbrirPuerto()

            ' Passes empty date and time strings to the implementation.
            If _accesoimpresora.ImprimirZ("", "") = 1 Then
                Resultado = True
            End If

            _accesoimpresora.CerrarPuerto()

            Return Resultado
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Function ReImprimirZ(ByVal _nroCierreZ As Integer) As Boolean
        Try
            Dim Resultado As Boolean = False
            _accesoimpresora.AbrirPuerto()

            If _accesoimpresora.ReImprimirZ(_nroCierreZ) = 1 Then
                Resultado = True
            End If

            _accesoimpresora.CerrarPuerto()

            Return Resultado
        Catch ex As Exception
            Return False
        End Try

    End Function

    Public Function ObtenerUltimoZ(ByVal _fecha As String) As Integer
        Try
            Dim _resultado As Integer

            _accesoimpresora.AbrirPuerto()

            _resultado = _accesoimpresora.ObtenerUltimoZ(_fecha)

            _accesoimpresora.CerrarPuerto()

            Return _resultado

        Catch ex As Exception
            ' Returns 0 on an exception, which a caller cannot tell apart from a real 0 reported
            ' by the printer.
            Return 0
        End Try
    End Function

    Public Sub ImprimirPases(ByVal Monto As String)
        Try

            _accesoimpresora.AbrirPuerto()
            ' Forwards the amount to Sangria; any return code is ignored.
            _accesoimpresora.Sangria(Monto)
            _accesoimpresora.CerrarPuerto()

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Public Sub ImprimirFondoDeCaja(ByVal Monto As String, ByVal TipoPago As String)
        Try
            _accesoimpresora.AbrirPuerto()
            ' Forwards the amount and payment type to Provision.
            _accesoimpresora.Provision(Monto, TipoPago)
            _accesoimpresora.CerrarPuerto()

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Public Sub ActivarDesactivarZAutomatico(ByVal ActivarDesactivar As Integer)
        Try
            _accesoimpresora.AbrirPuerto()
            ' This and the next two wrappers use the same open, call, close pattern, with return
            ' codes ignored and exceptions rethrown.
            _accesoimpresora.ActivarDesactivarZAutomatico(ActivarDesactivar)
            _accesoimpresora.CerrarPuerto()

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Public Sub AnularComprobateFiscal()
        Try
            _accesoimpresora.AbrirPuerto()
            _accesoimpresora.AnularComprobanteFiscal()
            _accesoimpresora.CerrarPuerto()

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Public Sub AbrirGavetaDinero()
        Try
            _accesoimpresora.AbrirPuerto()
            _accesoimpresora.AbrirGaveta()
            _accesoimpresora.CerrarPuerto()

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Public Function DefinirFormasPago() As Boolean
        Try

            Dim Resultado As Boolean = False

            _accesoimpresora.AbrirPuerto()

            ' Only code 1 counts as success, and an exception gives False.
            If _accesoimpresora.DefinirFormasPago() = 1 Then
                Resultado = True
            End If

            _accesoimpresora.CerrarPuerto()

            Return Resultado

        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Sub AbrirPuertoSerial(ByVal PuertoDisplay As String)
        Try

            ' From here the serial and display wrappers call the implementation directly.
            ' AbrirPuertoSerial uses its own port name rather than the one set in the constructor.
            _accesoimpresora.AbrirPuertoSerial(PuertoDisplay)

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Public Sub LimpiarDisplay()
        Try
            _accesoimpresora.LimpiarDisplay()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Public Sub PasarTextoDisplay(ByVal Texto As String, ByVal Velocidad As Integer, ByVal NumeroVeces As Integer)
        Try
            _accesoimpresora.Pasartexto(Texto, Velocidad, NumeroVeces)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Public Sub EnviarTextoDisplay(ByVal Texto As String, ByVal Linea As Integer, ByVal Columna As Integer)
        Try
            _accesoimpresora.EnviarTexto(Texto, Linea, Columna)

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Public Sub SumarPrecio(ByVal Producto As String, ByVal Valor As String, ByVal Finalizar As Integer, ByVal TextoFinal As String)
        Try
            _accesoimpresora.SumarPrecio(Producto, Valor, Finalizar, TextoFinal)

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Public Sub FijarPrecio()
        Try
            _accesoimpresora.FijarPrecio("Subtotal:", 2)

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Public Sub ConfigurarModelo(ByVal Modelo As Integer)
        Try
            _accesoimpresora.ConfigurarModelo(Modelo)

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Public Sub CerrarPuertoSerial()
        Try
            _accesoimpresora.CerrarPuertoSerial()

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Public Function ImprimirMediosPago() As Boolean
        Try
            _accesoimpresora.AbrirPuerto()
            ' The return code is ignored, so True only means that no exception occurred.
            _accesoimpresora.ImprimirMediosPago()
            _accesoimpresora.CerrarPuerto()

            Return True

        Catch ex As Exception
            Return False
        End Try
    End Function

End Class
