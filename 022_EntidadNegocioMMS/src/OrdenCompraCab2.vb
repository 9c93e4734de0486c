' Models the header of a purchase order: identifiers, a parent id in IdMadre, date, supplier,
' stock and failure flags, day counts, money totals, status, a send flag, audit strings and the
' list of OrdenCompraDet2 lines. Some values are derived on each read rather than stored. Unidades
' sums the quantities of the current lines, EstatusOrdenDescripcion and EstatusOrdenId come from
' the status enum, and ProveedorID and ProveedorDescripcion read through the supplier object.
' Subtotal and Total, by contrast, are plain stored values that no member here recalculates from
' the lines.
Imports EntidadNegocio.General.EnumEstatus
Public Class OrdenCompraCab2
    Private _id As Int32
    Private _idMadre As Int32
    ''' <summary>
    ''' Set to the local date and time when the object is created, so an order built without an
    ''' explicit date carries its construction moment.
    ''' </summary>
    Private _fecha As Date = Date.Now
    ''' <summary>
    ''' Created with the order so ProveedorID and ProveedorDescripcion work on a fresh instance; if
    ''' the Proveedor setter stores Nothing, both throw NullReferenceException.
    ''' </summary>
    Private _proveedor As New Proveedor
    Private _falla As Boolean = False
    Private _existencia As Boolean = False
    Private _dias As Int32 = 0
    Private _diaspromedioventas As Int32 = 0
    Private _unidades As Int32 = 0
    Private _subtotal As Decimal = New Decimal
    Private _total As Decimal = New Decimal
    ''' <summary>
    ''' Starts as an empty list; the Detalle setter can replace it, even with Nothing, which
    ''' ActualizarTotalUnidadesOrden guards against.
    ''' </summary>
    Private _detalle As New List(Of OrdenCompraDet2)
    Private _observacion As String = String.Empty
    ''' <summary>
    ''' Defaults to Abierta, the EstadoOrdenCompra value 0.
    ''' </summary>
    Private _estatus As EstadoOrdenCompra = EstadoOrdenCompra.Abierta
    Private _seleccionado As Boolean = False
    ''' <summary>
    ''' The send date is held as a String, separate from the Date in Fecha.
    ''' </summary>
    Private _Fechaenvio As String
    ''' <summary>
    ''' EstatusNombre and DescripcionProveedor are stored strings set from outside. They are not
    ''' kept in step with _estatus or _proveedor, whose live values come from
    ''' EstatusOrdenDescripcion and ProveedorDescripcion.
    ''' </summary>
    Private _EstatusNombre As String
    Private _DescripcionProveedor As String
    Public Property Fechaenvio() As String
        Get
            Return _Fechaenvio
        End Get
        Set(ByVal value As String)
            _Fechaenvio = value
        End Set
    End Property

    Public Property EstatusNombre() As String
        Get
            Return _EstatusNombre
        End Get
        Set(ByVal value As String)
            _EstatusNombre = value
        End Set
    End Property

    Public Property DescripcionProveedor() As String
        Get
            Return _DescripcionProveedor
        End Get
        Set(ByVal value As String)
            _DescripcionProveedor = value
        End Set
    End Property
     

    Public Property Id() As Int32
        Get
            Return Me._id
        End Get
        Set(ByVal value As Int32)
            Me._id = value
        End Set
    End Property

    Public Property IdMadre() As Int32
        Get
            Return Me._idMadre
        End Get
        Set(ByVal value As Int32)
            Me._idMadre = value
        End Set
    End Property

    Public Property Fecha() As Date
        Get
            Return Me._fecha
        End Get
        Set(ByVal value As Date)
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

    Public Property Falla() As Boolean
        Get
            Return Me._falla
        End Get
        Set(ByVal value As Boolean)
            Me._falla = value
        End Set
    End Property
    Public Property Existencia() As Boolean
        Get
            Return Me._existencia
        End Get
        Set(ByVal value As Boolean)
            Me._existencia = value
        End Set
    End Property
    Public Property Dias() As Int32
        Get
            Return Me._dias
        End Get
        Set(ByVal value As Int32)
            Me._dias = value
        End Set
    End Property

    Public Property Diaspromedioventas() As Int32
        Get
            Return Me._diaspromedioventas
        End Get
        Set(ByVal value As Int32)
            Me._diaspromedioventas = value
        End Set
    End Property
    ''' <summary>
    ''' Computed on every read by ActualizarTotalUnidadesOrden, so it always reflects the current
    ''' lines and costs one pass over them; it can raise the exception that method throws.
    ''' </summary>
    Public ReadOnly Property Unidades() As Int32
        Get
            Return Me.ActualizarTotalUnidadesOrden()
        End Get

    End Property
    Public Property Subtotal() As Decimal
        Get
            Return Me._subtotal
        End Get
        Set(ByVal value As Decimal)
            Me._subtotal = value
        End Set
    End Property

    Public Property Total() As Decimal
        Get
            Return Me._total
        End Get
        Set(ByVal value As Decimal)
            Me._total = value
        End Set
    End Property

    Public Property Detalle() As List(Of OrdenCompraDet2)
        Get
            Return Me._detalle
        End Get
        Set(ByVal value As List(Of OrdenCompraDet2))
            Me._detalle = value
        End Set
    End Property


    Public Property Observacion() As String
        Get
            Return Me._observacion
        End Get
        Set(ByVal value As String)
            Me._observacion = value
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
    Public Property Seleccionado() As Boolean
        Get
            Return Me._seleccionado
        End Get
        Set(ByVal value As Boolean)
            Me._seleccionado = value
        End Set
    End Property
    Public ReadOnly Property EstatusOrdenDescripcion() As String
        Get
            ' Enum ToString gives the member name, for example Abierta for a new order; a numeric
            ' value with no named member comes back as its digits.
            Return Me._estatus.ToString
        End Get
    End Property
    Public ReadOnly Property EstatusOrdenId() As Int32
        Get
            ' Relies on an enum's GetHashCode returning its underlying value, which holds for an
            ' Int32-backed enum, so a new order reports 0.
            Return Me._estatus.GetHashCode()
        End Get
    End Property
    Public ReadOnly Property ProveedorID() As Int32
        Get
            Return Me._proveedor.Id
        End Get
    End Property
    Public ReadOnly Property ProveedorDescripcion() As String
        Get
            Return Me._proveedor.Descripcion
        End Get

    End Property

    Private _Enviar As Boolean
    Public Property Enviar() As Boolean
        Get
            Return _Enviar
        End Get
        Set(ByVal value As Boolean)
            _Enviar = value
        End Set
    End Property
    ''' <summary>
    ''' Adds the Cantidad of every line in Detalle. Example: lines with Cantidad 5, 10 and 0 give
    ''' 15; a Nothing or empty list gives 0.
    ''' </summary>
    Function ActualizarTotalUnidadesOrden() As Int32
        Try
            Dim sumUnidades As Int32 = 0
            ' AndAlso stops before Count when Detalle is Nothing. The Count check only skips the
            ' query, since Sum over no lines would also be 0.
            If Me.Detalle IsNot Nothing AndAlso Me.Detalle.Count > 0 Then
                sumUnidades = (From d As OrdenCompraDet2 In Me.Detalle Select d.Cantidad).Sum
            End If
            Return sumUnidades
        Catch ex As Exception
            Throw New Exception("Se produjo un error al cargar la información")
        End Try

    End Function

    ''' <summary>
    ''' The audit fields below are plain strings with no default, so they read as Nothing until
    ''' assigned.
    ''' </summary>
    Private _CodigoAuditoria As String
    Public Property CodigoAuditoria() As String
        Get
            Return _CodigoAuditoria
        End Get
        Set(ByVal value As String)
            _CodigoAuditoria = value
        End Set
    End Property

    Private _EstatusProductoAuditoria As String
    Public Property EstatusProductoAuditoria() As String
        Get
            Return _EstatusProductoAuditoria
        End Get
        Set(ByVal value As String)
            _EstatusProductoAuditoria = value
        End Set
    End Property

    Private _ObservacionProductoAuditoria As String
    Public Property ObservacionProductoAuditoria() As String
        Get
            Return _ObservacionProductoAuditoria
        End Get
        Set(ByVal value As String)
            _ObservacionProductoAuditoria = value
        End Set
    End Property

    Private _EstatusOrdenAuditoria As String
    Public Property EstatusOrdenAuditoria() As String
        Get
            Return _EstatusOrdenAuditoria
        End Get
        Set(ByVal value As String)
            _EstatusOrdenAuditoria = value
        End Set
    End Property

    Private _NroOrdenServicioAuditoria As String
    Public Property NroOrdenServicioAuditoria() As String
        Get
            Return _NroOrdenServicioAuditoria
        End Get
        Set(ByVal value As String)
            _NroOrdenServicioAuditoria = value
        End Set
    End Property

    Private _NroOrdenCompraAuditoria As String
    Public Property NroOrdenCompraAuditoria() As String
        Get
            Return _NroOrdenCompraAuditoria
        End Get
        Set(ByVal value As String)
            _NroOrdenCompraAuditoria = value
        End Set
    End Property

    Private _ObservacionServicioAuditoria As String
    Public Property ObservacionServicioAuditoria() As String
        Get
            Return _ObservacionServicioAuditoria
        End Get
        Set(ByVal value As String)
            _ObservacionServicioAuditoria = value
        End Set
    End Property

End Class
