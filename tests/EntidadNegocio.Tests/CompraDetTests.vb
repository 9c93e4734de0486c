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

End Class
