' Wraps one ImpresoraFiscal object, built for the printer model and port given to the constructor,
' and exposes its fiscal operations: invoices, credit notes, reprints, X and Z reports, cash
' drawer, status queries and payment method setup. Each public method first calls
' VerificarInstanciaImpresora inside its Try, then delegates to the wrapped object. Exceptions are
' never rethrown. Most methods turn them into a fallback return value (False, 0, -1 or the text
' "False"), while the Sub methods and ObtenerUltimaDevolucion report them through the
' ErrorImpresora event.
Imports Utilidad.ImpresoraFiscal

Public Class CtrlImpresoraFiscal
    Public Event ComenzandoOperacion(ByVal Titulo As String, ByVal Mensaje As String)
    Public Event FinOperacion()
    ''' <summary>
    ''' Raised with the exception message by AbrirGavetaDinero, ImprimirPases, ImprimirFondoCaja,
    ''' ActivarDesactivarZAutomatico and ObtenerUltimaDevolucion, which report failure this way
    ''' instead of through a return value.
    ''' </summary>
    Public Event ErrorImpresora(ByVal Mensaje As Object)
    
    Private _impresorafiscal As ImpresoraFiscal
    ''' <summary>
    ''' Saved together with the port so VerificarInstanciaImpresora can rebuild the wrapped object
    ''' with the same arguments the constructor received.
    ''' </summary>
    Private _impresoraParametro As EntidadNegocio.General.EnumImpresoras.Impresoras
    Private _puertoParametro As String

    Public Sub New(ByVal _impresora As EntidadNegocio.General.EnumImpresoras.Impresoras, _puerto As String)
        _impresoraParametro = _impresora : _puertoParametro = _puerto
        ' Created eagerly and outside any Try, so an exception from the ImpresoraFiscal
        ' constructor propagates out of New to the caller.
        _impresorafiscal = New ImpresoraFiscal(_impresora, _puerto)
    End Sub

    ''' <summary>
    ''' Recreates the wrapped object only when the field is Nothing. Because every caller invokes
    ''' this inside its own Try, a failure while creating it becomes that caller's fallback result.
    ''' </summary>
    Private Sub VerificarInstanciaImpresora()
        If _impresorafiscal Is Nothing Then
            _impresorafiscal = New ImpresoraFiscal(_impresoraParametro, _puertoParametro)
        End If
    End Sub


#Region "Métodos de Acceso de Componente"

    ''' <summary>
    ''' Returns the result of ImprimirFactura. Any exception, whether from creating the printer
    ''' object or from printing, yields False, which looks the same to callers as a print that
    ''' reported failure.
    ''' </summary>
    Public Function ImprimirFacturaFiscal(ByVal _impresora As EntidadNegocio.General.EnumImpresoras.Impresoras,
                                          ByVal _facturacab As EntidadNegocio.SDS.FacturaCab,
                                          ByVal _listpagos As List(Of EntidadNegocio.SDS.FacturaPago),
                                          ByVal _pagoDiscriminado As Integer,
                                          ByVal _aplicaIGTV As Boolean) As Boolean
        Try
            VerificarInstanciaImpresora()
            Return _impresorafiscal.ImprimirFactura(_facturacab, _listpagos, _pagoDiscriminado, _aplicaIGTV)
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Function ImprimirNotaCreditoFiscal(ByVal _impresora As EntidadNegocio.General.EnumImpresoras.Impresoras,
                                          ByVal _facturacab As EntidadNegocio.SDS.FacturaCab,
                                          ByVal _listpagos As List(Of EntidadNegocio.SDS.FacturaPago),
                                          ByVal _aplicaIGTV As Boolean) As Boolean
        Try
            VerificarInstanciaImpresora()
            Return _impresorafiscal.ImprimirNotaCredito(_facturacab, _listpagos, _aplicaIGTV)
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Reprints by document number; the overload below reprints from an invoice header instead.
    ''' </summary>
    Public Function ReimprimirFactura(ByVal _impresora As EntidadNegocio.General.EnumImpresoras.Impresoras, ByVal _numero As Integer) As Boolean
        Try
            VerificarInstanciaImpresora()
            Return _impresorafiscal.ReimprimirFactura(_numero)
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Function ReimprimirFactura(ByVal _impresora As EntidadNegocio.General.EnumImpresoras.Impresoras,
                                      ByVal _facturacab As EntidadNegocio.SDS.FacturaCab) As Boolean
        Try
            VerificarInstanciaImpresora()
            Return _impresorafiscal.ReimprimirFactura(_facturacab)
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' False covers both a printer reported as off and a status query that threw.
    ''' </summary>
    Public Function ImpresoraEstaPrendida(ByVal _impresora As EntidadNegocio.General.EnumImpresoras.Impresoras) As Boolean
        Try
            VerificarInstanciaImpresora()
            Return _impresorafiscal.ImpresoraEstaprendida
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Function ImpresoraEnLinea(ByVal _impresora As EntidadNegocio.General.EnumImpresoras.Impresoras) As Boolean
        Try
            VerificarInstanciaImpresora()
            Return _impresorafiscal.ImpresoraEnLinea
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Sub AbrirGavetaDinero(ByVal _impresora As EntidadNegocio.General.EnumImpresoras.Impresoras)
        Try
            VerificarInstanciaImpresora()
            _impresorafiscal.AbrirGavetaDinero()
        Catch ex As Exception
            RaiseEvent ErrorImpresora(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' On failure returns CStr(False), which is the text "False", so callers detect errors by
    ''' comparing with that text.
    ''' </summary>
    Public Function ObtenerSerial(ByVal _impresora As EntidadNegocio.General.EnumImpresoras.Impresoras) As String
        Try
            VerificarInstanciaImpresora()
            Return _impresorafiscal.ObtenerSerialImpresora
        Catch ex As Exception
            Return CStr(False)
        End Try
    End Function

    ''' <summary>
    ''' Same fallback as ObtenerSerial: the text "False" when the call throws.
    ''' </summary>
    Public Function ObtenerFlag() As String
        Try
            VerificarInstanciaImpresora()
            Return _impresorafiscal.ObtenerFlag
        Catch ex As Exception
            Return CStr(False)
        End Try
    End Function

    ''' <summary>
    ''' True only means the close call completed without throwing.
    ''' </summary>
    Public Function CerrarPuertoSerial() As Boolean
        Try
            VerificarInstanciaImpresora()
            _impresorafiscal.CerrarPuertoSerial()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' True only means the call completed without throwing; the wrapped method returns nothing
    ''' here.
    ''' </summary>
    Public Function ImprimirMediosPago() As Boolean
        Try
            VerificarInstanciaImpresora()
            _impresorafiscal.ImprimirMediosPago()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Function ImprimirX(ByVal _impresora As EntidadNegocio.General.EnumImpresoras.Impresoras) As Boolean
        Try
            VerificarInstanciaImpresora()
            Return _impresorafiscal.ImprimirX()
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Function ImprimirZ(ByVal _impresora As EntidadNegocio.General.EnumImpresoras.Impresoras) As Boolean
        Try
            VerificarInstanciaImpresora()
            Return _impresorafiscal.ImprimirZ()
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Reprints the Z closure with the given number; False if the call throws.
    ''' </summary>
    Public Function ReImprimirZ(ByVal _nroCierreZ As Integer) As Boolean
        Try
            VerificarInstanciaImpresora()
            Return _impresorafiscal.ReImprimirZ(_nroCierreZ)
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' The date is forwarded as text unchanged; 0 is returned when the lookup throws.
    ''' </summary>
    Public Function ObtenerUltimoZ(ByVal _impresora As EntidadNegocio.General.EnumImpresoras.Impresoras, ByVal _fecha As String) As Integer
        Try
            VerificarInstanciaImpresora()
            Return _impresorafiscal.ObtenerUltimoZ(_fecha)
        Catch ex As Exception
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' When the first reading is zero or negative, polls again up to six times, 500 ms apart. This
    ''' waits at most about three seconds for the printer to report a positive invoice number.
    ''' </summary>
    Public Function ObtenerUltimaFactura(ByVal _impresora As EntidadNegocio.General.EnumImpresoras.Impresoras) As Integer
        Try
            VerificarInstanciaImpresora()
            Dim ultima As Integer = 0
            ultima = _impresorafiscal.ObtenerUltimaFactura
            If ultima <= 0 Then
                For I = 0 To 5
                    System.Threading.Thread.Sleep(500)
                    ' Reset before each attempt so a retry that throws leaves -1 rather than the
                    ' previous reading.
                    ultima = -1
                    Try
                        ultima = _impresorafiscal.ObtenerUltimaFactura
                    Catch ex As Exception
                    End Try
                    If ultima <= 0 Then
                    Else
                        ' Setting the counter to 6 makes the loop's increment pass the upper bound
                        ' 5, which stops the retries. For example, a positive value at I = 1 sets
                        ' I = 6, Next raises it to 7, and the loop exits.
                        I = 6
                    End If
                Next
            End If
            ' If the first read gives 0 and every retry throws, the result is -1. If the last
            ' retry returns 0, the result is 0.
            Return ultima
        Catch ex As Exception
            ' Reached only when creating the object or the first read throws; exceptions inside
            ' the retries are swallowed individually.
            Return -1
        End Try
    End Function

    ''' <summary>
    ''' Uses the same retry scheme as ObtenerUltimaFactura, but a failure before the loop returns 0
    ''' instead of -1. A retry that throws still leaves -1.
    ''' </summary>
    Public Function ObtenerUltimaNotaCredito(ByVal _impresora As EntidadNegocio.General.EnumImpresoras.Impresoras) As Integer
        Try
            VerificarInstanciaImpresora()
            Dim ultima As Integer = 0
            ultima = _impresorafiscal.ObtenerUltimaNotaCredito()
            If ultima <= 0 Then
                For I = 0 To 5
                    System.Threading.Thread.Sleep(500)
                    'VERIFICAR NUEVAMENTE
                    ultima = -1 : Try : ultima = _impresorafiscal.ObtenerUltimaNotaCredito() : Catch ex As Exception : End Try
                    If ultima <= 0 Then
                    Else
                        I = 6
                    End If
                Next
            End If
            Return ultima
        Catch ex As Exception
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Reads once with no retries. On failure it raises ErrorImpresora and then returns 0.
    ''' </summary>
    Public Function ObtenerUltimaDevolucion(ByVal _impresora As EntidadNegocio.General.EnumImpresoras.Impresoras) As Integer
        Try
            VerificarInstanciaImpresora()
            Return _impresorafiscal.ObtenerUltimaDevolucion()
        Catch ex As Exception
            RaiseEvent ErrorImpresora(ex.Message) : Return 0
        End Try
    End Function

    ''' <summary>
    ''' The amount is passed as text, unchanged, to the printer object.
    ''' </summary>
    Public Sub ImprimirPases(ByVal _impresora As EntidadNegocio.General.EnumImpresoras.Impresoras, ByVal _monto As String)
        Try
            VerificarInstanciaImpresora()
            _impresorafiscal.ImprimirPases(_monto)
        Catch ex As Exception
            RaiseEvent ErrorImpresora(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Amount and payment type are forwarded as text; errors surface only through ErrorImpresora.
    ''' </summary>
    Public Sub ImprimirFondoCaja(ByVal _impresora As EntidadNegocio.General.EnumImpresoras.Impresoras, ByVal _monto As String, ByVal _tipopago As String)
        Try
            VerificarInstanciaImpresora()
            _impresorafiscal.ImprimirFondoDeCaja(_monto, _tipopago)
        Catch ex As Exception
            RaiseEvent ErrorImpresora(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The integer is forwarded as is; this method does not check its value.
    ''' </summary>
    Public Sub ActivarDesactivarZAutomatico(ByVal _impresora As EntidadNegocio.General.EnumImpresoras.Impresoras, ByVal ActivarDesactivar As Integer)
        Try
            VerificarInstanciaImpresora()
            _impresorafiscal.ActivarDesactivarZAutomatico(ActivarDesactivar)
        Catch ex As Exception
            RaiseEvent ErrorImpresora(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the wrapped result, or False if setting up payment methods throws.
    ''' </summary>
    Public Function DefinirFormasPago() As Boolean
        Try
            VerificarInstanciaImpresora()
            Return _impresorafiscal.DefinirFormasPago()
        Catch ex As Exception
            Return False
        End Try
    End Function


#End Region

End Class
