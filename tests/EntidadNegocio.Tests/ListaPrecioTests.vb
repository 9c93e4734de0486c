''' <summary>
''' The price list rules the product sheet and price update rest on.
''' </summary>
Public Class ListaPrecioTests

    <Fact>
    Public Sub MargenYDiferenciaSeCalculanDelCostoYPrecio()
        Dim lista As New ListaPrecio With {.CostoProveedor = 80D, .Precio = 100D}
        Assert.Equal(20D, lista.MargenRent)
        Assert.Equal(0D, lista.DiferenciaRent)
        ' The margin keeps two decimals, so it differs from the exact margin by less than a cent.
        lista.CostoProveedor = 70D
        lista.Precio = 90D
        Assert.Equal(22.22D, lista.MargenRent)
        Assert.Equal(0D, lista.DiferenciaRent)
        ' Cost above price gives a negative margin, not zero.
        lista.Precio = 50D
        Assert.Equal(-40D, lista.MargenRent)
        ' Half a percent is kept: cost 87.5 and price 100 give 12.5, with nothing left over.
        lista.CostoProveedor = 87.5D
        lista.Precio = 100D
        Assert.Equal(12.5D, lista.MargenRent)
        Assert.Equal(0D, lista.DiferenciaRent)
        ' No cost or no price means no margin difference at all.
        lista.CostoProveedor = 0D
        Assert.Equal(0D, lista.DiferenciaRent)
    End Sub

    <Fact>
    Public Sub AsignarMargenRecalculaPrecioNuevo()
        Dim lista As New ListaPrecio With {.CostoProveedor = 80D, .RentProducto = 20D}
        lista.MargenRent = 20D
        Assert.Equal(100D, lista.PrecioNuevo)
        ' A margin of 100 percent divides by zero and leaves no price.
        lista.RentProducto = 100D
        lista.MargenRent = 20D
        Assert.Equal(0D, lista.PrecioNuevo)
    End Sub

    <Fact>
    Public Sub RedondearSubeElPrecioAlEnteroSiguiente()
        Dim lista As New ListaPrecio With {.Precio = 10.4D}
        lista.Redondar = 1D
        Assert.Equal(11D, lista.Precio)
        lista.Precio = 10.5D
        lista.Redondar = 1D
        Assert.Equal(12D, lista.Precio)
    End Sub

    <Fact>
    Public Sub RentabilidadHistoricaNoBajaDeCero()
        Dim lista As New ListaPrecio With {.CostoHistorico = 75D, .PrecioHistorico = 100D}
        Assert.Equal(25D, lista.RentabilidadHistorico)
        lista.CostoHistorico = 120D
        Assert.Equal(0D, lista.RentabilidadHistorico)
        lista.PrecioHistorico = 0D
        Assert.Equal(0D, lista.RentabilidadHistorico)
    End Sub

End Class
