' Holds system configuration in two forms: process-wide shared settings and typed readers over a
' loaded list of configuration details, plus instance fields describing one configuration group
' and its detail rows. Callers assign the detail list through ListaConfiguracion first. Each
' derived shared property then searches that shared list on every read with List.Find, keyed by
' IdConfSist alone or by IdConfSist together with Id, and converts the text Valor to a Boolean,
' number or string. Database connection values and the current Usuario are plain shared fields
' kept for the whole process.
Imports EntidadNegocio.General
Imports EntidadNegocio.RALBETO
''' <summary>
''' Clase que representa la tabla que almacena los parametros de configuracion del Sistema
''' </summary>
Public Class Configuracion

#Region "Propiedades Estáticas"
    ''' <summary>
    ''' Shared by all callers and Nothing until ListaConfiguracion is assigned; reading any derived
    ''' property before that makes the Find call raise NullReferenceException.
    ''' </summary>
    Private Shared _lstconf As List(Of DetalleConfiguracion)
    ''' <summary>
    ''' Write-only: the list can be replaced but not read back, and the reference is stored as
    ''' given, so later changes to that same list are seen by the readers.
    ''' </summary>
    Public Shared WriteOnly Property ListaConfiguracion As List(Of DetalleConfiguracion)
        Set(ByVal value As List(Of DetalleConfiguracion))
            _lstconf = value
        End Set
    End Property
    ''' <summary>
    ''' One current user for the whole process; whatever the last caller assigned is what every
    ''' caller reads.
    ''' </summary>
    Private Shared _usuario As Usuario
    Public Shared Property Usuario As Usuario
        Get
            Return _usuario
        End Get
        Set(ByVal value As Usuario)
            _usuario = value
        End Set
    End Property
    ''' <summary>
    ''' These connection values are plain shared fields with no validation; they hold the last
    ''' assignment for the whole process.
    ''' </summary>
    Private Shared _nombrebd As String
    Public Shared Property NombreBaseDato() As String
        Get
            Return _nombrebd
        End Get
        Set(ByVal value As String)
            _nombrebd = value
        End Set
    End Property
    Private Shared _nombreservidor As String
    Public Shared Property NombreServidor() As String
        Get
            Return _nombreservidor
        End Get
        Set(ByVal value As String)
            _nombreservidor = value
        End Set
    End Property
    Private Shared _autenticacion As TipoAutenticacion
    Public Shared Property Autenticacion As TipoAutenticacion
        Get
            Return _autenticacion
        End Get
        Set(ByVal value As TipoAutenticacion)
            _autenticacion = value
        End Set
    End Property
    Private Shared _usuariobd As String
    Public Shared Property UsuarioBD() As String
        Get
            Return _usuariobd
        End Get
        Set(ByVal value As String)
            _usuariobd = value
        End Set
    End Property
    Private Shared _claveusariobd As String
    Public Shared Property ClaveUsuarioBD() As String
        Get
            Return _claveusariobd
        End Get
        Set(ByVal value As String)
            _claveusariobd = value
        End Set
    End Property
    Public Shared ReadOnly Property DespachoPorPuntoVenta As Boolean
        Get
            ' Find returns the first detail with IdConfSist 1, and its Valor is upper-cased and
            ' compared to "SI". So "si" or "Si" gives True, while "NO", "" or " SI" gives False. A
            ' missing entry leaves Find with Nothing, and reading Valor then raises
            ' NullReferenceException. The other SI flags below follow the same pattern.
            Return IIf(UCase(_lstconf.Find(Function(c) c.IdConfSist = 1).Valor) = "SI", True, False)
        End Get
    End Property
    Public Shared ReadOnly Property UsaLectorBarra As Boolean
        Get
            Return IIf(UCase(_lstconf.Find(Function(c) c.IdConfSist = 13).Valor) = "SI", True, False)
        End Get
    End Property
    Public Shared ReadOnly Property RentabilidadMinima As Double
        Get
            ' Valor is text, so returning it as Double relies on implicit VB string conversion
            ' under the current culture; non-numeric text raises InvalidCastException.
            Return _lstconf.Find(Function(c) c.IdConfSist = 7).Valor
        End Get
    End Property
    Public Shared ReadOnly Property RutaImagen As String
        Get
            ' Matches both IdConfSist 8 and Id 13, picking one detail out of a group that can hold
            ' several; And evaluates both sides, but both are plain comparisons.
            Return _lstconf.Find(Function(c) c.IdConfSist = 8 And c.Id = 13).Valor
        End Get
    End Property
    Public Shared ReadOnly Property UsaImpresorafiscal As Boolean
        Get
            Return IIf(UCase(_lstconf.Find(Function(c) c.IdConfSist = 17).Valor) = "SI", True, False)
        End Get
    End Property
    Public Shared ReadOnly Property ValidaLote As Boolean
        Get
            Return IIf(UCase(_lstconf.Find(Function(c) c.IdConfSist = 11).Valor) = "SI", True, False)
        End Get
    End Property
    Public Shared ReadOnly Property TipoCuadreCajaGeneral() As Boolean
        Get
            Return IIf(UCase(_lstconf.Find(Function(c) c.IdConfSist = 10).Valor) = "SI", True, False)
        End Get
    End Property
    Public Shared ReadOnly Property GananciaProducto() As Double
        Get
            Return _lstconf.Find(Function(c) c.IdConfSist = 12).Valor
        End Get
    End Property
    Public Shared ReadOnly Property DescuentoProducto() As Double
        Get
            Return _lstconf.Find(Function(c) c.IdConfSist = 23).Valor
        End Get
    End Property
    Public Shared ReadOnly Property PuntoDeVentaAutoServicio() As Boolean
        Get
            Return IIf(UCase(_lstconf.Find(Function(c) c.IdConfSist = 9).Valor) = "SI", True, False)
        End Get
    End Property
    Public Shared ReadOnly Property RutaReporte() As String
        Get
            Return _lstconf.Find(Function(c) c.IdConfSist = 18).Valor
        End Get
    End Property
    Public Shared ReadOnly Property RutaXmlOrdenCompra() As String
        Get
            Return _lstconf.Find(Function(c) c.IdConfSist = 6 And c.Id = 9).Valor
        End Get
    End Property
    Public Shared ReadOnly Property ModoComision() As Boolean
        Get
            ' Unlike the SI flags, this converts Valor straight to Boolean. "True" or "False" in
            ' any case, or a number (0 is False, any other number True), is accepted, while "SI"
            ' raises InvalidCastException.
            Return _lstconf.Find(Function(c) c.IdConfSist = 15).Valor
        End Get
    End Property
    Public Shared ReadOnly Property DiasStockInventario() As Integer
        Get
            ' Integer conversion of the text rounds fractional values to the nearest even number,
            ' so "2.5" gives 2 and "3.5" gives 4; non-numeric text raises InvalidCastException.
            Return _lstconf.Find(Function(c) c.IdConfSist = 21).Valor
        End Get
    End Property
    Public Shared ReadOnly Property RangoDescargaInventario() As String
        Get
            ' Group 20 holds three details told apart by Id: 21 here, 22 for the interval and 23
            ' for the path.
            Return _lstconf.Find(Function(c) c.IdConfSist = 20 And c.Id = 21).Valor
        End Get
    End Property
    Public Shared ReadOnly Property IntervaloDescargaInventario() As Integer
        Get
            Return _lstconf.Find(Function(c) c.IdConfSist = 20 And c.Id = 22).Valor
        End Get
    End Property
    Public Shared ReadOnly Property RutaDescargaInventario() As String
        Get
            Return _lstconf.Find(Function(c) c.IdConfSist = 20 And c.Id = 23).Valor
        End Get
    End Property
    Public Shared ReadOnly Property PermiteMultiplesVentanas() As Boolean
        Get
            Return IIf(UCase(_lstconf.Find(Function(c) c.IdConfSist = 22).Valor) = "SI", True, False)
        End Get
    End Property
    Public Shared ReadOnly Property ServidorWebPrincipal() As String
        Get
            ' Example: Valor "server/api/" becomes "server/api". Only one trailing slash is
            ' removed, so "server//" becomes "server/". An empty Valor passes through unchanged,
            ' while a Nothing Valor raises NullReferenceException at EndsWith.
            Dim url As String = _lstconf.Find(Function(c) c.IdConfSist = 26 And c.Id = 56).Valor
            If (url.EndsWith("/")) Then
                ' Mid is 1-based, so this keeps characters 1 through Length - 1, dropping only the
                ' last one.
                url = Mid(url, 1, url.Length - 1)
            End If
            Return url
        End Get
    End Property
    Public Shared ReadOnly Property ServidorWebAlterno() As String
        Get
            ' Same trimming as ServidorWebPrincipal, but applied to the detail with Id 57.
            Dim url As String = _lstconf.Find(Function(c) c.IdConfSist = 26 And c.Id = 57).Valor
            If (url.EndsWith("/")) Then
                url = Mid(url, 1, url.Length - 1)
            End If
            Return url
        End Get
    End Property
#End Region
#Region "Propiedades Instancia"
    ''' <summary>
    ''' The instance members describe one configuration record and are independent of the shared
    ''' list above, except Sociedad and Empresa.
    ''' </summary>
    Private _id As Integer
    Public Property Id() As Integer
        Get
            Return _id
        End Get
        Set(ByVal value As Integer)
            _id = value
        End Set
    End Property
    Private _sistema As Sistema
    Public Property Sistema() As Sistema
        Get
            Return _sistema
        End Get
        Set(ByVal value As Sistema)
            _sistema = value
        End Set
    End Property
    Private _idSistema As Integer
    Public Property IdSistema() As Integer
        Get
            Return _idSistema
        End Get
        Set(ByVal value As Integer)
            _idSistema = value
        End Set
    End Property
    Private _codigo As String
    Public Property Codigo() As String
        Get
            ' Returns String.Empty instead of Nothing when no code was assigned, so callers can
            ' call string methods on it directly.
            Return IIf(IsNothing(_codigo), String.Empty, _codigo)
        End Get
        Set(ByVal value As String)
            _codigo = value
        End Set
    End Property
    Private _descripcion As String
    Public Property Descripcion() As String
        Get
            Return _descripcion
        End Get
        Set(ByVal value As String)
            _descripcion = value
        End Set
    End Property
    Private _multiValor As Boolean
    Public Property MultiValor() As Boolean
        Get
            Return _multiValor
        End Get
        Set(value As Boolean)
            _multiValor = value
        End Set
    End Property
    Private _estatus As EnumEstatus.Registro
    Public Property Estatus() As EnumEstatus.Registro
        Get
            Return _estatus
        End Get
        Set(ByVal value As EnumEstatus.Registro)
            _estatus = value
        End Set
    End Property
    ''' <summary>
    ''' Starts at Ninguno, so a new object stays unmarked until a caller sets another edit state.
    ''' </summary>
    Private _edicion As EnumEstatus.Edicion = EnumEstatus.Edicion.Ninguno
    Public Property Edicion() As EnumEstatus.Edicion
        Get
            Return _edicion
        End Get
        Set(ByVal value As EnumEstatus.Edicion)
            _edicion = value
        End Set
    End Property
    ''' <summary>
    ''' Held per instance and not linked to the shared list the static readers search; assigning one
    ''' does not update the other.
    ''' </summary>
    Private _detalle As List(Of DetalleConfiguracion)
    Public Property Detalle As List(Of DetalleConfiguracion)
        Get
            Return _detalle
        End Get
        Set(value As List(Of DetalleConfiguracion))
            _detalle = value
        End Set
    End Property
    ''' <summary>
    ''' Shared field behind an instance property: setting Sociedad on any Configuracion object
    ''' changes the value that every other instance returns.
    ''' </summary>
    Private Shared _Sociedad As String
    Public Property Sociedad() As String
        Get
            Return _Sociedad
        End Get
        Set(ByVal value As String)
            _Sociedad = value
        End Set
    End Property
    ''' <summary>
    ''' Also shared, so Empresa holds one value across all instances, like Sociedad.
    ''' </summary>
    Private Shared _Empresa As String
    Public Property Empresa() As String
        Get
            Return _Empresa
        End Get
        Set(ByVal value As String)
            _Empresa = value
        End Set
    End Property
#End Region
#Region "Estructuras"
    ''' <summary>
    ''' Windows is the first member, so an Autenticacion that was never assigned reads as Windows.
    ''' SqlServer is another name for SQL.
    ''' </summary>
    Public Enum TipoAutenticacion
        Windows
        SQL
        SqlServer = SQL
    End Enum
#End Region

End Class
