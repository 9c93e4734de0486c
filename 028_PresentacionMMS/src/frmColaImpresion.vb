' Runs a print queue for a cash register's fiscal printer, fed by point-of-sale terminals over TCP
' and by pending documents loaded from the database. A listener on port 4305 accepts terminals;
' each line a terminal sends is parsed as a JSON ColaImpresion and appended to
' _listaColaImpresion. A background thread polls every 200 ms and hands the head entry to a
' thread-pool worker, which loads the invoice or credit note, or runs an X or Z closure, on the UI
' thread through Invoke. Clients, the queue and the handshake flags _imprimiendo and _finImpresion
' are shared across threads, with _bloqueoListas guarding both lists. Status changes go back to
' terminals as JSON lines, either to the originating socket or to every client.
Imports Utilidad.JSON
Imports Presentacion.Plantilla
Imports Utilidad
Imports System.Threading
Imports EntidadNegocio.SDS
Imports EntidadNegocio.SDS.Reserva
Imports EntidadNegocio.SDS.Documento
Imports LogicaNegocio.SDS
Imports LogicaNegocio.General
Imports LogicaNegocio.RALBETO
Imports EntidadNegocio.RALBETO
Imports EntidadNegocio.CMS
Imports EntidadNegocio.General
Imports LogicaNegocio.MMS
Imports EntidadNegocio.MMS
Imports LogicaNegocio.FMS
Imports EntidadNegocio.FMS
Imports CrystalDecisions.CrystalReports.Engine
Imports EntidadNegocio

Public Class frmColaImpresion

    ''' <summary>
    ''' Pairs a number string with the terminal socket it should be written to; SendToClient takes
    ''' this as its work-item state.
    ''' </summary>
    Public Class NumeroFacturaPunto
        Public Property Numero As String
        Public Property PuntoVenta As System.Net.Sockets.TcpClient
    End Class

    ''' <summary>
    ''' The delegates below let a method called from a worker thread re-invoke itself on the UI
    ''' thread through Me.Invoke; each signature matches the method that uses it.
    ''' </summary>
    Public Delegate Sub AgregarListaCola(_listaPendientes As List(Of ColaImpresion), _tipo As EnumTipos.EnumTipoColaImpresion)
    Public Delegate Sub imprimirCierresEnCola(_documento As ColaImpresion)
    Public Delegate Sub imprimirFacturaEnCola(_factura As FacturaCab, _documento As ColaImpresion)
    Public Delegate Sub refrescarlistadg(_listaColaImpresion As List(Of ColaImpresion))

    ''' <summary>
    ''' True only between a successful Server.Start and Server.Stop; the send and broadcast methods
    ''' do nothing while it is False.
    ''' </summary>
    Private ServerStatus As Boolean = False
    ''' <summary>
    ''' True while the listener is being started or stopped; Handler_Client queues the next accept
    ''' only when this is False.
    ''' </summary>
    Private ServerTrying As Boolean = False

    Private Server As System.Net.Sockets.TcpListener
    ''' <summary>
    ''' Sockets of connected terminals, added by Handler_Client and read or changed under
    ''' _bloqueoListas.
    ''' </summary>
    Private Clients As New List(Of System.Net.Sockets.TcpClient)
    ''' <summary>
    ''' One lock for both Clients and _listaColaImpresion, so appending an entry, removing the head
    ''' and rebinding the grid cannot interleave.
    ''' </summary>
    Private _bloqueoListas As New Object

    Public Event Cerrar()

    Private _status As StatusStrip
    Private _label As ToolStripLabel

    ''' <summary>
    ''' Source of queue entry Ids; network arrivals and database loads both increment it.
    ''' </summary>
    Dim _contador As Integer = 0
    ''' <summary>
    ''' FIFO of documents; index 0 is the entry being printed or the next one to start, and entries
    ''' are only ever appended.
    ''' </summary>
    Private _listaColaImpresion As New List(Of ColaImpresion)
    Private _listaCajas As New List(Of Caja)

    Private clase As New Utilidad.JSON.JSON
    Private _cajasconectadas As Integer = 0
    Private _cajaimp As Caja
    Private _ctrlCaja As New CtrlCaja
    Private _ctrlimpresorafiscal As CtrlImpresoraFiscal
    Private _listfacturapago As List(Of FacturaPago)

    Private _ctrlproducto As CtrlProducto
    Private _aperturacaja As AperturaCaja
    Private _ctrlaperturacaja As CtrlAperturaCaja
    Private _FacturaCab As FacturaCab
    Private _listcatalogoproductos As List(Of ProductoDet)
    Private strUltimoProducto As String = ""
    Private cellTextBox As DataGridViewTextBoxEditingControl
    Private _supago As Double
    Private _sucambio As Double
    Private bolBuscar As Boolean
    Private WithEvents _catalago As frmCatalogo
    Private _ubicacion As Ubicacion = New Ubicacion
    Private _listaproducto As List(Of Producto) = New List(Of Producto)
    Private _ctrlcliente As CtrlCliente
    Private _clientefac As Cliente
    Private _listclientesBusqueda As List(Of Cliente) = New List(Of Cliente)
    Dim dgProductosEdit As Boolean = False
    Dim dgCatalogoEdit As Boolean = False
    Dim txtCedulaRifEdit As Boolean = False
    Dim txtBuscarEdit As Boolean = False
    Dim TSLblCodigoBuscar As Boolean = False
    Dim TSLblDescripcionBuscar As Boolean = False
    Dim TSLblPrincipioBuscar As Boolean = False
    Dim _ctrlParametro As New ctrlParametro
    Dim _listParametro As List(Of Parametro) = New List(Of Parametro)
    Dim _tasaCambioDolar As Decimal
    Dim _permitirFacturarDebajoDelCosto As Boolean
    Dim _permitirConsultarProductosEnCero As Boolean
    Dim _delivery As Boolean = False
    Dim _cantidadInicial As Integer
    Dim _eliminandoProducto As Boolean = False
    Dim _validarUsuarioPorProducto As Boolean = False
    Dim _usuarioValidado As Boolean = False
    Dim _criterioBusqueda As Integer
    Dim _ctrlImpresora As New CtrlImpresora
    Dim _impresoraCaja As New Impresora
    Dim _permitirFacturarDelivery As Boolean
    ''' <summary>
    ''' Together with _finImpresion this forms the print handshake: _imprimiendo False means idle,
    ''' True with _finImpresion False means a document is printing, and both True means it finished
    ''' and waits to be removed.
    ''' </summary>
    Dim _procesarcola As Integer = 0
    Dim _imprimiendo As Boolean = False
    Dim _finImpresion As Boolean = False
    Dim _ctrlcierrediario As New CtrlCierreDiario

    Dim th As New Thread(AddressOf ProcesarCola)
    ''' <summary>
    ''' A Thread can be started only once, so IniciarHiloCola replaces this instance with a new one
    ''' before starting it.
    ''' </summary>
    Dim thRefrescarLista As New Thread(AddressOf refrescarcola)
    ''' <summary>
    ''' Checked by refrescarcola on every pass; setting it True ends the polling loop.
    ''' </summary>
    Dim salir As Boolean = False
    Dim salirrefrescarEstadoImpresora As Boolean = False
    ''' <summary>
    ''' Holds the same object as the head of the queue, so state and number changes made while
    ''' printing also show in the grid.
    ''' </summary>
    Dim _documentoImprimir As ColaImpresion = Nothing
    ''' <summary>
    ''' While True, refrescarlista neither starts nor removes entries; it only rebinds the grid.
    ''' </summary>
    Dim _pausarImpresion As Boolean = False

    ''' <summary>
    ''' The host's status strip and label are kept for positioning this window and for showing
    ''' printer and queue status text.
    ''' </summary>
    Public Sub New(ByVal _control As StatusStrip, ByRef _contrllbl As ToolStripLabel)
        InitializeComponent()
        _status = _control
        _label = _contrllbl
        _FacturaCab = New FacturaCab
        _FacturaCab.FacturaDet = New List(Of FacturaDet)
        _FacturaCab.Cliente = New Cliente
        _listcatalogoproductos = New List(Of ProductoDet)
        _ctrlproducto = New CtrlProducto
        _cajaimp = New Caja
        _ctrlaperturacaja = New CtrlAperturaCaja
        _aperturacaja = New AperturaCaja
        _ctrlCaja = New CtrlCaja
    End Sub

#Region "Servidor"

    ''' <summary>
    ''' Order matters here: _cajaimp must be resolved first, because StartServer uses its register
    ''' number to find the listening IP and ObtenerImpresoraCaja uses it to find the printer.
    ''' </summary>
    Private Sub frmAlert_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim bounds_point As New System.Drawing.Point
        Dim point_stoolstrip As Drawing.Point = _status.PointToScreen(bounds_point)
        Dim X As Integer = CInt(point_stoolstrip.X + _label.Bounds.X - (Me.Width - _label.Width) / 2)
        Dim Y As Integer = point_stoolstrip.Y - Me.Height

        ' Turns off the framework check that raises an exception when a control is touched from a
        ' thread other than the one that created it.
        Control.CheckForIllegalCrossThreadCalls = False

        If (X < 0) Then X = 0
        ' The form is placed against the right edge of the screen's working area, with its bottom
        ' edge on the top of the status strip.
        X = My.Computer.Screen.WorkingArea.Width - Me.Width
        Dim p As New Point(X, Y)
        Me.Location = p
        Me.BringToFront()

        'Cargar las Cajas
        ObtenerCajas()
        ' The register is found by this machine's name, so each station prints only for the
        ' register configured for it.
        _cajaimp = _ctrlCaja.ObtenerCajaPorEstacion(My.Computer.Name)
        StartServer()
        Timer1.Start()
        _impresoraCaja = _ctrlImpresora.ObtenerImpresoraCaja(_cajaimp)
        ' The printer check runs before the queue thread starts, so its status text appears before
        ' the thread begins writing the queued count into the label.
        verificarimpresora()
        IniciarHiloCola()
    End Sub

    ''' <summary>
    ''' Checks the printer only when the register's printer is flagged active; otherwise the label
    ''' stays on its checking text and no controller is created.
    ''' </summary>
    Sub verificarimpresora()
        Try
            _label.BackColor = Color.Yellow
            _label.Text = " Verificando estado de la impresora"
            _status.Refresh()

            If _impresoraCaja.Estatus = True Then
                If _ctrlimpresorafiscal Is Nothing Then
                    ' The controller is created lazily and reused; every failure path below sets
                    ' it back to Nothing so the next print opens the port again.
                    _ctrlimpresorafiscal = New CtrlImpresoraFiscal(_cajaimp.TipoImpresoraFiscal, _impresoraCaja.Puerto)
                End If
                If _ctrlimpresorafiscal.ImpresoraEstaPrendida(_cajaimp.TipoImpresoraFiscal) = False Then
                    _label.BackColor = Color.LightCoral
                    _label.Text = " La impresora fiscal no esta encendida"
                    _status.Refresh()
                    ' The message box blocks the load until it is dismissed, so the server and
                    ' queue thread start only after the user acknowledges it.
                    MessageBox.Show("La impresora fiscal no esta encendida." + vbCr + "Enciendala e intente de nuevo", "Punto de Venta", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    If Not _ctrlimpresorafiscal Is Nothing Then
                        _ctrlimpresorafiscal.CerrarPuertoSerial()
                        _ctrlimpresorafiscal = Nothing
                    End If
                    Exit Sub
                Else
                    _label.BackColor = Color.LightGreen
                    _label.Text = " Impresora en linea / Facturas en cola (0)"
                    _status.Refresh()
                End If
            End If
        Catch ex As Exception
            _label.BackColor = Color.LightSteelBlue
            _label.Text = "  Cola de Impresión"
            _status.Refresh()
            ' On any exception the label goes back to its idle text and a queue-wide Error status
            ' with unknown states is broadcast to the terminals.
            EstadoImpresoraCola(EnumTipos.EnumTipoColaImpresion.Error, EntidadNegocio.General.EnumEstatus.EstadoColaImpresion.Desconocido, General.EnumEstatus.EstadoImpresora.Desconocido)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Builds a status-only entry (Numero 0, empty client, no socket) and broadcasts it to every
    ''' connected terminal on the thread pool, so callers never wait on the network.
    ''' </summary>
    Private Sub EstadoImpresoraCola(_tipo As EnumTipos.EnumTipoColaImpresion, _estadoCola As EnumEstatus.EstadoColaImpresion, _estadoImpresora As EnumEstatus.EstadoImpresora)
        Dim _C As New ColaImpresion
        _C.Tipo = _tipo
        _C.Cliente = String.Empty
        _C.Numero = 0
        _C.PuntoConectado = Nothing
        _C.EstadoColaImpresion = _estadoCola
        _C.EstadoImpresora = _estadoImpresora
        ActualizarEstados(_C)
    End Sub

    ''' <summary>
    ''' Any error is swallowed and the previous list, initially empty, is kept, which leaves the
    ''' connected-registers grid with no rows.
    ''' </summary>
    Private Sub ObtenerCajas()
        Try
            _listaCajas = _ctrlCaja.ObtenerItems
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Does nothing if already running; returns True whether or not the listener started, so
    ''' failure shows only as the message box and ServerStatus staying False.
    ''' </summary>
    Public Function StartServer()
        If ServerStatus = False Then
            ServerTrying = True
            Try
                Dim IpCola As String = Me._ctrlCaja.ObtenerIPServidorColaImpresion(_cajaimp.NumeroCaja)
                ' Binds to the address configured for this register's queue server rather than
                ' every interface, on fixed port 4305.
                Server = New System.Net.Sockets.TcpListener(System.Net.IPAddress.Parse(IpCola), 4305)
                Server.Start()
                ServerStatus = True
                ' Starts the accept chain; each Handler_Client queues the next one once it
                ' receives a connection.
                System.Threading.ThreadPool.QueueUserWorkItem(AddressOf Handler_Client)
            Catch ex As System.Exception
                ServerStatus = False
                MessageBox.Show(ex.Message, "Cola de Impresión", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
            ServerTrying = False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Each invocation serves exactly one terminal: it blocks in AcceptTcpClient, queues a fresh
    ''' Handler_Client for the next terminal, then reads newline-terminated JSON messages until the
    ''' connection ends. An accept that throws, as happens after Server.Stop, ends the chain without
    ''' queuing another handler.
    ''' </summary>
    Public Function Handler_Client(ByVal state As Object) As Object
        ' Starts with an unconnected TcpClient so the outer cleanup has a reference to check even
        ' when the accept itself throws.
        Dim client As New System.Net.Sockets.TcpClient
        Try
            Using _client As Net.Sockets.TcpClient = Server.AcceptTcpClient
                client = _client
                ' The next accept is queued before this connection is read, so other terminals can
                ' connect while this one stays open; during start or stop no new accept is queued.
                If ServerTrying = False Then System.Threading.ThreadPool.QueueUserWorkItem(AddressOf Handler_Client)
                SyncLock _bloqueoListas
                    Clients.Add(_client)
                End SyncLock

                ' The writer is not used here; replies go out through the send methods, which open
                ' their own writers on the same stream.
                Dim writer As New System.IO.StreamWriter(_client.GetStream) ' Allows to response to client
                Dim reader As New System.IO.StreamReader(_client.GetStream) ' Allows to read client data.
                Try
                    If reader.BaseStream.CanRead Then
                        While reader.BaseStream.CanRead

                            Dim _msg As String = reader.ReadLine
                            ' When the terminal closes its end the loop leaves either here or
                            ' through the exception path below, and both end with the client
                            ' removed from Clients.
                            If _client.Client.Connected = False OrElse _client.Connected = False OrElse _client.GetStream.CanRead = False Then Exit While
                            Dim _cola As ColaImpresion
                            Dim i As String = _msg.Length.ToString
                            _cola = New ColaImpresion
                            _cola = clase.JSONToEntityColaImpresion(_msg)
                            SyncLock _bloqueoListas
                                ' Duplicates are matched on Numero and Tipo together: a second
                                ' message for invoice 15 is dropped, while credit note 15 is still
                                ' queued.
                                If Not _listaColaImpresion.Exists(Function(x) x.Numero = _cola.Numero And x.Tipo = _cola.Tipo) Then
                                    _contador = _contador + 1
                                    _cola.Id = _contador
                                    _cola.HoraLlegada = Date.Now
                                    ' The socket is kept on the entry so EnviarEstado can send
                                    ' that document's result back to the terminal that sent it.
                                    _cola.PuntoConectado = _client
                                    _listaColaImpresion.Add(_cola)
                                End If
                            End SyncLock
                        End While
                    End If

                    'At this point there's no more data to read. Server can response or keep listening.
                Catch ex As Exception
                    ' A read failure removes and closes only this terminal; the others and the
                    ' queue stay as they are.
                    SyncLock _bloqueoListas
                        If Clients.Contains(_client) Then
                            Clients.Remove(_client)
                            _client.Close()
                        End If
                    End SyncLock
                End Try

            End Using
            ' After the Using block the socket is disposed; the Contains check keeps this cleanup
            ' harmless when the exception path already removed it.
            SyncLock _bloqueoListas
                If Clients.Contains(client) Then
                    Clients.Remove(client)
                    client.Close()
                End If
            End SyncLock
        Catch ex As Exception
            SyncLock _bloqueoListas
                If (Not client Is Nothing) AndAlso Clients.Contains(client) Then
                    Clients.Remove(client)
                    client.Close()
                End If
            End SyncLock
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Only hides the window; the listener, the queue thread and printing keep running.
    ''' </summary>
    Private Sub PictureBox1_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox1.Click
        Me.Visible = False
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs)
        _label.BackColor = Color.LightGreen
    End Sub

    ''' <summary>
    ''' The closing status is queued for broadcast before the client sockets and listener are shut
    ''' down and the queue thread is stopped.
    ''' </summary>
    Private Sub frmColaImpresion_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        _label.BackColor = Color.LightSteelBlue
        _label.Text = " Cola de Impresión"
        EstadoImpresoraCola(EnumTipos.EnumTipoColaImpresion.Cola, EntidadNegocio.General.EnumEstatus.EstadoColaImpresion.CerradoPorUsuario, General.EnumEstatus.EstadoImpresora.Conectada)
        StopServer()
        FinalizarHiloCola()
    End Sub

    ''' <summary>
    ''' Closes every client socket under the lock, then stops the listener, which makes the blocked
    ''' AcceptTcpClient throw and ends the accept chain; ServerTrying stays True meanwhile so no new
    ''' accept is queued.
    ''' </summary>
    Public Function StopServer()
        If ServerStatus = True Then

            ServerTrying = True
            Try
                SyncLock _bloqueoListas
                    For Each _c As System.Net.Sockets.TcpClient In Clients
                        _c.Close()
                    Next
                End SyncLock
                Server.Stop()
                ServerStatus = False
            Catch ex As System.Exception
                StopServer()
            End Try
            ServerTrying = False
        End If
        Return True
    End Function
    ''' <summary>
    ''' Hands the write to the thread pool so the caller does not wait on the terminal's socket.
    ''' </summary>
    Private Sub EnviarNumeroFactura(_numero As NumeroFacturaPunto)
        System.Threading.ThreadPool.QueueUserWorkItem(AddressOf SendToClient, _numero)
    End Sub

    ''' <summary>
    ''' Writes the number as one text line to the socket carried in the argument, and only while the
    ''' server is running with at least one client connected.
    ''' </summary>
    Public Function SendToClient(_numero As NumeroFacturaPunto)
        If ServerStatus AndAlso Clients.Count > 0 Then
            'Send data
            Try
                Dim writer As New System.IO.StreamWriter(_numero.PuntoVenta.GetStream)
                writer.WriteLine(_numero.Numero)
                writer.Flush()
            Catch ex As Exception
                SendToClient(_numero)
            End Try
        End If
        Return True
    End Function

    ''' <summary>
    ''' Sends on the thread pool, so the entry is serialized at a later moment with whatever Numero
    ''' and states it holds then.
    ''' </summary>
    Private Sub EnviarEstado(_colaImpresion As ColaImpresion)
        System.Threading.ThreadPool.QueueUserWorkItem(AddressOf EnviarEstadoCliente, _colaImpresion)
    End Sub

    ''' <summary>
    ''' Replies only to the terminal whose remote endpoint equals the one stored on the entry.
    ''' Entries loaded from the database have no socket, so the lookup at the first line raises and
    ''' the outer Catch ends the call without sending.
    ''' </summary>
    Public Function EnviarEstadoCliente(_colaImpresion As ColaImpresion)
        If ServerStatus AndAlso Clients.Count > 0 Then
            'Send data
            Try
                Dim _puntoRemoto As System.Net.EndPoint = _colaImpresion.PuntoConectado.Client.RemoteEndPoint
                SyncLock _bloqueoListas
                    For Each _c As System.Net.Sockets.TcpClient In Clients
                        If _c.Client.RemoteEndPoint.Equals(_puntoRemoto) Then
                            Dim writer As New System.IO.StreamWriter(_c.GetStream)
                            Dim _documento As New ColaImpresion
                            ' _documento refers to the same object as the queue entry, so clearing
                            ' PuntoConectado also clears it on the entry; this keeps the socket
                            ' out of the JSON text.
                            _documento = _colaImpresion
                            _documento.PuntoConectado = Nothing
                            Dim jsonestado As String = clase.EntityToJSON(_documento)
                            writer.WriteLine(jsonestado)
                            writer.Flush()
                        End If
                    Next
                End SyncLock
            Catch ex As Exception
            End Try
        End If
        Return True
    End Function

    Private Sub ActualizarEstados(_colaImpresion As ColaImpresion)
        System.Threading.ThreadPool.QueueUserWorkItem(AddressOf ActualizarEstadosClientes, _colaImpresion)
    End Sub

    ''' <summary>
    ''' Broadcasts one status to every connected terminal; the JSON is built once, outside the lock,
    ''' and written to each socket in turn.
    ''' </summary>
    Public Function ActualizarEstadosClientes(_colaImpresion As ColaImpresion)
        If ServerStatus AndAlso Clients.Count > 0 Then
            'Send data
            Try
                Dim jsonestado As String = clase.EntityToJSON(_colaImpresion)
                SyncLock _bloqueoListas
                    For Each _c As System.Net.Sockets.TcpClient In Clients
                        ' A terminal whose connection dropped does not keep the others from hearing it.
                        Try
                            Dim writer As New System.IO.StreamWriter(_c.GetStream)
                            writer.WriteLine(jsonestado)
                            writer.Flush()
                        Catch ex As Exception
                        End Try
                    Next
                End SyncLock
            Catch ex As Exception
            End Try
        End If
        Return True
    End Function

    ''' <summary>
    ''' Keeps the connected-registers grid current at the timer's interval.
    ''' </summary>
    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        CajasConectadas(_cajasconectadas)
    End Sub

#End Region

#Region "Muetsra Cola Clientes"

    ''' <summary>
    ''' Shows which configured registers are connected by joining _listaCajas to the client sockets
    ''' on IP: an endpoint text "host:port" is cut at the first colon and the host part is compared
    ''' with IpCaja. A register with two open connections appears twice, since the join yields one
    ''' row per match.
    ''' </summary>
    Private Sub CajasConectadas(_nroCajas As Integer)
        _cajasconectadas = Clients.Count
        dgCajasConectadas.AutoGenerateColumns = False
        dgCajasConectadas.DataSource = Nothing
        Dim x As List(Of Caja) = _listaCajas.ToList
        Dim y As List(Of System.Net.Sockets.TcpClient)
        ' The client list is copied under the lock so the join does not read the live list while
        ' Handler_Client changes it.
        SyncLock _bloqueoListas
            y = Clients.ToList
        End SyncLock
        Dim h As List(Of Caja) = (From C In x Join Cl In y On C.IpCaja Equals Cl.Client.RemoteEndPoint.ToString.Substring(0, Cl.Client.RemoteEndPoint.ToString.IndexOf(":")) Select C).ToList
        dgCajasConectadas.DataSource = h
        dgCajasConectadas.Refresh()
    End Sub

#End Region

#Region "Cola de Impresion"

    ''' <summary>
    ''' The queue scheduler, always run on the UI thread through Invoke. When idle it makes the head
    ''' current and starts ProcesarCola; when the current one has finished it removes the head. Each
    ''' document therefore takes at least two polls: one starts A, a later one removes A after
    ''' _finImpresion turns True, and the next starts B.
    ''' </summary>
    Private Sub refrescarlista(_listaColaImpresion As List(Of ColaImpresion))
        Try
            If Me.InvokeRequired Then
                If _listaColaImpresion IsNot Nothing And Me IsNot Nothing Then
                    Me.Invoke(New refrescarlistadg(AddressOf refrescarlista), _listaColaImpresion)
                End If
            Else
                SyncLock _bloqueoListas
                    If _pausarImpresion = False Then
                        If _imprimiendo = False Then
                            If _listaColaImpresion.Count > 0 Then
                                salirrefrescarEstadoImpresora = True
                                _documentoImprimir = _listaColaImpresion.ElementAt(0)
                                _imprimiendo = True
                                _finImpresion = False
                                ' procesar only queues ProcesarCola on the thread pool, so the UI
                                ' thread leaves the lock at once and can service the Invoke that
                                ' the worker uses for printing.
                                procesar()
                            End If
                        Else
                            If _listaColaImpresion.Count > 0 And _finImpresion = True Then
                                salir = False
                                ' Since entries are only appended, the head is still the document
                                ' that was just printed, and RemoveAt(0) removes exactly that
                                ' document.
                                _listaColaImpresion.RemoveAt(0)
                                _imprimiendo = False
                            End If
                        End If
                    End If
                    dgFacturas.AutoGenerateColumns = False
                    ' Clearing and then binding a copy forces the grid to rebind, and the grid
                    ' never holds the live list that network threads append to.
                    dgFacturas.DataSource = Nothing
                    dgFacturas.DataSource = _listaColaImpresion.ToList
                    dgFacturas.Refresh()
                    _label.Text = " Impresora en linea / Facturas en cola (" + _listaColaImpresion.Count.ToString + ")"
                    _status.Refresh()
                End SyncLock
            End If
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Invoke blocks the worker thread until printing on the UI thread ends, so ProcesarCola sets
    ''' _finImpresion only after the document is done. Exceptions are swallowed, so a failed
    ''' document is still marked finished and removed on the next poll.
    ''' </summary>
    Private Sub Imprimir(_factura As FacturaCab, _documento As ColaImpresion)
        Try
            If Me.InvokeRequired Then
                Me.Invoke(New imprimirFacturaEnCola(AddressOf Imprimir), _factura, _documento)
            Else
                ImprimirDocumento(_factura, _documento)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Starts the polling thread only if it is not already running, replacing the Thread instance
    ''' because a finished or unstarted one is reused only through a new object.
    ''' </summary>
    Private Sub IniciarHiloCola()
        salir = False
        If (thRefrescarLista.ThreadState = System.Threading.ThreadState.Unstarted Or thRefrescarLista.ThreadState = System.Threading.ThreadState.Aborted) Then
            thRefrescarLista = New Thread(AddressOf refrescarcola)
            thRefrescarLista.Start()
        End If
    End Sub

    ''' <summary>
    ''' salir ends the loop at its next check; Abort is called only when the thread state is exactly
    ''' Running, and the method then waits until the thread has ended.
    ''' </summary>
    Private Sub FinalizarHiloCola()
        salir = True
        If thRefrescarLista.ThreadState = System.Threading.ThreadState.Running Then
            thRefrescarLista.Abort()
            Do
            Loop While (thRefrescarLista.IsAlive)
        End If
    End Sub

    Private Sub procesar()
        ThreadPool.QueueUserWorkItem(AddressOf ProcesarCola)
    End Sub

    ''' <summary>
    ''' Runs only while a document is marked printing and unfinished; it dispatches on Tipo, and any
    ''' other type falls through and is simply marked finished so the queue can move on.
    ''' </summary>
    Private Sub ProcesarCola()
        If _imprimiendo = True And _finImpresion = False Then
            If _documentoImprimir.Tipo = EnumTipos.EnumTipoColaImpresion.Factura Then
                Dim _f As New FacturaCab
                ' The queue entry's Numero is used as the database id of the invoice to load.
                _f = CargarDatosDesdeFactura(_documentoImprimir.Numero)
                Imprimir(_f, _documentoImprimir)
                _f = Nothing
            ElseIf _documentoImprimir.Tipo = EnumTipos.EnumTipoColaImpresion.Devolucion Then
                Dim _f As New FacturaCab
                _f = CargarDatosDesdeNotaCredito(_documentoImprimir.Numero)
                Imprimir(_f, _documentoImprimir)
                Factura = Nothing
            ElseIf _documentoImprimir.Tipo = EnumTipos.EnumTipoColaImpresion.EZ Then
                'Imprimir Cierre
                ImprimirCierres(_documentoImprimir)
            ElseIf _documentoImprimir.Tipo = EnumTipos.EnumTipoColaImpresion.Zeta Then
                ImprimirCierres(_documentoImprimir)
            End If
            ' Set whatever the outcome, so the next poll of refrescarlista removes the head and
            ' frees the queue for the next document.
            _finImpresion = True
        End If
    End Sub

    Private Sub ImprimirCierres(_documento As ColaImpresion)
        Try
            If Me.InvokeRequired Then
                Me.Invoke(New imprimirCierresEnCola(AddressOf ImprimirCierres), _documento)
            Else
                ImprimirCierre(_documento)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Polls the queue every 200 ms until salir turns True; each pass marshals to the UI thread
    ''' inside refrescarlista.
    ''' </summary>
    Private Sub refrescarcola()
        While salir = False
            refrescarlista(_listaColaImpresion)
            Thread.Sleep(200)
        End While
    End Sub

    ''' <summary>
    ''' Loads the complete invoice, with details and payments, that the fiscal printer controller
    ''' needs.
    ''' </summary>
    Private Function CargarDatosDesdeFactura(_idfactura As Integer) As FacturaCab
        Dim u As FacturaCab
        Dim c As CtrlFactura = New CtrlFactura
        u = New FacturaCab
        u = c.ObtenerItem(_idfactura)
        Return u
    End Function

    Private Function CargarDatosDesdeNotaCredito(_idNotaCredito As Integer) As FacturaCab

        Dim u As FacturaCab
        Dim c As CtrlDevolucionVenta = New CtrlDevolucionVenta
        u = New FacturaCab
        u = c.ObtenerItem(_idNotaCredito)
        Return u
    End Function

    ''' <summary>
    ''' Prints one invoice or credit note on the fiscal printer. The next fiscal number is taken as
    ''' the printer's last number plus one, the document is printed, and that number is saved
    ''' against the document id with the register's series. The printer port is closed at the end of
    ''' every call, so each document opens it again.
    ''' </summary>
    Private Sub ImprimirDocumento(ByVal _factura As FacturaCab, _documentoImprimir As ColaImpresion)
        Try
            If _ctrlimpresorafiscal Is Nothing Then
                _ctrlimpresorafiscal = New CtrlImpresoraFiscal(_cajaimp.TipoImpresoraFiscal, _impresoraCaja.Puerto)
            End If

            ' Starts as True so a printer flagged inactive skips the power check; in that case
            ' nothing inside the next block runs and no status is sent.
            Dim bolImpresoraPrendida As Boolean = True
            Dim r As CtrlFactura = New CtrlFactura
            Dim dv As CtrlDevolucionVenta = New CtrlDevolucionVenta
            Dim _ultimafactura As Integer = 0

            If _impresoraCaja.Estatus = True Then
                bolImpresoraPrendida = _ctrlimpresorafiscal.ImpresoraEstaPrendida(_cajaimp.TipoImpresoraFiscal)
            End If

            If bolImpresoraPrendida = True Then
                Dim facturaImpresa As Boolean = False
                If _impresoraCaja.Estatus = True Then

                    ' -1 stays for any type other than Factura or Devolucion, which then goes down
                    ' the no-communication path. If the printer reports 120 as its last invoice,
                    ' this document prints as 121.
                    _ultimafactura = -1
                    If _documentoImprimir.Tipo = EnumTipos.EnumTipoColaImpresion.Factura Then
                        _ultimafactura = _ctrlimpresorafiscal.ObtenerUltimaFactura(_cajaimp.TipoImpresoraFiscal) + 1
                    ElseIf _documentoImprimir.Tipo = EnumTipos.EnumTipoColaImpresion.Devolucion Then
                        _ultimafactura = _ctrlimpresorafiscal.ObtenerUltimaNotaCredito(_cajaimp.TipoImpresoraFiscal) + 1
                    End If
                    If _ultimafactura <= 0 Then
                        ' Six more reads, 500 ms apart, so the printer gets about three seconds to
                        ' answer before the document is reported as failed.
                        For i As Integer = 0 To 5
                            Thread.Sleep(500)
                            _ultimafactura = -1
                            If _documentoImprimir.Tipo = EnumTipos.EnumTipoColaImpresion.Factura Then
                                _ultimafactura = _ctrlimpresorafiscal.ObtenerUltimaFactura(_cajaimp.TipoImpresoraFiscal) + 1
                            ElseIf _documentoImprimir.Tipo = EnumTipos.EnumTipoColaImpresion.Devolucion Then
                                _ultimafactura = _ctrlimpresorafiscal.ObtenerUltimaNotaCredito(_cajaimp.TipoImpresoraFiscal) + 1
                            End If
                            If _ultimafactura <= 0 Then
                                _label.BackColor = Color.LightYellow
                                _label.Text = " No hay comunicacion con la impresora, estableciendo comunicación"
                                _status.Refresh()
                            Else
                                Exit For
                            End If
                        Next
                    End If


                    If _ultimafactura <= 0 Then
                        _label.BackColor = Color.LightCoral
                        _label.Text = " No hay comunicacion con la impresora"
                        _status.Refresh()

                        ' The failure goes only to the terminal that sent the document; entries
                        ' loaded from the database carry no socket, so no one is told.
                        _documentoImprimir.EstadoColaImpresion = EnumEstatus.EstadoColaImpresion.ErrorConImpresora
                        _documentoImprimir.EstadoImpresora = EnumEstatus.EstadoImpresora.Desconocido
                        EnviarEstado(_documentoImprimir)

                        If Not _ctrlimpresorafiscal Is Nothing Then
                            _ctrlimpresorafiscal.CerrarPuertoSerial()
                            _ctrlimpresorafiscal = Nothing
                        End If
                        Me.Cursor = Cursors.Default
                        Exit Sub
                    End If

                    'Imprimiendo factura 
                    If _documentoImprimir.Tipo <> EnumTipos.EnumTipoColaImpresion.Factura Then
                        If _documentoImprimir.Tipo = EnumTipos.EnumTipoColaImpresion.Devolucion Then

                            facturaImpresa = _ctrlimpresorafiscal.ImprimirNotaCreditoFiscal(_cajaimp.TipoImpresoraFiscal, _factura, _factura.Facturapago, False)
                        End If
                    Else
                        facturaImpresa = _ctrlimpresorafiscal.ImprimirFacturaFiscal(_cajaimp.TipoImpresoraFiscal, _factura, _factura.Facturapago, 0, False)
                    End If

                    If facturaImpresa = True Then
                        _label.BackColor = Color.LightGreen
                        If _documentoImprimir.Tipo = EnumTipos.EnumTipoColaImpresion.Factura Then
                            _label.Text = " Factura número " + _ultimafactura.ToString + " impresa"
                            ' The fiscal number is stored against the queue's Numero, which for
                            ' this type is the invoice's database id.
                            r.GuardarNumeroFactura(0, _documentoImprimir.Numero, _ultimafactura, _cajaimp.Serie)
                        ElseIf _documentoImprimir.Tipo = EnumTipos.EnumTipoColaImpresion.Devolucion Then
                            _label.Text = " Nota número " + _ultimafactura.ToString + " impresa"
                            dv.GuardarNumeroNotaCredito(0, _documentoImprimir.Numero, _ultimafactura, _cajaimp.Serie)
                        End If
                        ' Only documents from a connected terminal get the Impreso reply; Numero
                        ' is replaced by the fiscal number so the terminal receives the printed
                        ' number, and the grid shows it from then on.
                        If Not _documentoImprimir.PuntoConectado Is Nothing Then
                            _documentoImprimir.Numero = _ultimafactura
                            _documentoImprimir.EstadoColaImpresion = EnumEstatus.EstadoColaImpresion.Impreso
                            _documentoImprimir.EstadoImpresora = EnumEstatus.EstadoImpresora.Conectada
                            EnviarEstado(_documentoImprimir)
                        End If
                    Else

                        _label.BackColor = Color.LightCoral
                        _label.Text = " No hay comunicacion con la impresora"
                        _status.Refresh()

                        _documentoImprimir.EstadoColaImpresion = EnumEstatus.EstadoColaImpresion.ErrorConImpresora
                        _documentoImprimir.EstadoImpresora = EnumEstatus.EstadoImpresora.Desconocido
                        EnviarEstado(_documentoImprimir)

                        If Not _ctrlimpresorafiscal Is Nothing Then
                            _ctrlimpresorafiscal.CerrarPuertoSerial()
                            _ctrlimpresorafiscal = Nothing
                        End If
                        Me.Cursor = Cursors.Default
                    End If
                End If
            Else
                _label.BackColor = Color.LightCoral
                _label.Text = " La impresora fiscal no esta encendida"
                _status.Refresh()

            End If
            ' Closing here, on the success and the failure paths alike, releases the port between
            ' documents.
            If Not _ctrlimpresorafiscal Is Nothing Then
                _ctrlimpresorafiscal.CerrarPuertoSerial()
                _ctrlimpresorafiscal = Nothing
            End If
            Me.Cursor = Cursors.Default

        Catch ex As System.Exception
            Me.Cursor = Cursors.Default
            ' This runs on the UI thread through Invoke, so the message box also holds the worker
            ' and the queue until it is dismissed.
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            If Not _ctrlimpresorafiscal Is Nothing Then
                _ctrlimpresorafiscal.CerrarPuertoSerial()
                _ctrlimpresorafiscal = Nothing
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Runs an X or Z closure after checking that the printer is on and that its serial matches the
    ''' register's configured series. The document's state is updated on the entry, and the
    ''' queue-wide state is broadcast to every terminal afterwards.
    ''' </summary>
    Private Sub ImprimirCierre(_documentoImprimir As ColaImpresion)

        Try
            If _ctrlimpresorafiscal Is Nothing Then
                _ctrlimpresorafiscal = New CtrlImpresoraFiscal(_cajaimp.TipoImpresoraFiscal, _impresoraCaja.Puerto)
            End If

            Dim bolImpresoraPrendida As Boolean = True

            'Verificar el estado de la impresora fiscal, que este encendida y que sea la configurada en caja
            If _impresoraCaja.Estatus = True Then
                bolImpresoraPrendida = VerificarEstadoImpresora()
                If bolImpresoraPrendida = False Then
                    ' MensajeFalla has already closed the port; only the queue-wide error is
                    ' broadcast, and the entry keeps its previous states.
                    EstadoImpresoraCola(EntidadNegocio.General.EnumTipos.EnumTipoColaImpresion.Cola, EntidadNegocio.General.EnumEstatus.EstadoColaImpresion.ErrorConImpresora, General.EnumEstatus.EstadoImpresora.DesconectadaOApagada)
                    Exit Sub
                End If
            End If

            If _documentoImprimir.Tipo = EnumTipos.EnumTipoColaImpresion.Zeta Then
                ' For Zeta the result shows whether the closure was printed or recorded, not
                ' whether the printer is on; the name of the variable is reused for that.
                bolImpresoraPrendida = ImprimirCierreZ(_documentoImprimir)
            ElseIf _documentoImprimir.Tipo = EnumTipos.EnumTipoColaImpresion.EZ Then
                bolImpresoraPrendida = _ctrlimpresorafiscal.ImprimirX(_cajaimp.TipoImpresoraFiscal)
            End If

            If bolImpresoraPrendida = True Then
                _documentoImprimir.EstadoColaImpresion = EnumEstatus.EstadoColaImpresion.Impreso
                _documentoImprimir.EstadoImpresora = EnumEstatus.EstadoImpresora.Conectada
                ' After a successful closure every terminal is told that the queue is back to
                ' Pendiente with the printer connected.
                EstadoImpresoraCola(EntidadNegocio.General.EnumTipos.EnumTipoColaImpresion.Cola, EntidadNegocio.General.EnumEstatus.EstadoColaImpresion.Pendiente, General.EnumEstatus.EstadoImpresora.Conectada)
            Else
                _documentoImprimir.Numero = 0
                _documentoImprimir.EstadoColaImpresion = EnumEstatus.EstadoColaImpresion.ErrorConImpresora
                _documentoImprimir.EstadoImpresora = EnumEstatus.EstadoImpresora.DesconectadaOApagada
                EstadoImpresoraCola(EntidadNegocio.General.EnumTipos.EnumTipoColaImpresion.Cola, EntidadNegocio.General.EnumEstatus.EstadoColaImpresion.ErrorConImpresora, General.EnumEstatus.EstadoImpresora.DesconectadaOApagada)
            End If

        Catch ex As System.Exception
            Me.Cursor = Cursors.Default
            _documentoImprimir.Numero = 0
            _documentoImprimir.EstadoColaImpresion = EnumEstatus.EstadoColaImpresion.ErrorConImpresora
            _documentoImprimir.EstadoImpresora = EnumEstatus.EstadoImpresora.DesconectadaOApagada
            EnviarEstado(_documentoImprimir)
            EstadoImpresoraCola(EntidadNegocio.General.EnumTipos.EnumTipoColaImpresion.Cola, EntidadNegocio.General.EnumEstatus.EstadoColaImpresion.ErrorConImpresora, General.EnumEstatus.EstadoImpresora.DesconectadaOApagada)
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            If Not _ctrlimpresorafiscal Is Nothing Then
                _ctrlimpresorafiscal.CerrarPuertoSerial()
                _ctrlimpresorafiscal = Nothing
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Reconciles the last Z number stored in the database with the printer's counter. If the
    ''' printer is ahead, a Z was printed but never recorded, so it is saved without printing again:
    ''' database 41 and printer 42 saves 42. Otherwise a Z is printed and must raise the counter:
    ''' database 42 and printer 42 prints, the counter becomes 43 and 43 is saved; if it stays at 42
    ''' the closure fails.
    ''' </summary>
    Private Function ImprimirCierreZ(ByRef _documentoImprimir As ColaImpresion) As Boolean

        Dim _ultimoZGuardado As Integer = 0
        Dim _ultimoZImpreso As Integer = 0
        Dim bolImprimirCierreZ As Boolean = True
        Dim _cierrediario As New CierreDiario
        _cierrediario = GuardarCierreDiario()

        ' The document is marked Impreso before anything is printed; ImprimirCierre replaces these
        ' states when this method returns False.
        _documentoImprimir.Numero = 0
        _documentoImprimir.EstadoColaImpresion = EnumEstatus.EstadoColaImpresion.Impreso
        _documentoImprimir.EstadoImpresora = EnumEstatus.EstadoImpresora.Conectada
        EstadoImpresoraCola(EntidadNegocio.General.EnumTipos.EnumTipoColaImpresion.Cola, EntidadNegocio.General.EnumEstatus.EstadoColaImpresion.Pendiente, General.EnumEstatus.EstadoImpresora.Conectada)

        'Obtener el ultimo Z guardado en la BD y el ultimo Z impreso
        If ObtenerNumerosCierreZ(_ultimoZGuardado, _ultimoZImpreso, _cierrediario) = False Then
            Return False
        End If
        ' The entry shows the printer's counter as read before printing.
        _documentoImprimir.Numero = _ultimoZImpreso

        If _ultimoZImpreso > _ultimoZGuardado Then
            _cierrediario.NumeroReporteZ = _ultimoZImpreso
            Return GuardarCierreZPendiente(_cierrediario, _documentoImprimir.Id)
        Else
            'Imprimir reporte Z
            If ImprimirCierreZ(_ultimoZImpreso) = False Then
                Return False
            End If

            If _ultimoZImpreso > _ultimoZGuardado Then
                _cierrediario.NumeroReporteZ = _ultimoZImpreso
                Return GuardarCierreZPendiente(_cierrediario, _documentoImprimir.Id)
            Else
                bolImprimirCierreZ = False
                Return MensajeFalla(" No se pudo imprimir el reporte Z")
            End If
        End If

    End Function

    ''' <summary>
    ''' Shows the message in the label, releases the printer port and returns False, so callers can
    ''' fail with a single Return MensajeFalla(...).
    ''' </summary>
    Private Function MensajeFalla(_mensaje As String) As Boolean
        _label.BackColor = Color.LightCoral
        _label.Text = _mensaje
        If Not _ctrlimpresorafiscal Is Nothing Then
            _ctrlimpresorafiscal.CerrarPuertoSerial()
            _ctrlimpresorafiscal = Nothing
        End If
        Return False
    End Function

    ''' <summary>
    ''' Only builds the record, without saving it; the Z number is filled in later. It reads the
    ''' field _documentoImprimir, so it must run while the closure being printed is the current
    ''' document.
    ''' </summary>
    Private Function GuardarCierreDiario() As CierreDiario
        Dim _cierrediario As New CierreDiario
        _cierrediario.Caja = New Caja
        _cierrediario.Caja.NumeroCaja = _cajaimp.NumeroCaja
        _cierrediario.Usuario = New Usuario
        _cierrediario.Usuario.Codigo = Configuracion.Usuario.Codigo
        _cierrediario.FechaCierre = _documentoImprimir.FechaDocumento
        _cierrediario.Serie = _cajaimp.Serie
        Return _cierrediario
    End Function

    ''' <summary>
    ''' The ByRef counter becomes the new last Z: one more than before when ImprimirZ reports
    ''' success, otherwise the value the printer reports again. It returns True even then, so the
    ''' caller's comparison decides whether a Z was really produced.
    ''' </summary>
    Private Function ImprimirCierreZ(ByRef _ultimoZImpreso As Integer) As Boolean
        Try

            If _ctrlimpresorafiscal.ImprimirZ(_cajaimp.TipoImpresoraFiscal) = True Then
                _ultimoZImpreso = _ultimoZImpreso + 1
            Else
                _ultimoZImpreso = Me.ObtenerUltimoZimpreso
            End If
            Return True

        Catch ex As Exception
            Return MensajeFalla(" No se pudo imprimir el reporte Z")
        End Try

    End Function

    ''' <summary>
    ''' The record is saved with the queue entry's Id; on success the user gets a confirmation box
    ''' and the printer port is released.
    ''' </summary>
    Private Function GuardarCierreZPendiente(_cierrediario As CierreDiario, _icola As Integer) As Boolean

        Dim bolcierrediario = _ctrlcierrediario.Guardar(_cierrediario, _icola)
        If bolcierrediario = True Then
            MessageBox.Show("Información guardada con exito", "Guardar información", MessageBoxButtons.OK, MessageBoxIcon.Information)
            If Not _ctrlimpresorafiscal Is Nothing Then
                _ctrlimpresorafiscal.CerrarPuertoSerial()
                _ctrlimpresorafiscal = Nothing
            End If
            Return True
        Else
            Return MensajeFalla(" No se pudo guardar el reporte Z")
        End If

    End Function

    ''' <summary>
    ''' Both numbers come back through ByRef parameters. A printer count of zero or less counts as
    ''' failure, and the two message boxes stop the closure on the UI thread until each is
    ''' dismissed.
    ''' </summary>
    Private Function ObtenerNumerosCierreZ(ByRef _ultimoZGuardado As Integer, ByRef _ultimoZImpreso As Integer, _cierrediario As CierreDiario) As Boolean

        'Obteniendo el ultimo Z guardado en la BD
        Try
            _ultimoZGuardado = _ctrlcierrediario.ObtenerUltimoZ(_cierrediario.Caja.NumeroCaja)
            MessageBox.Show("ULTIMO NRO Z EN BD: " + _ultimoZGuardado.ToString, "Cierre Diario", MessageBoxButtons.OK, MessageBoxIcon.Information)

            'Obtener el ultimo ZImpreso por la impresora
            _ultimoZImpreso = 0
            _ultimoZImpreso = Me.ObtenerUltimoZimpreso
            If _ultimoZImpreso <= 0 Then
                Return MensajeFalla(" No se pudo consultar el ultimo reporte Z")
            End If
            MessageBox.Show("ULTIMO NRO Z EN IMPRESORA: " + _ultimoZImpreso.ToString, "Cierre Diario", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return True

        Catch ex As Exception
            Return MensajeFalla(" No se pudo consultar el ultimo reporte Z")
        End Try

    End Function

    ''' <summary>
    ''' The power check comes first; when it fails the serial is never read, and either failure
    ''' releases the port through MensajeFalla.
    ''' </summary>
    Private Function VerificarEstadoImpresora() As Boolean
        Dim bolImpresoraPrendida As Boolean = True
        'Verificar el estado de la impresora fiscal, que este encendida y que sea la configurada en caja
        If _ctrlimpresorafiscal.ImpresoraEstaPrendida(_cajaimp.TipoImpresoraFiscal) = False Then
            Return MensajeFalla(" No hay comunicacion con la impresora")
        ElseIf _ctrlimpresorafiscal.ObtenerSerial(_cajaimp.TipoImpresoraFiscal) <> _cajaimp.Serie Then
            Return MensajeFalla(" Serie de Impresora Fiscal no Corresponde a la Configurada en Caja.!")
        End If
        Return bolImpresoraPrendida
    End Function

    ''' <summary>
    ''' Uses the same retry pattern as the invoice number, six retries 500 ms apart, and returns 0
    ''' on an exception, which callers treat as failure.
    ''' </summary>
    Private Function ObtenerUltimoZimpreso() As Integer

        Try
            Dim _ultimoZ As Integer = 0
            _ultimoZ = _ctrlimpresorafiscal.ObtenerUltimoZ(_cajaimp.TipoImpresoraFiscal, FormatDateTime(_aperturacaja.FechaApertura, DateFormat.ShortDate))
            If _ultimoZ <= 0 Then
                For i As Integer = 0 To 5
                    Thread.Sleep(500)
                    _ultimoZ = 0
                    _ultimoZ = _ctrlimpresorafiscal.ObtenerUltimoZ(_cajaimp.TipoImpresoraFiscal, FormatDateTime(_aperturacaja.FechaApertura, DateFormat.ShortDate))
                    If _ultimoZ <= 0 Then
                    Else
                        Exit For
                    End If
                Next
            End If
            Return _ultimoZ

        Catch ex As Exception
            Return 0
        End Try

    End Function

    ''' <summary>
    ''' Cerrar is raised before the form closes so the host can react; Close then runs FormClosing,
    ''' which broadcasts the same status again and stops the server and the queue thread.
    ''' </summary>
    Private Sub btnCerrar_Click(sender As System.Object, e As System.EventArgs) Handles btnCerrar.Click
        RaiseEvent Cerrar()
        _label.BackColor = Color.LightSteelBlue
        _label.Text = " Cola de Impresión"
        EstadoImpresoraCola(EnumTipos.EnumTipoColaImpresion.Cola, EntidadNegocio.General.EnumEstatus.EstadoColaImpresion.CerradoPorUsuario, General.EnumEstatus.EstadoImpresora.Conectada)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Pausing does not stop a document that is already printing; it finishes, but refrescarlista
    ''' will neither remove it nor start the next one until the button is pressed again.
    ''' </summary>
    Private Sub btnPausar_Click(sender As System.Object, e As System.EventArgs) Handles btnPausar.Click
        _pausarImpresion = Not _pausarImpresion
        If _pausarImpresion = True Then
            btnPausar.BackColor = Color.LightYellow
            EstadoImpresoraCola(EnumTipos.EnumTipoColaImpresion.Cola, EntidadNegocio.General.EnumEstatus.EstadoColaImpresion.Pausado, General.EnumEstatus.EstadoImpresora.Conectada)
        Else
            btnPausar.BackColor = Color.LightSteelBlue
            EstadoImpresoraCola(EnumTipos.EnumTipoColaImpresion.Cola, EntidadNegocio.General.EnumEstatus.EstadoColaImpresion.Pendiente, General.EnumEstatus.EstadoImpresora.Conectada)
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the queue from the database. The loop must pump messages with DoEvents, because the
    ''' document being printed is running on this UI thread through Invoke; without pumping, the
    ''' worker's Invoke could not complete and _finImpresion would never turn True.
    ''' </summary>
    Private Sub btnReiniciar_Click(sender As System.Object, e As System.EventArgs) Handles btnReiniciar.Click
        _pausarImpresion = True
        Do While _imprimiendo = True And _finImpresion = False
            Application.DoEvents()
            Thread.Sleep(200)
        Loop
        _imprimiendo = False
        SyncLock _bloqueoListas
            ' Replacing the list discards every entry, including those sent by terminals, and so
            ' their sockets; only what the database reports as pending comes back.
            _listaColaImpresion = New List(Of ColaImpresion)
        End SyncLock
        dgFacturas.DataSource = Nothing
        ObtenerDocumentosPendientes()
        ' Printing resumes from the head of the rebuilt list on the next poll, because
        ' _imprimiendo was reset above.
        _pausarImpresion = False
    End Sub

    ''' <summary>
    ''' Pending invoices are queued with Tipo Factura, and their Numero is later used as the invoice
    ''' id.
    ''' </summary>
    Private Sub ObtenerFacturasPendientes()
        Dim _f As New List(Of ColaImpresion)
        _f = New CtrlFactura().ObtenerItems
        AgregarLista(_f, EnumTipos.EnumTipoColaImpresion.Factura)
    End Sub

    Private Sub ObtenerNotasCreditoPendientes()
        Dim _f As New List(Of ColaImpresion)
        _f = New CtrlDevolucionVenta().ObtenerItems
        AgregarLista(_f, EnumTipos.EnumTipoColaImpresion.Devolucion)
    End Sub

    Private Sub ObtenerDocumentosPendientes()
        ObtenerFacturasPendientes()
        ObtenerNotasCreditoPendientes()
    End Sub

    ''' <summary>
    ''' Stamps each pending document with its type, a new Id, the arrival time and no socket, then
    ''' appends it unless an entry with the same Numero and Tipo already exists. _contador rises
    ''' even for skipped duplicates, so after loading ids 1 to 3 where the second is a duplicate,
    ''' the queue holds Ids 1 and 3.
    ''' </summary>
    Private Sub AgregarListaColaImpresion(_listaPendientes As List(Of ColaImpresion), _tipo As EnumTipos.EnumTipoColaImpresion)
        SyncLock _bloqueoListas
            If _listaColaImpresion Is Nothing Then
                _listaColaImpresion = New List(Of ColaImpresion)
            End If
            For Each _f As ColaImpresion In _listaPendientes
                _contador = _contador + 1
                _f.Tipo = _tipo
                _f.Id = _contador
                _f.HoraLlegada = Date.Now
                _f.PuntoConectado = Nothing
                If Not _listaColaImpresion.Exists(Function(x) x.Numero = _f.Numero And x.Tipo = _tipo) Then
                    _listaColaImpresion.Add(_f)
                End If
            Next
        End SyncLock
    End Sub

    ''' <summary>
    ''' Marshals onto the UI thread when needed; any exception while adding is swallowed, leaving
    ''' the queue as it was before the failing entry.
    ''' </summary>
    Private Sub AgregarLista(_listaPendientes As List(Of ColaImpresion), _tipo As EnumTipos.EnumTipoColaImpresion)
        Try
            If Me.InvokeRequired Then
                Me.Invoke(New AgregarListaCola(AddressOf AgregarLista), _listaPendientes, _tipo)
            Else
                AgregarListaColaImpresion(_listaPendientes, _tipo)
            End If
        Catch ex As Exception
        End Try
    End Sub


#End Region

End Class
