' Holds the line-level data of supplier purchases and returns. DescuentoProveedor describes one
' supplier discount, CompraDet extends OrdenCompraDet with billed, received and returned
' quantities, tax, discounts, inventory and lots, and DevolucionCompraDet adds a return quantity
' and a reason on top of CompraDet. CompraDet's two calculators both read the Descuentos list.
' CalcularTotalRenglon looks for a discount that carries a pack size so it can price packed units
' separately, while CalcularMontoImpuesto subtracts percentage discounts marked global before
' applying the tax rate held in the shared Iva object. Two flat classes at the end describe a
' supplier inventory spreadsheet layout and a typed row of the same six values.
Imports EntidadNegocio.General

''' <summary>
''' One supplier discount as the purchase calculators read it: Valor is taken as a percentage of the
''' line's TotalNeto when EsGlobal is set, and a positive UnidadEmpaque marks a pack size for
''' CalcularTotalRenglon.
''' </summary>
Public Class DescuentoProveedor

    Private _id As Integer
    Private _descripcion As String
    Private _valor As Decimal
    Private _monto As Decimal
    Private _estatus As EnumEstatus.Registro
    Private _edicion As EnumEstatus.Edicion
    Private _esLineal As Boolean
    Private _esGlobal As Boolean
    Private _proveedor As Proveedor
    Private _producto As Producto
    Private _traslado As Decimal
    Private _unidadEmpaque As Integer
    Private _CodigoDescuento As String

    ''' <summary>
    ''' Edicion starts at the enum value 0, which is also what an unset field would hold.
    ''' </summary>
    Public Sub New()
        _edicion = 0
    End Sub

    Public Property CodigoDescuento() As String
        Get
            Return _CodigoDescuento
        End Get
        Set(ByVal value As String)
            _CodigoDescuento = value
        End Set
    End Property

    Public Property Id() As Integer
        Get
            Return _id
        End Get
        Set(ByVal value As Integer)
            _id = value
        End Set
    End Property

    Public Property Descripcion() As String
        Get
            Return _descripcion
        End Get
        Set(value As String)
            _descripcion = value
        End Set
    End Property

    Public Property Valor() As Decimal
        Get
            Return _valor
        End Get
        Set(value As Decimal)
            _valor = value
        End Set
    End Property

    Public Property Monto() As Decimal
        Get
            Return _monto
        End Get
        Set(value As Decimal)
            _monto = value
        End Set
    End Property

    Public Property Estatus() As EnumEstatus.Registro
        Get
            Return _estatus
        End Get
        Set(value As EnumEstatus.Registro)
            _estatus = value
        End Set
    End Property

    Public Property Edicion() As EnumEstatus.Edicion
        Get
            Return _edicion
        End Get
        Set(value As EnumEstatus.Edicion)
            _edicion = value
        End Set
    End Property

    ''' <summary>
    ''' Derived view over Estatus with no storage of its own: it reads True only for
    ''' Registro.Activo, so any other status reads False, and writing False always stores Inactivo.
    ''' </summary>
    Public Property Activo() As Boolean
        Get
            If _estatus = EnumEstatus.Registro.Activo Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(value As Boolean)
            If value Then
                _estatus = EnumEstatus.Registro.Activo
            Else
                _estatus = EnumEstatus.Registro.Inactivo
            End If
        End Set
    End Property

    Public Property EsLineal() As Boolean
        Get
            Return _esLineal
        End Get
        Set(value As Boolean)
            _esLineal = value
        End Set
    End Property

    Public Property EsGlobal() As Boolean
        Get
            Return _esGlobal
        End Get
        Set(value As Boolean)
            _esGlobal = value
        End Set
    End Property

    Public Property Proveedor() As Proveedor
        Get
            Return _proveedor
        End Get
        Set(value As Proveedor)
            _proveedor = value
        End Set
    End Property

    Public Property Producto() As Producto
        Get
            Return _producto
        End Get
        Set(value As Producto)
            _producto = value
        End Set
    End Property
    Public Property Traslado As Decimal
        Get
            Return _traslado
        End Get
        Set(value As Decimal)
            _traslado = value
        End Set
    End Property

    ''' <summary>
    ''' Pack size; CalcularTotalRenglon uses the first discount in the list whose value here is
    ''' above 0 and ignores the rest.
    ''' </summary>
    Public Property UnidadEmpaque As Integer
        Get
            Return _unidadEmpaque
        End Get
        Set(value As Integer)
            _unidadEmpaque = value
        End Set
    End Property

End Class

Public Class CompraDet

    Inherits EntidadNegocio.MMS.OrdenCompraDet

    Private _cantidadFac As Integer
    Private _cantidadRec As Integer
    Private _cantidadDetallado As Integer
    ''' <summary>
    ''' _iva, _ordenCompra and _alicuota are created with each instance, so a new line can be read
    ''' through them without a Nothing check until the Iva or OrdenCompra setter replaces them.
    ''' </summary>
    Private _iva As Iva = New Iva()
    ''' <summary>
    ''' Starts empty rather than Nothing; the Descuentos setter may still store Nothing, which both
    ''' calculators treat as an empty list.
    ''' </summary>
    Private _descuentos As New List(Of DescuentoProveedor)
    Private _inventarios As List(Of Inventario)
    Private _cantidadRecGlobal As Integer
    Private _cantidadDev As Integer
    Private _montoImpuesto As Decimal
    ''' <summary>
    ''' Defaults to True; nothing in this class changes it apart from its own setter.
    ''' </summary>
    Private _inventarioValido As Boolean = True
    Private _lotes As List(Of Lote)
    Private _ordenCompra As OrdenCompraCab = New OrdenCompraCab()
    Private _troquelado As Boolean
    Private _alicuota As EntidadNegocio.General.Alicuota = New General.Alicuota()

    ''' <summary>
    ''' These auto-properties are plain storage; the calculators below work from CantidadFacturada,
    ''' CostoNeto, CostoNetoEmpaque, TotalNeto and PorcImpuesto instead.
    ''' </summary>
    Public Property Precio As Decimal
    Public Property PrecioLista As Decimal
    Public Property PrecioCompra As Decimal
    Public Property porcentajeIVA As Decimal
    Public Property Descuento As Decimal
    Public Property MontoAlicuota As Decimal
    Public Property precioF As Decimal

    ''' <summary>
    ''' Stored as the Id of the Alicuota object; the getter returns 0 on any exception and the
    ''' setter discards any exception.
    ''' </summary>
    Public Property IVAId As Integer
        Get
            Try
                Return _alicuota.Id
            Catch ex As Exception
                Return 0
            End Try
        End Get
        Set(value As Integer)
            Try
                _alicuota.Id = value
            Catch ex As Exception

            End Try

        End Set
    End Property
    Public Property CantidadFacturada() As Integer
        Get
            Return _cantidadFac
        End Get
        Set(value As Integer)
            _cantidadFac = value
        End Set
    End Property

    Public Property CantidadRecibida() As Integer
        Get
            Return _cantidadRec
        End Get
        Set(value As Integer)
            _cantidadRec = value
        End Set
    End Property

    Public Property CantidadDetallado() As Integer
        Get
            Dim _cantidaDeta As Integer = 0

            ' The getter's value is computed: for a product flagged ProductoDetallado whose
            ' TipoProdDetallado is UM it is UnidadManejo times CantidadRecibida, e.g. 12 × 3 = 36,
            ' and 0 for any other product. And evaluates both operands, so Producto must be set
            ' before reading.
            If Me._producto.ProductoDetallado And Me._producto.TipoProdDetallado = EnumTipos.TipoDetallado.UM Then
                _cantidaDeta = Me._producto.UnidadManejo * _cantidadRec
            End If


            Return _cantidaDeta

        End Get
        Set(Value As Integer)
            _cantidadDetallado = Value
        End Set
    End Property

    Public Property CantidadRecibidaGlobal() As Integer
        Get
            Return _cantidadRecGlobal
        End Get
        Set(value As Integer)
            _cantidadRecGlobal = value
        End Set
    End Property


    Public Property Descuentos() As List(Of DescuentoProveedor)
        Get
            Return _descuentos
        End Get
        Set(value As List(Of DescuentoProveedor))
            _descuentos = value
        End Set
    End Property

    Public Property Iva() As Iva
        Get
            Return _iva
        End Get
        Set(value As Iva)
            _iva = value
        End Set
    End Property

    ''' <summary>
    ''' Tax rate as a percentage kept in the Iva object's Valor; the getter recreates Iva if it was
    ''' set to Nothing. Both directions round to two places with Decimal.Round's default banker's
    ''' rounding, so 16.005 is stored as 16.00 and 16.015 as 16.02.
    ''' </summary>
    Public Property PorcImpuesto() As Decimal
        Get
            If Me._iva Is Nothing Then
                Me._iva = New Iva()
            End If

            Return Decimal.Round(IIf(IsNothing(Me._iva.Valor), 0.0, Me._iva.Valor), 2)
        End Get
        Set(value As Decimal)
            Me._iva.Valor = Decimal.Round(value, 2)
        End Set
    End Property

    Public Property MontoImpuesto() As Decimal
        Get
            Return _montoImpuesto
        End Get
        Set(value As Decimal)
            _montoImpuesto = value
        End Set
    End Property

    Public Property Inventarios() As List(Of Inventario)
        Get
            Return _inventarios
        End Get
        Set(value As List(Of Inventario))
            _inventarios = value
        End Set
    End Property

    Public Property CantidadDevuelta() As Integer
        Get
            Return _cantidadDev
        End Get
        Set(value As Integer)
            _cantidadDev = value
        End Set
    End Property

    Public Property InventarioValido As Boolean
        Get
            Return _inventarioValido
        End Get
        Set(value As Boolean)
            _inventarioValido = value
        End Set
    End Property

    Public Property Lotes As List(Of Lote)
        Get
            Return _lotes
        End Get
        Set(value As List(Of Lote))
            _lotes = value
        End Set
    End Property

    Public Property OrdenCompra As OrdenCompraCab
        Get
            Return _ordenCompra
        End Get
        Set(value As OrdenCompraCab)
            _ordenCompra = value
        End Set
    End Property

    Public Property Subtotal() As Decimal
    Public Property Idcompra() As Integer
    Public Property IdProducto() As Integer

    ''' <summary>
    ''' The line's product id, read through Producto, as the reception form compares lines.
    ''' </summary>
    Public ReadOnly Property ProductoID() As Integer
        Get
            Return Producto.Id
        End Get
    End Property
    ''' <summary>
    ''' The D-suffixed values and the CostoEditado and CostoDolar flags are stored only; nothing in
    ''' this class reads them.
    ''' </summary>
    Public Property CostoBrutoD() As Decimal
    Public Property CostoNetoD() As Decimal
    Public Property PrecioCompraD() As Decimal
    Public Property SubtotalD() As Decimal
    Public Property CostoEditado() As Boolean
    Public Property CostoDolar() As Boolean

    ''' <summary>
    ''' Sums Cantidad over the list passed in, not over Inventarios. Nothing or an empty list gives
    ''' 0, and any exception, such as the checked Integer sum overflowing, also gives 0.
    ''' </summary>
    Public Function CalcularCantidadRecibidaEnInventario(ByVal _lInventario As List(Of Inventario)) As Integer
        Try
            Dim Cantidad As Integer = 0

            If Not _lInventario Is Nothing AndAlso _lInventario.Count > 0 Then
                Cantidad = _lInventario.Select(Function(i) i.Cantidad).Sum()
            End If

            Return Cantidad
        Catch ex As Exception
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Line total rounded to two places. Any exception gives 0. A Nothing Descuentos list
    ''' counts as having no discounts.
    ''' </summary>
    Public Function CalcularTotalRenglon() As Decimal
        Try
            Dim total As Decimal = 0
            Dim _unidEmpaque As Integer = 0

            ' Find returns the first discount with a positive pack size, so when several carry one
            ' only the first counts.
            If _descuentos IsNot Nothing AndAlso _descuentos.Exists(Function(d) d.UnidadEmpaque > 0) Then
                _unidEmpaque = _descuentos.Find(Function(d) d.UnidadEmpaque > 0).UnidadEmpaque
            End If

            ' Pack pricing: the quantity returned by ObtenerCantidadesConEmpaque is priced at
            ' CostoNetoEmpaque and the rest of CantidadFacturada at CostoNeto. If it returned 10
            ' of 12 billed, with CostoNetoEmpaque 5 and CostoNeto 6, the total is 10 × 5 + 2 × 6 =
            ' 62.
            If _unidEmpaque > 0 And CostoNetoEmpaque > 0 Then

                total = total + (ObtenerCantidadesConEmpaque(CantidadFacturada, _unidEmpaque) * CostoNetoEmpaque) +
                        ((CantidadFacturada - ObtenerCantidadesConEmpaque(CantidadFacturada, _unidEmpaque)) * CostoNeto)
            Else
                ' Without both a positive pack size and a positive pack cost, every billed unit is
                ' priced at CostoNeto, e.g. 12 × 6 = 72.
                total = total + (CantidadFacturada * CostoNeto)
            End If

            Return Decimal.Round(total, 2)
        Catch ex As Exception
            Return 0
        End Try
    End Function
    '''impuesto para renglon
    '''cuento cuantos descuentos tengo en el detallado que sean global y que su valor sea mayor que 0(mayor que cero
    '''significa que si aplica  al impuesto)
    Public Function CalcularMontoImpuesto(ByVal _det As DevolucionCompraDet) As Decimal
        Try
            ' Only discounts with a positive Valor and EsGlobal set reduce the taxed base; a
            ' Nothing argument throws here and the Catch returns 0.
            Dim desctos As List(Of DescuentoProveedor) = If(_det.Descuentos, New List(Of DescuentoProveedor)()).Where(Function(_pd) _pd.Valor > 0 And _pd.EsGlobal).ToList()
            Dim descuentoglobal As Double = 0

            ' Each discount is a percentage of the full TotalNeto, not of the already discounted
            ' amount, and is rounded to two places on its own before summing; with TotalNeto 200
            ' and one global discount of 15 the sum is 30.
            For i = 0 To desctos.Count - 1
                descuentoglobal = descuentoglobal + Math.Round((_det.TotalNeto * desctos(i).Valor) / 100, 2)
            Next

            ' Continuing the example, (200 − 30) × 16 / 100 = 27.20. A Nothing Descuentos list
            ' counts as having no discounts.
            Dim total As Double = ((_det.TotalNeto - descuentoglobal) * _det.PorcImpuesto) / 100
            Return Math.Round(total, 2)

        Catch ex As Exception
            Return 0
        End Try
    End Function
    ''' <summary>
    ''' Same calculation for a purchase line, reading everything from the argument rather than from
    ''' the instance it is called on. A DevolucionCompraDet argument binds to the overload above as
    ''' the more specific one; both give the same result for the same TotalNeto, discounts and rate.
    ''' </summary>
    Public Function CalcularMontoImpuesto(ByVal _detcompra As CompraDet) As Decimal
        Try
            Dim desctos As List(Of DescuentoProveedor) = If(_detcompra.Descuentos, New List(Of DescuentoProveedor)()).Where(Function(_pd) _pd.Valor > 0 And _pd.EsGlobal).ToList()
            Dim descuentoglobal As Double = 0

            For i = 0 To desctos.Count - 1
                descuentoglobal = descuentoglobal + Math.Round((_detcompra.TotalNeto * desctos(i).Valor) / 100, 2)
            Next

            ' The base and tax are worked in Double, then Math.Round's banker's rounding to two
            ' places is applied before the Decimal return.
            Dim total As Double = ((_detcompra.TotalNeto - descuentoglobal) * _detcompra.PorcImpuesto) / 100
            Return Math.Round(total, 2)

        Catch ex As Exception
            Return 0
        End Try
    End Function
    Public Property Troquelado() As Boolean
        Get
            Return _troquelado
        End Get
        Set(value As Boolean)
            _troquelado = value
        End Set
    End Property
End Class

Public Class DevolucionCompraDet

    Inherits CompraDet
    ''' <summary>
    ''' Its own field, apart from the base's private _cantidadDev, so CantidadDevolucion here and
    ''' the inherited CantidadDevuelta hold two separate values.
    ''' </summary>
    Private _cantidadDev As Integer
    Private _cantidadDevAnt As Integer
    ''' <summary>
    ''' Each new return line starts with a reason whose Id is 52 until Motivo or IdMotivo changes
    ''' it.
    ''' </summary>
    Private _motivo As New General.Atributo() With {.Id = 52}
    Private _observacion As String

    Public Property CantidadDevolucion() As Integer
        Get
            Return _cantidadDev
        End Get
        Set(value As Integer)
            _cantidadDev = value
        End Set
    End Property

    Public Property CantidadDevAnterior() As Integer
        Get
            Return _cantidadDevAnt
        End Get
        Set(value As Integer)
            _cantidadDevAnt = value
        End Set
    End Property

    Public Property Motivo() As General.Atributo
        Get
            Return _motivo
        End Get
        Set(value As General.Atributo)
            _motivo = value
        End Set
    End Property

    ''' <summary>
    ''' Reads and writes Motivo's Id, so IdMotivo and Motivo.Id always agree.
    ''' </summary>
    Public Property IdMotivo() As Integer
        Get
            Return _motivo.Id
        End Get
        Set(value As Integer)
            _motivo.Id = value
        End Set
    End Property

    Public Property Observacion() As String
        Get
            Return _observacion
        End Get
        Set(value As String)
            _observacion = value
        End Set
    End Property

End Class

''' <summary>
''' Layout of a supplier inventory spreadsheet: each text field (Codigo, CodigoBarra, Precio,
''' Existencia, Descuento, Producto) has a matching Pos integer, alongside a format description and
''' one column name with its Posicion.
''' </summary>
Public Class FormatoExcelInventarioProveedor

    Public Property DescripcionFormato As String
    Public Property NombreColumna As String
    Public Property Posicion As Integer
    Public Property Codigo As String
    Public Property CodigoBarra As String
    Public Property Precio As String
    Public Property Existencia As String
    Public Property Descuento As String
    Public Property Producto As String
    Public Property PosCodigo As Integer
    Public Property PosCodigoBarra As Integer
    Public Property PosPrecio As Integer
    Public Property PosExistencia As Integer
    Public Property PosDescuento As Integer
    Public Property PosProducto As Integer
End Class

''' <summary>
''' One supplier inventory row with the same six names, typed: Precio and Descuento as Decimal,
''' Existencia as Integer, the rest as String.
''' </summary>
Public Class ImportarInventarioProveedor

    Public Property Codigo As String
    Public Property CodigoBarra As String
    Public Property Precio As Decimal
    Public Property Existencia As Integer
    Public Property Descuento As Decimal
    Public Property Producto As String
End Class
