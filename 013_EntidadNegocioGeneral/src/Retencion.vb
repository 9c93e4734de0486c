''' <summary>
''' Holds the fields of one Retencion entry: two ids, the taxable base, a rate and its display text,
''' a voucher number, the amount retained and a type text. Every member is plain storage, and
''' nothing is computed from the others or checked.
''' </summary>
Public Class Retencion
    'Propiedades
    Private _IdIVA As Int32
    Public Property IdIVA() As Int32
        Get
            Return _IdIVA
        End Get
        Set(ByVal value As Int32)
            _IdIVA = value
        End Set
    End Property
    Private _IdISLR As Int32
    Public Property IdISLR() As Int32
        Get
            Return _IdISLR
        End Get
        Set(ByVal value As Int32)
            _IdISLR = value
        End Set
    End Property
    Private _Descripcion As String
    Public Property Descripcion() As String
        Get
            Return _Descripcion
        End Get
        Set(ByVal value As String)
            _Descripcion = value
        End Set
    End Property
    Private _BaseImponible As Decimal
    Public Property BaseImponible() As Decimal
        Get
            Return _BaseImponible
        End Get
        Set(ByVal value As Decimal)
            _BaseImponible = value
        End Set
    End Property
    ''' <summary>
    ''' There is no range check, and this class does not fix whether the rate is a fraction or a
    ''' percentage. TasaDescripcion is a separate text and is not derived from this value.
    ''' </summary>
    Private _Tasa As Decimal
    Public Property Tasa() As Decimal
        Get
            Return _Tasa
        End Get
        Set(ByVal value As Decimal)
            _Tasa = value
        End Set
    End Property
    Private _TasaDescripcion As String
    Public Property TasaDescripcion() As String
        Get
            Return _TasaDescripcion
        End Get
        Set(ByVal value As String)
            _TasaDescripcion = value
        End Set
    End Property
    Private _NroComprobante As System.Int32
    Public Property NroComprobante() As System.Int32
        Get
            Return _NroComprobante
        End Get
        Set(ByVal value As System.Int32)
            _NroComprobante = value
        End Set
    End Property
    ''' <summary>
    ''' The amount retained is stored as given and never recalculated from BaseImponible and Tasa.
    ''' For example, setting BaseImponible to 1000 leaves MontoRetenido at whatever it held, so the
    ''' caller must keep the three consistent.
    ''' </summary>
    Private _MontoRetenido As Decimal
    Public Property MontoRetenido() As Decimal
        Get
            Return _MontoRetenido
        End Get
        Set(ByVal value As Decimal)
            _MontoRetenido = value
        End Set
    End Property
    ''' <summary>
    ''' Free text that is never checked against a list of allowed values.
    ''' </summary>
    Private _TipoRetencion As String
    Public Property TipoRetencion() As String
        Get
            Return _TipoRetencion
        End Get
        Set(ByVal value As String)
            _TipoRetencion = value
        End Set
    End Property
End Class
