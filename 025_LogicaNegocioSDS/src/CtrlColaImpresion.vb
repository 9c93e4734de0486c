' Runs a background print queue for the cash register bound to this computer: it finds the
' register by machine name, then starts up to two polling threads, one for a fiscal printer and
' one for a ticket printer. Each thread fills its own list from the database when the list is
' empty and otherwise hands the head entry to ProcesarCola, which prints invoices, credit notes, X
' and Z closings or reprints on the fiscal device, or delivery notes through a Crystal Reports
' file on the ticket printer. Shared busy and finished flags for each printer tell ProcesarCola
' which branch to run. After a print, the number read back from the device, or the queue entry
' itself, is stored in the database. Iniciar must run first because it loads the register, printer
' record and parameters the threads read; FinalizarHiloCola clears the thread flags so both loops
' end.
Imports EntidadNegocio.RALBETO
Imports EntidadNegocio.SDS
Imports EntidadNegocio.FMS
Imports EntidadNegocio.MMS
Imports Dato.General
Imports EntidadNegocio.General
Imports LogicaNegocio.RALBETO
Imports Utilidad

Public Class CtrlColaImpresion
    Event Cerrar()
    Delegate Sub AgregarListaCola(_listaPendientes As List(Of ColaImpresion), _tipo As EnumTipos.EnumTipoColaImpresion)
    Delegate Sub imprimirFacturaEnCola(_factura As FacturaCab, _documento As ColaImpresion)
    Delegate Sub imprimirCierresEnCola(_documento As ColaImpresion)
    Private _contador As Integer = 0
    ''' <summary>
    ''' Pending fiscal entries. AgregarListaColaImpresion replaces the whole list on each load, and
    ''' refrescarlistafiscal consumes it from index 0.
    ''' </summary>
    Private _listaColaImpresionFiscal As New List(Of EntidadNegocio.SDS.ColaImpresion)
    ''' <summary>
    ''' Pending ticket entries. They are loaded the same way and consumed from index 0 by the
    ''' two-phase ticket handler.
    ''' </summary>
    Private _listaColaImpresionTicket As New List(Of EntidadNegocio.SDS.ColaImpresion)

    ''' <summary>
    ''' Register for this machine, reloaded by Iniciar. Its printer type, port, serial, number and
    ''' ticket printer name feed every print and query call.
    ''' </summary>
    Private _cajaimp As Caja
    Private _ctrlCaja As New CtrlCaja
    ''' <summary>
    ''' Created lazily by verificarimpresora. It is set to Nothing after any failed check or print,
    ''' so the next verification reopens the serial port.
    ''' </summary>
    Private _ctrlimpresorafiscal As CtrlImpresoraFiscal

    Private _listfacturapago As List(Of EntidadNegocio.SDS.FacturaPago)
    Private _aperturacaja As AperturaCaja
    Private _ctrlaperturacaja As CtrlAperturaCaja
    Private _FacturaCab As FacturaCab
    Private _listcatalogoproductos As List(Of EntidadNegocio.MMS.ProductoDet)

    Dim strUltimoProducto As String = ""
    Private cellTextBox As System.Windows.Forms.DataGridViewTextBoxEditingControl
    Private _supago As Double
    Private _sucambio As Double
    Private bolBuscar As Boolean
    Private _listaproducto As New List(Of Producto)
    Private _clientefac As Cliente
    Private _listclientesBusqueda As New List(Of Cliente)
    Private _ctrlParametro As New ctrlParametro
    ''' <summary>
    ''' Filled in Iniciar before the ticket settings are read from it.
    ''' VerificarParametroRutaNotaEntrega and VerificarParametroNombreReporte fail if it is still
    ''' empty.
    ''' </summary>
    Dim _listParametro As New List(Of EntidadNegocio.RALBETO.Parametro)
    Dim _tasaCambioDolar As Decimal


    Dim _ctrlImpresora As New CtrlImpresora
    ''' <summary>
    ''' Fiscal printer record for the register. Estatus gates verification and printing, and a Marca
    ''' of "NO DEFINIDO" keeps the fiscal thread from starting.
    ''' </summary>
    Private _impresoraCaja As New Impresora
    Private _procesarcola As Integer = 0
    ''' <summary>
    ''' Each printer has two flags: the "imprimiendo" flag marks an entry in progress, and the
    ''' "finImpresion" flag marks it done. ProcesarCola picks its branch from these pairs, so a
    ''' handler sets its pair before calling it.
    ''' </summary>
    Private _imprimiendoticket As Boolean = False
    Private _finImpresionticket As Boolean = False
    Private _imprimiendofiscal As Boolean = False
    Private _finImpresionfiscal As Boolean = False
    ''' <summary>
    ''' Combined with the register's AplicaIGTV flag and passed to fiscal invoice and credit-note
    ''' printing.
    ''' </summary>
    Private _farmaciaUsaIGTF As Boolean = False
    Private _ctrlcierrediario As CtrlCierreDiario
    Private _tareaTicket As Task
    Private _tareaFiscal As Task


    ''' <summary>
    ''' Built here so Iniciar can read ThreadState. Iniciar replaces the instance with a new thread
    ''' before each start.
    ''' </summary>
    Private thRefrescarColaFiscal As New System.Threading.Thread(AddressOf refrescarcolafiscal)
    Private thRefrescarColaTicket As New System.Threading.Thread(AddressOf refrescarcolaticket)
    Private salirrefrescarEstadoImpresora As Boolean = False
    ''' <summary>
    ''' When True, both list handlers leave their queues untouched on every pass.
    ''' </summary>
    Private _pausarImpresion As Boolean = False
    Private _colaIniciada As Boolean = False
    Public Property ColaIniciada As Boolean
        Get
            Return _colaIniciada
        End Get
        Set(value As Boolean)
            _colaIniciada = value
        End Set
    End Property
    Private _parametroMostrarMensajeConsola As Boolean = True
    Dim _cont As Integer = 0
    Private _rutaNotaEntrega As String
    Private _ImpresoraFactura As String
    Private _nombreArchivo As String

    ''' <summary>
    ''' Loop guards for the polling threads. Iniciar sets them when it starts a thread and
    ''' FinalizarHiloCola clears them. verificarimpresora also stops retrying once the fiscal flag
    ''' is False.
    ''' </summary>
    Private _hiloFiscalActivo As Boolean = False
    Private _hiloTickeraActivo As Boolean = False
    ''' <summary>
    ''' Delays in milliseconds: 1000 between polls and printer retries, and 2000 at start-up and
    ''' after an exception in a loop.
    ''' </summary>
    Private _tiempodeEspera As Integer = 1000
    Private _tiempodeRecuperacion As Integer = 2000

    ''' <summary>
    ''' Prepares empty entities and controllers only. The register, printer and parameters stay
    ''' unloaded until Iniciar runs.
    ''' </summary>
    Public Sub New()
        _FacturaCab = New FacturaCab
        _FacturaCab.FacturaDet = New List(Of EntidadNegocio.SDS.FacturaDet)
        _FacturaCab.Cliente = New Cliente
        _listcatalogoproductos = New List(Of EntidadNegocio.MMS.ProductoDet)
        _cajaimp = New Caja
        _ctrlaperturacaja = New CtrlAperturaCaja
        _ctrlCaja = New CtrlCaja
        _ctrlcierrediario = New CtrlCierreDiario
    End Sub

    ''' <summary>
    ''' Reads PUNTOVENTA/MEDIOPAGO_UNICO_FACTURA fresh from the database on every call and converts
    ''' its value implicitly to Integer. If the parameter is absent, Find returns Nothing and
    ''' reading Valor throws.
    ''' </summary>
    Private Function VerificarPagoDiscriminado() As Integer
        Dim _ctrlParametro As New ctrlParametro
        Dim _listaParametros As New List(Of Parametro)
        _listaParametros = _ctrlParametro.ObtenerParametros("")
        Return _listaParametros.Find(Function(x) x.Modulo = "PUNTOVENTA" And x.Codigo = "MEDIOPAGO_UNICO_FACTURA").Valor
    End Function

    ''' <summary>
    ''' Sets the folder of the delivery-note reports. ImprimirNotaEntrega joins it to _nombreArchivo
    ''' with a backslash.
    ''' </summary>
    Private Sub VerificarParametroRutaNotaEntrega()
        _rutaNotaEntrega = _listParametro.Find(Function(x) x.Modulo = "COLAIMPRESION" And x.Codigo = "RUTA_REPORTES_COLA_IMPRESION").Valor.ToString()
    End Sub

    ''' <summary>
    ''' Loads its own local parameter list rather than the _listParametro field. It runs once before
    ''' the start-up loop in Iniciar.
    ''' </summary>
    Private Sub VerificarParametroIGTF()
        Dim _ctrlParametro As New ctrlParametro
        Dim _listParametro As New List(Of EntidadNegocio.RALBETO.Parametro)
        _listParametro = _ctrlParametro.ObtenerParametros("")
        _farmaciaUsaIGTF = _listParametro.Find(Function(x) x.Modulo = "PUNTOVENTA" And x.Codigo = "IMPUESTO_IGTF").Valor
    End Sub

    ''' <summary>
    ''' Picks the report file by paper width: 80 and 58 each have a parameter. Any other width
    ''' leaves the name empty, so the report path becomes the folder followed by a bare backslash.
    ''' It also records the ticket printer name from DescripcionTik.
    ''' </summary>
    Private Sub VerificarParametroNombreReporte(_caja As Caja)
        If _caja.Ancho = 80 Then
            _nombreArchivo = _listParametro.Find(Function(x) x.Modulo = "PUNTOVENTA" And x.Codigo = "FORMATO_NOTAENTREGA_80").Valor.ToString()
        ElseIf _caja.Ancho = 58 Then
            _nombreArchivo = _listParametro.Find(Function(x) x.Modulo = "PUNTOVENTA" And x.Codigo = "FORMATO_NOTAENTREGA_58").Valor.ToString()
        Else
            _nombreArchivo = String.Empty
        End If
        _ImpresoraFactura = _caja.DescripcionTik
    End Sub

    ''' <summary>
    ''' Waits 2000 ms, then loops until at least one polling thread is running. An exception, or a
    ''' register with no usable printer, retries after 2000 ms and reloads everything. A machine
    ''' with no register leaves the loop at once without starting a thread.
    ''' </summary>
    Public Sub Iniciar()

        Threading.Thread.Sleep(_tiempodeRecuperacion)
        VerificarParametroIGTF()
        While True
            Try
                ' The register is looked up by this computer's name, so each machine polls the
                ' queue of its own register.
                _cajaimp = _ctrlCaja.ObtenerCajaPorEstacion(My.Computer.Name)
                If Not _cajaimp Is Nothing Then
                    ' Loaded before the ticket branch, which reads the report route and file name
                    ' from this list.
                    _listParametro = _ctrlParametro.ObtenerParametros("")
                    If _cajaimp.EsPullFiscal Then
                        _impresoraCaja = _ctrlImpresora.ObtenerImpresoraCaja(_cajaimp)
                        ' Evaluates left to right as (Marca = "NO DEFINIDO") = False, so any brand
                        ' other than that placeholder lets the fiscal thread start.
                        If Not _impresoraCaja Is Nothing AndAlso _impresoraCaja.Marca = "NO DEFINIDO" = False Then
                            ' A Thread object cannot be started twice, so a new one is created
                            ' when the old one is unstarted or aborted. A running or finished
                            ' thread is left as it is.
                            If (thRefrescarColaFiscal.ThreadState = System.Threading.ThreadState.Unstarted) Or (thRefrescarColaFiscal.ThreadState = System.Threading.ThreadState.Aborted) Then
                                thRefrescarColaFiscal = New System.Threading.Thread(AddressOf refrescarcolafiscal)
                                _hiloFiscalActivo = True
                                thRefrescarColaFiscal.Start()

                            End If
                        End If
                    End If

                    ' Ticket printing needs a printer name, so an empty DescripcionTik skips the
                    ' ticket thread.
                    If _cajaimp.EsPullTicket AndAlso _cajaimp.DescripcionTik <> "" Then

                        ' Both settings must be in place before the ticket thread starts, because
                        ' ImprimirNotaEntrega reads them.
                        VerificarParametroRutaNotaEntrega()
                        VerificarParametroNombreReporte(_cajaimp)
                        If (thRefrescarColaTicket.ThreadState = System.Threading.ThreadState.Unstarted) Or (thRefrescarColaTicket.ThreadState = System.Threading.ThreadState.Aborted) Then
                            thRefrescarColaTicket = New System.Threading.Thread(AddressOf refrescarcolaticket)
                            _hiloTickeraActivo = True
                            thRefrescarColaTicket.Start()
                        End If
                    End If
                    ' Neither thread is running, so the loop waits and reloads the register,
                    ' printer and parameters before trying again.
                    If _hiloFiscalActivo = False And _hiloTickeraActivo = False Then
                        MostrarMensajeConsola("NO hay hilos activos")
                        Threading.Thread.Sleep(_tiempodeRecuperacion)
                        Continue While
                    End If
                End If
            Catch ex As Exception
                Threading.Thread.Sleep(_tiempodeRecuperacion)
                Dim _excepcion As New Utilidad.Excepcion.Excepcion(Me.ToString & ".Iniciar cola impresion")
                _excepcion.RegistrarExcepcion(ex)
                Continue While
            End Try
            ' Reached after the threads were started, or when no register exists. The threads keep
            ' running after Iniciar returns.
            Exit While
        End While
    End Sub
    ''' <summary>
    ''' Only clears the flags. Each polling loop sees this on its next pass, logs "Hilo Detenido"
    ''' and ends, and a pending verificarimpresora loop stops retrying.
    ''' </summary>
    Public Sub FinalizarHiloCola()
        _hiloFiscalActivo = False
        _hiloTickeraActivo = False
    End Sub


    Public Sub MostrarMensajeConsola(_mensaje As String)
        If _parametroMostrarMensajeConsola = True Then 'mostrar los mensaje en la consola
            Console.WriteLine(_mensaje)
        End If

    End Sub

    ''' <summary>
    ''' Runs three checks in order, retrying every 1000 ms until all pass or the fiscal flag is
    ''' cleared: printer powered on, serial equal to the register's Serie, printer online. It runs
    ''' on the fiscal thread, so queue processing waits here while the device does not answer. It
    ''' returns False at once when Estatus is False.
    ''' </summary>
    Public Function verificarimpresora() As Boolean
        Dim _resultado As Boolean = False
        Try
            Dim _resultadoImp As Boolean = False
            Dim _resultadoSer As Boolean = False
            Dim _resultadoLine As Boolean = False

            If _impresoraCaja.Estatus Then

                While Not _resultado And _hiloFiscalActivo

                    ' Recreated from the register's printer type and port after an earlier failure
                    ' set it to Nothing.
                    If _ctrlimpresorafiscal Is Nothing Then
                        _ctrlimpresorafiscal = New CtrlImpresoraFiscal(_cajaimp.TipoImpresoraFiscal, _impresoraCaja.Puerto)
                    End If
                    Try
                        If _ctrlimpresorafiscal.ImpresoraEstaPrendida(_cajaimp.TipoImpresoraFiscal) = False Then 'verifica si esta prendida
                            _resultadoImp = False
                            If Not _ctrlimpresorafiscal Is Nothing Then
                                _ctrlimpresorafiscal.CerrarPuertoSerial()
                                _ctrlimpresorafiscal = Nothing
                            End If
                            MostrarMensajeConsola("Verificando impresora encendida")
                            Throw New Exception("VerificarImpresora 1 de 3: No hay comunicacion con la impresora - Verificando impresora encendida")
                        End If
                        _resultadoImp = True
                    Catch ex As Exception
                        Dim _exc As New Utilidad.Excepcion.Excepcion(ex.Message)
                        _exc.RegistrarExcepcion(ex)
                        ' Skips the remaining checks for this pass. The label below then decides
                        ' between success and a sleep before the next retry.
                        GoTo VerificarResultado

                    End Try

                    Try
                        If _ctrlimpresorafiscal.ObtenerSerial(_cajaimp.TipoImpresoraFiscal) <> _cajaimp.Serie Then 'obtener serial
                            _resultadoSer = False
                            If Not _ctrlimpresorafiscal Is Nothing Then
                                _ctrlimpresorafiscal.CerrarPuertoSerial()
                                _ctrlimpresorafiscal = Nothing
                            End If
                            MostrarMensajeConsola("Verificando serial de impresora ")
                            Throw New Exception("VerificarImpresora 2 de 3: No se obtuvo serial de la impresora - Verificando serial de impresora ")
                        End If
                        _resultadoSer = True

                    Catch ex As Exception
                        Dim _exc As New Utilidad.Excepcion.Excepcion(ex.Message)
                        _exc.RegistrarExcepcion(ex)
                        GoTo VerificarResultado
                    End Try

                    Try
                        If _ctrlimpresorafiscal.ImpresoraEnLinea(_cajaimp.TipoImpresoraFiscal) = False Then
                            _resultadoLine = False
                            If Not _ctrlimpresorafiscal Is Nothing Then
                                _ctrlimpresorafiscal.CerrarPuertoSerial()
                                _ctrlimpresorafiscal = Nothing
                            End If
                            MostrarMensajeConsola("Verificando impresora en linea")
                            Throw New Exception("VerificarImpresora 3 de 3: impresora no esta en linea - Verificando impresora en linea")
                        End If
                        _resultadoLine = True

                    Catch ex As Exception
                        Dim _exc As New Utilidad.Excepcion.Excepcion(ex.Message)
                        _exc.RegistrarExcepcion(ex)
                        Exit Try
                    End Try

VerificarResultado:
                    ' All three flags must be True from this pass. A failure at any step sets that
                    ' step's flag to False, so stale True values from earlier passes cannot
                    ' complete the set.
                    If _resultadoImp And _resultadoSer And _resultadoLine Then
                        _resultado = True
                    Else
                        Threading.Thread.Sleep(_tiempodeEspera)
                    End If
                End While
            End If
        Catch ex As Exception
            ' An exception outside the per-check handlers reports the printer as unavailable.
            Return False
        End Try
        Return _resultado
    End Function

    ''' <summary>
    ''' Handles at most one entry per call. It sets the fiscal pair so ProcesarCola takes its fiscal
    ''' branch, then dequeues the head once ProcesarCola returns or throws.
    ''' </summary>
    Private Sub refrescarlistafiscal(ByRef _listaColaImpresion As List(Of ColaImpresion))
        Try

            If Not _pausarImpresion Then
                If Not _imprimiendofiscal Then
                    ' The first item of the list is processed. The Finally removes it whether
                    ' or not printing threw. A document not marked as processed in the database is
                    ' fetched again on the next poll.
                    If _listaColaImpresionFiscal.Count > 0 Then
                        salirrefrescarEstadoImpresora = True
                        ' With _finImpresionfiscal False, the fiscal branch in ProcesarCola runs.
                        ' ProcesarCola sets the flag to True at its end.
                        _imprimiendofiscal = True
                        _finImpresionfiscal = False
                        Try
                            ProcesarCola(_listaColaImpresionFiscal.ElementAt(0))
                        Catch ex As Exception
                        Finally
                            _listaColaImpresionFiscal.RemoveAt(0)
                            ' Clearing the busy flag lets the next poll take the following entry,
                            ' because print errors are swallowed above.
                            _imprimiendofiscal = False
                        End Try
                    End If
                End If
            End If
        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    ''' <summary>
    ''' Two-phase, unlike the fiscal handler: one call starts the head entry, and a later call
    ''' removes it once _finImpresionticket is True. Each ticket therefore takes at least two passes
    ''' about 1000 ms apart. A note print that returns False still counts as finished and is
    ''' removed.
    ''' </summary>
    Private Sub refrescarlistaticket(ByRef _listaColaImpresion As List(Of ColaImpresion))
        Try
            If _pausarImpresion = False Then
                If _imprimiendoticket = False Then
                    If _listaColaImpresionTicket.Count > 0 Then
                        salirrefrescarEstadoImpresora = True
                        _imprimiendoticket = True
                        _finImpresionticket = False
                        ' If this throws, the entry stays at the head. The thread's catch clears
                        ' _imprimiendoticket, so the next pass starts the same entry again.
                        ProcesarCola(_listaColaImpresionTicket.ElementAt(0))
                    End If
                Else
                    ' While the finished flag is False, the head stays in place and no other
                    ' ticket is started.
                    If _listaColaImpresionTicket.Count > 0 And _finImpresionticket = True Then
                        _listaColaImpresionTicket.RemoveAt(0)
                        _imprimiendoticket = False
                    End If
                End If
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Dispatches one entry by the busy pair that is set. The fiscal branch handles invoices,
    ''' credit notes, X and Z closings and invoice reprints; the ticket branch handles delivery
    ''' notes and their reprints. Both threads call this method, and the branch comes from the
    ''' shared flags rather than from the entry type. An entry whose type matches no case in the
    ''' running branch is still marked finished.
    ''' </summary>
    Private Sub ProcesarCola(_documentoImprimir As ColaImpresion)

        Dim _ctrlFactura As New CtrlFactura

        Try
            If _imprimiendofiscal = True And _finImpresionfiscal = False Then
                _imprimiendofiscal = True
                If _documentoImprimir.Tipo = EnumTipos.EnumTipoColaImpresion.Factura Then
                    Dim _factura As New FacturaCab
                    _factura = CargarDatosDesdeFactura(_documentoImprimir.Numero)
                    If Not _factura Is Nothing Then
                        ' Prints only an invoice with no fiscal number yet (NumeroFactura 0), a
                        ' positive id, and at least one detail line and one payment line. Any
                        ' other invoice is skipped, and since nothing is saved, a later poll
                        ' fetches and skips it again.
                        If _factura.NumeroFactura = 0 And _factura.IdFactura > 0 And _factura.FacturaDet.Count > 0 And _factura.Facturapago.Count > 0 Then

                            ImprimirDocumento(_factura, _documentoImprimir)
                            MostrarMensajeConsola("impresion factura " & _documentoImprimir.Numero.ToString)

                            _factura = Nothing
                        End If
                    End If
                ElseIf _documentoImprimir.Tipo = EnumTipos.EnumTipoColaImpresion.NotaCreditoPostFacturacion Then
                    Dim _notacredito As New FacturaCab
                    _notacredito = CargarDatosDesdeNotaCredito(_documentoImprimir.Numero)
                    If Not _notacredito Is Nothing Then
                        ' The same gate for credit notes: IdDevolucioncli still 0, a positive
                        ' IdDevolucion, and at least one detail line and one payment line.
                        If _notacredito.IdDevolucioncli = 0 And _notacredito.IdDevolucion > 0 And _notacredito.FacturaDet.Count > 0 And _notacredito.Facturapago.Count > 0 Then

                            ImprimirDocumento(_notacredito, _documentoImprimir)
                            MostrarMensajeConsola("impresion nota de credito " & _documentoImprimir.Numero.ToString)
                            _notacredito = Nothing
                        End If
                    End If
                ElseIf _documentoImprimir.Tipo = EnumTipos.EnumTipoColaImpresion.CierreX Then
                    ImprimirCierre(_documentoImprimir)
                    MostrarMensajeConsola("impresion cierre X " & _documentoImprimir.Id.ToString)
                ElseIf _documentoImprimir.Tipo = EnumTipos.EnumTipoColaImpresion.CierreZPostCajaAbierta Then
                    ImprimirCierre(_documentoImprimir)
                    MostrarMensajeConsola("impresion cierre Z " & _documentoImprimir.Id.ToString)
                ElseIf _documentoImprimir.Tipo = EnumTipos.EnumTipoColaImpresion.CierreZPostCorte Then
                    ImprimirCierre(_documentoImprimir)
                    MostrarMensajeConsola("impresion cierre Z " & _documentoImprimir.Id.ToString)
                ElseIf _documentoImprimir.Tipo = EnumTipos.EnumTipoColaImpresion.ReimpresionFactura Then
                    Dim _factura As New FacturaCab
                    ' The loader depends on the printer type. Any other printer type leaves the
                    ' empty FacturaCab created above, and ImprimirDocumento receives that object.
                    Select Case _cajaimp.TipoImpresoraFiscal
                        Case EnumImpresoras.Impresoras.FICHERO_FISCAL_TFHKA
                            _factura = CargarDatosDesdeFactura(_documentoImprimir.Numero)
                            Exit Select
                        Case EnumImpresoras.Impresoras.FICHERO_FISCAL_EPSON
                            _factura = CargarDatosDesdeFacturaEP(_documentoImprimir.Numero)
                            Exit Select
                    End Select

                    ImprimirDocumento(_factura, _documentoImprimir)
                    MostrarMensajeConsola("Reimpresion factura " & _documentoImprimir.Numero.ToString)
                    _factura = Nothing
                End If

                ' Set even when the entry was skipped or the printer did not answer. Success shows
                ' only in the database writes made by the print methods.
                _finImpresionfiscal = True

            End If
            If _imprimiendoticket = True And _finImpresionticket = False Then
                _imprimiendoticket = True
                If _documentoImprimir.Tipo = EnumTipos.EnumTipoColaImpresion.TicketNotaEntrega Then
                    ImprimirNotaEntrega(_documentoImprimir)
                    MostrarMensajeConsola("impresion nota entrega  " & _documentoImprimir.Id.ToString)
                ElseIf _documentoImprimir.Tipo = EnumTipos.EnumTipoColaImpresion.ReimpresionNotaEntrega Then
                    ImprimirNotaEntrega(_documentoImprimir)
                    MostrarMensajeConsola("Reimpresion nota entrega  " & _documentoImprimir.Id.ToString)
                End If

                ' As with the fiscal flag, this ends the ticket entry whether or not the report
                ' printed.
                _finImpresionticket = True

            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Polling loop of the fiscal thread. An empty list is refilled from the database, a non-empty
    ''' list advances by one entry, and the thread then sleeps 1000 ms. A load and a print never
    ''' happen in the same pass, so a newly loaded entry prints on the next pass.
    ''' </summary>
    Private Sub refrescarcolafiscal()
        _imprimiendofiscal = False
        While True
            Try
                If _hiloFiscalActivo Then
                    If _listaColaImpresionFiscal.Count = 0 Then
                        ObtenerDocumentosPendientesFiscal(EnumTipos.TipoImpresora.Fiscal, _listaColaImpresionFiscal)
                    ElseIf _listaColaImpresionFiscal.Count > 0 Then
                        refrescarlistafiscal(Nothing)
                    End If
                    System.Threading.Thread.Sleep(_tiempodeEspera)
                    Continue While
                Else
                    Try
                        MostrarMensajeConsola("Hilo Detenido")
                        ' The stop is thrown and caught here so it is written through the same
                        ' exception logger.
                        Throw New Exception("Hilo Detenido")
                    Catch ex As Exception
                        Dim _exc As New Utilidad.Excepcion.Excepcion(ex.Message)
                        _exc.RegistrarExcepcion(ex)
                    End Try
                End If
            Catch ex As Exception
                Threading.Thread.Sleep(_tiempodeRecuperacion)
                Dim _excepcion As New Utilidad.Excepcion.Excepcion(Me.ToString & ".refrescarcolafiscal")
                _excepcion.RegistrarExcepcion(ex)
                ' Resetting the busy flag after an error lets the loop go on with the list after
                ' 2000 ms.
                _imprimiendofiscal = False
                Continue While
            End Try
            Exit While
        End While
    End Sub

    ''' <summary>
    ''' Same loop for the ticket thread, driving the two-phase ticket handler.
    ''' </summary>
    Private Sub refrescarcolaticket()
        _imprimiendoticket = False
        While True
            Try
                If _hiloTickeraActivo Then
                    If _listaColaImpresionTicket.Count = 0 Then
                        ObtenerDocumentosPendientesTicket(EnumTipos.TipoImpresora.Ticket, _listaColaImpresionTicket)
                    ElseIf _listaColaImpresionTicket.Count > 0 Then
                        refrescarlistaticket(Nothing)
                    End If
                    System.Threading.Thread.Sleep(_tiempodeEspera)
                    Continue While
                Else
                    Try
                        MostrarMensajeConsola("Hilo Detenido")
                        Throw New Exception("Hilo Detenido")
                    Catch ex As Exception
                        Dim _exc As New Utilidad.Excepcion.Excepcion(ex.Message)
                        _exc.RegistrarExcepcion(ex)
                    End Try
                End If
            Catch ex As Exception
                Threading.Thread.Sleep(_tiempodeRecuperacion)
                Dim _excepcion As New Utilidad.Excepcion.Excepcion(Me.ToString & ".refrescarcolaticket")
                _excepcion.RegistrarExcepcion(ex)
                ' Needed for the retry: without it, refrescarlistaticket would keep waiting for a
                ' finished flag that never gets set.
                _imprimiendoticket = False
                Continue While
            End Try
            Exit While
        End While

    End Sub


    ''' <summary>
    ''' Any load error is swallowed, and the empty FacturaCab created here is returned instead.
    ''' Otherwise the controller's result is returned as it is.
    ''' </summary>
    Public Function CargarDatosDesdeFactura(_idfactura As Integer) As FacturaCab
        Dim _ctrlFactura As New CtrlFactura
        Dim _factura As New FacturaCab
        Try
            _factura = _ctrlFactura.ObtenerItem(_idfactura)
            _ctrlFactura = Nothing
        Catch ex As Exception

        End Try
        Return _factura
    End Function
    ''' <summary>
    ''' Loader used for reprints on the second fiscal printer type. Errors are handled as in
    ''' CargarDatosDesdeFactura.
    ''' </summary>
    Public Function CargarDatosDesdeFacturaEP(_idfactura As Integer) As FacturaCab
        Dim _ctrlFactura As New CtrlFactura
        Dim _factura As New FacturaCab
        Try
            _factura = _ctrlFactura.ObtenerItemEP(_idfactura)
            _ctrlFactura = Nothing
        Catch ex As Exception

        End Try
        Return _factura
    End Function

    ''' <summary>
    ''' Reads credit notes as FacturaCab objects through the sales-return controller and swallows
    ''' errors like the invoice loaders.
    ''' </summary>
    Private Function CargarDatosDesdeNotaCredito(_idNotaCredito As Integer) As FacturaCab
        Dim _ctrlDevolucionVenta As New CtrlDevolucionVenta
        Dim _factura As New FacturaCab
        Try
            _factura = _ctrlDevolucionVenta.ObtenerItem(_idNotaCredito)
            _ctrlDevolucionVenta = Nothing
        Catch ex As Exception

        End Try
        Return _factura
    End Function

    ''' <summary>
    ''' Guards fiscal numbering. It reads the printer's last invoice or credit-note number, has the
    ''' database validate it against the entry, and expects the new document to get that number plus
    ''' one. After printing, it reads the number again and stores it only if it matches. Example:
    ''' the printer reports 120 and validation passes; after printing it reports 121, so 121 is
    ''' saved. If it still reports 120, nothing is saved and the entry returns on a later poll.
    ''' </summary>
    Private Sub ImprimirDocumento(_factura As FacturaCab, _documentoImprimir As ColaImpresion)
        Try
            ' Blocks until the printer passes all checks or the fiscal thread is stopped.
            ' Everything below is skipped when this returns False.
            Dim _impresoraConectada As Boolean = verificarimpresora()
            Dim _ctrlFactura As New CtrlFactura
            Dim _ctrlDevolucionVenta As New CtrlDevolucionVenta
            Dim _numerodocumento As Integer = 0 'nota credito factura
            Dim _nrodocifiscal As Integer = 0 ' ultima nota credito factura en impresora
            Dim _seguir As Boolean = False
            If _impresoraConectada Then
                Dim _error As Boolean = False
                If _impresoraCaja.Estatus Then
                    _nrodocifiscal = -1
                    If _documentoImprimir.Tipo = EnumTipos.EnumTipoColaImpresion.Factura Then
                        _nrodocifiscal = _ctrlimpresorafiscal.ObtenerUltimaFactura(_cajaimp.TipoImpresoraFiscal)
                        ' A last number of 0 or less leaves _seguir False, so nothing prints for
                        ' that entry.
                        If _nrodocifiscal > 0 Then _seguir = _ctrlImpresora.ValidarUltimoDocumentoEnBD(_documentoImprimir.Id, _nrodocifiscal)
                        _numerodocumento = _nrodocifiscal + 1
                    ElseIf _documentoImprimir.Tipo = EnumTipos.EnumTipoColaImpresion.NotaCreditoPostFacturacion Then
                        _nrodocifiscal = _ctrlimpresorafiscal.ObtenerUltimaNotaCredito(_cajaimp.TipoImpresoraFiscal)
                        If _nrodocifiscal > 0 Then _seguir = _ctrlImpresora.ValidarUltimoDocumentoEnBD(_documentoImprimir.Id, _nrodocifiscal)
                        _numerodocumento = _nrodocifiscal + 1
                    ElseIf _documentoImprimir.Tipo = EnumTipos.EnumTipoColaImpresion.ReimpresionFactura Then
                        ' Reprints skip the numbering check: the value 1 only lets them pass the
                        ' gate below.
                        _numerodocumento = 1
                        _seguir = True
                    End If
                    If _numerodocumento > 0 And _seguir = True Then

                        If _documentoImprimir.Tipo = EnumTipos.EnumTipoColaImpresion.Factura Then
                            ' Passes the payment lines and the single-payment parameter, which is
                            ' read fresh on every call. The IGTF switch is on only when both the
                            ' register and the parameter enable it.
                            _error = _ctrlimpresorafiscal.ImprimirFacturaFiscal(_cajaimp.TipoImpresoraFiscal, _factura, _factura.Facturapago, VerificarPagoDiscriminado(), _cajaimp.AplicaIGTV And _farmaciaUsaIGTF)

                        ElseIf _documentoImprimir.Tipo = EnumTipos.EnumTipoColaImpresion.NotaCreditoPostFacturacion Then
                            _error = _ctrlimpresorafiscal.ImprimirNotaCreditoFiscal(_cajaimp.TipoImpresoraFiscal, _factura, _factura.Facturapago, _cajaimp.AplicaIGTV And _farmaciaUsaIGTF)

                        ElseIf _documentoImprimir.Tipo = EnumTipos.EnumTipoColaImpresion.ReimpresionFactura Then

                            ' The first printer type reprints by the stored number; the second
                            ' reprints from the loaded invoice data.
                            Select Case _cajaimp.TipoImpresoraFiscal
                                Case EnumImpresoras.Impresoras.FICHERO_FISCAL_TFHKA
                                    _error = _ctrlimpresorafiscal.ReimprimirFactura(_cajaimp.TipoImpresoraFiscal, _documentoImprimir.Numero)
                                    Exit Select
                                Case EnumImpresoras.Impresoras.FICHERO_FISCAL_EPSON
                                    _error = _ctrlimpresorafiscal.ReimprimirFactura(_cajaimp.TipoImpresoraFiscal, _factura)
                                    Exit Select
                            End Select

                        End If

                        ' A True result from the print call is treated as success. Any other
                        ' result skips every database update.
                        If _error = True Then
                            _nrodocifiscal = -1
                            If _documentoImprimir.Tipo = EnumTipos.EnumTipoColaImpresion.Factura Then
                                _nrodocifiscal = _ctrlimpresorafiscal.ObtenerUltimaFactura(_cajaimp.TipoImpresoraFiscal)
                                If _nrodocifiscal = _numerodocumento Then
                                    _ctrlFactura.GuardarNumeroFactura(_documentoImprimir.Id, _factura.IdFactura, _numerodocumento, _cajaimp.Serie)
                                End If
                            ElseIf _documentoImprimir.Tipo = EnumTipos.EnumTipoColaImpresion.NotaCreditoPostFacturacion Then
                                _nrodocifiscal = _ctrlimpresorafiscal.ObtenerUltimaNotaCredito(_cajaimp.TipoImpresoraFiscal)
                                If _nrodocifiscal = _numerodocumento Then
                                    ' For credit notes, the entry's Numero is passed as the
                                    ' document identifier.
                                    _ctrlDevolucionVenta.GuardarNumeroNotaCredito(_documentoImprimir.Id, _documentoImprimir.Numero, _numerodocumento, _cajaimp.Serie)
                                End If
                            ElseIf _documentoImprimir.Tipo = EnumTipos.EnumTipoColaImpresion.ReimpresionFactura Then
                                _ctrlImpresora.GuardarDocumentoProcesadoColaImpresion(_documentoImprimir)
                            End If

                            ' The new number is copied back into the in-memory entry only when it
                            ' has a PuntoConectado value.
                            If Not _documentoImprimir.PuntoConectado Is Nothing Then
                                _documentoImprimir.Numero = _numerodocumento
                            End If
                        End If
                    End If

                End If
            End If
            _ctrlFactura = Nothing
        Catch ex As Exception
            ' Closes the port and drops the controller before rethrowing, so the next verification
            ' reopens the connection.
            If Not _ctrlimpresorafiscal Is Nothing Then
                _ctrlimpresorafiscal.CerrarPuertoSerial()
                _ctrlimpresorafiscal = Nothing
            End If
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Prints closings only on a verified printer and marks the entry processed on success. When a
    ''' Z closing for an open register fails, it runs one more verification and leaves the entry
    ''' unmarked. Every exception is swallowed, so an unprinted closing is fetched again on a later
    ''' poll.
    ''' </summary>
    Private Sub ImprimirCierre(_documentoImprimir As EntidadNegocio.SDS.ColaImpresion)
        Try
            If _impresoraCaja.Estatus Then
                If verificarimpresora() Then
                    If _documentoImprimir.Tipo = EnumTipos.EnumTipoColaImpresion.CierreZPostCajaAbierta Then
                        If ImprimirCierreZ(_documentoImprimir) Then
                            _ctrlImpresora.GuardarDocumentoProcesadoColaImpresion(_documentoImprimir)
                        Else
                            verificarimpresora()
                        End If
                    ElseIf _documentoImprimir.Tipo = EnumTipos.EnumTipoColaImpresion.CierreX Then
                        If _ctrlimpresorafiscal.ImprimirX(_cajaimp.TipoImpresoraFiscal) Then
                            _ctrlImpresora.GuardarDocumentoProcesadoColaImpresion(_documentoImprimir)
                        End If
                    ElseIf _documentoImprimir.Tipo = EnumTipos.EnumTipoColaImpresion.CierreZPostCorte Then
                        ' Reprints the Z report whose number is stored in the entry.
                        If _ctrlimpresorafiscal.ReImprimirZ(_documentoImprimir.Numero) Then
                            _ctrlImpresora.GuardarDocumentoProcesadoColaImpresion(_documentoImprimir)
                        End If
                    End If

                End If
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Matches a Z report against the saved daily closings. If the printer's Z for today is already
    ''' ahead of a nonzero stored number, the pending Z is saved without printing. Otherwise it
    ''' prints and saves only if the number then passes the stored one. Example: stored 40 and
    ''' printer 41 saves 41 without printing; stored 41 and printer 41 prints, the count becomes 42,
    ''' and 42 is saved.
    ''' </summary>
    Private Function ImprimirCierreZ(ByRef _documentoImprimir As ColaImpresion) As Boolean
        Dim _resultado As Boolean = True
        Try
            Dim _ultimoZguardado As Integer = 0
            Dim _ultimoZimpreso As Integer = 0
            Dim _cierrediario As New CierreDiario
            _cierrediario = GuardarCierreDiario()
            _documentoImprimir.Numero = 0
            ' Fails when the printer reports no Z for today even after retries, which leaves
            ' Numero at 0.
            If ObtenerNumerosCierreZ(_ultimoZguardado, _ultimoZimpreso, _cierrediario) = False Then
                Return False
            End If
            ' Numero keeps the number read before printing; the increment below does not update
            ' the entry.
            _documentoImprimir.Numero = _ultimoZimpreso
            ' A stored value of 0 never takes this shortcut, so a register with no saved Z always
            ' prints one first.
            If _ultimoZimpreso > _ultimoZguardado And _ultimoZguardado > 0 Then
                _cierrediario.NumeroReporteZ = _ultimoZimpreso
                Return GuardarCierreZPendiente(_cierrediario, _documentoImprimir.Id)
            End If

            ' Calls the Integer overload, which updates _ultimoZimpreso in place.
            If ImprimirCierreZ(_ultimoZimpreso) = False Then
                Try
                    Throw New Exception("error en ImprimirCierreZ retorna false")
                Catch ex As Exception
                    Dim _exc As New Utilidad.Excepcion.Excepcion("error en ImprimirCierreZ retorna false")
                    _exc.RegistrarExcepcion(ex)
                End Try
                Return False
            End If

            If _ultimoZimpreso > _ultimoZguardado Then
                _cierrediario.NumeroReporteZ = _ultimoZimpreso

                Return GuardarCierreZPendiente(_cierrediario, _documentoImprimir.Id)

            Else
                ' The printer's number did not pass the stored one, so nothing is saved and the
                ' closing counts as failed.
                _resultado = False
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Builds the closing record in memory only: the register number, Serie, the current time and a
    ''' blank user. GuardarCierreZPendiente does the saving.
    ''' </summary>
    Private Function GuardarCierreDiario() As CierreDiario
        Dim _cierrediario As New CierreDiario
        _cierrediario.Caja = New Caja
        _cierrediario.Caja.NumeroCaja = _cajaimp.NumeroCaja
        _cierrediario.Usuario = New EntidadNegocio.RALBETO.Usuario
        _cierrediario.FechaCierre = DateTime.Now
        _cierrediario.Serie = _cajaimp.Serie
        Return _cierrediario
    End Function
    ''' <summary>
    ''' If ImprimirZ returns True, the number advances by one; if it returns False, the number is
    ''' read again from the printer. Only an exception makes this method return False.
    ''' </summary>
    Private Function ImprimirCierreZ(ByRef _ultimoZImpreso As Integer) As Boolean

        Try

            If _ctrlimpresorafiscal.ImprimirZ(_cajaimp.TipoImpresoraFiscal) = False Then
                _ultimoZImpreso = ObtenerUltimoZimpreso()
            Else
                _ultimoZImpreso = _ultimoZImpreso + 1
            End If

            Return True
        Catch ex As Exception
            Dim _exc As New Utilidad.Excepcion.Excepcion("error en ImprimirCierreZ")
            _exc.RegistrarExcepcion(ex)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Passes the queue entry id together with the closing to the daily-closing controller.
    ''' </summary>
    Private Function GuardarCierreZPendiente(_cierrediario As CierreDiario, _icola As Integer) As Boolean
        If _ctrlcierrediario.Guardar(_cierrediario, _icola) Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Returns both numbers through ByRef arguments. A printer value of 0 or less, or any
    ''' exception, makes it return False.
    ''' </summary>
    Private Function ObtenerNumerosCierreZ(ByRef _ultimoZGuardado As Integer, ByRef _ultimoZImpreso As Integer, _cierrediario As CierreDiario) As Boolean
        Try
            _ultimoZGuardado = _ctrlcierrediario.ObtenerUltimoZ(_cierrediario.Caja.NumeroCaja)
            _ultimoZImpreso = 0
            _ultimoZImpreso = ObtenerUltimoZimpreso()
            If _ultimoZImpreso <= 0 Then
                Return False
            End If
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function


    ''' <summary>
    ''' Runs the first two checks of verificarimpresora once, with no retries and without closing
    ''' the port.
    ''' </summary>
    Private Function VerificarEstadoImpresora() As Boolean
        If Not _ctrlimpresorafiscal.ImpresoraEstaPrendida(_cajaimp.TipoImpresoraFiscal) Then
            Return False
        End If

        If _ctrlimpresorafiscal.ObtenerSerial(_cajaimp.TipoImpresoraFiscal) <> _cajaimp.Serie Then
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Asks the printer for today's last Z, passing the date in the system short-date format. While
    ''' the answer is 0 or less, it retries up to 11 times, 1000 ms apart. It stops early by pushing
    ''' the loop variable past its bound, so the worst case takes about 11 seconds.
    ''' </summary>
    Private Function ObtenerUltimoZimpreso() As Integer
        Try
            Dim _ultimoZImpreso As Integer = 0
            _ultimoZImpreso = _ctrlimpresorafiscal.ObtenerUltimoZ(_cajaimp.TipoImpresoraFiscal, FormatDateTime(DateTime.Now, DateFormat.ShortDate))
            If _ultimoZImpreso <= 0 Then
                For i As Integer = 0 To 10
                    System.Threading.Thread.Sleep(_tiempodeEspera)
                    _ultimoZImpreso = 0
                    _ultimoZImpreso = _ctrlimpresorafiscal.ObtenerUltimoZ(_cajaimp.TipoImpresoraFiscal, FormatDateTime(DateTime.Now, DateFormat.ShortDate))
                    If _ultimoZImpreso <= 0 Then
                    Else
                        i = 11
                    End If
                Next
            End If
            Return _ultimoZImpreso
        Catch ex As Exception
            Dim _exc As New Utilidad.Excepcion.Excepcion("error en ObtenerUltimoZimpreso")
            _exc.RegistrarExcepcion(ex)
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Searches for pending fiscal entries with Caja set to 0, this register's number as
    ''' NroCajaImpresora, and the printer type. Errors are swallowed, and an empty result leaves the
    ''' list as it was, so the next pass queries again.
    ''' </summary>
    Private Sub ObtenerDocumentosPendientesFiscal(_tipoImpresora As EnumTipos.TipoImpresora, ByRef _listaColaImpresionParm As List(Of ColaImpresion))
        Try
            Dim _listaPendientes As New List(Of ColaImpresion)
            Dim _ctrlImpresora As New CtrlImpresora
            Dim _colaimpresionSearch As New ColaImpresion
            _colaimpresionSearch.Caja = 0
            _colaimpresionSearch.NroCajaImpresora = _cajaimp.NumeroCaja
            _colaimpresionSearch.TipoImpresora = _tipoImpresora

            _listaPendientes = _ctrlImpresora.ObtenerItemsFiscal(_colaimpresionSearch)

            If _listaPendientes.Count > 0 Then
                AgregarListaColaImpresion(_listaPendientes, _listaColaImpresionParm)
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Same search as the fiscal one, but through the ticket lookup.
    ''' </summary>
    Private Sub ObtenerDocumentosPendientesTicket(_tipoImpresora As EnumTipos.TipoImpresora, ByRef _listaColaImpresionParm As List(Of ColaImpresion))
        Try
            Dim _listaPendientes As New List(Of ColaImpresion)
            Dim _ctrlImpresora As New CtrlImpresora
            Dim _colaimpresionSearch As New ColaImpresion
            _colaimpresionSearch.Caja = 0
            _colaimpresionSearch.NroCajaImpresora = _cajaimp.NumeroCaja
            _colaimpresionSearch.TipoImpresora = _tipoImpresora
            _listaPendientes = _ctrlImpresora.ObtenerItemsTicket(_colaimpresionSearch)

            If _listaPendientes.Count > 0 Then
                AgregarListaColaImpresion(_listaPendientes, _listaColaImpresionParm)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Replaces the caller's list with a new one and keeps the first of any entries that share both
    ''' Numero and Tipo. The field is passed ByRef through both levels, so the thread's field ends
    ''' up pointing at the new list. Example: two rows with Numero 15 and Tipo Factura become one
    ''' entry.
    ''' </summary>
    Private Sub AgregarListaColaImpresion(_listaPendientes As List(Of ColaImpresion), ByRef _listaColaImpresionParm As List(Of ColaImpresion))
        _listaColaImpresionParm = New List(Of ColaImpresion)
        For Each _item As ColaImpresion In _listaPendientes
            If _listaColaImpresionParm.Exists(Function(x) x.Numero = _item.Numero And x.Tipo = _item.Tipo) = False Then
                _listaColaImpresionParm.Add(_item)
            End If
        Next
    End Sub
    ''' <summary>
    ''' Prints the delivery-note report for the order in Numero on the register's ticket printer.
    ''' The entry is marked processed only when printing returns True. An exception returns False,
    ''' and the ticket handler still treats the entry as finished.
    ''' </summary>
    Public Function ImprimirNotaEntrega(_documentoImprimir As ColaImpresion) As Boolean
        Try
            Dim _Parameters As Dictionary(Of String, Object) = New Dictionary(Of String, Object)()
            _Parameters.Add("IORDENDESPACHO", _documentoImprimir.Numero)
            If ImprimirCrystalReport(_rutaNotaEntrega & "\" & _nombreArchivo, _ImpresoraFactura, EntidadNegocio.CMS.Configuracion.NombreServidor, EntidadNegocio.CMS.Configuracion.NombreBaseDato, _Parameters, True, False) Then
                _ctrlImpresora.GuardarDocumentoProcesadoColaImpresion(_documentoImprimir)
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Loads the report file and sets each parameter under its key with "@" in front. Every table
    ''' is pointed at the configured server and database, using stored SQL credentials or integrated
    ''' security as configured. The report is then sent to the named printer, and any failure
    ''' returns False.
    ''' </summary>
    Shared Function ImprimirCrystalReport(_ReportSource As String, _PrinterName As String, _ServerName As String, _DbName As String, Optional _Parametros As Dictionary(Of String, Object) = Nothing, Optional _TamañoLegal As Boolean = False, Optional _OrientacionHorizontal As Boolean = False) As Boolean
        Try
            Dim _reportdocument As New CrystalDecisions.CrystalReports.Engine.ReportDocument

            _reportdocument.Load(_ReportSource)

            If Not _Parametros Is Nothing Then
                For Each _parametro In _Parametros
                    ' A key such as IORDENDESPACHO sets the report parameter @IORDENDESPACHO.
                    _reportdocument.SetParameterValue("@" & _parametro.Key, _parametro.Value)
                Next
            End If

            Dim crConnectionInfo As New CrystalDecisions.Shared.ConnectionInfo
            crConnectionInfo.ServerName = EntidadNegocio.CMS.Configuracion.NombreServidor
            crConnectionInfo.DatabaseName = EntidadNegocio.CMS.Configuracion.NombreBaseDato
            If EntidadNegocio.CMS.Configuracion.Autenticacion = EntidadNegocio.CMS.Configuracion.TipoAutenticacion.SqlServer Then
                crConnectionInfo.IntegratedSecurity = False
                crConnectionInfo.UserID = EntidadNegocio.CMS.Configuracion.UsuarioBD
                crConnectionInfo.Password = EntidadNegocio.CMS.Configuracion.ClaveUsuarioBD
            Else
                crConnectionInfo.IntegratedSecurity = True
            End If

            ' Each table holds its own logon info, so the connection is applied table by table
            ' before printing.
            Dim crTables As CrystalDecisions.CrystalReports.Engine.Tables = _reportdocument.Database.Tables
            For Each CrTable As CrystalDecisions.CrystalReports.Engine.Table In crTables
                Dim crTableLogoninfo As CrystalDecisions.Shared.TableLogOnInfo = CrTable.LogOnInfo
                crTableLogoninfo.ConnectionInfo = crConnectionInfo
                CrTable.ApplyLogOnInfo(crTableLogoninfo)
            Next

            _reportdocument.PrintOptions.PrinterName = _PrinterName
            ' Prints one uncollated copy; page bounds 0 and 0 tell Crystal Reports to print every
            ' page.
            _reportdocument.PrintToPrinter(1, False, 0, 0)

            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

End Class
