''' <summary>
''' The purchase line rules that orders and goods reception rest on: supplier discounts, package
''' pricing and the tax of a line.
''' </summary>
Public Class CompraDetTests

    Private Shared Function Descuento(ByVal id As Integer, ByVal valor As Decimal, Optional ByVal lineal As Boolean = False,
                                      Optional ByVal empaque As Integer = 0, Optional ByVal esGlobal As Boolean = False) As DescuentoProveedor
        Return New DescuentoProveedor With {.Id = id, .Valor = valor, .EsLineal = lineal, .UnidadEmpaque = empaque, .EsGlobal = esGlobal}
    End Function

    <Fact>
    Public Sub NetoSinEmpaqueCompuestosYLuegoLineales()
        Dim det As New CompraDet
        Dim descuentos As New List(Of DescuentoProveedor) From {
            Descuento(1, 10D), Descuento(24, 5D), Descuento(3, 3D, lineal:=True), Descuento(4, 2D, lineal:=True),
            Descuento(5, 50D, esGlobal:=True), Descuento(6, 4D, empaque:=12)}
        ' Regulated: 100 -10% = 90, -5% = 85.50, then 3% + 2% at once = 81.22.
        Assert.Equal(81.22D, det.CalcularNetoSinEmpaque(100D, descuentos, True))
        ' Not regulated: discount 24 is left out, 100 -10% = 90, -5% = 85.50.
        Assert.Equal(85.5D, det.CalcularNetoSinEmpaque(100D, descuentos, False))
        ' Linear discounts past 100 percent give 0, never a negative cost.
        Assert.Equal(0D, det.CalcularNetoSinEmpaque(100D, New List(Of DescuentoProveedor) From {Descuento(1, 120D, lineal:=True)}, True))
    End Sub

    <Fact>
    Public Sub NetoConEmpaqueSoloConDescuentoDeEmpaque()
        Dim det As New CompraDet
        Dim descuentos As New List(Of DescuentoProveedor) From {Descuento(6, 4D, empaque:=12), Descuento(7, 10D, empaque:=24)}
        ' Only the first package discount applies: 81.22 - 3.25.
        Assert.Equal(77.97D, det.CalcularNetoConEmpaque(81.22D, descuentos, True))
        Assert.Equal(0D, det.CalcularNetoConEmpaque(81.22D, New List(Of DescuentoProveedor) From {Descuento(1, 10D)}, True))
    End Sub

    <Fact>
    Public Sub TotalRenglonPreciaPaquetesCompletosAlCostoDeEmpaque()
        Dim det As New CompraDet With {.CantidadFacturada = 25, .CostoNeto = 2D, .CostoNetoEmpaque = 1.5D}
        det.Descuentos = New List(Of DescuentoProveedor) From {Descuento(6, 4D, empaque:=12)}
        ' 24 units in two packages at 1.50 and 1 unit at 2.00.
        Assert.Equal(38D, det.CalcularTotalRenglon())
        det.CostoNetoEmpaque = 0D
        Assert.Equal(50D, det.CalcularTotalRenglon())
        Assert.Equal(24, det.ObtenerCantidadesConEmpaque(25, 12))
        Assert.Equal(0, det.ObtenerCantidadesConEmpaque(5, 12))
    End Sub

    <Fact>
    Public Sub ImpuestoDescuentaSoloLosGlobales()
        Dim det As New CompraDet With {.TotalNeto = 200D, .PorcImpuesto = 16D}
        det.Descuentos = New List(Of DescuentoProveedor) From {
            Descuento(1, 10D, esGlobal:=True), Descuento(2, 5D, esGlobal:=True), Descuento(3, 30D)}
        ' (200 - 20 - 10) x 16% = 27.20
        Assert.Equal(27.2D, det.CalcularMontoImpuesto(det))
        ' A line with no discount list is taxed on its whole amount: 200 x 16% = 32.
        det.Descuentos = Nothing
        Assert.Equal(32D, det.CalcularMontoImpuesto(det))
    End Sub

    <Fact>
    Public Sub TotalRenglonSinListaDeDescuentos()
        Dim det As New CompraDet With {.CantidadFacturada = 3, .CostoNeto = 2.5D, .Descuentos = Nothing}
        Assert.Equal(7.5D, det.CalcularTotalRenglon())
    End Sub

    <Fact>
    Public Sub TotalOrdenPorSedeCadaRenglonConSuPropioEmpaque()
        Dim sede As New EntidadNegocio.CMS.Sucursal With {.Id = 1}
        Dim proveedor As New Proveedor With {.Id = 1}
        Dim conEmpaque As New InventarioProveedor With {.Proveedor = proveedor, .Sede = sede, .CantidadSolicitada = 24,
            .PrecioNeto = 2D, .PrecioNetoEmpaque = 1.5D, .Descuentos = New List(Of DescuentoProveedor) From {Descuento(6, 4D, empaque:=12)}}
        ' A line of another supplier, with no branch set.
        Dim otro As New InventarioProveedor With {.Proveedor = New Proveedor With {.Id = 2}, .Descuentos = New List(Of DescuentoProveedor)}
        Dim sinEmpaque As New InventarioProveedor With {.Proveedor = proveedor, .Sede = sede, .CantidadSolicitada = 12,
            .PrecioNeto = 3D, .PrecioNetoEmpaque = 2.5D, .Descuentos = New List(Of DescuentoProveedor)}
        Dim orden As New OrdenCompraCab With {.DetalleOrden = New List(Of OrdenCompraDet) From {
            New OrdenCompraDet With {.ComprasProveedor = New List(Of InventarioProveedor) From {conEmpaque}},
            New OrdenCompraDet With {.ComprasProveedor = New List(Of InventarioProveedor) From {otro, sinEmpaque}}}}
        ' 24 x 1.50 in packages, then 12 x 3.00 at the unit price.
        Assert.Equal(72D, orden.CalcularTotalOrdenPorSede(1, 1))
    End Sub

End Class
