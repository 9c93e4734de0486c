' Holds one product's price-list data: current, historical and dollar prices and costs, plus
' profit-margin figures derived from them. When _valor is positive, the margin properties return
' the values their setters stored; otherwise they compute the margin from cost and price. Setting
' MargenRent recalculates PrecioNuevo, and setting Redondar overwrites Precio. The private helpers
' turn any exception, such as division by zero, into 0.
Imports EntidadNegocio.EnumEstatus

Public Class ListaPrecio

    ''' <summary>
    ''' _porcR and _mRent hold the setter values, rounded to two decimals, that the getters return
    ''' only while _valor is above zero.
    ''' </summary>
    Private _porcR As Decimal
    Private _redondeo As Decimal
    Private _valor As Decimal
    Private _mRent As Decimal

    Private _preciodet As Decimal
#Region "Properties"
    Public Property Id As Integer
    Public Property Precio As Decimal
    Public Property Costo As Decimal
    Public Property Fecha As Date
    Public Property ProductoDescripcion As String
    Public Property IdTipoProducto As Integer
    Public Property IdFabricante As Integer
    Public Property IdCategoria As Integer
    Public Property Seleccionado As Boolean
    Public Property DescripcionTipoProducto As String
    Public Property DescripcionFabricante As String
    Public Property DescripcionCategoria As String
    Public Property CostoProveedor As Decimal
    Public Property RentProducto As Decimal
    Public Property IdHistorico As Integer
    Public Property PrecioHistorico As Decimal
    Public Property CostoHistorico As Decimal
    Public Property CostoPHistorico As Decimal
    Public Property fechahistorico As Date
    Public Property PrecioDolar As Decimal
    Public Property CostoDolar As Decimal
    Public Property CostoPDolar As Decimal
    Public Property RentabilidadDolar As Decimal
    Public Property PrecioSugeridoD As Decimal
    Public Property Bolivar As String = "Bs"
    Public Property Dolar As String = "$"
    Public Property ProductoDolarizado As Boolean
    Public Property Editable As EnumEstatus.Edicion
    Public Property PrecioNuevo As Decimal

#Region "Calculados"
    ''' <summary>
    ''' The gap between the current margin and the absolute MargenRent; e.g. cost 80 and price 100
    ''' give 20, and MargenRent computed from those same figures is also 20, so the result is 0.
    ''' Assigned values are discarded.
    ''' </summary>
    Public Property DiferenciaRent As Decimal
        Get
            If CostoProveedor = 0 Then
                Return 0
            ElseIf Precio = 0 Then
                Return 0
            Else
                Dim intermedio As Decimal = 100 - ((CostoProveedor / Precio) * 100)
                ' Math.Abs matters because MargenRent can be negative when cost exceeds price.
                Return Decimal.Round(intermedio - (Math.Abs(MargenRent)), 2)
            End If
        End Get
        Set(value As Decimal)
        End Set
    End Property
    Public Property MargenRent As Decimal
        Get
            If Me._valor > 0 Then
                Return _mRent
            Else
                Return ObtenerMargenRentabilidad()
            End If
        End Get
        Set(value As Decimal)
            _mRent = Decimal.Round(value, 2)
            ' PrecioNuevo is based on CostoProveedor and RentProducto, not on the value just
            ' assigned.
            Me.PrecioNuevo = ObtenerPrecioNuevoRent()
        End Set
    End Property

    Public Property RentabilidadHistorico As Decimal
        Get
            If Me._valor > 0 Then
                Return Me._porcR
            Else
                Return ObtenerRentabilidad()
            End If

        End Get
        Set(value As Decimal)
            _porcR = Decimal.Round(value, 2)
        End Set
    End Property

    Public Property Redondar As Decimal
        Get
            Return _redondeo
        End Get
        Set(value As Decimal)
            _redondeo = Decimal.Round(value, 2)
            ' The assigned value is stored but does not affect Precio; Precio only gains 1 and is
            ' rounded.
            Me.Precio = ObtenerRedondeo(_Precio)
        End Set
    End Property

    Private Function ObtenerPVFRent(ByVal _costoNetoValue As Decimal, ByVal _rentValue As Decimal)
        Try
            ' Rounds to a whole number; e.g. cost 50 at 30 percent gives 65.
            Dim pv = Decimal.Round((1 + (_rentValue / 100)) * _costoNetoValue)

            If pv < 0 Then
                pv = 0
            End If
            Return pv
        Catch ex As Exception
            Return 0.00
        End Try
    End Function
    Private Function ObtenerRedondeo(ByVal _precio As Decimal)
        Try
            ' Banker's rounding applies: 12.30 becomes 13, 12.50 becomes 14, and 13.50 also
            ' becomes 14.
            Dim precioRedondeado As Decimal = Decimal.Round(CDec(CDbl(_precio) + 1))
            If precioRedondeado < 0 Then
                precioRedondeado = 0
            End If
            Return precioRedondeado
        Catch ex As Exception
            Return 0.00
        End Try
    End Function
    Private Function ObtenerRentabilidad()
        Try
            ' E.g. cost 75 against price 100 gives 25.00. A zero PrecioHistorico throws and yields
            ' 0 through the catch.
            Dim rentabilidad As Decimal = Decimal.Round(100 - ((Me.CostoHistorico / Me.PrecioHistorico) * 100), 2)
            If rentabilidad < 0 Then
                rentabilidad = 0
            End If
            Return rentabilidad
        Catch ex As Exception
            Return 0.00
        End Try
    End Function
    Private Function ObtenerMargenRentabilidad()
        Try
            Dim rentabilidad As Decimal
            ' Zero price is checked explicitly. A negative result is not clamped, so cost 120 and
            ' price 100 give -20.
            If Me.Precio = 0 Then
                rentabilidad = 0
            Else
                rentabilidad = Decimal.Round(100 - ((Me.CostoProveedor / Me.Precio) * 100), 2)
            End If
            Return rentabilidad
        Catch ex As Exception
            Return 0.00
        End Try
    End Function
    Private Function ObtenerPrecioNuevoRent()
        Try
            ' Divides cost by the fraction left after the margin; e.g. cost 80 with 20 percent
            ' gives 100.00. A RentProducto of 100 divides by zero and returns 0.
            Dim precioNuevo As Decimal = Decimal.Round(Me.CostoProveedor / ((100 - Me.RentProducto) / 100), 2)

            If precioNuevo < 0 Then
                precioNuevo = 0
            End If

            Return precioNuevo
        Catch ex As Exception
            Return 0.00
        End Try
    End Function
#End Region
#Region "PropiedadesdeEmpaqueCompuesto"
    Public Property DescripcionDetallado As String
    Public Property PrecioOriginal As Decimal
    Public Property UnidadDetallada As Integer
    Public Property RentDetallada As Decimal
    Public Property IProductoDet As Integer
    Public Property SeleccionadoDet As Boolean
    Public Property IProdOri As Integer

    Private Function ObtenerPrecioxUnidades()
        Try
            ' E.g. 120 over 12 units gives 10.00. Zero units throws and yields 0.
            Dim preciounidad As Decimal = Decimal.Round(Me.PrecioOriginal / Me.UnidadDetallada, 2)
            If preciounidad < 0 Then
                preciounidad = 0
            End If
            Return preciounidad
        Catch ex As Exception
            Return 0.00
        End Try
    End Function
    Private Function Obtenerpreciodetallado()
        Try
            ' Applies RentDetallada to the per-unit price the same way as a sale margin; e.g.
            ' 10.00 at 25 percent gives 13.33.
            Dim precioUnitario As Decimal = Decimal.Round(ObtenerPrecioxUnidades() / (Decimal.Round(100 - Me.RentDetallada, 3) / 100), 2)
            If precioUnitario < 0 Then
                precioUnitario = 0
            End If
            Return precioUnitario
        Catch ex As Exception
            Return 0.00
        End Try
    End Function
    Public Property PrecioDetallado As Decimal
    Public Property PrecioDetalladoDolar As Decimal
    Public Property RentabilidadH As Decimal
#End Region


#End Region

End Class
