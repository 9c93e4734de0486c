Public Class EnumTipos
  Public Enum TipoPago
    Efectivo = 1
    Cheque = 2
    TarjetaDebito = 3
    TarjetaCredito = 4
    CestaTicket = 5
    Dolares = 6
    Euros = 7
  End Enum
  Public Enum TipoEntidad
    Farmacia = 1
    Almacen = 2
    Oficina = 3
		SedeProveedor = 4
	End Enum
  Public Enum Contribuyente
    NoContribuyente = 1
    Contribuyente = 2
    ContribuyenteEspecial = 3
  End Enum
  Public Enum TipoDato
    V = 1 'Varchar
    I 'Integer
    B 'Bit
    N 'Numérico
    T 'Tiempo: Date y Time
    E 'TiempoEstampado: DateTime
    O 'Otro
    W
    Q
  End Enum
  Public Enum TipoImpresora
    Fiscal = 1
    Ticket = 2
  End Enum
  ''' <summary>
  ''' Implicit numbering runs from 1 to 11 (ReimprimirNotaEntrega); inserting a member renumbers
  ''' those after it.
  ''' </summary>
  Public Enum EnumTipoColaImpresion
    EstadoImpresora = 1
    EstadoColaImpresion
    Factura
    NotaDeCredito
    NotaDeDebito
    CierreX
    CierreZ
    ReimprimirCierreZ
    NotaEntrega
    ReimprimirFactura
    ReimprimirNotaEntrega
  End Enum
  Public Enum TipoAlmacen
    Venta = 1
    DevolucionVenta
    DevolucionCompra
  End Enum
  Public Enum TipoLocalidad
    Estado = 1
    Municipio
    Ciudad
  End Enum
  Public Enum TipoMes
    Enero = 1
    Febrero
    Marzo
    Abril
    Mayo
    Junio
    Julio
    Agosto
    Septiembre
    Octubre
    Noviembre
    Diciembre
  End Enum
  Public Enum TipoInventario
    Interno = 1
    Consignado = 2
  End Enum

  ''' <summary>
  ''' Same names as in TipoPago but numbered from 0, so the values of the two enums do not match.
  ''' </summary>
  Public Enum TipoDeposito
    Efectivo = 0
    Cheque = 1
  End Enum
  Public Enum TipoReposicion
    Ventas = 1
    StockMaximo
  End Enum
  Public Enum TipoOrden
    Fallas = 1
    Refuerzo = 2
    ReposicionVentas = 3
    Especial = 4
  End Enum

  Public Enum TipoDetallado 'Para Cantidad de Productos A Mostrar
    ''' <summary>
    ''' With no explicit values NoDetallado is 0, the default of an unassigned variable.
    ''' </summary>
    NoDetallado
    Automatico
    Manual
  End Enum

  Public Enum TipoFalla
    ExistenciaCero = 1
    StockMinimo
  End Enum
  Public Enum TipoModoPuntodeVenta
    PuntoDeVenta = 1
    Presupuesto
    ConsultaDePrecio
    VentaACredito
  End Enum
  ''' <summary>
  ''' Values are sparse and cannot be derived from member position.
  ''' </summary>
  Public Enum TipoLista
    TipoCuenta = 1
    AtributosProducto = 4
    AtributosProveedor = 13
    DctoProveedor = 16
    FlujoCajaEntrada = 39
    FlujoCajaSalida = 41
    ImagenProducto = 47
    DevolucionEntrada = 49
    DevolucionSalida = 51
    ComisionProducto = 64
    ComisionCategoria = 65
    ComisionSubcategoria = 66
    ComisionFabricante = 67
    ComisionTipoProducto = 68
    MediosContacto = 69
    MotivosAjusteInventario = 88
  End Enum
  Public Enum TipoUbicacion
    Dañados = 1
    Devoluciones
  End Enum
  Public Enum TipoAjuste
    Entrada = 1
    Salida = 2
  End Enum
  Public Enum OrigenAjuste
    Ventas = 83
    DevolucionVentas = 84
    Compras = 85
    DevolucionCompras = 86
    AjusteInventario = 87
  End Enum

End Class
