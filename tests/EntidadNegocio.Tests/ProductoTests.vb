''' <summary>
''' The product flags that sales and purchases read are kept in the product's attributes.
''' </summary>
Public Class ProductoTests

    <Fact>
    Public Sub BanderasSeLeenYGuardanEnLosAtributos()
        Dim producto As New Producto
        Assert.False(producto.Regulado)
        producto.Atributos = New List(Of Atributo) From {
            New Atributo With {.Descripcion = "Regulado", .TipoDato = EnumTipos.TipoDato.B, .Valor = "1"},
            New Atributo With {.Descripcion = "Gravado", .Valor = "0"}}
        Assert.True(producto.Regulado)
        Assert.False(producto.Gravado)
        producto.Gravado = True
        Assert.True(producto.Gravado)
        producto.Regulado = False
        Assert.False(producto.Regulado)
        ' A flag with no attribute stays off and setting it adds nothing.
        producto.Controlado = True
        Assert.False(producto.Controlado)
        Assert.Equal(2, producto.Atributos.Count)
    End Sub

End Class
