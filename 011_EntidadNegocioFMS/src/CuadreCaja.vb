''' <summary>
''' Holds one row of figures tied to a TipoPago: a document, a count, several Double amounts, a
''' note, a selection flag, and integer ids for the register, its log entries and the user. Every
''' amount is stored as given, so MontoDiferencia is not derived from MontoFisico or MontoTesoreria
''' and must be filled in by the caller. DescripcionTipoPago reads through the held TipoPago, so
''' TipoPago must be assigned before that read. ListaCuadreCajaDet starts as an empty list, and
''' because CuadreCajaDet inherits this class, each detail row also carries its own empty list.
''' </summary>
Public Class CuadreCaja
    Private _tipoPago As TipoPago
    Public Property TipoPago() As TipoPago
        Get
            Return _tipoPago
        End Get
        Set(ByVal value As TipoPago)
            _tipoPago = value
        End Set
    End Property

    Private _documento As String
    Public Property Documento() As String
        Get
            Return _documento
        End Get
        Set(ByVal value As String)
            _documento = value
        End Set
    End Property

    Private _cantidad As Integer
    Public Property Cantidad() As Integer
        Get
            Return _cantidad
        End Get
        Set(ByVal value As Integer)
            _cantidad = value
        End Set
    End Property

    Private _monto As Double
    Public Property Monto() As Double
        Get
            Return _monto
        End Get
        Set(ByVal value As Double)
            _monto = value
        End Set
    End Property

    Private _seleccionado As Boolean
    Public Property Seleccionado() As Boolean
        Get
            Return _seleccionado
        End Get
        Set(ByVal value As Boolean)
            _seleccionado = value
        End Set
    End Property

    Public ReadOnly Property DescripcionTipoPago() As String
        Get
            Return _tipoPago.Descripcion
        End Get

    End Property

    Private _MontoFisico As Double
    Public Property MontoFisico() As Double
        Get
            Return _MontoFisico
        End Get
        Set(ByVal value As Double)
            _MontoFisico = value
        End Set
    End Property

    Private _MontoTesoreria As Double
    Public Property MontoTesoreria() As Double
        Get
            Return _MontoTesoreria
        End Get
        Set(ByVal value As Double)
            _MontoTesoreria = value
        End Set
    End Property

    Private _MontoDiferencia As Double
    Public Property MontoDiferencia() As Double
        Get
            Return _MontoDiferencia
        End Get
        Set(ByVal value As Double)
            _MontoDiferencia = value
        End Set
    End Property

    Private _MontoPase As Double
    Public Property MontoPase() As Double
        Get
            Return _MontoPase
        End Get
        Set(ByVal value As Double)
            _MontoPase = value
        End Set
    End Property

    Private _Observacion As String
    Public Property Observacion() As String
        Get
            Return _Observacion
        End Get
        Set(ByVal value As String)
            _Observacion = value
        End Set
    End Property

    Private _ListaCuadreCajaDet As New List(Of CuadreCajaDet)
    Public Property ListaCuadreCajaDet() As List(Of CuadreCajaDet)
        Get
            Return _ListaCuadreCajaDet
        End Get
        Set(ByVal value As List(Of CuadreCajaDet))
            _ListaCuadreCajaDet = value
        End Set
    End Property


    Private _IdCajaBitacora As Integer
    Public Property IdCajaBitacora() As Integer
        Get
            Return _IdCajaBitacora
        End Get
        Set(ByVal value As Integer)
            _IdCajaBitacora = value
        End Set
    End Property

    Private _NroCaja As Integer
    Public Property NroCaja() As Integer
        Get
            Return _NroCaja
        End Get
        Set(ByVal value As Integer)
            _NroCaja = value
        End Set
    End Property

    Private _IdUsuario As Integer
    Public Property IdUsuario() As Integer
        Get
            Return _IdUsuario
        End Get
        Set(ByVal value As Integer)
            _IdUsuario = value
        End Set
    End Property

    Private _IdCajaBitacoraDet As Integer
    Public Property IdCajaBitacoraDet() As Integer
        Get
            Return _IdCajaBitacoraDet
        End Get
        Set(ByVal value As Integer)
            _IdCajaBitacoraDet = value
        End Set
    End Property


End Class
