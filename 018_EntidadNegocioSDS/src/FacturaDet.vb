' Models one invoice line: product, quantity, unit price, discount and tax percentages, costs,
' return quantities and flags. Every money amount is derived on read through chained read-only
' properties. Two paths run side by side: the line path goes MontoBruto, MontoDescuento,
' MontoNeto, Impuesto, MontoTotal, and the per-unit path goes Descuento, PrecioNeto,
' ImpuestoIndividual, PrecioTotal. The return amounts reuse PrecioNeto times CantDevolver. Each
' step rounds to 2 decimals with midpoint away from zero, so the two paths can differ by a cent.
' The constructor builds the product chain and concept object that the dereferencing accessors
' need.
Imports EntidadNegocio.MMS

''' <summary>
''' A new instance is ready to use at once: the constructor creates the product, inventory and lot
''' chain and the concept object, so the name, code and lot accessors do not fail on a fresh line.
''' </summary>
Public Class FacturaDet

#Region "VARIABLES"

    Private _producto As EntidadNegocio.MMS.Producto
    Private _descuentoFicha As Decimal
    Private _montoDescuento As Decimal
    Private _precioBruto As Decimal
    Private _precioNeto As Decimal
    Private _costo As Decimal
    Private _gravado As Integer
    Private _alicuota As Decimal
    Private _impuesto As Decimal
    Private _montoTotal As Decimal
    Private _idFactura As Int32
    Private _numeroordendet As Integer
    Private _cantidad As Integer
    Private _estatus As EntidadNegocio.General.EnumEstatus.Registro
    Private _costoBruto As Decimal
    Private _costoNeto As Decimal
    Private _troquelado As Boolean
    Private _montoBruto As Decimal
    Private _controlado As Boolean

    Private _psicotropico As Boolean

    Private _precioactual As Decimal
    Private _existenciaactual As Integer

    '240911
    Private _precioDolares As Decimal

#End Region

#Region "CONSTRUCTOR"
    ''' <summary>
    ''' The order of steps matters. _concepto must be created before IdConcepto is assigned, because
    ''' that setter writes into _concepto.Id. The Id of 50 given here is later replaced by
    ''' IdConcepto = 0, so a new line ends with concept Id 0.
    ''' </summary>
    Public Sub New()
        _controlado = False
        _psicotropico = False
        _concepto = New EntidadNegocio.General.Atributo With {.Id = 50}

        _usuarioValidado = False

        ' Quantity defaults to 1, so a line added without a quantity still gets a MontoBruto equal
        ' to its PrecioBruto.
        Me.Cantidad = 1
        Me.PrecioBruto = 0D
        Me.IdFactura = 0
        ' The product is assigned through the property and then given an Inventario and a Lote, so
        ' CodigoLote and the product accessors have an object chain to read.
        Me.Producto = New EntidadNegocio.MMS.Producto
        Me.Producto.Inventario = New MMS.Inventario()
        Me.Producto.Inventario.Lote = New MMS.Lote()
        Me.DescuentoFicha = 0D
        Me.Costo = 0D
        Me.Gravado = 0
        Me.Alicuota = 0D
        Me.Seleccionado = False
        Me.CantDevuelta = 0
        Me.CantDevolver = 0
        Me.Estatus = EntidadNegocio.General.EnumEstatus.Registro.Activo
        Me.IdConcepto = 0
        Me.NumeroOrdenDet = 0
        Me.PrecioActual = 0D
        Me.ExistenciaActual = 0
        Me.CostoBruto = 0D
        Me.CostoNeto = 0D
        Me.Troquelado = False

    End Sub

#End Region

#Region "PROPIEDADES"

    Public Property Cantidad() As Integer
        Get
            Return _cantidad
        End Get
        Set(ByVal value As Integer)
            _cantidad = value
        End Set
    End Property
    Public Property PrecioBruto() As Decimal
        Get
            Return _precioBruto
        End Get
        Set(value As Decimal)
            _precioBruto = value
        End Set
    End Property
    ''' <summary>
    ''' The property is Int64 but the backing field is Int32. Assigning a value outside the Int32
    ''' range fails with an overflow, and reads widen the value back to Int64.
    ''' </summary>
    Public Property IdFactura() As Int64
        Get
            Return _idFactura
        End Get
        Set(value As Int64)
            _idFactura = value
        End Set
    End Property
    ''' <summary>
    ''' Creates an empty Producto on demand when none is held, so this getter never returns Nothing,
    ''' even after Producto was set to Nothing.
    ''' </summary>
    Public Property Producto() As EntidadNegocio.MMS.Producto
        Get
            If _producto Is Nothing Then
                _producto = New EntidadNegocio.MMS.Producto()
            End If
            Return _producto
        End Get
        Set(ByVal value As EntidadNegocio.MMS.Producto)
            _producto = value
        End Set
    End Property

    Public Property DescuentoFicha() As Decimal
        Get
            Return _descuentoFicha
        End Get
        Set(ByVal value As Decimal)
            _descuentoFicha = value
        End Set
    End Property
    Public Property Costo() As Decimal
        Get
            Return _costo
        End Get
        Set(value As Decimal)
            _costo = value
        End Set
    End Property
    Public Property Gravado() As Integer
        Get
            Return _gravado
        End Get
        Set(ByVal value As Integer)
            _gravado = value
        End Set
    End Property
    Public Property Alicuota() As Decimal
        Get
            Return _alicuota
        End Get
        Set(ByVal value As Decimal)
            _alicuota = value
        End Set
    End Property
    Private _seleccionado As Boolean
    Public Property Seleccionado() As Boolean
        Get
            Return _seleccionado
        End Get
        Set(value As Boolean)
            _seleccionado = value
        End Set
    End Property
    Private _cantDevuelta As Integer
    Public Property CantDevuelta() As Integer
        Get
            Return _cantDevuelta
        End Get
        Set(value As Integer)
            _cantDevuelta = value
        End Set
    End Property
    Private _cantDevolver As Integer
    Public Property CantDevolver() As Integer
        Get
            Return _cantDevolver
        End Get
        Set(value As Integer)
            _cantDevolver = value
        End Set
    End Property
    Public Property Estatus() As EntidadNegocio.General.EnumEstatus.Registro
        Get
            Return _estatus
        End Get
        Set(value As EntidadNegocio.General.EnumEstatus.Registro)
            _estatus = value
        End Set
    End Property
    ''' <summary>
    ''' Reads _producto directly instead of going through the Producto getter. If Producto was set
    ''' to Nothing, this throws instead of creating an empty product, and ProductoDescripcion and
    ''' NombreProducto behave the same way.
    ''' </summary>
    Public ReadOnly Property ProductoCodigo() As String
        Get
            Return _producto.Id
        End Get
    End Property
    Public ReadOnly Property ProductoDescripcion() As String
        Get
            Return _producto.Descripcion
        End Get
    End Property
    Private _concepto As EntidadNegocio.General.Atributo
    Public Property Concepto() As EntidadNegocio.General.Atributo
        Get
            Return _concepto
        End Get
        Set(value As EntidadNegocio.General.Atributo)
            _concepto = value
        End Set
    End Property
    ''' <summary>
    ''' Delegates to the Concepto object, so reading or writing throws if Concepto has been set to
    ''' Nothing.
    ''' </summary>
    Public Property IdConcepto() As Integer
        Get
            Return _concepto.Id
        End Get
        Set(value As Integer)
            _concepto.Id = value
        End Set
    End Property
    Public Property NumeroOrdenDet() As Integer
        Get
            Return _numeroordendet
        End Get
        Set(value As Integer)
            _numeroordendet = value
        End Set
    End Property


#Region "060611"

    Public Property PrecioActual() As Decimal
        Get
            Return _precioactual
        End Get
        Set(value As Decimal)
            _precioactual = value
        End Set
    End Property
    Public Property ExistenciaActual() As Integer
        Get
            Return _existenciaactual
        End Get
        Set(value As Integer)
            _existenciaactual = value
        End Set
    End Property

#End Region

#Region "140711"

    Public ReadOnly Property NombreProducto() As String
        Get
            Return _producto.Descripcion
        End Get
    End Property

#End Region

#Region "03022012"

    Public Property CostoBruto() As Decimal
        Get
            Return _costoBruto
        End Get
        Set(ByVal value As Decimal)
            _costoBruto = value
        End Set
    End Property

#End Region

#Region "07012012"

    Public Property CostoNeto() As Decimal
        Get
            Return _costoNeto
        End Get
        Set(ByVal value As Decimal)
            _costoNeto = value
        End Set
    End Property

#End Region

#Region "UBICACION"

    Public Property Troquelado() As Boolean
        Get
            Return _troquelado
        End Get
        Set(ByVal value As Boolean)
            _troquelado = value
        End Set
    End Property

#End Region

#Region "240911"

    Public Property PrecioDolares() As Decimal
        Get
            Return _precioDolares
        End Get
        Set(ByVal value As Decimal)
            _precioDolares = value
        End Set
    End Property

#End Region

#Region "AUTORIZADO_POR"
    Private _usuarioValidado As Boolean
    Public Property UsuarioValidado() As Boolean
        Get
            Return _usuarioValidado
        End Get
        Set(ByVal value As Boolean)
            _usuarioValidado = value
        End Set
    End Property

#End Region

#End Region

#Region "PROPIEDADES NO ALMACENADAS EN BASE DE DATOS"
    ''' <summary>
    ''' The computed amounts start here. DescuentoFicha and Alicuota are percentages, and each step
    ''' rounds to 2 decimals, so later steps work from rounded inputs. Example used below: Cantidad
    ''' 3, PrecioBruto 1.05, DescuentoFicha 10 and Alicuota 16 give MontoBruto 3 * 1.05 = 3.15.
    ''' </summary>
    Public ReadOnly Property MontoBruto() As Decimal
        Get
            Return decimal.Round(Cantidad * PrecioBruto, 2, MidpointRounding.AwayFromZero)
        End Get
    End Property
    ''' <summary>
    ''' The line's net plus the tax taken on that same net, as the invoice totals add them: 2.83 +
    ''' 0.45 = 3.28 in the example.
    ''' </summary>
    Public ReadOnly Property MontoTotal() As Decimal
        Get
            Return decimal.Round(MontoNeto + Impuesto, 2, MidpointRounding.AwayFromZero)
        End Get
    End Property
    ''' <summary>
    ''' Tax on the rounded line net: 2.83 * 16 / 100 = 0.4528, which rounds to 0.45. Only Alicuota
    ''' decides the rate; Gravado is not read by this or any other calculation here.
    ''' </summary>
    Public ReadOnly Property Impuesto() As Decimal
        Get
            Return decimal.Round(MontoNeto * (Me.Alicuota / 100), 2, MidpointRounding.AwayFromZero)
        End Get
    End Property

    ''' <summary>
    ''' 3.15 - 0.32 = 2.83 in the example; Impuesto and MontoTotal build on this rounded value.
    ''' </summary>
    Public ReadOnly Property MontoNeto() As Decimal
        Get
            Return decimal.Round(MontoBruto - MontoDescuento, 2, MidpointRounding.AwayFromZero)
        End Get
    End Property
    ''' <summary>
    ''' Line-level discount: 3.15 * 10 / 100 = 0.315, which rounds away from zero to 0.32.
    ''' </summary>
    Public ReadOnly Property MontoDescuento() As Decimal
        Get
            Return decimal.Round(MontoBruto * (DescuentoFicha / 100), 2, MidpointRounding.AwayFromZero)
        End Get
    End Property
    ''' <summary>
    ''' Per-unit discount, taken from PrecioBruto rather than from the line: 1.05 * 10 / 100 =
    ''' 0.105, which rounds to 0.11. Because rounding happens per unit, Cantidad * Descuento (0.33)
    ''' can differ from MontoDescuento (0.32).
    ''' </summary>
    Public ReadOnly Property Descuento() As Decimal
        Get
            Return decimal.Round(PrecioBruto * (DescuentoFicha / 100), 2, MidpointRounding.AwayFromZero)
        End Get
    End Property
    ''' <summary>
    ''' 1.05 - 0.11 = 0.94 in the example; this per-unit net also drives both return amounts.
    ''' </summary>
    Public ReadOnly Property PrecioNeto() As Decimal
        Get
            Return decimal.Round(PrecioBruto - Descuento, 2, MidpointRounding.AwayFromZero)
        End Get
    End Property
    ''' <summary>
    ''' 0.94 + 0.15 = 1.09 per unit. Times Cantidad 3 that is 3.27, one cent below the line
    ''' MontoTotal of 3.28, because the two paths round at different points.
    ''' </summary>
    Public ReadOnly Property PrecioTotal() As Decimal
        Get
            Return decimal.Round(PrecioNeto + ImpuestoIndividual, 2, MidpointRounding.AwayFromZero)
        End Get
    End Property
    ''' <summary>
    ''' 0.94 * 16 / 100 = 0.1504, which rounds to 0.15.
    ''' </summary>
    Public ReadOnly Property ImpuestoIndividual() As Decimal
        Get
            Return decimal.Round(PrecioNeto * (Me.Alicuota / 100), 2, MidpointRounding.AwayFromZero)
        End Get
    End Property

    ''' <summary>
    ''' Per-unit basis (CantDevolver * PrecioNeto) plus ImpuestoDevolucion; it is 0 when
    ''' CantDevolver is 0. With CantDevolver 2 the example gives 1.88 + 0.30 = 2.18.
    ''' </summary>
    Public ReadOnly Property MontoTotalDevolucion() As Decimal
        Get
            Return decimal.Round(CantDevolver * PrecioNeto + ImpuestoDevolucion, 2, MidpointRounding.AwayFromZero)
        End Get
    End Property
    ''' <summary>
    ''' Built from the unit net times CantDevolver, not from MontoNeto: 0.94 * 2 * 16 / 100 =
    ''' 0.3008, which rounds to 0.30. CantDevuelta plays no part in this amount.
    ''' </summary>
    Public ReadOnly Property ImpuestoDevolucion() As Decimal
        Get
            Return decimal.Round(PrecioNeto * CantDevolver * (Me.Alicuota / 100), 2, MidpointRounding.AwayFromZero)
        End Get
    End Property
    ''' <summary>
    ''' Reading this property can change the object: any missing Producto, Inventario or Lote is
    ''' replaced with a new empty one before the code is read.
    ''' </summary>
    Public ReadOnly Property CodigoLote() As String
        Get
            If Producto Is Nothing Then
                Producto = New EntidadNegocio.MMS.Producto
                Producto.Inventario = New EntidadNegocio.MMS.Inventario
                Producto.Inventario.Lote = New EntidadNegocio.MMS.Lote
            ElseIf Producto.Inventario Is Nothing Then
                Producto.Inventario = New EntidadNegocio.MMS.Inventario
                Producto.Inventario.Lote = New EntidadNegocio.MMS.Lote
            ElseIf Producto.Inventario.Lote Is Nothing Then
                Producto.Inventario.Lote = New EntidadNegocio.MMS.Lote
            End If
            ' Starts empty. Any exception while reading Lote.Codigo is caught and discarded, and
            ' the empty string is returned instead.
            Dim lote As String = ""
            Try
                If Producto.Inventario IsNot Nothing Then
                    lote = Producto.Inventario.Lote.Codigo
                End If
            Catch ex As Exception

            End Try
            Return lote
        End Get
    End Property
    ''' <summary>
    ''' Defaults to False, like Psicotropico. No calculation in this class reads either flag.
    ''' </summary>
    Public Property Controlado() As Boolean
        Get
            Return _controlado
        End Get
        Set(value As Boolean)
            _controlado = value
        End Set
    End Property

    Public Property Psicotropico() As Boolean
        Get
            Return _psicotropico
        End Get
        Set(ByVal value As Boolean)
            _psicotropico = value
        End Set
    End Property


#End Region
End Class
