''' <summary>
''' Holds one payment against an invoice: invoice number and series, payment type, amount, document
''' and approval references, bank and point-of-sale ids, cash-register numbers, the printer
''' payment-form id and text, and an IGTF flag and amount. Every member is a stored value with no
''' computation, so MontoIGTF is never derived from Monto or ImpuestoIGTF here. Amounts are Double,
''' unlike the Decimal amounts on FacturaCab, so copying between the two classes needs a conversion
''' and brings binary rounding with it.
''' </summary>
Public Class FacturaPago

    Private _nuemrofactura As Integer
    Private _serie As String
    Private _idtipopago As Integer
    ''' <summary>
    ''' Double cannot hold values such as 0.1 exactly, so summing payments and comparing the result
    ''' with a Decimal invoice total can show tiny differences.
    ''' </summary>
    Private _monto As Double
    Private _documento As String
    Private _aprobacionlote As String
    Private _banco As Integer
    Private _puntoventa As Integer

    Public Sub New()

    End Sub
    ''' <summary>
    ''' Integer, narrower than FacturaCab.NumeroFactura (Int64); converting a larger invoice number
    ''' into this property overflows.
    ''' </summary>
    Public Property NumeroFactura() As Integer
        Get
            Return _nuemrofactura
        End Get
        Set(ByVal value As Integer)
            _nuemrofactura = value
        End Set
    End Property
    Public Property Serie() As String
        Get
            Return _serie
        End Get
        Set(ByVal value As String)
            _serie = value
        End Set
    End Property
    Public Property IdTipoPago() As Integer
        Get
            Return _idtipopago
        End Get
        Set(ByVal value As Integer)
            _idtipopago = value
        End Set
    End Property
    Public Property Monto() As Double
        Get
            Return _monto
        End Get
        Set(ByVal value As Double)
            _monto = value
        End Set
    End Property
    Public Property Documento() As String
        Get
            Return _documento
        End Get
        Set(ByVal value As String)
            _documento = value
        End Set
    End Property
    Public Property AprobacionLote() As String
        Get
            Return _aprobacionlote
        End Get
        Set(ByVal value As String)
            _aprobacionlote = value
        End Set
    End Property

    Public Property Banco() As Integer
        Get
            Return _banco
        End Get
        Set(ByVal value As Integer)
            _banco = value
        End Set
    End Property

    Public Property PuntoVenta() As Integer
        Get
            Return _puntoventa
        End Get
        Set(ByVal value As Integer)
            _puntoventa = value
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
    ''' <summary>
    ''' The two cash-register numbers start at 0 and are stored separately; setting one does not set
    ''' the other.
    ''' </summary>
    Private _numeroCaja As Int32 = 0
    Public Property NumeroCaja() As Integer
        Get
            Return _numeroCaja
        End Get
        Set(ByVal value As Integer)
            _numeroCaja = value
        End Set
    End Property
    ''' <summary>
    ''' No initial value is given, so it starts at 0, and nothing in this class applies it to Monto.
    ''' </summary>
    Private _factor As Double
    Public Property Factor() As Double
        Get
            Return _factor
        End Get
        Set(ByVal value As Double)
            _factor = value
        End Set
    End Property
    Private _cantidad As Int32
    Public Property Cantidad() As Int32
        Get
            Return _cantidad
        End Get
        Set(ByVal value As Int32)
            _cantidad = value
        End Set
    End Property
    Private _numeroCajaBitacora As Int32 = 0
    Public Property NumeroCajaBitacora() As Integer
        Get
            Return _numeroCajaBitacora
        End Get
        Set(ByVal value As Integer)
            _numeroCajaBitacora = value
        End Set
    End Property
    ''' <summary>
    ''' Stored apart from FormaPagoImpresora; changing the id does not refresh the text.
    ''' </summary>
    Private _idFormaPagoImpresora As Integer
    Public Property IdFormaPagoImpresora() As Integer
        Get
            Return _idFormaPagoImpresora
        End Get
        Set(ByVal value As Integer)
            _idFormaPagoImpresora = value
        End Set
    End Property
    Private _FormaPagoImpresora As String
    Public Property FormaPagoImpresora() As String
        Get
            Return _FormaPagoImpresora
        End Get
        Set(ByVal value As String)
            _FormaPagoImpresora = value
        End Set
    End Property

    ''' <summary>
    ''' Starts False, as MontoIGTF starts at 0; callers set the two independently.
    ''' </summary>
    Private _impuestoIGTF As Boolean = False
    Public Property ImpuestoIGTF() As Boolean
        Get
            Return _impuestoIGTF
        End Get
        Set(ByVal value As Boolean)
            _impuestoIGTF = value
        End Set
    End Property

    Private _montoIGTF As Double = 0.0
    Public Property MontoIGTF() As Double
        Get
            Return _montoIGTF
        End Get
        Set(ByVal value As Double)
            _montoIGTF = value
        End Set
    End Property


End Class
