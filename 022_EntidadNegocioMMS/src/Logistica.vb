' Holds purchasing entities: an order header with its detail lines, a supplier's offer of a
' product for a sede, a branch's stock of a product, and two catalogue records with selection and
' edit flags. Prices flow upward through these types. InventarioProveedor.CalcularNetoSinEmpaque
' turns a gross cost into a net unit price, and CalcularNetoConEmpaque derives a package price
' from that net price. OrdenCompraCab totals the order by pricing each requested quantity of each
' matching supplier offer with those two prices. OrdenCompraCab.CalcularDescuentoGlobal works
' separately: it groups global discounts across all lines and offers and returns the money they
' take off. Several read-only properties read through referenced objects, so those objects must be
' set before the properties are read.
Imports EntidadNegocio.RALBETO
Imports EntidadNegocio.General

''' <summary>
''' Header of a purchase order. DetalleOrden holds its lines, and each line's ComprasProveedor
''' entries carry the quantities and prices that the two calculation methods read.
''' </summary>
Public Class OrdenCompraCab

#Region "Propiedades"

    Private _id As Integer
    Private _fecha As DateTime
    Private _subtotal As Decimal
    Private _total As Decimal
    Private _unidades As Integer
    ''' <summary>
    ''' Created with the instance, so ProveedorID and ProveedorDescripcion can be read before any
    ''' supplier is assigned. _sucursal, _sede and _detalle start as Nothing.
    ''' </summary>
    Private _proveedor As New Proveedor
    Private _producto As Producto
    Private _sucursal As CMS.Sucursal
    Private _sede As CMS.Sucursal
    ''' <summary>
    ''' Starts at Abierta, the member whose value is 0.
    ''' </summary>
    Private _estatus As General.EnumEstatus.EstadoOrdenCompra = General.EnumEstatus.EstadoOrdenCompra.Abierta
    Private _detalle As List(Of OrdenCompraDet)
    ''' <summary>
    ''' New headers start selected.
    ''' </summary>
    Private _seleccionado As Boolean = True
    Private _observacion As String
    Private _totalAutomatico As Decimal
    Private _activo As Boolean
    Private _IOrdencompra As Integer
    Private _DescripcionEstaus As String

    Public Property activo() As Boolean
        Get
            Return _activo
        End Get
        Set(ByVal value As Boolean)
            _activo = value
        End Set
    End Property
    Public Property IOrdencompra As Integer
        Get
            Return _IOrdencompra
        End Get
        Set(ByVal value As Integer)
            _IOrdencompra = value
        End Set
    End Property
    Public Property DescripcionEstaus As String
        Get
            Return _DescripcionEstaus
        End Get
        Set(ByVal value As String)
            _DescripcionEstaus = value
        End Set
    End Property

    Public Property Id() As Integer
        Get
            Return _id
        End Get
        Set(ByVal Value As Integer)
            _id = Value
        End Set
    End Property


    Public Property Fecha() As DateTime
        Get
            Return _fecha
        End Get
        Set(ByVal Value As DateTime)
            _fecha = Value
        End Set
    End Property

    Public Property Total() As Decimal
        Get
            Return _total
        End Get
        Set(ByVal Value As Decimal)
            _total = Value
        End Set
    End Property

    Public Property TotalAutomatico() As Decimal
        Get
            Return _totalAutomatico
        End Get
        Set(ByVal Value As Decimal)
            _totalAutomatico = Value
        End Set
    End Property

    Public Property SubTotal() As Decimal
        Get
            Return _subtotal
        End Get
        Set(ByVal Value As Decimal)
            _subtotal = Value
        End Set
    End Property


    Public Property Proveedor() As Proveedor
        Get
            Return _proveedor
        End Get
        Set(ByVal Value As Proveedor)
            _proveedor = Value
        End Set
    End Property
    Public Property Sucursal() As CMS.Sucursal
        Get
            Return _sucursal
        End Get
        Set(ByVal Value As CMS.Sucursal)
            _sucursal = Value
        End Set
    End Property
    Public Property Sede() As CMS.Sucursal
        Get
            Return _sede
        End Get
        Set(ByVal Value As CMS.Sucursal)
            _sede = Value

        End Set
    End Property
    Public Property EstatusOrden() As EnumEstatus.EstadoOrdenCompra
        Get
            Return _estatus
        End Get
        Set(ByVal Value As EnumEstatus.EstadoOrdenCompra)
            _estatus = Value
        End Set
    End Property
    Public Property DetalleOrden() As List(Of OrdenCompraDet)
        Get
            Return _detalle
        End Get
        Set(ByVal Value As List(Of OrdenCompraDet))
            _detalle = Value
        End Set
    End Property

    Public Property TotalUnidades() As Integer
        Get
            Return _unidades
        End Get
        Set(ByVal Value As Integer)
            _unidades = Value
        End Set
    End Property

    Public Property Seleccionado As Boolean
        Get
            Return _seleccionado
        End Get
        Set(value As Boolean)
            _seleccionado = value
        End Set
    End Property


    ''' <summary>
    ''' Reads through _proveedor, so assigning Nothing to Proveedor makes this and
    ''' ProveedorDescripcion throw.
    ''' </summary>
    Public ReadOnly Property ProveedorID As Integer
        Get
            Return _proveedor.Id
        End Get
    End Property
    Public ReadOnly Property ProveedorDescripcion As String
        Get
            Return _proveedor.Descripcion
        End Get
    End Property
    ''' <summary>
    ''' Throws NullReferenceException while Sede is Nothing, its initial state; SedeId behaves the
    ''' same.
    ''' </summary>
    Public ReadOnly Property SedeDescripcion As String
        Get
            Return _sede.Descripcion
        End Get
    End Property
    ''' <summary>
    ''' Throws while _producto is Nothing; ProductoId behaves the same.
    ''' </summary>
    Public ReadOnly Property ProductoDescripcion As String
        Get
            Return _producto.Descripcion
        End Get
    End Property

    Public ReadOnly Property ProductoId As Integer
        Get
            Return _producto.Id
        End Get
    End Property

    Public ReadOnly Property SedeId As Integer
        Get
            Return _sede.Id
        End Get
    End Property
    ''' <summary>
    ''' Gives the enum member name, for example "Abierta" for a new header.
    ''' </summary>
    Public ReadOnly Property EstatusOrdenDescripcion As String
        Get
            Return _estatus.ToString
        End Get
    End Property
    ''' <summary>
    ''' Enum GetHashCode returns the hash of the underlying value. For an Integer-based enum that is
    ''' the value itself, so a new header reports 0.
    ''' </summary>
    Public ReadOnly Property EstatusOrdenId As Integer
        Get
            Return _estatus.GetHashCode
        End Get
    End Property
    Public Property Observacion() As [String]
        Get
            Return _observacion
        End Get
        Set(ByVal Value As [String])
            _observacion = Value

        End Set
    End Property

#End Region

    ''' <summary>
    ''' Sums what the order costs from one supplier at one sede, over every detail line's offers
    ''' that match both ids. An offer that has both a package size and a package price is split: the
    ''' units ObtenerCantidadesConEmpaque returns are charged at PrecioNetoEmpaque, and the
    ''' remaining units at PrecioNeto. Otherwise every unit is charged at PrecioNeto. Any exception,
    ''' including _detalle or a Descuentos list being Nothing, yields 0, the same result as an order
    ''' with no matching offers.
    ''' </summary>
    Function CalcularTotalOrdenPorSede(ByVal idProveedor As Integer, ByVal idSede As Integer) As Decimal
        ' Declared outside both loops and set again for every line, to 0 when the line has no
        ' pack discount.
        Dim cantxEmpq As Integer = 0
        Try
            Dim sub_total As Decimal = 0D
            For Each itemDetalle As OrdenCompraDet In Me._detalle
                ' AndAlso skips the Sede check for lines of other suppliers, so their Sede may be
                ' unset.
                For Each itemCompras As InventarioProveedor In itemDetalle.ComprasProveedor.FindAll(Function(i) i.Proveedor.Id = idProveedor AndAlso i.Sede.Id = idSede)
                    ' The package size comes from the first discount in list order whose
                    ' UnidadEmpaque is positive, whatever its Valor or EsGlobal.
                    If (itemCompras.Descuentos.Exists(Function(d) d.UnidadEmpaque > 0)) Then cantxEmpq = itemCompras.Descuentos.Find(Function(d) d.UnidadEmpaque > 0).UnidadEmpaque Else cantxEmpq = 0
                    ' Both conditions are needed. A package price of 0, which
                    ' CalcularNetoConEmpaque returns when no package discount applies, sends the
                    ' offer to plain pricing even if a package size exists.
                    If (cantxEmpq > 0 And itemCompras.PrecioNetoEmpaque > 0) Then
                        sub_total +=
                            (itemDetalle.ObtenerCantidadesConEmpaque(itemCompras.CantidadSolicitada, cantxEmpq) * itemCompras.PrecioNetoEmpaque) +
                            ((itemCompras.CantidadSolicitada - itemDetalle.ObtenerCantidadesConEmpaque(itemCompras.CantidadSolicitada, cantxEmpq)) * itemCompras.PrecioNeto)
                    Else
                        ' Example without a package: 12 units at 3.75 add 45.00.
                        sub_total += (itemCompras.CantidadSolicitada * itemCompras.PrecioNeto)
                    End If
                Next
            Next
            ' Rounded only once, after all lines. Math.Round on Decimal rounds halves to even, so
            ' 10.125 becomes 10.12.
            Return Math.Round(sub_total, 2)
        Catch ex As Exception
            Return 0D
        End Try
    End Function
    ''' <summary>
    ''' Returns the money taken off by global discounts, using the parameter list rather than the
    ''' header's own DetalleOrden. Each positive global discount is grouped by Id, Valor and
    ''' supplier Id, and its Monto collects PrecioNeto times CantidadSolicitada, rounded to cents,
    ''' from every offer carrying it. The result is the sum over groups of Monto times Valor / 100,
    ''' each rounded to cents. Example: discount 7 at 10% on two offers worth 100.00 and 50.00 gives
    ''' Monto 150.00 and 15.00 off.
    ''' </summary>
    Function CalcularDescuentoGlobal(_detalle As List(Of OrdenCompraDet)) As Decimal
        Dim _descuentos As New List(Of DescuentoProveedor)
        ' Accumulated as Double and converted to Decimal on return.
        Dim _calculoMonto As Double
        ' Set when the current discount matches a group already in _descuentos. It is reset after
        ' each discount so the next one starts unfound.
        Dim _enc As Boolean = False
        'Recorremos los productos de la orden
        For Each _InvxProve As OrdenCompraDet In _detalle
            'Recorremos los proveedor que pertenecen al producto
            For Each _itemProd As InventarioProveedor In _InvxProve.ComprasProveedor
                'Consultamos si existe algun descuento global
                Dim _itemGlobal As List(Of DescuentoProveedor) = _itemProd.Descuentos.Select(Function(_pd) _pd).ToList
                ' And evaluates both tests for every discount; only positive global ones are
                ' grouped.
                For Each _itemDescuento As DescuentoProveedor In _itemGlobal.Where(Function(_dd) _dd.Valor > 0 And _dd.EsGlobal = True)
                    Dim _ix As Integer = 0
                    For Each itemMontos As DescuentoProveedor In _descuentos
                        ' The key includes Valor, so the same Id at two different rates forms two
                        ' groups.
                        If (itemMontos.Id = _itemDescuento.Id And itemMontos.Valor = _itemDescuento.Valor And itemMontos.Proveedor.Id = _itemDescuento.Proveedor.Id) Then
                            ' _ix tracks the position of itemMontos, so the stored group entry
                            ' itself gets the amount added.
                            _descuentos.Item(_ix).Monto += Math.Round(_itemProd.PrecioNeto * _itemProd.CantidadSolicitada, 2)
                            _enc = True
                        End If
                        _ix += 1
                    Next
                    If _enc = False Then
                        ' The first occurrence becomes the group entry. Its Monto is overwritten
                        ' with this offer's amount rather than added to any earlier value.
                        _itemDescuento.Monto = Math.Round(_itemProd.PrecioNeto * _itemProd.CantidadSolicitada, 2)
                        _descuentos.Add(_itemDescuento)
                    End If
                    _enc = False
                Next
            Next
        Next
        _descuentos = _descuentos.Where(Function(_pd) _pd.Valor > 0 And _pd.EsGlobal = True).ToList()
        _calculoMonto = 0
        ' Rounding each group before summing can differ by cents from rounding the total once.
        For i As Integer = 0 To _descuentos.Count - 1
            _calculoMonto += Math.Round((_descuentos(i).Monto * _descuentos(i).Valor) / 100, 2)
        Next
        Return _calculoMonto
    End Function
End Class

''' <summary>
''' A supplier's offer of a product for a sede. It carries requested and suggested quantities, its
''' discounts, and the net unit and package prices that OrdenCompraCab reads.
''' </summary>
Public Class InventarioProveedor

#Region "Propiedades"
    Private _producto As Producto
    Private _proveedor As Proveedor
    Private _cantidadSolicitada As Integer
    Private _sugerido As Integer
    Private _inventario As Inventario
    Private _descuentos As List(Of DescuentoProveedor)
    Private _sede As CMS.Sucursal
    Private _dias As Integer
    Private _precioNeto As Decimal
    Private _precioNetoEmpaque As Decimal

    Public Property Producto() As Producto
        Get
            Return _producto
        End Get
        Set(ByVal Value As Producto)
            _producto = Value
        End Set
    End Property

    Public Property Proveedor() As Proveedor
        Get
            Return _proveedor
        End Get
        Set(ByVal Value As Proveedor)
            _proveedor = Value
        End Set
    End Property

    Public Property CantidadSolicitada() As Integer
        Get
            Return _cantidadSolicitada
        End Get
        Set(ByVal Value As Integer)
            _cantidadSolicitada = Value
        End Set
    End Property
    Public Property Sugerido() As Integer
        Get
            Return _sugerido
        End Get
        Set(ByVal Value As Integer)
            _sugerido = Value
        End Set
    End Property

    Public Property Dias() As Integer
        Get
            Return _dias
        End Get
        Set(ByVal Value As Integer)
            _dias = Value
        End Set
    End Property

    Public Property Inventario() As Inventario
        Get
            Return _inventario
        End Get
        Set(ByVal Value As Inventario)
            _inventario = Value
        End Set
    End Property

    Public ReadOnly Property ProveedorDescripcion() As String
        Get
            Return _proveedor.Descripcion
        End Get
    End Property

    ''' <summary>
    ''' Reads through Inventario, so it throws while that object is Nothing.
    ''' </summary>
    Public ReadOnly Property InventarioExistencia() As Integer
        Get
            Return _inventario.Cantidad
        End Get
    End Property

    ''' <summary>
    ''' Reads and writes the price on the referenced Inventario, so both directions throw while
    ''' Inventario is Nothing.
    ''' </summary>
    Public Property InventarioPrecio() As Decimal
        Get
            Return _inventario.Precio
        End Get
        Set(ByVal Value As Decimal)
            _inventario.Precio = Value
        End Set
    End Property

    Public Property Descuentos() As List(Of DescuentoProveedor)
        Get
            Return _descuentos
        End Get
        Set(ByVal Value As List(Of DescuentoProveedor))
            _descuentos = Value
        End Set
    End Property

    Public Property Sede() As CMS.Sucursal
        Get
            Return _sede
        End Get
        Set(ByVal Value As CMS.Sucursal)
            _sede = Value
        End Set
    End Property

    Public ReadOnly Property SedeDescripcion() As String
        Get
            Return _sede.Descripcion
        End Get
    End Property

    ''' <summary>
    ''' Unit price after discounts. It is stored as given, not computed here.
    ''' </summary>
    Public Property PrecioNeto() As Decimal
        Get
            Return _precioNeto
        End Get
        Set(value As Decimal)
            _precioNeto = value
        End Set
    End Property

    Public Property PrecioNetoEmpaque() As Decimal
        Get
            Return _precioNetoEmpaque
        End Get
        Set(value As Decimal)
            _precioNetoEmpaque = value
        End Set
    End Property

#End Region

    ''' <summary>
    ''' Turns a gross cost into a net unit price using only non-global discounts with no package
    ''' size. Discounts with EsLineal False are applied in sequence, each on the already reduced
    ''' cost. Those with EsLineal True are added together and applied once. Each step rounds to
    ''' cents. Example: 100.00 with a 10% non-lineal discount gives 90.00; lineal discounts of 5%
    ''' and 3% then sum to 8% and give 82.80.
    ''' </summary>
    Function CalcularNetoSinEmpaque(ByVal _costoBruto As Decimal, ByVal _descuentos As List(Of DescuentoProveedor)) As Decimal
        Dim _totalDescuentos As Decimal
        Dim _costoNeto As Decimal
        _costoNeto = _costoBruto
        ' AndAlso skips the Count check on a zero or negative cost, so _descuentos may be Nothing
        ' then. A cost of 0 or an empty list comes back unchanged.
        If _costoNeto > 0 AndAlso _descuentos.Count > 0 Then
            'Consultamos si tiene Descuentos Lineales
            For Each _item As DescuentoProveedor In
            _descuentos.FindAll(Function(d) d.EsLineal = False And d.Valor > 0 And d.UnidadEmpaque = 0 And d.EsGlobal = False)
                _costoNeto = Decimal.Round(_costoNeto - Decimal.Round(_costoNeto * (_item.Valor / 100), 2), 2)
            Next
            'Consultamos si tiene Descuentos No Lineales
            _totalDescuentos = 0
            _totalDescuentos = _descuentos.Where(Function(d) d.Valor > 0 And d.EsLineal = True And d.UnidadEmpaque = 0 And d.EsGlobal = False).Select(Of Decimal)(Function(d) d.Valor).Sum()
            If _totalDescuentos > 0 Then _costoNeto = Decimal.Round(_costoNeto - Decimal.Round(_costoNeto * (_totalDescuentos / 100), 2), 2)
        End If
        ' Lineal percentages summing past 100 push the cost below zero, and that case returns 0.
        ' IIf returns Object, which is converted back to Decimal.
        Return IIf(_costoNeto < 0, 0, _costoNeto)
    End Function

    ''' <summary>
    ''' Derives the package price from the net unit price by applying one non-global discount that
    ''' has a package size. Example: 82.80 with a 5% package discount gives 78.66.
    ''' </summary>
    Function CalcularNetoConEmpaque(ByVal _costoNetoSinEmpaque As Decimal, ByVal _descuentos As List(Of DescuentoProveedor)) As Decimal
        Dim _costoNeto As Decimal
        _costoNeto = _costoNetoSinEmpaque
        If _costoNeto > 0 AndAlso _descuentos.Count > 0 Then
            If (_descuentos.Exists(Function(d) d.Valor > 0 And d.UnidadEmpaque > 0 And d.EsGlobal = False)) Then
                For Each _itemEmpaque As DescuentoProveedor In _
                    _descuentos.FindAll(Function(d) d.Valor > 0 And d.UnidadEmpaque > 0 And d.EsGlobal = False)
                    _costoNeto = Decimal.Round(_costoNeto - Decimal.Round(_costoNeto * (_itemEmpaque.Valor / 100), 2), 2)
                    ' Only the first qualifying discount in list order applies; Exit For stops
                    ' after it.
                    Exit For
                Next
            Else
                ' No package discount means no package price, so 0 is returned and OrdenCompraCab
                ' charges plain PrecioNeto. An empty list instead returns the input unchanged,
                ' because this check is skipped.
                _costoNeto = 0
            End If
        End If
        Return IIf(_costoNeto < 0, 0, _costoNeto)
    End Function

End Class


''' <summary>
''' Stock and requested quantity of a product at one branch. SucursalDescripcion and
''' InventarioExistencia throw while their referenced object is Nothing.
''' </summary>
Public Class InventarioSucursal
#Region "Propiedades"
    Private _producto As Producto
    Private _sucursal As CMS.Sucursal
    Private _cantidad As Integer
    Private _inventario As Inventario

    Public Property Producto() As Producto
        Get
            Return _producto
        End Get
        Set(ByVal Value As Producto)
            _producto = Value
        End Set
    End Property
    Public Property Sucursal() As CMS.Sucursal
        Get
            Return _sucursal
        End Get
        Set(ByVal Value As CMS.Sucursal)
            _sucursal = Value
        End Set
    End Property
    Public Property CantidadSolicitada() As Integer
        Get
            Return _cantidad
        End Get
        Set(ByVal Value As Integer)
            _cantidad = Value
        End Set
    End Property
    Public Property Inventario() As Inventario
        Get
            Return _inventario
        End Get
        Set(ByVal Value As Inventario)
            _inventario = Value
        End Set
    End Property

    Public ReadOnly Property SucursalDescripcion() As String
        Get
            Return _sucursal.Descripcion
        End Get
    End Property
    Public ReadOnly Property InventarioExistencia() As Integer
        Get
            Return _inventario.Cantidad
        End Get
    End Property


#End Region


End Class

''' <summary>
''' Catalogue record for a presentation, with a record status, an edit status and flags for
''' selection and editability. All of them are plain pass-through properties.
''' </summary>
Public Class Presentacion
#Region "Propiedades"

    Private _IDPresentacion As Int32
    Private _Descripcion As String
    Private _Status As EnumEstatus.Registro
    Private _StatusEdicion As EnumEstatus.Edicion
    Private _Seleccionado As Boolean
    Private _Editable As Boolean

    Public Property Seleccionado() As Boolean
        Get
            Return Me._Seleccionado
        End Get
        Set(ByVal Value As Boolean)
            Me._Seleccionado = Value
        End Set
    End Property

    Public Property Editable() As Boolean
        Get
            Return Me._Editable
        End Get
        Set(ByVal Value As Boolean)
            Me._Editable = Value
        End Set
    End Property

    Public Property IDPresentacion() As Int32
        Get
            Return Me._IDPresentacion
        End Get
        Set(ByVal Value As Int32)
            Me._IDPresentacion = Value
        End Set
    End Property


    Public Property Descripcion() As [String]
        Get
            Return Me._Descripcion
        End Get
        Set(ByVal Value As [String])
            Me._Descripcion = Value
        End Set
    End Property


    Public Property Estatus() As EnumEstatus.Registro
        Get
            Return Me._Status
        End Get
        Set(ByVal Value As EnumEstatus.Registro)
            Me._Status = Value
        End Set
    End Property


    Public Property StatusEdicion() As EnumEstatus.Edicion
        Get
            Return Me._StatusEdicion
        End Get
        Set(ByVal Value As EnumEstatus.Edicion)
            Me._StatusEdicion = Value
        End Set
    End Property


#End Region

End Class

''' <summary>
''' Catalogue record for an active ingredient. It follows the same status and flag pattern as
''' Presentacion, plus two timestamps, and every property stores and returns its value without
''' checks.
''' </summary>
Public Class PrincipioActivo

#Region "Propiedades"
    Private _idprincipio As Integer
    Private _descripcion As String
    Private _status As EnumEstatus.Registro
    Private _actReg As DateTime
    Private _ultsInc As DateTime
    Private _edicion As EnumEstatus.Edicion
    Private _Seleccionado As Boolean
    Private _Editable As Boolean

    Public Property Seleccionado() As Boolean
        Get
            Return _Seleccionado
        End Get
        Set(ByVal Value As Boolean)
            _Seleccionado = Value
        End Set
    End Property

    Public Property Editable() As Boolean
        Get
            Return _Editable
        End Get
        Set(ByVal Value As Boolean)
            _Editable = Value
        End Set
    End Property

    Public Property IdPrincipio() As Integer
        Get
            Return _idprincipio
        End Get
        Set(ByVal Value As Integer)
            _idprincipio = Value
        End Set
    End Property

    Public Property Descripcion() As String
        Get
            Return _descripcion
        End Get
        Set(ByVal Value As String)
            _descripcion = Value
        End Set
    End Property

    Public Property Estatus() As EnumEstatus.Registro
        Get
            Return _status
        End Get
        Set(ByVal Value As EnumEstatus.Registro)
            _status = Value
        End Set
    End Property

    Public Property ActReg() As DateTime
        Get
            Return _actReg
        End Get
        Set(ByVal Value As DateTime)
            _actReg = Value
        End Set
    End Property

    Public Property UltsInc() As DateTime
        Get
            Return _ultsInc
        End Get
        Set(ByVal Value As DateTime)
            _ultsInc = Value
        End Set
    End Property

    Public Property Edicion() As EnumEstatus.Edicion
        Get
            Return _edicion
        End Get
        Set(ByVal Value As EnumEstatus.Edicion)
            _edicion = Value
        End Set
    End Property

#End Region

End Class
