''' <summary>
''' Carries one invoice header: series and number, customer, dates, stored amount totals, IGTF
''' figures, cash-register context, and the lists of detail lines and payments. Every member is a
''' plain stored value and none is computed from another, so the header totals stay whatever the
''' caller last assigned and are not derived from the FacturaDet lines. There is no constructor, so
''' reference members start as Nothing. The caller must assign Cliente and both lists before using
''' the read-only customer properties or adding items.
''' </summary>
Public Class FacturaCab

#Region "Atributos"

    Private _idfactura As Integer
    Private _seriefactura As String
    Private _numerofactura As Int64
    Private _numeroordendespacho As Int64
    Private _cliente As EntidadNegocio.FMS.Cliente
    Private _fechafactura As Date
    Private _montototal As Decimal
    Private _montogravado As Decimal
    Private _montoexento As Decimal
    Private _montoimpuesto As Decimal
    Private _caja As EntidadNegocio.SDS.Caja
    Private _usuario As EntidadNegocio.RALBETO.Usuario
    ''' <summary>
    ''' Starts as Nothing because nothing here creates it, so a caller must assign a list before
    ''' adding detail lines.
    ''' </summary>
    Private _facturadet As List(Of EntidadNegocio.SDS.FacturaDet)
    ''' <summary>
    ''' The explicit False matches the Boolean default, so a new header starts unselected.
    ''' </summary>
    Private _seleccionado As Boolean = False
    Private _observacion As String
    ''' <summary>
    ''' Typed as an AperturaCaja object rather than a number; IdCajaBitacora gets and sets the whole
    ''' object.
    ''' </summary>
    Private _idcajabitacora As EntidadNegocio.SDS.AperturaCaja
    Private _numeronota As Integer
    Private _fechadevolucion As DateTime
    Private _numeropresupuesto As Integer
    Private _origenAjuste As Integer
    ''' <summary>
    ''' Dispatch-order state is held three separate ways: this enum, the EstatusOrdenDespacho text
    ''' and the IdEstatusOrdenDespacho integer. Setting one leaves the other two untouched, so a
    ''' caller that relies on more than one must set each of them.
    ''' </summary>
    Private _estadoOrdenDespacho As General.EnumEstatus.EstadoOrdenDespacho
    ''' <summary>
    ''' Nothing until assigned, like _facturadet.
    ''' </summary>
    Private _facturapago As List(Of EntidadNegocio.SDS.FacturaPago)
    ''' <summary>
    ''' The Double literal 0.0 converts to Decimal zero, so both IGTF amounts start at 0 without
    ''' needing assignment.
    ''' </summary>
    Private _baseIGTF As Decimal = 0.0
    Private _IGTF As Decimal = 0.0
    Private _idDevolucion As Int32
    Private _idDevolucioncli As Int32
    Private _EstatusOrdenDespacho As String
    Private _IdEstatusOrdenDespacho As Integer
    ''' <summary>
    ''' Stored on its own; nothing in this class sets it from BaseIGTF or MontoIGTF.
    ''' </summary>
    Private _BIGTF As Boolean

#End Region

#Region "Constructores"

#End Region

#Region "Propiedades"
    Public Property IdFactura() As Integer
        Get
            Return _idfactura
        End Get
        Set(ByVal value As Integer)
            _idfactura = value
        End Set
    End Property
    Public Property SerieFactura() As String
        Get
            Return _seriefactura
        End Get
        Set(ByVal value As String)
            _seriefactura = value
        End Set
    End Property
    ''' <summary>
    ''' Int64, wider than FacturaPago.NumeroFactura (Integer), so an invoice number above
    ''' 2,147,483,647 cannot be copied into a payment without overflowing.
    ''' </summary>
    Public Property NumeroFactura() As Int64
        Get
            Return _numerofactura
        End Get
        Set(ByVal value As Int64)
            _numerofactura = value
        End Set
    End Property
    Public Property NumeroOrdendespacho() As Int64
        Get
            Return _numeroordendespacho
        End Get
        Set(ByVal value As Int64)
            _numeroordendespacho = value
        End Set
    End Property
    Public Property Caja() As EntidadNegocio.SDS.Caja
        Get
            Return _caja
        End Get
        Set(ByVal value As EntidadNegocio.SDS.Caja)
            _caja = value
        End Set
    End Property

    Public Property Cliente() As EntidadNegocio.FMS.Cliente
        Get
            Return _cliente
        End Get
        Set(ByVal value As EntidadNegocio.FMS.Cliente)
            _cliente = value
        End Set
    End Property
    Public Property FechaFactura() As Date
        Get
            Return _fechafactura
        End Get
        Set(ByVal value As Date)
            _fechafactura = value
        End Set
    End Property
    ''' <summary>
    ''' Returned exactly as assigned. Nothing here sums the detail lines, so if FacturaDet changes,
    ''' the caller must refresh this value and the other header amounts itself.
    ''' </summary>
    Public Property MontoTotal() As Decimal
        Get
            Return _montototal
        End Get
        Set(ByVal value As Decimal)
            _montototal = value
        End Set
    End Property

    Public Property MontoGravado() As Decimal
        Get
            Return _montogravado
        End Get
        Set(ByVal value As Decimal)
            _montogravado = value
        End Set
    End Property
    Public Property MontoImpuesto() As Decimal
        Get
            Return _montoimpuesto
        End Get
        Set(ByVal value As Decimal)
            _montoimpuesto = value
        End Set
    End Property
    Public Property MontoExento() As Decimal
        Get
            Return _montoexento
        End Get
        Set(ByVal value As Decimal)
            _montoexento = value
        End Set
    End Property
    Public Property Usuario() As EntidadNegocio.RALBETO.Usuario
        Get
            Return _usuario
        End Get
        Set(ByVal value As EntidadNegocio.RALBETO.Usuario)
            _usuario = value
        End Set
    End Property
    Public Property FacturaDet() As List(Of EntidadNegocio.SDS.FacturaDet)
        Get
            Return _facturadet
        End Get
        Set(ByVal value As List(Of EntidadNegocio.SDS.FacturaDet))
            _facturadet = value
        End Set
    End Property
    Public Property Seleccionado() As Boolean
        Get
            Return _seleccionado
        End Get
        Set(value As Boolean)
            _seleccionado = value
        End Set
    End Property
    Public Property IdCajaBitacora() As EntidadNegocio.SDS.AperturaCaja
        Get
            Return _idcajabitacora
        End Get
        Set(value As EntidadNegocio.SDS.AperturaCaja)
            _idcajabitacora = value
        End Set
    End Property
    ''' <summary>
    ''' Dereferences _cliente with no check, so it throws NullReferenceException while no Cliente
    ''' has been assigned.
    ''' </summary>
    Public ReadOnly Property CedulaRif() As String
        Get
            Return _cliente.Rif
        End Get
    End Property
    ''' <summary>
    ''' Depends on Cliente in the same way as CedulaRif.
    ''' </summary>
    Public ReadOnly Property ClienteNombre() As String
        Get
            Return _cliente.Nombre
        End Get
    End Property
    Public Property Observacion() As String
        Get
            Return _observacion
        End Get
        Set(value As String)
            _observacion = value
        End Set
    End Property

    Public Property NumeroNota() As Integer
        Get
            Return _numeronota
        End Get
        Set(value As Integer)
            _numeronota = value
        End Set
    End Property

    Public Property FechaDevolucion() As DateTime
        Get
            Return _fechadevolucion
        End Get
        Set(value As DateTime)
            _fechadevolucion = value
        End Set
    End Property
    Public Property NumeroPresupuesto() As Integer
        Get
            Return _numeropresupuesto
        End Get
        Set(value As Integer)
            _numeropresupuesto = value
        End Set
    End Property
    Public Property OrigenAjuste() As Integer
        Get
            Return _origenAjuste
        End Get
        Set(value As Integer)
            _origenAjuste = value
        End Set
    End Property

    Public Property EstadoOrdenDespacho() As General.EnumEstatus.EstadoOrdenDespacho
        Get
            Return _estadoOrdenDespacho
        End Get
        Set(value As General.EnumEstatus.EstadoOrdenDespacho)
            _estadoOrdenDespacho = value
        End Set
    End Property
    Public Property Facturapago() As List(Of EntidadNegocio.SDS.FacturaPago)
        Get
            Return _facturapago
        End Get
        Set(value As List(Of EntidadNegocio.SDS.FacturaPago))
            _facturapago = value
        End Set
    End Property
    Public Property EstatusOrdenDespacho() As String
        Get
            Return _EstatusOrdenDespacho
        End Get
        Set(ByVal value As String)
            _EstatusOrdenDespacho = value
        End Set
    End Property
    Public Property IdEstatusOrdenDespacho() As Integer
        Get
            Return _IdEstatusOrdenDespacho
        End Get
        Set(ByVal value As Integer)
            _IdEstatusOrdenDespacho = value
        End Set
    End Property

    Public Property BaseIGTF() As Decimal
        Get
            Return _baseIGTF
        End Get
        Set(value As Decimal)
            _baseIGTF = value
        End Set
    End Property
    ''' <summary>
    ''' Backed by _IGTF; the property name and the field name differ.
    ''' </summary>
    Public Property MontoIGTF() As Decimal
        Get
            Return _IGTF
        End Get
        Set(value As Decimal)
            _IGTF = value
        End Set
    End Property

    Public Property BIGTF() As Boolean
        Get
            Return _BIGTF
        End Get
        Set(value As Boolean)
            _BIGTF = value
        End Set
    End Property

    ''' <summary>
    ''' Stored independently of IdDevolucioncli; both default to 0.
    ''' </summary>
    Public Property IdDevolucion() As Int32
        Get
            Return _idDevolucion
        End Get
        Set(value As Int32)
            _idDevolucion = value
        End Set
    End Property

    Public Property IdDevolucioncli() As Int32
        Get
            Return _idDevolucioncli
        End Get
        Set(value As Int32)
            _idDevolucioncli = value
        End Set
    End Property
#End Region

End Class
