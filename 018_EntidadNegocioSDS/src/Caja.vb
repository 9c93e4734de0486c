' Describes one cash register as a plain settings object: its number and series, opening amount,
' fiscal printer type and name, display port, model and greeting lines, delivery and pull-printing
' flags, and the users, payment types and FMS.CuentaBanco entries tied to it. It also holds data
' of its current opening and closing. There is no logic: each property stores or returns its
' backing field unchanged and without validation, so keeping related values consistent is up to
' the code that fills the object. Properties declared without an access word, such as NumeroCaja
' or Tiquera, are still Public by the language default for class members.
Imports EntidadNegocio.General

Public Class Caja
    Private _numeroCaja As Integer
    Private _serie As String
    Private _montoApertura As Double
    Private _tipoimpresorafiscal As EnumImpresoras.Impresoras
    Private _nombreEstacion As String
    Private _usadisplay As Boolean
    Private _puertodisplay As String
    Private _tipodisplay As EnumDisplay.Displays
    Private _modelodisplay As String
    Private _mensajeinicialdisplay1 As String
    Private _mensajeinicialdisplay2 As String
    ''' <summary>
    ''' Activo, Estatus and EstatusCaja are three separate fields of different types, and setting
    ''' one never updates the others, so each must be filled on its own.
    ''' </summary>
    Private _activo As Integer
    Private _actreg As Date
    Private _edicion As EnumEstatus.Edicion

    ''' <summary>
    ''' Starts as Nothing, so a list must be assigned through ListaUsuarios before users can be
    ''' added to it.
    ''' </summary>
    Private _listusuarios As List(Of RALBETO.Usuario)
    ''' <summary>
    ''' Created up front, unlike the user and point-of-sale lists, so ListaTipoPagos can be read and
    ''' added to right after construction. The getter returns this same List, so Add calls on the
    ''' result change the Caja.
    ''' </summary>
    Private _listtipopagos As New List(Of FMS.TipoPago)
    ''' <summary>
    ''' Starts as Nothing until ListaPuntoVenta is assigned.
    ''' </summary>
    Private _listpuntoventa As List(Of FMS.CuentaBanco)
    ''' <summary>
    ''' The delivery, tax and pull flags below are set to False explicitly, which is also a
    ''' Boolean's default, so a new Caja has all of them off.
    ''' </summary>
    Private _esCajaDelivery As Boolean = False
    Private _facturaDelivery As Boolean = False
    Private _consolidaDelivery As Boolean = False
    Private _ipCaja As String
    Private _impresora As New Impresora
    Private _aplicaIGTV As Boolean = False
    Private _esPullTicket As Boolean = False
    Private _esPullFiscal As Boolean = False
    Private _descripcionTikCaja As String
    Private _NombreImpresora As String
    Private _Estatus As Boolean
    ''' <summary>
    ''' These three members are created with New, so TDisplay, Usuario and TipoPago hold a fresh
    ''' default instance rather than Nothing when the caller never assigns them.
    ''' </summary>
    Private _TDisplay As New TipoDisplay
    ''' <summary>
    ''' NumeroApertura, FechaApertura, FechaCierre, EstatusCaja and NumeroReporteZ repeat data that
    ''' AperturaCaja and CierreDiario also carry, and nothing here copies values between those
    ''' objects.
    ''' </summary>
    Private _NumeroApertura As Integer
    Private _Usuario As New RALBETO.Usuario
    Private _TipoPago As New FMS.TipoPago
    Private _FechaCierre As Date
    Private _EstatusCaja As String
    Private _FechaApertura As Date
    Private _NumeroReporteZ As Integer
    Private _ModeloImpresora As String
    Private _PullImpresion As Boolean
    Private _NroCajaImpresora As Integer
    Private _Tiquera As Integer
    Private _DescripcionTik As String
    Private _Ancho As Integer

    Property NumeroCaja As Integer
        Get
            Return _numeroCaja
        End Get
        Set(value As Integer)
            _numeroCaja = value
        End Set
    End Property

    Property Serie As String
        Get
            Return _serie
        End Get
        Set(value As String)
            _serie = value
        End Set
    End Property

    ''' <summary>
    ''' Stored as Double, like AperturaCaja.MontoApertura, but the two are independent fields.
    ''' </summary>
    Property MontoApertura As Double
        Get
            Return _montoApertura
        End Get
        Set(value As Double)
            _montoApertura = value
        End Set
    End Property

    Property NombreEstacion As String
        Get
            Return _nombreEstacion
        End Get
        Set(value As String)
            _nombreEstacion = value
        End Set
    End Property

    Property Activo As Integer
        Get
            Return _activo
        End Get
        Set(value As Integer)
            _activo = value
        End Set
    End Property

    Property ActReg As Date
        Get
            Return _actreg
        End Get
        Set(value As Date)
            _actreg = value
        End Set
    End Property

    Property Edicion As EnumEstatus.Edicion
        Get
            Return _edicion
        End Get
        Set(value As EnumEstatus.Edicion)
            _edicion = value
        End Set
    End Property

    ''' <summary>
    ''' Replaces the whole list reference; passing Nothing is accepted, and later reads then return
    ''' Nothing.
    ''' </summary>
    Property ListaUsuarios As List(Of RALBETO.Usuario)
        Get
            Return _listusuarios
        End Get
        Set(value As List(Of RALBETO.Usuario))
            _listusuarios = value
        End Set
    End Property

    ''' <summary>
    ''' Assigning here drops the list created at construction, and assigning Nothing makes later
    ''' reads return Nothing.
    ''' </summary>
    Property ListaTipoPagos As List(Of FMS.TipoPago)
        Get
            Return _listtipopagos
        End Get
        Set(value As List(Of FMS.TipoPago))
            _listtipopagos = value
        End Set
    End Property

    Property ListaPuntoVenta As List(Of FMS.CuentaBanco)
        Get
            Return _listpuntoventa
        End Get
        Set(value As List(Of FMS.CuentaBanco))
            _listpuntoventa = value
        End Set
    End Property

    Property TipoImpresoraFiscal As EnumImpresoras.Impresoras
        Get
            Return _tipoimpresorafiscal
        End Get
        Set(value As EnumImpresoras.Impresoras)
            _tipoimpresorafiscal = value
        End Set
    End Property


    ''' <summary>
    ''' Setting this flag neither clears nor validates PuertoDisplay, ModeloDisplay, TipoDisplay or
    ''' the greeting lines, which are all stored independently.
    ''' </summary>
    Property UsaDisplay As Boolean
        Get
            Return _usadisplay
        End Get
        Set(value As Boolean)
            _usadisplay = value
        End Set
    End Property

    Property PuertoDisplay As String
        Get
            Return _puertodisplay
        End Get
        Set(value As String)
            _puertodisplay = value
        End Set
    End Property

    Property ModeloDisplay As String
        Get
            Return _modelodisplay
        End Get
        Set(value As String)
            _modelodisplay = value
        End Set
    End Property

    Property MensajeInicialDisplay1 As String
        Get
            Return _mensajeinicialdisplay1
        End Get
        Set(value As String)
            _mensajeinicialdisplay1 = value
        End Set
    End Property

    Property MensajeInicialDisplay2 As String
        Get
            Return _mensajeinicialdisplay2
        End Get
        Set(value As String)
            _mensajeinicialdisplay2 = value
        End Set
    End Property

    ''' <summary>
    ''' This enum value is separate from the TipoDisplay object held in TDisplay below, and the two
    ''' are not kept in step.
    ''' </summary>
    Property TipoDisplay As EnumDisplay.Displays
        Get
            Return _tipodisplay
        End Get
        Set(value As EnumDisplay.Displays)
            _tipodisplay = value
        End Set
    End Property

    Public Property NombreImpresora As String
        Get
            Return _NombreImpresora
        End Get
        Set(ByVal value As String)
            _NombreImpresora = value
        End Set
    End Property

    Public Property Estatus As Boolean
        Get
            Return _Estatus
        End Get
        Set(ByVal value As Boolean)
            _Estatus = value
        End Set
    End Property

    Public Property TDisplay As TipoDisplay
        Get
            Return _TDisplay
        End Get
        Set(ByVal value As TipoDisplay)
            _TDisplay = value
        End Set
    End Property

    Public Property NumeroApertura As Integer
        Get
            Return _NumeroApertura
        End Get
        Set(ByVal value As Integer)
            _NumeroApertura = value
        End Set
    End Property

    ''' <summary>
    ''' A single user object separate from ListaUsuarios; nothing checks that it is one of that
    ''' list's entries.
    ''' </summary>
    Public Property Usuario As RALBETO.Usuario
        Get
            Return _Usuario
        End Get
        Set(ByVal value As RALBETO.Usuario)
            _Usuario = value
        End Set
    End Property

    ''' <summary>
    ''' A single payment type separate from ListaTipoPagos, with no check that the list contains it.
    ''' </summary>
    Public Property TipoPago As FMS.TipoPago
        Get
            Return _TipoPago
        End Get
        Set(ByVal value As FMS.TipoPago)
            _TipoPago = value
        End Set
    End Property

    Public Property FechaCierre As Date
        Get
            Return _FechaCierre
        End Get
        Set(ByVal value As Date)
            _FechaCierre = value
        End Set
    End Property

    Public Property EstatusCaja As String
        Get
            Return _EstatusCaja
        End Get
        Set(ByVal value As String)
            _EstatusCaja = value
        End Set
    End Property

    Public Property FechaApertura As Date
        Get
            Return _FechaApertura
        End Get
        Set(ByVal value As Date)
            _FechaApertura = value
        End Set
    End Property

    Public Property NumeroReporteZ As Integer
        Get
            Return _NumeroReporteZ
        End Get
        Set(ByVal value As Integer)
            _NumeroReporteZ = value
        End Set
    End Property

    ''' <summary>
    ''' EsCajaDelivery, FacturaDelivery and ConsolidaDelivery are independent flags, and each setter
    ''' changes only its own field.
    ''' </summary>
    Public Property EsCajaDelivery As Boolean
        Get
            Return _esCajaDelivery
        End Get
        Set(ByVal value As Boolean)
            _esCajaDelivery = value
        End Set
    End Property

    Public Property FacturaDelivery As Boolean
        Get
            Return _facturaDelivery
        End Get
        Set(ByVal value As Boolean)
            _facturaDelivery = value
        End Set
    End Property
    Public Property ConsolidaDelivery As Boolean
        Get
            Return _consolidaDelivery
        End Get
        Set(ByVal value As Boolean)
            _consolidaDelivery = value
        End Set
    End Property

    Public Property IpCaja As String
        Get
            Return _ipCaja
        End Get
        Set(ByVal value As String)
            _ipCaja = value
        End Set
    End Property

    Public Property ModeloImpresora As String
        Get
            Return _ModeloImpresora
        End Get
        Set(ByVal value As String)
            _ModeloImpresora = value
        End Set
    End Property

    ''' <summary>
    ''' PullImpresion, EsPullTicket and EsPullFiscal are three separate flags with separate fields,
    ''' and setting one leaves the others unchanged.
    ''' </summary>
    Public Property PullImpresion As Boolean
        Get
            Return _PullImpresion
        End Get
        Set(ByVal value As Boolean)
            _PullImpresion = value
        End Set
    End Property

    ''' <summary>
    ''' Kept apart from NumeroCaja, so the number used for the printer may differ from the register
    ''' number.
    ''' </summary>
    Public Property NroCajaImpresora As Integer
        Get
            Return _NroCajaImpresora
        End Get
        Set(ByVal value As Integer)
            _NroCajaImpresora = value
        End Set
    End Property

    Public Property AplicaIGTV As Boolean
        Get
            Return _aplicaIGTV
        End Get
        Set(ByVal value As Boolean)
            _aplicaIGTV = value
        End Set
    End Property

    Property Tiquera As Integer
        Get
            Return _Tiquera
        End Get
        Set(ByVal value As Integer)
            _Tiquera = value
        End Set
    End Property

    ''' <summary>
    ''' Separate from DescripcionTikCaja further down, and each has its own field.
    ''' </summary>
    Public Property DescripcionTik As String
        Get
            Return _DescripcionTik
        End Get
        Set(ByVal value As String)
            _DescripcionTik = value
        End Set
    End Property

    Public Property Ancho As Integer
        Get
            Return _Ancho
        End Get
        Set(ByVal value As Integer)
            _Ancho = value
        End Set
    End Property

    Public Property EsPullTicket As Boolean
        Get
            Return _esPullTicket
        End Get
        Set(ByVal value As Boolean)
            _esPullTicket = value
        End Set
    End Property
    Public Property EsPullFiscal As Boolean
        Get
            Return _esPullFiscal
        End Get
        Set(ByVal value As Boolean)
            _esPullFiscal = value
        End Set
    End Property

    Public Property DescripcionTikCaja As String
        Get
            Return _descripcionTikCaja
        End Get
        Set(ByVal value As String)
            _descripcionTikCaja = value
        End Set
    End Property

End Class
