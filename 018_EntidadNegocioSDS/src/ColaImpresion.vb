' Models one job in a print queue: its document type, id, register, client, arrival time, number
' and date, the TcpClient held in PuntoConectado, and the current printer and queue states. The
' read-only properties TipoDocumento, TextoEstadoImpresora, TextoEstadoColaImpresion,
' MensajeEstado and ColorEstado are recomputed from Tipo, EstadoImpresora and EstadoColaImpresion
' on every read and cached in private fields, so they follow the latest state set. MensajeEstado
' builds on the two text properties. ColorEstado calls DefinirColorEstado, which folds both states
' into a green, yellow or coral highlight.
Imports System.Drawing
Imports EntidadNegocio.General

Public Class ColaImpresion 'Clase que define un elemento de un cola de impresion

    'Propiedades Generales
    Private _tipo As EnumTipos.EnumTipoColaImpresion
    Private _id As Integer
    Private _caja As String
    Private _cliente As String
    Private _horaLlegada As Date
    Private _numero As Integer
    Private _estado As Boolean
    ''' <summary>
    ''' Only stored here; nothing in this class opens, reads, closes or disposes the connection, so
    ''' its lifetime belongs to whoever assigns it.
    ''' </summary>
    Private _puntoConectado As Net.Sockets.TcpClient
    ''' <summary>
    ''' _tipoDocumento, _textoEstadoImpresora, _textoEstadoColaImpresion, _mensajeEstado and
    ''' _colorEstado are written only by their read-only getters and hold the last computed value.
    ''' </summary>
    Private _tipoDocumento As String
    Private _fechaDocumento As Date
    Private _estadoImpresora As EnumEstatus.EstadoImpresora
    Private _estadoColaImpresion As EnumEstatus.EstadoColaImpresion
    Private _textoEstadoImpresora As String
    Private _textoEstadoColaImpresion As String
    Private _mensajeEstado As String
    Private _colorEstado As Color
    Private _numeroAperturaCaja As Integer
    Private _nroCajaImpresora As Integer
    Private _tipoImpresora As EnumTipos.TipoImpresora


    ''' <summary>
    ''' Fills the identifying fields only. The document date, both states, the connection, the
    ''' opening and printer numbers and the printer type keep their defaults until set through
    ''' properties, so both states start at their enum's zero value.
    ''' </summary>
    Public Sub New(tipo As General.EnumTipos.EnumTipoColaImpresion,
                   id As Integer,
                   caja As String,
                   cliente As String,
                   horaLlegada As DateTime,
                   numero As Integer,
                   estado As Boolean)
        'Asignar los valores del elemento creado
        _tipo = tipo
        _id = id
        _caja = caja
        _cliente = cliente
        _horaLlegada = horaLlegada
        _numero = numero
        _estado = estado

    End Sub
    ''' <summary>
    ''' Leaves every field at its default, for callers that set each property afterwards.
    ''' </summary>
    Public Sub New()

    End Sub
    Public Property Id As Integer
        Get
            Return _id
        End Get
        Set(value As Integer)
            _id = value
        End Set
    End Property
    Public Property Caja As String
        Get
            Return _caja
        End Get
        Set(value As String)
            _caja = value
        End Set
    End Property
    Public Property Cliente As String
        Get
            Return _cliente
        End Get
        Set(value As String)
            _cliente = value
        End Set
    End Property
    Public Property HoraLlegada As DateTime
        Get
            Return _horaLlegada
        End Get
        Set(value As DateTime)
            _horaLlegada = value
        End Set
    End Property
    Public Property Numero As Integer
        Get
            Return _numero
        End Get
        Set(value As Integer)
            _numero = value
        End Set
    End Property
    Public Property Estado As Boolean
        Get
            Return _estado
        End Get
        Set(value As Boolean)
            _estado = value
        End Set
    End Property
    Public Property PuntoConectado As Net.Sockets.TcpClient
        Get
            Return _puntoConectado
        End Get
        Set(value As Net.Sockets.TcpClient)
            _puntoConectado = value
        End Set
    End Property
    Public Property Tipo As EnumTipos.EnumTipoColaImpresion
        Get
            Return _tipo
        End Get
        Set(value As EnumTipos.EnumTipoColaImpresion)
            _tipo = value
        End Set
    End Property
    Public ReadOnly Property TipoDocumento As String
        Get
            ' Maps each listed type to a three-letter code; for example, CierreZ gives "CiZ". A
            ' type not in the list assigns nothing, so the getter returns the code left by an
            ' earlier read, or Nothing if none was computed yet.
            Select Case _tipo
                Case EnumTipos.EnumTipoColaImpresion.Factura
                    _tipoDocumento = "Fac"
                Case EnumTipos.EnumTipoColaImpresion.NotaCredito
                    _tipoDocumento = "NdC"
                Case EnumTipos.EnumTipoColaImpresion.NotaDebito
                    _tipoDocumento = "NdD"
                Case EnumTipos.EnumTipoColaImpresion.CierreX
                    _tipoDocumento = "CiX"
                Case EnumTipos.EnumTipoColaImpresion.CierreZ
                    _tipoDocumento = "CiZ"
            End Select
            Return _tipoDocumento
        End Get
    End Property
    Public Property FechaDocumento As Date
        Get
            Return _fechaDocumento
        End Get
        Set(value As Date)
            _fechaDocumento = value
        End Set
    End Property
    Public Property EstadoImpresora As EnumEstatus.EstadoImpresora
        Get
            Return _estadoImpresora
        End Get
        Set(value As EnumEstatus.EstadoImpresora)
            _estadoImpresora = value
        End Set
    End Property
    Public Property EstadoColaImpresion As EnumEstatus.EstadoColaImpresion
        Get
            Return _estadoColaImpresion
        End Get
        Set(value As EnumEstatus.EstadoColaImpresion)
            _estadoColaImpresion = value
        End Set
    End Property
    Public ReadOnly Property TextoEstadoImpresora As String
        Get
            ' Turns the printer state into a status phrase. A state not listed leaves the previous
            ' phrase, or Nothing, in place.
            Select Case _estadoImpresora
                Case EnumEstatus.EstadoImpresora.ImpresoraApagada
                    _textoEstadoImpresora = "Impresora Apagada"
                Case EnumEstatus.EstadoImpresora.ImpresoraEncendida
                    _textoEstadoImpresora = "Impresora Encendida"
                Case EnumEstatus.EstadoImpresora.ImpresoraEnLinea
                    _textoEstadoImpresora = "Impresora en Linea"
                Case EnumEstatus.EstadoImpresora.ImpresoraFueraDeLinea
                    _textoEstadoImpresora = "Impresora Fuera de Linea"
                Case EnumEstatus.EstadoImpresora.ImpresoraSinConexion
                    _textoEstadoImpresora = "Impresora Sin Conexion"
                Case EnumEstatus.EstadoImpresora.ImpresoraSinPapel
                    _textoEstadoImpresora = "Impresora Sin Papel"
            End Select
            Return _textoEstadoImpresora
        End Get
    End Property
    Public ReadOnly Property TextoEstadoColaImpresion As String
        Get
            ' Turns the queue state into a status phrase. As with the printer text, an unlisted
            ' state keeps the previous phrase, or Nothing.
            Select Case _estadoColaImpresion
                Case EnumEstatus.EstadoColaImpresion.DocumentoEnCola
                    _textoEstadoColaImpresion = "Documento en Cola"
                Case EnumEstatus.EstadoColaImpresion.EnPausa
                    _textoEstadoColaImpresion = "Cola en Pausa"
                Case EnumEstatus.EstadoColaImpresion.Procesando
                    _textoEstadoColaImpresion = "Procesando"
                Case EnumEstatus.EstadoColaImpresion.FallaEnImpresion
                    _textoEstadoColaImpresion = "Falla en Impresion"
                Case EnumEstatus.EstadoColaImpresion.DocumentoImpreso
                    _textoEstadoColaImpresion = "Documento Impreso"
                Case EnumEstatus.EstadoColaImpresion.Imprimiendo
                    _textoEstadoColaImpresion = "Imprimiendo Documento"
                Case EnumEstatus.EstadoColaImpresion.DocumentoRecibido
                    _textoEstadoColaImpresion = "Documento Recibido"
                Case EnumEstatus.EstadoColaImpresion.ColaCerrada
                    _textoEstadoColaImpresion = "Cola Cerrada"
                Case EnumEstatus.EstadoColaImpresion.EnEspera
                    _textoEstadoColaImpresion = "En Espera"
            End Select
            Return _textoEstadoColaImpresion
        End Get
    End Property
    Public ReadOnly Property MensajeEstado As String
        Get
            ' Reads both text properties, so it also refreshes their cached fields. For example,
            ' ImpresoraEnLinea with Procesando gives "Impresora en Linea / Procesando"; if either
            ' text is Nothing, & treats it as an empty string.
            _mensajeEstado = TextoEstadoImpresora & " / " & TextoEstadoColaImpresion
            Return _mensajeEstado
        End Get
    End Property
    Public ReadOnly Property ColorEstado As Color
        Get
            ' Recomputed on each read, so a state change shows the next time the color is
            ' requested.
            _colorEstado = DefinirColorEstado()
            Return _colorEstado
        End Get
    End Property
    Private Function DefinirColorEstado() As Color
        ' Both scores start at 0, which is kept for any state the Select blocks below do not list.
        Dim colorLinea As Integer = 0
        Dim colorFondo As Integer = 0
        Dim colorResultado As Color
        ' Printer score: 1 for powered on or online, and 3 for off, offline, no connection or no
        ' paper.
        Select Case _estadoImpresora
            Case EnumEstatus.EstadoImpresora.ImpresoraApagada
                colorLinea = 3
            Case EnumEstatus.EstadoImpresora.ImpresoraEncendida
                colorLinea = 1
            Case EnumEstatus.EstadoImpresora.ImpresoraEnLinea
                colorLinea = 1
            Case EnumEstatus.EstadoImpresora.ImpresoraFueraDeLinea
                colorLinea = 3
            Case EnumEstatus.EstadoImpresora.ImpresoraSinConexion
                colorLinea = 3
            Case EnumEstatus.EstadoImpresora.ImpresoraSinPapel
                colorLinea = 3
        End Select
        ' Queue score: 1 for the normal flow states, 2 only for a paused queue, and 3 for a print
        ' failure or a closed queue.
        Select Case _estadoColaImpresion
            Case EnumEstatus.EstadoColaImpresion.DocumentoEnCola
                colorFondo = 1
            Case EnumEstatus.EstadoColaImpresion.EnPausa
                colorFondo = 2
            Case EnumEstatus.EstadoColaImpresion.Procesando
                colorFondo = 1
            Case EnumEstatus.EstadoColaImpresion.FallaEnImpresion
                colorFondo = 3
            Case EnumEstatus.EstadoColaImpresion.DocumentoImpreso
                colorFondo = 1
            Case EnumEstatus.EstadoColaImpresion.Imprimiendo
                colorFondo = 1
            Case EnumEstatus.EstadoColaImpresion.DocumentoRecibido
                colorFondo = 1
            Case EnumEstatus.EstadoColaImpresion.ColaCerrada
                colorFondo = 3
            Case EnumEstatus.EstadoColaImpresion.EnEspera
                colorFondo = 1
        End Select
        ' Green needs both scores at 1, and any 3 gives coral; everything else, such as a paused
        ' queue (2) or an unlisted state (0), gives yellow. For example, ImpresoraEnLinea with
        ' EnPausa scores 1 and 2, so yellow, while ImpresoraSinPapel with Imprimiendo scores 3 and
        ' 1, so coral.
        If colorFondo = 1 And colorLinea = 1 Then
            colorResultado = Color.LightGreen
        ElseIf colorFondo = 3 Or colorLinea = 3 Then
            colorResultado = Color.LightCoral
        Else
            colorResultado = Color.Yellow
        End If


        Return colorResultado
    End Function
    Public Property NumeroAperturaCaja As Integer
        Get
            Return _numeroAperturaCaja
        End Get
        Set(value As Integer)
            _numeroAperturaCaja = value
        End Set
    End Property
    Public Property NroCajaImpresora As Integer
        Get
            Return _nroCajaImpresora
        End Get
        Set(value As Integer)
            _nroCajaImpresora = value
        End Set
    End Property
    Public Property TipoImpresora As EnumTipos.TipoImpresora
        Get
            Return _tipoImpresora
        End Get
        Set(value As EnumTipos.TipoImpresora)
            _tipoImpresora = value
        End Set
    End Property
End Class
