' Holds the header of a treasury transfer, with its amount, type, payment type, cash-log id,
' status, date and detail lines. NombreTipo and DescripcionTipoPago are read-only shortcuts into
' the assigned Tipo and tipoPago objects. Neither those objects nor TesoreriaDetalle is created by
' this class, so callers must assign them before reading.
Imports EntidadNegocio.General

Public Class TesoreriaCab

    Public Property IdTesoreria As Int32

    Public Property Monto As Double

    Private _tipo As Atributo
    Public Property Tipo As Atributo
        Get
            Return _tipo
        End Get

        Set(ByVal value As Atributo)
            _tipo = value
        End Set
    End Property

    ''' <summary>
    ''' Reads through _tipo, so it throws NullReferenceException if Tipo was never assigned.
    ''' </summary>
    Public ReadOnly Property NombreTipo As String
        Get
            Return _tipo.Descripcion
        End Get
    End Property

    Public Property IdCajaBitacora As Integer

    Public Property Observacion As String

    Public Property Estatus As EnumEstatus.EstadoPaseTesoreria

    Private _tipoPago As TipoPago
    Public Property tipoPago As TipoPago
        Get
            Return _tipoPago
        End Get
        Set(ByVal value As TipoPago)
            _tipoPago = value
        End Set
    End Property

    ''' <summary>
    ''' Like NombreTipo, it depends on tipoPago being set first and throws otherwise.
    ''' </summary>
    Public ReadOnly Property DescripcionTipoPago As String
        Get
            Return _tipoPago.Descripcion
        End Get
    End Property

    Public Property FechaPase As DateTime

    Private _tesoreriadet As List(Of TesoreriaDet)
    ''' <summary>
    ''' Starts as Nothing; callers must assign a list before adding detail lines.
    ''' </summary>
    Public Property TesoreriaDetalle As List(Of TesoreriaDet)
        Get
            Return _tesoreriadet
        End Get

        Set(ByVal value As List(Of TesoreriaDet))
            _tesoreriadet = value
        End Set
    End Property

    'Agregado
    Private _edicion As EnumEstatus.Edicion
    Public Property Edicion() As EnumEstatus.Edicion
        Get
            Return _edicion
        End Get
        Set(ByVal value As EnumEstatus.Edicion)
            _edicion = value
        End Set
    End Property

End Class
