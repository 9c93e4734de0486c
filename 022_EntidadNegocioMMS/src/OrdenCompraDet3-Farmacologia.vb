' Holds purchasing and pharmacy data objects that are mostly plain property holders. The few with
' logic derive values on read or on write: an order line computes its subtotal, and a
' purchase-return header totals its returned lines, split by whether tax applies. ProductoDet
' keeps public price (PVP), pharmacy price (PVF), discount and margin tied together through shared
' private fields. Setting PVF, Dcto or Rentabilidad recomputes the others from whatever CostoNeto
' and PVP hold at that moment. So cost and PVP must be set first, or the derived values come out
' as zero or meaningless.
Imports EntidadNegocio.General

#Region "OrdenCompraDet3"
Public Class OrdenCompraDet3
    Public Property Id As Integer
    Public Property IdOrden As Integer
    Public Property Seleccionado As Boolean
    Public Property Nuevo As Boolean
    Public Property Manual As Boolean
    Public Property ProductoId As Integer
    Public Property ProductoDescripcion As String
    Public Property ProveedorId As Integer
    Public Property ProveedorDescripcion As String
    Public Property CostoP As Decimal
    Public Property CostoF As Decimal
    Public Property PrecioP As Decimal
    Public Property PrecioF As Decimal
    Public Property Existencia As Integer
    Public Property Sugerido As Integer
    Public Property Cantidad As Integer
    Public Property Transito As Integer
    ''' <summary>
    ''' Recomputed on every read from the current Cantidad and CostoP, with no rounding, so 3 units
    ''' at 12.345 give 37.035.
    ''' </summary>
    Public ReadOnly Property Subtotal As Decimal
        Get
            Return Cantidad * CostoP
        End Get
    End Property
    Public Property Anomalia As Boolean
    Public Property ReferenciaProveedor As String
    Public Property DctoUfi As Decimal
    Public Property DctoCom As Decimal
    Public Property DctoAdic As Decimal
    Public Property DctoEmp As Decimal
    Public Property CantidadEmp As Integer
    Public Property ExistenciaProv As Integer
    Public Property DiasCredito As Integer
End Class

#End Region

#Region "Devolucion"

''' <summary>
''' Adds return data to the inherited purchase header. The two totals split DetalleDevolucion by
''' PorcImpuesto: exactly zero counts as exempt and above zero as taxable, so a line with a negative
''' rate is counted in neither.
''' </summary>
Public Class DevolucionCompraCab
    Inherits CompraCab

    Public Property NumeroDevolucion() As Integer
    Public Property FechaDevolucion() As Date
    Public Property NumeroNota() As String
    Public Property FechaNota() As Date
    Public Property DetalleDevolucion() As List(Of DevolucionCompraDet)
    Public Property EstatusDev() As EnumEstatus.EstadoDevolucion
    Public Property Edicion As EnumEstatus.Edicion
    Public Property IdOrigenAjuste As Integer

    ''' <summary>
    ''' Declared without a return type, so the Decimal comes back boxed as Object. Each line is
    ''' rounded to two decimals before summing and the sum is rounded again. Math.Round rounds a
    ''' midpoint to the even neighbour, so one unit at 0.125 adds 0.12. A Nothing or empty detail
    ''' list leaves the total at its default 0, and any exception also yields 0.
    ''' </summary>
    Public Function CalcularTotalExentoDevolucion()
        Try
            Dim totalExento As Decimal
            If Not DetalleDevolucion Is Nothing AndAlso DetalleDevolucion.Count > 0 Then
                totalExento = (From i In DetalleDevolucion
                               Where i.PorcImpuesto = 0
                               Select Math.Round((i.CantidadDevolucion * i.CostoNeto), 2)).Sum
            End If
            Return Math.Round(totalExento, 2)
        Catch ex As Exception
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Mirrors the exempt total but keeps lines whose PorcImpuesto is above zero, with the same
    ''' per-line rounding and the same 0 on an empty list or an exception.
    ''' </summary>
    Public Function CalcularTotalGrabableDevolucion()
        Try
            Dim totalGrabable As Decimal
            If Not DetalleDevolucion Is Nothing AndAlso DetalleDevolucion.Count > 0 Then
                totalGrabable = (From i In DetalleDevolucion
                                 Where i.PorcImpuesto > 0
                                 Select Math.Round((i.CantidadDevolucion * i.CostoNeto), 2)).Sum
            End If
            Return Math.Round(totalGrabable, 2)
        Catch ex As Exception
            Return 0
        End Try
    End Function

End Class
#End Region

Public Class Fabricante
    Public Property Id() As Integer

    Private _codigo As String
    Public Property Codigo() As String
        Get
            ' An unset or Nothing code reads back as String.Empty, so callers never receive
            ' Nothing from this property.
            Return IIf(IsNothing(_codigo), String.Empty, _codigo)
        End Get
        Set(ByVal value As String)
            _codigo = value
        End Set
    End Property
    Public Property Descripcion() As String
    Public Property Estatus() As EnumEstatus.Registro

    ''' <summary>
    ''' New instances start in automatic edit mode until a caller changes it.
    ''' </summary>
    Private _edicion As EnumEstatus.Edicion = EnumEstatus.Edicion.Automatico
    Public Property Edicion() As EnumEstatus.Edicion
        Get
            Return _edicion
        End Get
        Set(ByVal value As EnumEstatus.Edicion)
            _edicion = value
        End Set
    End Property

    Private _seleccionado As Boolean = False
    Public Property Seleccionado() As Boolean
        Get
            Return _seleccionado
        End Get
        Set(ByVal value As Boolean)
            _seleccionado = value
        End Set
    End Property

    Private _editable As Boolean = False
    Public Property Editable() As Boolean
        Get
            Return _editable
        End Get
        Set(ByVal value As Boolean)
            _editable = value
        End Set
    End Property

End Class

''' <summary>
''' String fields start as String.Empty rather than Nothing. IdPrincipios is a string kept
''' separately from the integer IdPrincipio.
''' </summary>
Public Class PrincipioActivoDetalle

    Private _idprincipio As Integer = 0
    Public Property IdPrincipio() As Integer
        Get
            Return _idprincipio
        End Get
        Set(ByVal value As Integer)
            _idprincipio = value
        End Set
    End Property

    Private _descripcion As String = String.Empty
    Public Property Descripcion() As String
        Get
            Return _descripcion
        End Get
        Set(ByVal value As String)
            _descripcion = value
        End Set
    End Property

    Private _idprincipios As String = String.Empty
    Public Property IdPrincipios() As String
        Get
            Return _idprincipios
        End Get
        Set(ByVal value As String)
            _idprincipios = value
        End Set
    End Property

    Public Property Status() As EnumEstatus.Registro
    Public Property Edicion() As EnumEstatus.Edicion

End Class

''' <summary>
''' Wraps a Producto and exposes several of its values through read-only properties. Those
''' properties dereference Producto, or nested objects under it, without checks, so they throw if it
''' has not been assigned.
''' </summary>
Public Class ProductoDet

    Private _producto As Producto
    Public Property Producto() As Producto
        Get
            Return _producto
        End Get
        Set(ByVal value As Producto)
            _producto = value
        End Set
    End Property

    Private _costob As Decimal
    Public Property CostoBruto() As Decimal
        Get
            ' Rounded only on read; the field keeps full precision. The margin calculations use
            ' the unrounded _coston field, not the rounded CostoNeto value.
            Return Math.Round(_costob, 2)
        End Get
        Set(ByVal value As Decimal)
            _costob = value
        End Set
    End Property

    Private _coston As Decimal
    Public Property CostoNeto() As Decimal
        Get
            Return Math.Round(_coston, 2)
        End Get
        Set(ByVal value As Decimal)
            _coston = value
        End Set
    End Property

    Private _pvp As Decimal
    Public Property PVP() As Decimal
        Get
            Return _pvp
        End Get
        Set(ByVal value As Decimal)
            _pvp = value
        End Set
    End Property

    Private _pvp_ant As Decimal
    Public Property PVP_ANT() As Decimal
        Get
            Return _pvp_ant
        End Get
        Set(ByVal value As Decimal)
            _pvp_ant = value
        End Set
    End Property

    Private _pvp_act As Decimal
    Public Property PVP_ACT() As Decimal
        Get
            Return _pvp_act
        End Get
        Set(ByVal value As Decimal)
            _pvp_act = value
        End Set
    End Property

    Private _pvf As Decimal
    Public Property PVF() As Decimal
        Get
            Return _pvf
        End Get
        Set(ByVal value As Decimal)
            ' Rounded on write, unlike PVP, PVP_ANT and PVP_ACT, which keep every decimal
            ' given. The discount off PVP and the margin follow from it.
            _pvf = Math.Round(value, 2)
            ' With PVP 20 and PVF 15, the discount becomes 100 - 15/20*100 = 25. With a net cost
            ' of 12, the margin becomes 100 - 12*100/15 = 20.
            _dcto = ObtenerDescuento(_pvf, _pvp)
            _porcR = ObtenerRentabilidad(_pvf, _coston)
        End Set
    End Property

    Private _porcG As Decimal
    Public Property Ganancia() As Decimal
        Get
            Return Math.Round(_porcG, 2)
        End Get
        Set(ByVal value As Decimal)
            ' Stores only the percentage. It re-rounds the stored PVP to two decimals but
            ' recomputes neither PVF, the discount nor the margin.
            _porcG = value
            _pvp = Math.Round(_pvp, 2)
        End Set
    End Property

    Private _porcR As Decimal
    Public Property Rentabilidad() As Decimal
        Get
            Return _porcR
        End Get
        Set(ByVal value As Decimal)
            ' The margin sets PVF, and PVP becomes the price whose discount leaves that PVF
            ' (the same share off a price as the margin).
            _porcR = Math.Round(value, 2)
            ' With cost 12 and margin 20, PVF = 12*100/80 = 15. With the current discount at 25,
            ' PVP = 15*100/75 = 20. A margin of exactly 100 divides by zero, the helper catches
            ' it, and both prices fall to 0.
            _pvf = ObtenerPVFRent(_coston, _porcR)
            _pvp = ObtenerPVFRent(_pvf, _dcto)
        End Set
    End Property

    Private _dcto As Decimal
    ''' <summary>
    ''' Rounded on both write and read, so the stored field always holds two decimals. PVF is
    ''' PVP less this discount, and the margin follows.
    ''' </summary>
    Public Property Dcto() As Decimal
        Get
            _dcto = Math.Round(_dcto, 2)
            Return _dcto
        End Get
        Set(ByVal value As Decimal)
            _dcto = Math.Round(value, 2)
            ' With PVP 20 and a discount of 25, PVF = 20 - 20*0.25 = 15. The margin is then
            ' recomputed from that PVF and the stored cost.
            _pvf = ObtenerPVF(_pvp, _dcto)
            _porcR = ObtenerRentabilidad(_pvf, _coston)
        End Set
    End Property

    Private _fechaIngreso As DateTime

    Private _estatus As EnumEstatus.Registro
    Public Property Estatus() As EnumEstatus.Registro
        Get
            Return _estatus
        End Get
        Set(ByVal value As EnumEstatus.Registro)
            _estatus = value
        End Set
    End Property

    Private _edicion As EnumEstatus.Edicion = EnumEstatus.Edicion.Automatico
    Public Property Edicion() As EnumEstatus.Edicion
        Get
            Return _edicion
        End Get
        Set(ByVal value As EnumEstatus.Edicion)
            _edicion = value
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

    Private _cantidadAlmacen As Integer
    Private _seleccionado As Boolean

    ''' <summary>
    ''' Id, Codigo, Descripcion and CodigoBarras read straight from the wrapped product and are
    ''' never stored here.
    ''' </summary>
    Public ReadOnly Property Id() As Integer
        Get
            Return _producto.Id
        End Get
    End Property

    Public ReadOnly Property Codigo() As String
        Get
            Return _producto.Codigo
        End Get
    End Property

    Public ReadOnly Property Descripcion() As String
        Get
            Return _producto.Descripcion
        End Get
    End Property

    Public ReadOnly Property CodigoBarras() As String
        Get
            Return _producto.CodigoBarras
        End Get
    End Property

    Public ReadOnly Property Alicuota() As Decimal
        Get
            ' The tax rate comes from the product's Iva object, so that object must also be set.
            Return _producto.Iva.Valor
        End Get
    End Property

    Public Property Seleccionado() As Boolean
        Get
            Return _seleccionado
        End Get
        Set(ByVal value As Boolean)
            _seleccionado = value
        End Set
    End Property

    Private _precioDolares As Decimal
    Public Property PrecioDolares() As Decimal
        Get
            Return _precioDolares
        End Get
        Set(ByVal value As Decimal)
            _precioDolares = value
        End Set
    End Property

    Private _costofarmacia As Decimal
    Public Property Costofarmacia() As Decimal
        Get
            Return _costofarmacia
        End Get
        Set(ByVal value As Decimal)
            _costofarmacia = value
        End Set
    End Property

    Private _costoproveedor As Decimal
    Public Property Costoproveedor() As Decimal
        Get
            Return _costoproveedor
        End Get
        Set(ByVal value As Decimal)
            _costoproveedor = value
        End Set
    End Property

    Private _cumpleCosto As Boolean
    Public Property CumpleCosto() As Boolean
        Get
            Return _cumpleCosto
        End Get
        Set(ByVal value As Boolean)
            _cumpleCosto = value
        End Set
    End Property

    Public ReadOnly Property UbicacionDescripcion As String
        Get
            Return _producto.Ubicacion.Descripcion
        End Get
    End Property

    Public ReadOnly Property AlmacenDescripcion As String
        Get
            Return _producto.Ubicacion.Almacen.Descripcion
        End Get
    End Property

    Private _cantidadProveedor As Integer
    Public Property CantidadProveedor() As Integer
        Get
            Return _cantidadProveedor
        End Get
        Set(ByVal value As Integer)
            _cantidadProveedor = value
        End Set
    End Property

    Public Property CantidadAlmacen() As Integer
        Get
            Return _cantidadAlmacen
        End Get
        Set(ByVal value As Integer)
            _cantidadAlmacen = value
        End Set
    End Property

    Public ReadOnly Property ExisteEnOtroAlmacen() As Boolean
        Get
            ' True only when stock exists elsewhere while Cantidad is zero. CantidadAlmacen 5 with
            ' Cantidad 0 gives True; with Cantidad 2 it gives False.
            Return (CantidadAlmacen > 0) And (Cantidad = 0)
        End Get
    End Property

    Public ReadOnly Property CodigoLote As String
        Get
            Return Me.Producto.Inventario.Lote.Codigo
        End Get
    End Property

    Public ReadOnly Property ExpiracionLote As String
        Get
            Return Me.Producto.Inventario.Lote.FechaExpira
        End Get
    End Property

    Public ReadOnly Property PrincipioActivo As String
        Get
            Return Me.Producto.PrincipioActivoDescripcion
        End Get
    End Property

    Private _controlado As Boolean = False
    Public Property Controlado() As Boolean
        Get
            Return _controlado
        End Get
        Set(ByVal value As Boolean)
            _controlado = value
        End Set
    End Property

    Private _psicotropico As Boolean = False
    Public Property Psicotropico() As Boolean
        Get
            Return _psicotropico
        End Get
        Set(ByVal value As Boolean)
            _psicotropico = value
        End Set
    End Property

    ''' <summary>
    ''' Equality rests only on the active-ingredient description, so two details for different
    ''' products with the same ingredient compare equal. List(Of ProductoDet).Contains and IndexOf
    ''' match on this. Under VB string comparison, Nothing equals an empty string.
    ''' </summary>
    Public Overrides Function Equals(ByVal obj As Object) As Boolean
        Dim objec As ProductoDet = TryCast(obj, ProductoDet)
        If objec IsNot Nothing AndAlso
           Me.PrincipioActivo = objec.PrincipioActivo Then
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' A PVP of zero or less gives 0. A PVF above PVP would yield a negative discount and is
    ''' clamped to 0, so PVF 25 against PVP 20 gives 0, not -25.
    ''' </summary>
    Private Function ObtenerDescuento(_pvfValue As Decimal, _pvpValue As Decimal) As Decimal
        Try
            Dim _result As Decimal

            If _pvpValue > 0 Then
                _result = Math.Round(100 - ((_pvfValue / _pvpValue) * 100), 2)
            Else
                _result = 0
            End If
            If _result < 0 Then
                _result = 0
            End If
            Return _result
        Catch ex As Exception
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Returns Object; the Decimal result or the Double 0.0 is converted when it is assigned to a
    ''' Decimal field. A margin above 100 makes the divisor negative, so the result is clamped to 0.
    ''' </summary>
    Private Function ObtenerPVFRent(_costoNetoValue As Decimal, _rentValue As Decimal)
        Try
            Dim _result As Decimal = Math.Round(_costoNetoValue * 100 / (100 - _rentValue), 2)

            If _result < 0 Then
                _result = 0
            End If

            Return _result
        Catch ex As Exception
            Return 0.0
        End Try
    End Function

    ''' <summary>
    ''' A discount above 100 would make the price negative, so it is clamped to 0. A discount of 0
    ''' returns PVP rounded to two decimals.
    ''' </summary>
    Private Function ObtenerPVF(_pvpValue As Decimal, _dctoValue As Decimal)
        Try
            Dim resul_ = (_pvpValue - _pvpValue * (_dctoValue / 100))
            resul_ = Math.Round(resul_, 2)

            If resul_ < 0 Then
                resul_ = 0
            End If

            Return resul_
        Catch ex As Exception
            Return 0.0
        End Try
    End Function

    ''' <summary>
    ''' A PVF of zero or less gives 0. Unlike the other helpers, a negative margin is kept, so cost
    ''' 18 against PVF 15 gives 100 - 1800/15 = -20.
    ''' </summary>
    Private Function ObtenerRentabilidad(_pvfValue As Decimal, _costoNetoValue As Decimal)
        Try
            Dim _result As Decimal
            If _pvfValue > 0 Then
                _result = 100 - (_costoNetoValue * 100 / IIf(_pvfValue = 0, 1, _pvfValue))
                _result = Math.Round(_result, 2)
            Else
                _result = 0
            End If
            Return _result
        Catch ex As Exception
            Return 0.0
        End Try
    End Function

End Class

''' <summary>
''' Four free-text fields with no defaults, so each reads as Nothing until it is set.
''' </summary>
Public Class Farmacologia
    Private _composicion As String
    Public Property Composicion() As String
        Get
            Return _composicion
        End Get
        Set(ByVal value As String)
            _composicion = value
        End Set
    End Property

    Private _posologia As String
    Public Property Posologia() As String
        Get
            Return _posologia
        End Get
        Set(ByVal value As String)
            _posologia = value
        End Set
    End Property

    Private _indicaciones As String
    Public Property Indicaciones() As String
        Get
            Return _indicaciones
        End Get
        Set(ByVal value As String)
            _indicaciones = value
        End Set
    End Property

    Private _contraIndicaciones As String
    Public Property ContraIndicaciones() As String
        Get
            Return _contraIndicaciones
        End Get
        Set(ByVal value As String)
            _contraIndicaciones = value
        End Set
    End Property
End Class
