''' <summary>
''' Names each catalogue kind with one integer, so a single value tells callers which catalogue is
''' meant. Every alias is set from a primary member rather than from a literal, so it always carries
''' that member's number. For example, Productos and ProductosActivos are both 1, and code that
''' branches on the value cannot tell which name was used.
''' </summary>
Public Class EnumCatalago

    ''' <summary>
    ''' Values run from 1 to 24 with no gaps, so a value outside that range names no catalogue
    ''' kind. The names after the first 24 are other names of those kinds.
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
        CATEGORIA_BDOL = 18
        FACTURACOMPLETOCREDITOCAB = 19
        FacturasVentaSeleccion = 20
        ''' <summary>
        ''' Devolucion is a kind of its own (21), apart from DevolucionVenta (10), DevCompraCab (14)
        ''' and DevolucionesCompra (24).
        ''' </summary>
        Devolucion = 21
        ListadoCtasPorCobrar = 22
        ListadoInfMovimientos = 23
        DevolucionesCompra = 24

        ' Other names the catalogue and its callers give the same kinds.
        Catalogoproducto = Producto
        Productos = Producto
        ProductosActivos = Producto
        ProductoSeleccionado = Producto
        ProductosPorSociedad = Producto
        IngresoProductos = Producto
        Catalogoproveedor = Proveedor
        Proveedores = Proveedor
        Catalogocliente = Cliente
        Clientes = Cliente
        TipoProductos = TipoProducto
        Tipos = TipoProducto
        Categorias = Categoria
        TipoCategoria = Categoria
        SubCategorias = SubCategoria
        TipoSubCategoria = SubCategoria
        Fabricantes = Fabricante
        FacturaCab = Factura
        Facturas = Factura
        FacturasCab = Factura
        FacturasVenta = Factura
        FacturaVenta = Factura
        Factuas = Factura
        ''' <summary>
        ''' FACTURACOMPLETOCAB resolves to Factura (8), and FACTURACOMPLETODEVCAB resolves to
        ''' DevolucionVenta (10). FACTURACOMPLETOCREDITOCAB has its own value, 19.
        ''' </summary>
        FACTURACOMPLETOCAB = Factura
        TodaFacturaCab = TodaFactura
        TodasFacturasCab = TodaFactura
        DevolucionCab = DevolucionVenta
        Devoluciones = DevolucionVenta
        DevolucionesVenta = DevolucionVenta
        FACTURACOMPLETODEVCAB = DevolucionVenta
        OrdenCompra = OrdenCompraCab
        OrdenesCompra = OrdenCompraCab
        ''' <summary>
        ''' Documento is an order alias (11), not a general document kind.
        ''' </summary>
        Documento = OrdenCompraCab
        Compra = CompraCab
        ComprasCab = CompraCab
        ''' <summary>
        ''' This name points at CompraCab (12), not DevCompraCab (14), even though it mentions
        ''' returns. CatalogoProductosDevolucion likewise points at CompraDet (13).
        ''' </summary>
        CatalogoDevolucionesPorProveedor = CompraCab
        ComprasDet = CompraDet
        DETALLECOMPRA = CompraDet
        CatalogoProductosDevolucion = CompraDet
        DevComprasCab = DevCompraCab
        DevolucionCompra = DevCompraCab
        DevolucionCompraCab = DevCompraCab
        COMPRACABDEVOLUCIONCAB = DevCompraCab
        CatalogoDevolucionesCompra = DevCompraCab
        ProductoProveedor = ProductoProv
        ProductoProveedores = ProductoProv
    End Enum

End Class
