' Holds one product row of a supplier's inventory as a serializable set of properties, plus two
' calculations for a promotion keyed by CodigoDiasProm. ObtenerAcumuladoPorPromocion totals the
' Pedido quantities of the rows in a list that share a promotion code and have credit days.
' PendienteDiasProm compares MinimoDiasProm with AcumDiasProm to give what remains. AcumDiasProm
' is a plain stored value that the class never fills itself, so a caller must set it before
' PendienteDiasProm means anything.
Imports EntidadNegocio.General
''' <summary>
''' The Serializable attribute lets runtime serializers copy the private backing fields; every field
''' here is an Integer, Decimal or String, so no other type needs marking.
''' </summary>
<Serializable()> Public Class InventarioProveedor2
    ''' <summary>
    ''' Defaults to 0, which makes PendienteDiasProm equal to MinimoDiasProm, when that is not
    ''' negative, until a value is stored.
    ''' </summary>
    Private _AcumDiasProm As Integer
    Public Property AcumDiasProm() As Integer
        Get
            Return _AcumDiasProm
        End Get
        Set(ByVal value As Integer)
            _AcumDiasProm = value
        End Set
    End Property

    ''' <summary>
    ''' Works only on the list passed in and reads nothing from the instance it is called on. A row
    ''' counts when its CodigoDiasProm equals the argument and its DiasCred is above zero, and the
    ''' Pedido values of those rows are added. Example: rows (code 3, 30 days, Pedido 10), (code 3,
    ''' 0 days, Pedido 5) and (code 4, 15 days, Pedido 7) with code 3 give 10. An empty list or no
    ''' match gives 0.
    ''' </summary>
    Public Function ObtenerAcumuladoPorPromocion(ByVal _codDiasProm As Integer, _list As List(Of InventarioProveedor2)) As Integer
        Try
            ' The VB And evaluates both conditions on every row; Sum over Int32 is checked, so a
            ' total beyond Integer.MaxValue raises OverflowException.
            Return (From x In _list Where x.CodigoDiasProm = _codDiasProm And x.DiasCred > 0 Select x.Pedido).Sum()
        Catch ex As Exception
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Gives how much of MinimoDiasProm is still missing after AcumDiasProm, floored at 0. With a
    ''' minimum of 50 and 20 accumulated the result is 30; with 60 accumulated the difference is -10
    ''' and the result is 0.
    ''' </summary>
    Public ReadOnly Property PendienteDiasProm() As Integer
        Get
            Try
                 ' IIf evaluates both branches and returns Object, which is converted back to
                 ' Integer on return, so the subtraction is computed twice.
                 Return IIf((Me.MinimoDiasProm - Me.AcumDiasProm) < 0, 0, (Me.MinimoDiasProm - Me.AcumDiasProm))
            Catch ex As Exception
                Return 0
            End Try         
        End Get

    End Property

    Private _ProveedorID As Integer
    Public Property ProveedorID() As Integer
        Get
            Return _ProveedorID
        End Get
        Set(ByVal value As Integer)
            _ProveedorID = value
        End Set
    End Property

    Private _ProveedorDescripcion As String
    Public Property ProveedorDescripcion() As String
        Get
            Return _ProveedorDescripcion
        End Get
        Set(ByVal value As String)
            _ProveedorDescripcion = value
        End Set
    End Property

    Private _ProductoID As Integer
    Public Property ProductoID() As Integer
        Get
            Return _ProductoID
        End Get
        Set(ByVal value As Integer)
            _ProductoID = value
        End Set
    End Property

    Private _ProductoDescripcion As String
    Public Property ProductoDescripcion() As String
        Get
            Return _ProductoDescripcion
        End Get
        Set(ByVal value As String)
            _ProductoDescripcion = value
        End Set
    End Property

    Private _CostoBruto As Decimal
    Public Property CostoBruto() As Decimal
        Get
            Return _CostoBruto
        End Get
        Set(ByVal value As Decimal)
            _CostoBruto = value
        End Set
    End Property

    Private _CostoNeto As Decimal
    Public Property CostoNeto() As Decimal
        Get
            Return _CostoNeto
        End Get
        Set(ByVal value As Decimal)
            _CostoNeto = value
        End Set
    End Property

    Private _DctoAdi As Decimal
    Public Property DctoAdi() As Decimal
        Get
            Return _DctoAdi
        End Get
        Set(ByVal value As Decimal)
            _DctoAdi = value
        End Set
    End Property

    Private _DctoCom As Decimal
    Public Property DctoCom() As Decimal
        Get
            Return _DctoCom
        End Get
        Set(ByVal value As Decimal)
            _DctoCom = value
        End Set
    End Property

    Private _Inventario As Integer
    Public Property Inventario() As Integer
        Get
            Return _Inventario
        End Get
        Set(ByVal value As Integer)
            _Inventario = value
        End Set
    End Property

    Private _Existencia As Integer
    Public Property Existencia() As Integer
        Get
            Return _Existencia
        End Get
        Set(ByVal value As Integer)
            _Existencia = value
        End Set
    End Property

    Private _CantidadEmp As Integer
    Public Property CantidadEmp() As Integer
        Get
            Return _CantidadEmp
        End Get
        Set(ByVal value As Integer)
            _CantidadEmp = value
        End Set
    End Property

    Private _DctoEmp As Decimal
    Public Property DctoEmp() As Decimal
        Get
            Return _DctoEmp
        End Get
        Set(ByVal value As Decimal)
            _DctoEmp = value
        End Set
    End Property

    Private _DctoUfi As Decimal
    Public Property DctoUfi() As Decimal
        Get
            Return _DctoUfi
        End Get
        Set(ByVal value As Decimal)
            _DctoUfi = value
        End Set
    End Property

    Private _Pedido As Integer
    Public Property Pedido() As Integer
        Get
            Return _Pedido
        End Get
        Set(ByVal value As Integer)
            _Pedido = value
        End Set
    End Property

    Private _Umf As Integer
    Public Property Umf() As Integer
        Get
            Return _Umf
        End Get
        Set(ByVal value As Integer)
            _Umf = value
        End Set
    End Property

    Private _DiasCred As Integer
    Public Property DiasCred() As Integer
        Get
            Return _DiasCred
        End Get
        Set(ByVal value As Integer)
            _DiasCred = value
        End Set
    End Property

    Private _Original As Integer
    Public Property Original() As Integer
        Get
            Return _Original
        End Get
        Set(ByVal value As Integer)
            _Original = value
        End Set
    End Property

    Private _MinimoDiasProm As Integer
    Public Property MinimoDiasProm() As Integer
        Get
            Return _MinimoDiasProm
        End Get
        Set(ByVal value As Integer)
            _MinimoDiasProm = value
        End Set
    End Property

    Private _CodigoDiasProm As Integer
    Public Property CodigoDiasProm() As Integer
        Get
            Return _CodigoDiasProm
        End Get
        Set(ByVal value As Integer)
            _CodigoDiasProm = value
        End Set
    End Property

    Private _Fabricante As String
    Public Property Fabricante() As String
        Get
            Return _Fabricante
        End Get
        Set(ByVal value As String)
            _Fabricante = value
        End Set
    End Property

    Private _PrincipioActivo As String
    Public Property PrincipioActivo() As String
        Get
            Return _PrincipioActivo
        End Get
        Set(ByVal value As String)
            _PrincipioActivo = value
        End Set
    End Property

    Private _CodBarraPro As String
    Public Property CodBarraPro() As String
        Get
            Return _CodBarraPro
        End Get
        Set(ByVal value As String)
            _CodBarraPro = value
        End Set
    End Property
End Class
