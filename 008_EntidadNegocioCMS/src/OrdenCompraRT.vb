''' <summary>
''' OrdenesComprasRT lists OrdenCompraRT records, each with DETALLES lines, and each line has its
''' own DESCUENTOS list; a line is tied to its order only by the list that contains it.
''' </summary>
Public Class OrdenesComprasRT
    Public Property ORDEN As Generic.List(Of OrdenCompraRT)
End Class
Public Class OrdenCompraRT
    Public Property IIDENTIFICADOR As Integer
    Public Property IORDENCOMPRA As Integer
    Public Property IPROVEEDOR As Integer
    Public Property IENTIDAD As Integer
    Public Property TESTATUS As Integer
    Public Property NMONTO As Decimal
    Public Property DFECHA As String
    Public Property DACTREG As String
    Public Property BACTIVO As Integer
    Public Property DETALLES As Generic.List(Of OrdenCompraDetalleRT)
End Class
Public Class OrdenCompraDetalleRT
    Public Property IPRODUCTO As Integer
    Public Property ICANTIDAD As Integer
    Public Property IDIAS As Integer
    Public Property ICANTIDADSUGERIDA As Integer
    Public Property ICANTIDADRECIBIDA As Integer
    Public Property NPRECIOBRUTO As Decimal
    Public Property NPRECIONETO As Decimal
    ''' <summary>
    ''' NMONTONETO is stored as supplied; nothing computes it from ICANTIDAD, NPRECIONETO or
    ''' DESCUENTOS.
    ''' </summary>
    Public Property NMONTONETO As Decimal
    Public Property BACTIVO_DET As Integer
    ''' <summary>
    ''' Like DETALLES, this is Nothing until assigned, so a line without discounts may carry Nothing
    ''' rather than an empty list.
    ''' </summary>
    Public Property DESCUENTOS As Generic.List(Of OrdenCompraDescuentoRT)
End Class
Public Class OrdenCompraDescuentoRT
    Public Property IDESCUENTO As Integer
    Public Property NDESCUENTO As Decimal
    Public Property BACTIVO_DES As Integer
End Class
