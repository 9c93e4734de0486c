''' <summary>
''' Search-field selectors grouped by entity. Every member has an explicit value, so reordering
''' members keeps their numbers, and 0 matches no member in any of these enums.
''' </summary>
Public Class EnumBuscarPor

    Enum Alicuota
        id = 1
        Referencia = 2
        Descripcion = 3
        Porcentaje = 4
    End Enum

    Enum AjusteInventarioCab
        Id = 1
        ''' <summary>
        ''' IdAjuste shares value 1 with Id. When .NET turns a value held by several names into
        ''' text, the name it picks is not fixed, so code should compare numbers rather than names.
        ''' </summary>
        IdAjuste = Id
    End Enum

    ''' <summary>
    ''' This is the match mode for text searches, chosen separately from the field being
    ''' searched.
    ''' </summary>
    Enum TipoBusqueda
        Contenga = 1
        Empiece = 2
        Termine = 3
    End Enum

    Enum Fabricante
        Codigo = 1
        Descripcion = 2
    End Enum

    Enum AperturaCaja
        NumeroApertura = 1
        ''' <summary>
        ''' NumeroCaja is 2 here but 1 in Caja, so a number taken from one enum must not be cast to
        ''' the other.
        ''' </summary>
        NumeroCaja = 2
        NombreEstacion = 3
        Usuario = 4
        EstacionUsuario = NombreEstacion
        UsuarioCajero = Usuario
    End Enum

    Enum Caja
        Id = 1
        Serie = 2
        NombreEstacion = 3
        ''' <summary>
        ''' Caja and NumeroCaja both equal Id (1). A Select Case that lists Id before NumeroCaja
        ''' never reaches the NumeroCaja branch, because VB runs only the first Case that matches.
        ''' </summary>
        Caja = Id
        NumeroCaja = Id
        Estacion = NombreEstacion
    End Enum

    Enum CierreCaja
        NumeroCierre = 1
        NumeroCaja = 2
        NombreEstacion = 3
        Usuario = 4
        FechaCierre = 5
        NumeroReporteZ = 6
    End Enum

    Enum ConfiguracionTFI
        TFI = 1
        Referencia = 2
        Descripcion = 3
        Estatus = 4
        ''' <summary>
        ''' EstadoTodos is the same selector as Estatus (4), not a separate "all states" option.
        ''' </summary>
        CodigoTFI = TFI
        EstadoTodos = Estatus
    End Enum

    Enum TipoProducto
        Id = 1
        Codigo = 2
        Descripcion = 3
        ''' <summary>
        ''' Referencia maps to Codigo (2) here, while in Alicuota Referencia is its own value, 2,
        ''' and Codigo does not exist.
        ''' </summary>
        Referencia = Codigo
    End Enum

    ''' <summary>
    ''' Values 2 and 5 are not assigned, so a cast from either one yields an unnamed value.
    ''' </summary>
    Enum Producto
        Id = 1
        Descripcion = 3
        CodigoBarras = 4
        PrincipioActivoDescripcion = 6
        Todo = 7
        ProductoServicio = 8
        Equivalentes = 9
        Referencia = 10
        Descripcion_Comercial = 11
        Codigo = Id
        IdProducto = Id
        DescripcionProducto = Descripcion
        Nombre = Descripcion
        NombreComercial = Descripcion_Comercial
        CodBarras = CodigoBarras
        Codigo_Barras = CodigoBarras
        CodigoBarra = CodigoBarras
        Principio = PrincipioActivoDescripcion
        PrincipioActivo = PrincipioActivoDescripcion
        PrincipiAndNombreAndCodBarra = Todo
        EsServicio = ProductoServicio
    End Enum


    Enum ProductoDetallado
        Id = 1
        Codigo = 2
        Descripcion = 3
        Inventario = 4
        Producto = Id
        CodigoProductoDet = Codigo
    End Enum


    Enum Cliente
        Codigo = 1
        Rif = 2
        Nombre = 3
    End Enum

    Enum DetalleCompra
        IdProducto = 1
        ProductoDescripcion = 2
    End Enum

    Enum Proveedor
        Id = 1
        Rif = 2
        Descripcion = 3
        Codigo = Id
        ''' <summary>
        ''' CodigoProveedor maps to Rif (2), not to Codigo (1), so a search by "code" and one by
        ''' "provider code" use different fields.
        ''' </summary>
        CodigoProveedor = Rif
        Nombre = Descripcion
    End Enum

    Enum Sociedad
        IdSociedad = 1
        Rif = 2
        Nombre = 3
    End Enum

    ''' <summary>
    ''' This is separate from EnumCatalago.Catalogo. The two enums share a name but not their
    ''' members.
    ''' </summary>
    Enum Catalogo
        Codigo = 1
        Nombre = 2
    End Enum

    Enum Categoria
        Id = 1
        Descripcion = 2
        Codigo = Id
    End Enum

    Enum Comision
        Id = 1
        Descripcion = 2
        FechaDesde = 3
        FechaHasta = 4
        Codigo = Id
        ''' <summary>
        ''' The BuscarPor names duplicate 1 to 4, so either name set yields the same numbers.
        ''' </summary>
        BuscarPorId = Id
        BuscarPorDescripcion = Descripcion
        BuscarPorFechaDesde = FechaDesde
        BuscarPorFechaHasta = FechaHasta
    End Enum

    Enum Compra
        Id = 1
        NumeroFactura = 2
        FechaFactura = 3
        ProveedorID = 4
        ProveedorDescripcion = 5
        EstatusCompra = 6
        AutomaticoDescrip = 7
        Codigo = Id
        NumFac = NumeroFactura
        Fecha = FechaFactura
        ''' <summary>
        ''' TEXTO is value 4, the provider id. Status and Devolucion both become 6 (EstatusCompra),
        ''' so a handler cannot tell them apart.
        ''' </summary>
        TEXTO = ProveedorID
        IdProveedor = ProveedorID
        Proveedor = ProveedorDescripcion
        Status = EstatusCompra
        Devolucion = EstatusCompra
        Automatico = AutomaticoDescrip
    End Enum

    Enum Deposito
        Id = 1
        NumeroDeposito = 2
        Estatus = 3
        Observacion = 4
        ''' <summary>
        ''' NUMERO and NroDeposito are both 2, and ESTADO is 3.
        ''' </summary>
        NUMERO = NumeroDeposito
        NroDeposito = NumeroDeposito
        ESTADO = Estatus
    End Enum


    Enum OrdenCompraCab
        Id = 1
        ProveedorID = 2
        ProveedorDescripcion = 3
        EstatusOrdenDescripcion = 4
        EstatusOrdenId = 5
        Fecha = 6
        IdOrden = Id
        IdProveedor = ProveedorID
        Proveedor = ProveedorDescripcion
        ''' <summary>
        ''' Estatus and Estado both give 5, the status id, not EstatusOrdenDescripcion (4).
        ''' </summary>
        Estatus = EstatusOrdenId
        Estado = EstatusOrdenId
    End Enum


    Enum DevolucionVenta

        NumeroNota = 1
        NumeroFactura = 2
        FechaDevolucion = 3
        ''' <summary>
        ''' Numero searches by the note number (1), not by the invoice number (2).
        ''' </summary>
        Numero = NumeroNota
    End Enum


    Enum DevolucionCompra
        NumeroNota = 1
        FechaNota = 2
        NumeroFactura = 3
        FechaFactura = 4
        ProveedorDescripcion = 5
        NumeroDevolucion = 6
        FechaDevolucion = 7
        IdProveedor = 8
        Nota = NumeroNota
        Fecha_Nota = FechaNota
        Factura = NumeroFactura
        Fecha_Factura = FechaFactura
        Proveedor = ProveedorDescripcion
        Devolucion = NumeroDevolucion
        ''' <summary>
        ''' Each of the eight base values from 1 to 8 has at most one alias. IdProveedor (8) has
        ''' none.
        ''' </summary>
        Fecha_Devolucion = FechaDevolucion
    End Enum

    Enum Factura
        NumeroFactura = 1
        FechaFactura = 2
        CedulaRif = 3
        ClienteNombre = 4
        Fecha = FechaFactura
        ''' <summary>
        ''' Cliente searches by CedulaRif (3), not by ClienteNombre (4).
        ''' </summary>
        Cliente = CedulaRif
    End Enum

    Enum FacturaDelivery
        ''' <summary>
        ''' Seleccionar is a real selector with value 1, so it is not a "nothing chosen"
        ''' placeholder.
        ''' </summary>
        Seleccionar = 1
        Numero = 2
        ClienteRif = 3
        ClienteNombre = 4
        Estatus = 5
        AperturaCaja = 6
    End Enum

    Enum OrdenDespacho
        Numero = 1
        Cliente = 2
        Estatus = 3
        AperturaCaja = 4
        Observacion = 5
        ClienteRif = 6
        ClienteNombre = 7
        NotaEntrega = 8
        NumeroCaja = 9
        ''' <summary>
        ''' CodigoCliente and NumeroCliente are both 2, apart from RIF (6) and Nombre (7).
        ''' </summary>
        CodigoCliente = Cliente
        NumeroCliente = Cliente
        Nombre = ClienteNombre
        RIF = ClienteRif
        NumeroApertura = AperturaCaja
        ConsultaNotaEntrega = NotaEntrega
    End Enum

    Enum Inventario
        ProductoDescripcion = 1
        UbicacionDescripcion = 2
        LoteCodigo = 3
        LoteFechaExpiracion = 4
        Cantidad = 5
        Producto = ProductoDescripcion
        Ubicacion = UbicacionDescripcion
        Lote = LoteCodigo
        FechaExp = LoteFechaExpiracion
        ''' <summary>
        ''' Fecha and FechaExp both give the lot expiry date (4). No other date is searchable here.
        ''' </summary>
        Fecha = LoteFechaExpiracion
    End Enum

    Enum Ubicacion
        Id = 1
        IdAlmacen = 2
        Codigo = 3
        Descripcion = 4
        Ptoreorden = 5
        PrioridadDespacho = 6
        TipoAlmacen = 7
        Detalle = 8
        Items = 9
        Sede = 10
        IdUbicacion = Id
        Referencia = Codigo
        PuntoReorden = Ptoreorden
        ''' <summary>
        ''' PorAlmacen is 2 (IdAlmacen). Sede (10) is the highest value.
        ''' </summary>
        PorAlmacen = IdAlmacen
    End Enum

    ''' <summary>
    ''' Here Inactivo is 1 and Activo is 2, while EnumEstatus.Registro uses 0 and 1, so casting
    ''' between the two by number shifts the meaning.
    ''' </summary>
    Enum Estatus
        Inactivo = 1
        Activo = 2
    End Enum

End Class
