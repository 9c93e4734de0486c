' Models a lighter purchase order header than OrdenCompraCab2: id, a date kept as text, supplier,
' status, a list of OrdenCompraDet3 lines, failure and replenishment flags and two day counts.
' Everything is stored as set except EstatusDescripcion, which reads the status enum each time.
Imports EntidadNegocio.General.EnumEstatus
Public Class OrdenCompraCab3
    Private _id As Integer
    ''' <summary>
    ''' The order date is a String with no default, so it is Nothing until assigned.
    ''' </summary>
    Private _fecha As String

    ''' <summary>
    ''' Proveedor and Detalle start as a new supplier and an empty list, so they are not Nothing
    ''' unless a setter stores Nothing.
    ''' </summary>
    Private _proveedor As New Proveedor
    ''' <summary>
    ''' Defaults to Abierta, the EstadoOrdenCompra value 0.
    ''' </summary>
    Private _estatus As EstadoOrdenCompra = EstadoOrdenCompra.Abierta
    Private _detalle As New List(Of OrdenCompraDet3)
    ''' <summary>
    ''' Falla and Reposicion default to False, and PromedioDias and DiasSugerido default to 0.
    ''' </summary>
    Private _Falla As Boolean
    Public Property Falla() As Boolean
        Get
            Return Me._Falla
        End Get
        Set(ByVal value As Boolean)
            Me._Falla = value
        End Set
    End Property

    Private _Reposicion As Boolean
    Public Property Reposicion() As Boolean
        Get
            Return Me._Reposicion
        End Get
        Set(ByVal value As Boolean)
            Me._Reposicion = value
        End Set
    End Property

    Private _PromedioDias As Integer

    Public Property PromedioDias() As Integer
        Get
            Return _PromedioDias
        End Get
        Set(value As Integer)
            _PromedioDias = value
        End Set
    End Property

    Private _DiasSugerido As Integer

    Public Property DiasSugerido() As Integer
        Get
            Return _DiasSugerido
        End Get
        Set(value As Integer)
            _DiasSugerido = value
        End Set
    End Property

    Public Property Id() As Integer
        Get
            Return Me._id
        End Get
        Set(ByVal value As Integer)
            Me._id = value
        End Set
    End Property

    Public Property Fecha() As String
        Get
            Return Me._fecha
        End Get
        Set(ByVal value As String)
            Me._fecha = value
        End Set
    End Property

    Public Property Proveedor() As Proveedor
        Get
            Return Me._proveedor
        End Get
        Set(ByVal value As Proveedor)
            Me._proveedor = value
        End Set
    End Property

    Public Property Detalle() As List(Of OrdenCompraDet3)
        Get
            Return Me._detalle
        End Get
        Set(ByVal value As List(Of OrdenCompraDet3))
            Me._detalle = value
        End Set
    End Property


    Public Property Estatus() As EstadoOrdenCompra
        Get
            Return Me._estatus
        End Get
        Set(ByVal value As EstadoOrdenCompra)
            Me._estatus = value
        End Set
    End Property

    Public ReadOnly Property EstatusDescripcion() As String
        Get
            ' Gives the enum member name, such as Abierta for a new order, or the number as text
            ' when no member matches.
            Return Me._estatus.ToString
        End Get
    End Property

End Class
