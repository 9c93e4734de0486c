' Serializable holder for one stock record. It ties a Producto to an origin and a destination
' Ubicacion, a Lote and an Almacen, and keeps quantities, prices, stock limits, a MotivoAjuste and
' status. Most properties simply wrap a private field. A group of flattened properties instead
' reads or writes inside the nested objects: LoteId, LoteCodigo, UbicacionId, AlmacenId,
' AlmacenDescripcion, ProductoCodigoBarra and others. Those wrapped in Try return 0 or
' String.Empty, or drop the assigned value, when the nested object is Nothing. ListaInventario
' lets one record carry child records of the same type.
Imports EntidadNegocio.General
Imports EntidadNegocio.General.EnumEstatus
Imports System.Collections.Generic
Imports EntidadNegocio.General.EnumTipos


''' <summary>
''' Marks the type for .NET runtime serialization. Every object reachable from its fields must also
''' be serializable, or serializing an instance fails. That includes Producto, Ubicacion, Lote,
''' Almacen, CompraDet, MotivoAjuste and the lists.
''' </summary>
<Serializable()> _
Public Class Inventario

#Region "Variables Privadas"
    Private _idInventario As Integer
    ''' <summary>
    ''' Created with the instance, as are _ubicacion, _lote, _almacen and _ubicacionDestino. The
    ''' pass-through properties below therefore find an object unless a setter has replaced it with
    ''' Nothing.
    ''' </summary>
    Private _producto As New Producto
    Private _stockMin As Integer = 0
    Private _stockMax As Integer = 0
    Private _cantidad As Integer
    Private _precio As Decimal
    Private _ubicacion As New Ubicacion
    ''' <summary>
    ''' Defaults to ExistenciaCero, the enum member with value 1, not 0. The same holds for
    ''' TipoReposicion below, which starts at Ventas.
    ''' </summary>
    Private _tipoFalla As TipoFalla = EnumTipos.TipoFalla.ExistenciaCero
    Private _tipoReposicion As TipoReposicion = EnumTipos.TipoReposicion.Ventas
    ''' <summary>
    ''' Starts at 1 instead of the Integer default of 0. A record that never has UnidadManejo set
    ''' still reports 1.
    ''' </summary>
    Private _unidadManejo As Integer = 1
    Private _lote As New Lote
    Private _cantASacar As Integer
    Private _almacen As New Almacen
    Private _ubicacionDestino As New Ubicacion
    ''' <summary>
    ''' Created eagerly, so Ubicaciones can be added to at once. A setter can still replace it with
    ''' Nothing.
    ''' </summary>
    Private _ubicaciones As New List(Of Ubicacion)
    Private _errado As Boolean
    Private _troquelado As Boolean
    Private _cantidadDetallado As Integer
    Private _compradet As CompraDet
    ''' <summary>
    ''' These three descriptions are stored on their own and are never read from _lote, _ubicacion
    ''' or _producto. They can therefore differ from the nested objects unless callers keep them in
    ''' step.
    ''' </summary>
    Private _LoteFechaExpiracion As String
    Private _UbicacionDescripcion As String
    Private _ProductoDescripcion As String
    Private _ListaInventario As List(Of Inventario)

    Private _MotivoAjuste As MotivoAjuste
    ''' <summary>
    ''' Kept apart from _producto. Setting ProductoId does not touch the Producto object, and
    ''' replacing Producto does not change ProductoId.
    ''' </summary>
    Private _ProductoId As Integer
    Private _AjusteCantidad As Integer
    ''' <summary>
    ''' Kept apart from _MotivoAjuste in the same way. MotivoID and the MotivoAjuste object are not
    ''' synchronized by this class.
    ''' </summary>
    Private _MotivoID As Integer
    Private _PrecioLote As Decimal
    Private _Seleccionado As Boolean
    Private _Estatus As EnumEstatus.Registro
    Private _IdAjuste As Integer
    Private _Observacion As String
    Private _Año As Integer

#End Region

    ''' <summary>
    ''' The list and the MotivoAjuste are created here so callers can add to or read them
    ''' without a null check. Estatus starts at Activo, the Registro member with value 1, while
    ''' Marca and MotivoAjuste start at 0.
    ''' </summary>
    Public Sub New()
        ListaInventario = New List(Of Inventario)
        Me.MotivoAjuste = New MotivoAjuste
        Estatus = EnumEstatus.Registro.Activo
    End Sub

    Public Property Producto() As Producto
        Get
            Return _producto
        End Get
        Set(ByVal value As Producto)
            _producto = value
        End Set
    End Property

    Public Property IdInventario() As Integer
        Get
            Return _idInventario
        End Get
        Set(ByVal value As Integer)
            _idInventario = value
        End Set
    End Property

    Public Property StockMinimo() As Integer
        Get
            Return _stockMin
        End Get
        Set(ByVal value As Integer)
            _stockMin = value
        End Set
    End Property

    Public Property StockMaximo() As Integer
        Get
            Return _stockMax
        End Get
        Set(ByVal value As Integer)
            _stockMax = value
        End Set
    End Property

    Public Property Cantidad() As Integer
        Get
            Return _cantidad
        End Get
        Set(ByVal value As Integer)
            _cantidad = value
        End Set
    End Property

    Public Property Precio() As Decimal
        Get
            Return _precio
        End Get
        Set(ByVal value As Decimal)
            _precio = value
        End Set
    End Property

    Public Property Ubicacion() As Ubicacion
        Get
            Return _ubicacion
        End Get
        Set(ByVal value As Ubicacion)
            _ubicacion = value
        End Set
    End Property

    Public Property TipoFalla() As TipoFalla
        Get
            Return _tipoFalla
        End Get
        Set(ByVal value As TipoFalla)
            _tipoFalla = value
        End Set
    End Property

    Public Property TipoReposicion() As TipoReposicion
        Get
            Return _tipoReposicion
        End Get
        Set(ByVal value As TipoReposicion)
            _tipoReposicion = value
        End Set
    End Property

    Public Property UnidadManejo() As Integer
        Get
            Return _unidadManejo
        End Get
        Set(ByVal value As Integer)
            _unidadManejo = value
        End Set
    End Property

    Public Property Lote() As Lote
        Get
            Return _lote
        End Get
        Set(ByVal value As Lote)
            _lote = value
        End Set
    End Property

    ''' <summary>
    ''' Reads and writes through to _lote.Id, so LoteId and Lote.Id are the same value. If Lote has
    ''' been set to Nothing, reading gives 0 and writing discards the value without raising an
    ''' error.
    ''' </summary>
    Public Property LoteId() As Integer
        Get
            Try
                Return _lote.Id
            Catch ex As Exception
                Return 0
            End Try
        End Get
        Set(ByVal value As Integer)
            Try
                _lote.Id = value
            Catch ex As Exception

            End Try
        End Set
    End Property

    ''' <summary>
    ''' Same pass-through pattern for _lote.Codigo. A read falls back to String.Empty, and a failed
    ''' write is ignored.
    ''' </summary>
    Public Property LoteCodigo() As String
        Get
            Try
                Return _lote.Codigo
            Catch ex As Exception
                Return String.Empty
            End Try
        End Get
        Set(ByVal value As String)
            Try
                _lote.Codigo = value
            Catch ex As Exception

            End Try
        End Set
    End Property

    Public Property LoteFechaExpiracion() As String
        Get
            Return _LoteFechaExpiracion
        End Get
        Set(ByVal value As String)
            _LoteFechaExpiracion = value
        End Set
    End Property

    ''' <summary>
    ''' Pass-through to _ubicacion.Id. UbicacionOrigenId uses the same field, so setting either one
    ''' changes what both return.
    ''' </summary>
    Public Property UbicacionId() As Integer
        Get
            Try
                Return _ubicacion.Id
            Catch ex As Exception
                Return 0
            End Try
        End Get
        Set(ByVal value As Integer)
            Try
                _ubicacion.Id = value
            Catch ex As Exception

            End Try
        End Set
    End Property
    Public Property UbicacionDescripcion() As String
        Get
            Return _UbicacionDescripcion
        End Get
        Set(ByVal value As String)
            _UbicacionDescripcion = value
        End Set
    End Property

    ''' <summary>
    ''' Quantity stored on the nested Ubicacion, which is separate from this record's own Cantidad.
    ''' Reads 0 when Ubicacion is Nothing.
    ''' </summary>
    Public ReadOnly Property UbicacionCantidad() As Integer
        Get
            Try
                Return _ubicacion.Cantidad
            Catch ex As Exception
                Return 0
            End Try
        End Get
    End Property

    Public Property CantASacar() As Integer
        Get
            Return _cantASacar
        End Get
        Set(ByVal value As Integer)
            _cantASacar = value
        End Set
    End Property

    ''' <summary>
    ''' Taken from the origin Ubicacion's Almacen, not from the Almacen property of this class, so
    ''' the two can disagree. A Nothing at either step yields String.Empty.
    ''' </summary>
    Public ReadOnly Property AlmacenDescripcion() As String
        Get
            Try
                Return _ubicacion.Almacen.Descripcion
            Catch ex As Exception
                Return String.Empty
            End Try
        End Get
    End Property

    Public Property ProductoDescripcion() As String
        Get
            Return _ProductoDescripcion
        End Get
        Set(ByVal value As String)
            _ProductoDescripcion = value
        End Set
    End Property

    Public Property Almacen() As Almacen
        Get
            Return _almacen
        End Get
        Set(ByVal value As Almacen)
            _almacen = value
        End Set
    End Property

    ''' <summary>
    ''' Pass-through to _almacen.Id, which is the object behind the Almacen property. Reads 0 and
    ''' drops writes when Almacen is Nothing.
    ''' </summary>
    Public Property AlmacenId() As Integer
        Get
            Try
                Return _almacen.Id
            Catch ex As Exception
                Return 0
            End Try
        End Get
        Set(ByVal value As Integer)
            Try
                _almacen.Id = value
            Catch ex As Exception

            End Try
        End Set
    End Property

    ''' <summary>
    ''' Pass-through to _ubicacionDestino.Id, with the same 0 fallback and silently ignored write as
    ''' UbicacionId.
    ''' </summary>
    Public Property UbicacionDestinoId() As Integer
        Get
            Try
                Return _ubicacionDestino.Id
            Catch ex As Exception
                Return 0
            End Try
        End Get
        Set(ByVal value As Integer)
            Try
                _ubicacionDestino.Id = value
            Catch ex As Exception

            End Try
        End Set
    End Property

    ''' <summary>
    ''' Second name for UbicacionId. Both properties read and write _ubicacion.Id.
    ''' </summary>
    Public Property UbicacionOrigenId() As Integer
        Get
            Try
                Return _ubicacion.Id
            Catch ex As Exception
                Return 0
            End Try
        End Get
        Set(ByVal value As Integer)
            Try
                _ubicacion.Id = value
            Catch ex As Exception

            End Try
        End Set
    End Property

    Public Property Ubicaciones() As List(Of Ubicacion)
        Get
            Return _ubicaciones
        End Get
        Set(ByVal value As List(Of Ubicacion))
            _ubicaciones = value
        End Set
    End Property

    ''' <summary>
    ''' Has no Try guard, unlike ProductoCodigoBarra, so Producto must not be Nothing when this is
    ''' read.
    ''' </summary>
    Public ReadOnly Property ProductoRegulado() As Boolean
        Get
            Return Me.Producto.Regulado
        End Get
    End Property

    ''' <summary>
    ''' Stored in its own field and not read from Producto, unlike ProductoRegulado and
    ''' ProductoEstatus.
    ''' </summary>
    Public Property ProductoTroquelado() As Boolean
        Get
            Return _troquelado
        End Get
        Set(ByVal value As Boolean)
            _troquelado = value
        End Set
    End Property

    Public ReadOnly Property ProductoCodigoBarra() As String
        Get
            Try
                Return Me.Producto.CodigoBarras
            Catch ex As Exception
                Return String.Empty
            End Try
        End Get
    End Property

    ''' <summary>
    ''' Also has no guard, so it has the same precondition as ProductoRegulado that Producto is set.
    ''' </summary>
    Public ReadOnly Property ProductoEstatus() As Boolean
        Get
            Return Me.Producto.Estatus
        End Get
    End Property

    Public Property Errado() As Boolean
        Get
            Return _errado
        End Get
        Set(ByVal value As Boolean)
            _errado = value
        End Set
    End Property

    Public Property UbicacionDestino() As Ubicacion
        Get
            Return _ubicacionDestino
        End Get
        Set(ByVal value As Ubicacion)
            _ubicacionDestino = value
        End Set
    End Property
    Public Property CantidadDetallado() As Integer
        Get
            Return _cantidadDetallado
        End Get
        Set(ByVal value As Integer)
            _cantidadDetallado = value
        End Set
    End Property

    ''' <summary>
    ''' Walks from _producto to ProductoDetal. A Nothing at either step returns String.Empty.
    ''' </summary>
    Public ReadOnly Property ProductoDetalDescripcion() As String
        Get
            Try
                Return _producto.ProductoDetal.Descripcion
            Catch ex As Exception
                Return String.Empty
            End Try
        End Get
    End Property
    ''' <summary>
    ''' Three-step chain through ProductoDetal and its Inventario. A Nothing anywhere along the
    ''' chain returns 0.
    ''' </summary>
    Public ReadOnly Property ProductoDetalUnidadManejo() As Integer
        Get
            Try
                Return _producto.ProductoDetal.Inventario.UnidadManejo
            Catch ex As Exception
                Return 0
            End Try
        End Get
    End Property

    ''' <summary>
    ''' Holds records of this same type, so a record can act as a parent of others. The constructor
    ''' fills it with an empty list.
    ''' </summary>
    Public Property ListaInventario() As List(Of Inventario)
        Get
            Return _ListaInventario
        End Get
        Set(value As List(Of Inventario))
            _ListaInventario = value
        End Set
    End Property


    Public Property MotivoAjuste() As MotivoAjuste
        Get
            Return _MotivoAjuste
        End Get
        Set(value As MotivoAjuste)
            _MotivoAjuste = value
        End Set
    End Property

    Public Property ProductoId() As Integer
        Get
            Return _ProductoId
        End Get
        Set(value As Integer)
            _ProductoId = value
        End Set
    End Property

    Public Property AjusteCantidad() As Integer
        Get
            Return _AjusteCantidad
        End Get
        Set(value As Integer)
            _AjusteCantidad = value
        End Set
    End Property

    Public Property MotivoID() As Integer
        Get
            Return _MotivoID
        End Get
        Set(value As Integer)
            _MotivoID = value
        End Set
    End Property

    Public Property PrecioLote() As Decimal
        Get
            Return _PrecioLote
        End Get
        Set(value As Decimal)
            _PrecioLote = value
        End Set
    End Property

    Public Property Seleccionado() As Boolean
        Get
            Return _Seleccionado
        End Get

        Set(value As Boolean)
            _Seleccionado = value
        End Set
    End Property

    Public Property Estatus() As EnumEstatus.Registro
        Get
            Return _Estatus
        End Get
        Set(ByVal value As EnumEstatus.Registro)
            _Estatus = value
        End Set
    End Property

    Public Property IdAjuste() As Integer
        Get
            Return _IdAjuste
        End Get
        Set(ByVal value As Integer)
            _IdAjuste = value
        End Set
    End Property

    Public Property Observacion() As String
        Get
            Return _Observacion
        End Get
        Set(ByVal value As String)
            _Observacion = value
        End Set
    End Property

    Public Property Año() As Integer
        Get
            Return _Año
        End Get
        Set(ByVal value As Integer)
            _Año = value
        End Set
    End Property
End Class
