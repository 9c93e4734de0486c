' Groups an amount, a TipoPago object, a list of Denominaciones and a note as a plain property
' bag. The constructor creates nothing, so TipoPago and Denominaciones start as Nothing. A caller
' must assign a list before adding items to Denominaciones.
Imports EntidadNegocio.RALBETO
Imports EntidadNegocio.General

Public Class TesoreriaDet

    Private _idTesoreria As Integer
    ''' <summary>
    ''' Double, unlike the Decimal Monto of DetalleDeposito; arithmetic that mixes the two converts
    ''' to Double.
    ''' </summary>
    Private _monto As Double
    Private _tipoPago As TipoPago
    Private _denominaciones As List(Of Denominaciones)
    Private _Obervacion As String


    Public Sub New()

    End Sub


    Public Property IdTesoreria As Integer
        Get
            Return _idTesoreria
        End Get
        Set(ByVal value As Integer)
            _idTesoreria = value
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

    Public Property TipoPago As TipoPago
        Get
            Return _tipoPago
        End Get
        Set(ByVal value As TipoPago)
            _tipoPago = value
        End Set
    End Property

    Public Property Denominaciones As List(Of Denominaciones)
        Get
            Return _denominaciones
        End Get
        Set(ByVal value As List(Of Denominaciones))
            _denominaciones = value
        End Set
    End Property


    Public Property Obervacion As String
        Get
            Return _Obervacion
        End Get
        Set(ByVal value As String)
            _Obervacion = value
        End Set
    End Property


End Class
