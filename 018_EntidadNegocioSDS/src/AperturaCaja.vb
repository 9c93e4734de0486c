' Holds the data of one register opening: its number, the cashier Usuario, the register number,
' opening and closing timestamps, opening amount, a free-text status and the allowed payment
' types. Every property except NombreUsuario reads or writes its backing field with no checks, so
' callers can fill it in any order.
Imports EntidadNegocio.RALBETO

Public Class AperturaCaja
    Private _idapertura As Integer
    Private _usuariocajero As Usuario
    Private _numerocaja As Integer
    ''' <summary>
    ''' Both timestamps keep the default DateTime value until set, and nothing here checks that
    ''' FechaCierre comes after FechaApertura.
    ''' </summary>
    Private _fechaapertura As DateTime
    Private _fechacierre As DateTime
    Private _montoapertura As Double
    Private _status As String
    ''' <summary>
    ''' Not created here, so ListaTipoPagos stays Nothing until a list is assigned.
    ''' </summary>
    Private _ListaTipoPagos As List(Of FMS.TipoPago)


    Public Property NumeroApertura As Integer
        Get
            Return _idapertura
        End Get
        Set(value As Integer)
            _idapertura = value
        End Set
    End Property
    Public Property UsuarioCajero As Usuario
        Get
            Return _usuariocajero
        End Get
        Set(value As Usuario)
            _usuariocajero = value
        End Set
    End Property
    Public Property NumeroCaja As Integer
        Get
            Return _numerocaja
        End Get
        Set(value As Integer)
            _numerocaja = value
        End Set
    End Property
    Public Property FechaApertura As DateTime
        Get
            Return _fechaapertura
        End Get
        Set(value As DateTime)
            _fechaapertura = value
        End Set
    End Property
    Public Property FechaCierre As DateTime
        Get
            Return _fechacierre
        End Get
        Set(value As DateTime)
            _fechacierre = value
        End Set
    End Property

    Public Property Status As String
        Get
            Return _status
        End Get
        Set(value As String)
            _status = value
        End Set
    End Property

    Public Property MontoApertura As Double
        Get
            Return _montoapertura
        End Get
        Set(value As Double)
            _montoapertura = value
        End Set
    End Property

    Public ReadOnly Property NombreUsuario As String
        Get
            ' Reads Nombre from the stored cashier on every call, with no fallback when no cashier
            ' has been assigned.
            Return _usuariocajero.Nombre
        End Get
    End Property

    Public Property ListaTipoPagos As List(Of FMS.TipoPago)
        Get
            Return _ListaTipoPagos
        End Get
        Set(value As List(Of FMS.TipoPago))
            _ListaTipoPagos = value
        End Set
    End Property


End Class
