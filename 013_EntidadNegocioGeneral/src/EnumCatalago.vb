Public Class EnumCatalago

    ''' <summary>
    ''' Values run from 1 to 17 with no gaps, so a value outside that range names no catalogue
    ''' kind.
    ''' </summary>
    Enum Catalogo
        Producto = 1
        Proveedor = 2
        Cliente = 3
        TipoProducto = 4
        Categoria = 5
        SubCategoria = 6
        Fabricante = 7
        Factura = 8
        TodaFactura = 9
        DevolucionVenta = 10
        OrdenCompraCab = 11
        CompraCab = 12
        CompraDet = 13
        DevCompraCab = 14
        ProductoProv = 15
        ProductoDetallado = 16
        Sociedad = 17
    End Enum

End Class
