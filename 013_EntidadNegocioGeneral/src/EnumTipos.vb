''' <summary>
''' Groups the program's numbered codes as enums nested in one class, so each is reached through
''' EnumTipos. A member without a value takes the previous value plus one, so inserting or
''' reordering such a member changes the numbers after it. Many enums add aliases by assigning an
''' earlier member. An alias holds the same number and compares equal to it, so turning such a value
''' back into text may give either name.
''' </summary>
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
    CMS = 5
	End Enum
  Public Enum Contribuyente
    NoContribuyente = 1
    Contribuyente = 2
    ContribuyenteEspecial = 3
    ''' <summary>
    ''' TCONTRIBUYENTE is read back as a flag: Natural is 0 and Juridico is a nonzero kind.
    ''' </summary>
    Natural = 0
    ''' <summary>
    ''' Inside this enum the name Contribuyente means the member, so Juridico is 2, equal to
    ''' Contribuyente.
    ''' </summary>
    Juridico = Contribuyente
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
    ' Other names the code gives the same letter codes (VTIPODATO).
    Alfabetico = V
    Varchar = V
    [Char] = V
    CARACTER = V
    Numerico = N
    [Integer] = I
    Entero = I
    Booleano = B
    Bool = B
    [Boolean] = B
    BINARIO = B
    [Decimal] = N
    Decimales = N
    Numeric = N
    Numero = N
    Fecha = T
    Time = T
    [Date] = T
    Texto = T
    EmailField = E
    Forkey = O
    COMBO = O
    URL = W
    LISTBOX = W
    Unique = Q
    CHECKBOX = Q
  End Enum
  Public Enum TipoImpresora
    Fiscal = 1
    Ticket = 2
  End Enum
  Public Enum EnumTipoColaImpresion
    EstadoImpresora = 1
    ''' <summary>
    ''' Implicit values count on from 1, giving Factura 3, NotaDeCredito 4, CierreX 6, CierreZ 7 and
    ''' ReimprimirNotaEntrega 11, so the explicit Cola 12 follows without a clash.
    ''' </summary>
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
    Cola = 12
    [Error] = 13
    ''' <summary>
    ''' Each alias takes its target's number; for example, Devolucion is 4 like NotaDeCredito, and X
    ''' and EZ are both 6.
    ''' </summary>
    NotaCredito = NotaDeCredito
    NotaDebito = NotaDeDebito
    NotaCreditoPostFacturacion = NotaDeCredito
    ImpresionNotaCreditoFiscal = NotaDeCredito
    Devolucion = NotaDeCredito
    CierreXCaja = CierreX
    X = CierreX
    EZ = CierreX
    CierreZCaja = CierreZ
    CierreZPostCajaAbierta = CierreZ
    Zeta = CierreZ
    ReimprimirZCaja = ReimprimirCierreZ
    CierreZPostCorte = ReimprimirCierreZ
    TicketNotaEntrega = NotaEntrega
    ReimpresionFactura = ReimprimirFactura
    ReimpresionNotaEntrega = ReimprimirNotaEntrega
  End Enum
  Public Enum TipoAlmacen
    Venta = 1
    DevolucionVenta
    DevolucionCompra
    Promocional = 4
    ''' <summary>
    ''' DevolucionEnVenta and DE_Averias_Devoluciones are 2, DevolucionEnCompra is 3, and ALMACEN
    ''' through Principal are all 1.
    ''' </summary>
    DevolucionEnVenta = DevolucionVenta
    DevolucionEnCompra = DevolucionCompra
    DE_Averias_Devoluciones = DevolucionVenta
    ALMACEN = Venta
    BODEGA = Venta
    General = Venta
    Principal = Venta
  End Enum
  Public Enum TipoLocalidad
    Estado = 1
    Municipio
    Ciudad
  End Enum
  Public Enum TipoMes
    ''' <summary>
    ''' Starting at Enero = 1 makes each member equal its calendar month number; for example,
    ''' Diciembre is 12.
    ''' </summary>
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
    Almacen = Interno
    General = Interno
  End Enum

  Public Enum TipoDeposito
    ''' <summary>
    ''' This enum starts at 0, so an unassigned TipoDeposito reads as Efectivo; None is -1, apart
    ''' from both other members.
    ''' </summary>
    Efectivo = 0
    Cheque = 1
    None = -1
  End Enum
  Public Enum TipoReposicion
    Ventas = 1
    StockMaximo
    Mayorista = 3
  End Enum
  Public Enum TipoOrden
    Fallas = 1
    Refuerzo = 2
    ReposicionVentas = 3
    Especial = 4
    Normal = 5
    Ventas = ReposicionVentas
  End Enum

  Public Enum TipoDetallado 'Para Cantidad de Productos A Mostrar
    ''' <summary>
    ''' NoDetallado is 0, the value of an unassigned TipoDetallado, and NULL aliases it; Automatico
    ''' is 1 and Manual is 2, before the explicit 3 and 4.
    ''' </summary>
    NoDetallado
    Automatico
    Manual
    Detallado = 3
    UM = 4
    NULL = NoDetallado
  End Enum

  Public Enum TipoFalla
    ExistenciaCero = 1
    StockMinimo
    Cliente = 3
  End Enum
  Public Enum TipoModoPuntodeVenta
    PuntoDeVenta = 1
    Presupuesto
    ConsultaDePrecio
    VentaACredito
    Farmacia = 5
    EsVentaRapida = 6
    RestauranteConsultaOrden = 7
    ModoVenta = PuntoDeVenta
    TipoVenta = PuntoDeVenta
    ModoPresupuesto = Presupuesto
    ModoConsultaPrecio = ConsultaDePrecio
  End Enum
  Public Enum TipoLista
    ''' <summary>
    ''' The numbers are sparse and set one by one, so each must stay as written; the aliases at the
    ''' end reuse them, so TipoGasto is 41.
    ''' </summary>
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
    ConceptoDevolucion = DevolucionEntrada
    Devoluciones = DevolucionEntrada
    MotivosDevolucionProveedor = DevolucionSalida
    TipoGasto = FlujoCajaSalida
  End Enum
  Public Enum TipoUbicacion
    Dañados = 1
    Devoluciones
    ALMACEN = 3
    Camara = 4
  End Enum
  Public Enum TipoAjuste
    Entrada = 1
    Salida = 2
  End Enum
  Public Enum OrigenAjuste
    ''' <summary>
    ''' These are numbered 83 to 87 instead of from 1; Interno and Manual are both 87.
    ''' </summary>
    Ventas = 83
    DevolucionVentas = 84
    Compras = 85
    DevolucionCompras = 86
    AjusteInventario = 87
    CompraManual = Compras
    DevolucionCompra = DevolucionCompras
    Interno = AjusteInventario
    Manual = AjusteInventario
  End Enum
  ''' <summary>
  ''' What CtrlCaja.ObtenerCierreDiarioValido checks before a daily close; sent as @ITIPO.
  ''' </summary>
  Public Enum ConsultaCierreDiario
    CajasAbiertas = 1
    CierresPendientes = 2
    ColaImpresion = 3
  End Enum
  ''' <summary>
  ''' Help topics given to FrmPlantilla.HelpTopicID.
  ''' </summary>
  Public Enum EnumHelp
    Cierre_de_Caja = 1
  End Enum

End Class
