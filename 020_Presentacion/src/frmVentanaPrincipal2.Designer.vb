Partial Class frmVentanaPrincipal2
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVentanaPrincipal2))
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem11 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem12 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem13 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem14 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem15 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem16 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem17 = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.lblNombreUsuario = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblNombreEquipo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblNombreServidor = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tsplblInventario = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tsplblPoolImpresion = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tsplbTasa = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.tpInventario = New System.Windows.Forms.TabPage()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.tsbtnProducto = New System.Windows.Forms.ToolStripButton()
        Me.tsbtnAlmacen = New System.Windows.Forms.ToolStripButton()
        Me.tsbtnUbicacion = New System.Windows.Forms.ToolStripButton()
        Me.tsbtnPresentacion = New System.Windows.Forms.ToolStripButton()
        Me.tsbtnPrincipio = New System.Windows.Forms.ToolStripButton()
        Me.tsbtnFabricante = New System.Windows.Forms.ToolStripButton()
        Me.tsbtnTipoProducto = New System.Windows.Forms.ToolStripButton()
        Me.tsbtnCategoria = New System.Windows.Forms.ToolStripButton()
        Me.tsbtnMotivoAjuste = New System.Windows.Forms.ToolStripButton()
        Me.tsbtnAjuste = New System.Windows.Forms.ToolStripButton()
        Me.tsbtnSalir1 = New System.Windows.Forms.ToolStripButton()
        Me.tsbtnSesion1 = New System.Windows.Forms.ToolStripButton()
        Me.tsbtnActualizacionMasiva = New System.Windows.Forms.ToolStripButton()
        Me.tpCaja = New System.Windows.Forms.TabPage()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.tsbtnApertura = New System.Windows.Forms.ToolStripButton()
        Me.tsbtnCuadre = New System.Windows.Forms.ToolStripButton()
        Me.tsbtnFlujoCaja = New System.Windows.Forms.ToolStripButton()
        Me.tsbtnReporteX = New System.Windows.Forms.ToolStripButton()
        Me.tsbtnCierre = New System.Windows.Forms.ToolStripButton()
        Me.tsbtnSalir2 = New System.Windows.Forms.ToolStripButton()
        Me.tsbtnSesion2 = New System.Windows.Forms.ToolStripButton()
        Me.tpCompras = New System.Windows.Forms.TabPage()
        Me.ToolStrip3 = New System.Windows.Forms.ToolStrip()
        Me.tsbtnProveedor = New System.Windows.Forms.ToolStripButton()
        Me.tsbtnOrdenCompra = New System.Windows.Forms.ToolStripButton()
        Me.tsbtnRecepcionMercancia = New System.Windows.Forms.ToolStripButton()
        Me.tsbtnSalir3 = New System.Windows.Forms.ToolStripButton()
        Me.tsbtnSesion3 = New System.Windows.Forms.ToolStripButton()
        Me.tsbtnListaPrecio = New System.Windows.Forms.ToolStripButton()
        Me.tsbtnMonitorOrdenCompra = New System.Windows.Forms.ToolStripButton()
        Me.tsbtnRetencionesIva = New System.Windows.Forms.ToolStripButton()
        Me.tsbtnProductoServicios = New System.Windows.Forms.ToolStripButton()
        Me.tsbtnCuentasPorPagar = New System.Windows.Forms.ToolStripButton()
        Me.tpVentas = New System.Windows.Forms.TabPage()
        Me.ToolStrip4 = New System.Windows.Forms.ToolStrip()
        Me.tsbtnPuntoVenta = New System.Windows.Forms.ToolStripButton()
        Me.tsbtnCliente = New System.Windows.Forms.ToolStripButton()
        Me.tsbtnSalir4 = New System.Windows.Forms.ToolStripButton()
        Me.tsbtnSesion4 = New System.Windows.Forms.ToolStripButton()
        Me.tsbtnOrdenPuntoVenta = New System.Windows.Forms.ToolStripButton()
        Me.tsbtnDevolucionVenta = New System.Windows.Forms.ToolStripButton()
        Me.tsbtnPresupuesto = New System.Windows.Forms.ToolStripButton()
        Me.tsbtnConsultaPrecios = New System.Windows.Forms.ToolStripButton()
        Me.tsbtnVentaACredito = New System.Windows.Forms.ToolStripButton()
        Me.tsbtnReimpresionFactura = New System.Windows.Forms.ToolStripButton()
        Me.tsbtnCuentasPorCobrar = New System.Windows.Forms.ToolStripButton()
        Me.tsbtnMonitorPedidosWeb = New System.Windows.Forms.ToolStripButton()
        Me.tpReportes = New System.Windows.Forms.TabPage()
        Me.ToolStrip5 = New System.Windows.Forms.ToolStrip()
        Me.ReportesInventarioToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsbtnReporteAjusteInventario = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsbtnFallas = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsbtnReporteInventario = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsbtnInventarioProveedor = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsbtnHistoricoListaPrecio = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsbtnReporteProductoLote = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsbtnReporteListaPrecio = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsbtnFichaProducto = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsbtnReporteResumenInventario = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReportesComprasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsbtnReporteComprasDetallado = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsbtnReporteLibroComprasInterno = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsbtnReporteOrdenCompra = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsbtnReporteRecepcionMercancia = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReportesVentasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsbtnReporteAnalisisRentabilidad = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsbtnAnálisisDeRotación = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsbtnReporteCobroNotaDetallado = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsbtnReporteCobroNotaGeneral = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsbtnReporteCobroVentaDetallado = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsbtnReporteCobroVentaGeneral = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsbtnReporteDevolucionVenta = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsbtnReporteIGTF = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsbtnReporteLibroVentasInterno = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsbtnReporteVentasMasVendido = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsbtnReporteNotaDeEntregaDetallado = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsbtnReporteNotaDeEntregaGeneral = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsbtnReporteOrdenesDespacho = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsbtnReporteRentabilidadProductos = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsbtnReporteVentasDetallado = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsbtnReporteVentasGenetal = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsbtnReporteVentasPausadas = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReportesCajaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsbtnReporteCuadreCaja = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReportesSeniatToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsbtnReporteInventarioFiscal = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsbtnReporteLibroCompra = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsbtnReporteLibroVenta = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsbtnRepoteResumenLibros = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsbtnSalir5 = New System.Windows.Forms.ToolStripButton()
        Me.tsbtnSesion5 = New System.Windows.Forms.ToolStripButton()
        Me.tpConfiguracion = New System.Windows.Forms.TabPage()
        Me.ToolStrip6 = New System.Windows.Forms.ToolStrip()
        Me.tsbtnParametro = New System.Windows.Forms.ToolStripButton()
        Me.tsbtnSalir6 = New System.Windows.Forms.ToolStripButton()
        Me.tsbtnSesion6 = New System.Windows.Forms.ToolStripButton()
        Me.CargaMasivaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsbtnCargaMasivaProductos = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsbtnCargaMasivaProveedor = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsbtnCargaMasivaClientes = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsbtnFormaPagos = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsbtnConfigurarFormaPago = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsbtnAsociarCajas = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsbtnCorrelativo = New System.Windows.Forms.ToolStripButton()
        Me.tsbtnImpresoraFiscal = New System.Windows.Forms.ToolStripButton()
        Me.tsbtnImpresoraTikera = New System.Windows.Forms.ToolStripButton()
        Me.tsbtnCaja = New System.Windows.Forms.ToolStripButton()
        Me.tpSeguridad = New System.Windows.Forms.TabPage()
        Me.ToolStrip7 = New System.Windows.Forms.ToolStrip()
        Me.tsbtnUsuario = New System.Windows.Forms.ToolStripButton()
        Me.tsbtnRol = New System.Windows.Forms.ToolStripButton()
        Me.tsbtnAcceso = New System.Windows.Forms.ToolStripButton()
        Me.tsbtnSalir7 = New System.Windows.Forms.ToolStripButton()
        Me.tsbtnSesion7 = New System.Windows.Forms.ToolStripButton()
        Me.tsbtnBackUp = New System.Windows.Forms.ToolStripButton()
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.TimerNotificacion = New System.Windows.Forms.Timer(Me.components)
        Me.tsbtnFormaPago = New System.Windows.Forms.ToolStripButton()
        Me.StatusStrip1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.tpInventario.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.tpCaja.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.tpCompras.SuspendLayout()
        Me.ToolStrip3.SuspendLayout()
        Me.tpVentas.SuspendLayout()
        Me.ToolStrip4.SuspendLayout()
        Me.tpReportes.SuspendLayout()
        Me.ToolStrip5.SuspendLayout()
        Me.tpConfiguracion.SuspendLayout()
        Me.ToolStrip6.SuspendLayout()
        Me.tpSeguridad.SuspendLayout()
        Me.ToolStrip7.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Image = CType(resources.GetObject("ToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(68, 38)
        Me.ToolStripMenuItem1.Text = "Producto"
        Me.ToolStripMenuItem1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Image = CType(resources.GetObject("ToolStripMenuItem2.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem2.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(66, 38)
        Me.ToolStripMenuItem2.Text = "Almacen"
        Me.ToolStripMenuItem2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.Image = CType(resources.GetObject("ToolStripMenuItem8.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem8.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        Me.ToolStripMenuItem8.Size = New System.Drawing.Size(72, 38)
        Me.ToolStripMenuItem8.Text = "Ubicación"
        Me.ToolStripMenuItem8.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripMenuItem9
        '
        Me.ToolStripMenuItem9.Image = CType(resources.GetObject("ToolStripMenuItem9.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem9.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolStripMenuItem9.Name = "ToolStripMenuItem9"
        Me.ToolStripMenuItem9.Size = New System.Drawing.Size(87, 38)
        Me.ToolStripMenuItem9.Text = "Presentación"
        Me.ToolStripMenuItem9.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripMenuItem10
        '
        Me.ToolStripMenuItem10.Image = CType(resources.GetObject("ToolStripMenuItem10.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem10.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolStripMenuItem10.Name = "ToolStripMenuItem10"
        Me.ToolStripMenuItem10.Size = New System.Drawing.Size(103, 38)
        Me.ToolStripMenuItem10.Text = "Principio Activo"
        Me.ToolStripMenuItem10.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripMenuItem11
        '
        Me.ToolStripMenuItem11.Image = CType(resources.GetObject("ToolStripMenuItem11.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem11.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolStripMenuItem11.Name = "ToolStripMenuItem11"
        Me.ToolStripMenuItem11.Size = New System.Drawing.Size(74, 38)
        Me.ToolStripMenuItem11.Text = "Fabricante"
        Me.ToolStripMenuItem11.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripMenuItem12
        '
        Me.ToolStripMenuItem12.Image = CType(resources.GetObject("ToolStripMenuItem12.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem12.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolStripMenuItem12.Name = "ToolStripMenuItem12"
        Me.ToolStripMenuItem12.Size = New System.Drawing.Size(95, 38)
        Me.ToolStripMenuItem12.Text = "Tipo Producto"
        Me.ToolStripMenuItem12.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripMenuItem13
        '
        Me.ToolStripMenuItem13.Image = CType(resources.GetObject("ToolStripMenuItem13.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem13.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolStripMenuItem13.Name = "ToolStripMenuItem13"
        Me.ToolStripMenuItem13.Size = New System.Drawing.Size(93, 38)
        Me.ToolStripMenuItem13.Text = "Motivo Ajuste"
        Me.ToolStripMenuItem13.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripMenuItem14
        '
        Me.ToolStripMenuItem14.Image = CType(resources.GetObject("ToolStripMenuItem14.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem14.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolStripMenuItem14.Name = "ToolStripMenuItem14"
        Me.ToolStripMenuItem14.Size = New System.Drawing.Size(124, 38)
        Me.ToolStripMenuItem14.Text = "Ajuste de Inventario"
        Me.ToolStripMenuItem14.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripMenuItem15
        '
        Me.ToolStripMenuItem15.Image = CType(resources.GetObject("ToolStripMenuItem15.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem15.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolStripMenuItem15.Name = "ToolStripMenuItem15"
        Me.ToolStripMenuItem15.Size = New System.Drawing.Size(70, 38)
        Me.ToolStripMenuItem15.Text = "Categoría"
        Me.ToolStripMenuItem15.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripMenuItem16
        '
        Me.ToolStripMenuItem16.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripMenuItem16.Image = CType(resources.GetObject("ToolStripMenuItem16.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem16.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolStripMenuItem16.Name = "ToolStripMenuItem16"
        Me.ToolStripMenuItem16.Size = New System.Drawing.Size(53, 38)
        Me.ToolStripMenuItem16.Text = "Sesión"
        Me.ToolStripMenuItem16.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripMenuItem17
        '
        Me.ToolStripMenuItem17.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripMenuItem17.Image = CType(resources.GetObject("ToolStripMenuItem17.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem17.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolStripMenuItem17.Name = "ToolStripMenuItem17"
        Me.ToolStripMenuItem17.Size = New System.Drawing.Size(41, 38)
        Me.ToolStripMenuItem17.Text = "Salir"
        Me.ToolStripMenuItem17.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'StatusStrip1
        '
        Me.StatusStrip1.AutoSize = False
        Me.StatusStrip1.BackColor = System.Drawing.Color.LightSteelBlue
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lblNombreUsuario, Me.lblNombreEquipo, Me.lblNombreServidor, Me.tsplblInventario, Me.tsplblPoolImpresion, Me.tsplbTasa})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 516)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1161, 41)
        Me.StatusStrip1.TabIndex = 16
        '
        'lblNombreUsuario
        '
        Me.lblNombreUsuario.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.lblNombreUsuario.Image = CType(resources.GetObject("lblNombreUsuario.Image"), System.Drawing.Image)
        Me.lblNombreUsuario.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.lblNombreUsuario.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.lblNombreUsuario.Name = "lblNombreUsuario"
        Me.lblNombreUsuario.Size = New System.Drawing.Size(78, 36)
        Me.lblNombreUsuario.Text = "Prueba"
        Me.lblNombreUsuario.ToolTipText = "Nombre del Usuario Activo"
        '
        'lblNombreEquipo
        '
        Me.lblNombreEquipo.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.lblNombreEquipo.Image = CType(resources.GetObject("lblNombreEquipo.Image"), System.Drawing.Image)
        Me.lblNombreEquipo.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.lblNombreEquipo.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.lblNombreEquipo.Name = "lblNombreEquipo"
        Me.lblNombreEquipo.Size = New System.Drawing.Size(126, 36)
        Me.lblNombreEquipo.Text = "Mi Computador"
        Me.lblNombreEquipo.ToolTipText = "Nombre de la Estación de Trabajo Actual"
        '
        'lblNombreServidor
        '
        Me.lblNombreServidor.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.lblNombreServidor.Image = CType(resources.GetObject("lblNombreServidor.Image"), System.Drawing.Image)
        Me.lblNombreServidor.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.lblNombreServidor.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.lblNombreServidor.Name = "lblNombreServidor"
        Me.lblNombreServidor.Size = New System.Drawing.Size(277, 36)
        Me.lblNombreServidor.Text = "Servidor:NombreServidor\NombrebaseDatos"
        Me.lblNombreServidor.ToolTipText = "Nombre del Servidor Actual Donde se Hospeda la Base de Datos"
        '
        'tsplblInventario
        '
        Me.tsplblInventario.BackColor = System.Drawing.Color.LightSteelBlue
        Me.tsplblInventario.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.tsplblInventario.Image = My.Resources.Resources.icons8_lista_de_quehaceres_23
        Me.tsplblInventario.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsplblInventario.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.tsplblInventario.Name = "tsplblInventario"
        Me.tsplblInventario.Size = New System.Drawing.Size(117, 36)
        Me.tsplblInventario.Text = "  Sincronización"
        Me.tsplblInventario.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tsplblPoolImpresion
        '
        Me.tsplblPoolImpresion.BackColor = System.Drawing.Color.LightSteelBlue
        Me.tsplblPoolImpresion.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.tsplblPoolImpresion.Image = CType(resources.GetObject("tsplblPoolImpresion.Image"), System.Drawing.Image)
        Me.tsplblPoolImpresion.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsplblPoolImpresion.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.tsplblPoolImpresion.Name = "tsplblPoolImpresion"
        Me.tsplblPoolImpresion.Size = New System.Drawing.Size(80, 36)
        Me.tsplblPoolImpresion.Text = "Servicios"
        Me.tsplblPoolImpresion.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tsplbTasa
        '
        Me.tsplbTasa.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.tsplbTasa.Image = CType(resources.GetObject("tsplbTasa.Image"), System.Drawing.Image)
        Me.tsplbTasa.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsplbTasa.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.tsplbTasa.Name = "tsplbTasa"
        Me.tsplbTasa.Size = New System.Drawing.Size(107, 36)
        Me.tsplbTasa.Text = "Tasa del Dolar"
        Me.tsplbTasa.ToolTipText = "Nombre de la Estación de Trabajo Actual"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.tpInventario)
        Me.TabControl1.Controls.Add(Me.tpCaja)
        Me.TabControl1.Controls.Add(Me.tpCompras)
        Me.TabControl1.Controls.Add(Me.tpVentas)
        Me.TabControl1.Controls.Add(Me.tpReportes)
        Me.TabControl1.Controls.Add(Me.tpConfiguracion)
        Me.TabControl1.Controls.Add(Me.tpSeguridad)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1161, 75)
        Me.TabControl1.TabIndex = 18
        '
        'tpInventario
        '
        Me.tpInventario.BackColor = System.Drawing.Color.LightSteelBlue
        Me.tpInventario.Controls.Add(Me.ToolStrip1)
        Me.tpInventario.Location = New System.Drawing.Point(4, 22)
        Me.tpInventario.Name = "tpInventario"
        Me.tpInventario.Padding = New System.Windows.Forms.Padding(3)
        Me.tpInventario.Size = New System.Drawing.Size(1153, 49)
        Me.tpInventario.TabIndex = 0
        Me.tpInventario.Text = "Inventario"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbtnProducto, Me.tsbtnAlmacen, Me.tsbtnUbicacion, Me.tsbtnPresentacion, Me.tsbtnPrincipio, Me.tsbtnFabricante, Me.tsbtnTipoProducto, Me.tsbtnCategoria, Me.tsbtnMotivoAjuste, Me.tsbtnAjuste, Me.tsbtnSalir1, Me.tsbtnSesion1, Me.tsbtnActualizacionMasiva})
        Me.ToolStrip1.Location = New System.Drawing.Point(3, 3)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1147, 43)
        Me.ToolStrip1.TabIndex = 0
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'tsbtnProducto
        '
        Me.tsbtnProducto.Image = CType(resources.GetObject("tsbtnProducto.Image"), System.Drawing.Image)
        Me.tsbtnProducto.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tsbtnProducto.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbtnProducto.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnProducto.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.tsbtnProducto.Name = "tsbtnProducto"
        Me.tsbtnProducto.Size = New System.Drawing.Size(60, 40)
        Me.tsbtnProducto.Text = "Producto"
        Me.tsbtnProducto.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbtnAlmacen
        '
        Me.tsbtnAlmacen.Image = CType(resources.GetObject("tsbtnAlmacen.Image"), System.Drawing.Image)
        Me.tsbtnAlmacen.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tsbtnAlmacen.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbtnAlmacen.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnAlmacen.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.tsbtnAlmacen.Name = "tsbtnAlmacen"
        Me.tsbtnAlmacen.Size = New System.Drawing.Size(58, 40)
        Me.tsbtnAlmacen.Text = "Almacen"
        Me.tsbtnAlmacen.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbtnUbicacion
        '
        Me.tsbtnUbicacion.Image = CType(resources.GetObject("tsbtnUbicacion.Image"), System.Drawing.Image)
        Me.tsbtnUbicacion.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tsbtnUbicacion.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbtnUbicacion.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnUbicacion.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.tsbtnUbicacion.Name = "tsbtnUbicacion"
        Me.tsbtnUbicacion.Size = New System.Drawing.Size(64, 40)
        Me.tsbtnUbicacion.Text = "Ubicación"
        Me.tsbtnUbicacion.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbtnPresentacion
        '
        Me.tsbtnPresentacion.Image = CType(resources.GetObject("tsbtnPresentacion.Image"), System.Drawing.Image)
        Me.tsbtnPresentacion.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tsbtnPresentacion.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbtnPresentacion.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnPresentacion.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.tsbtnPresentacion.Name = "tsbtnPresentacion"
        Me.tsbtnPresentacion.Size = New System.Drawing.Size(79, 40)
        Me.tsbtnPresentacion.Text = "Presentación"
        Me.tsbtnPresentacion.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbtnPrincipio
        '
        Me.tsbtnPrincipio.Image = CType(resources.GetObject("tsbtnPrincipio.Image"), System.Drawing.Image)
        Me.tsbtnPrincipio.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tsbtnPrincipio.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbtnPrincipio.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnPrincipio.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.tsbtnPrincipio.Name = "tsbtnPrincipio"
        Me.tsbtnPrincipio.Size = New System.Drawing.Size(95, 40)
        Me.tsbtnPrincipio.Text = "Principio Activo"
        Me.tsbtnPrincipio.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbtnFabricante
        '
        Me.tsbtnFabricante.Image = CType(resources.GetObject("tsbtnFabricante.Image"), System.Drawing.Image)
        Me.tsbtnFabricante.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tsbtnFabricante.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbtnFabricante.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnFabricante.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.tsbtnFabricante.Name = "tsbtnFabricante"
        Me.tsbtnFabricante.Size = New System.Drawing.Size(66, 40)
        Me.tsbtnFabricante.Text = "Fabricante"
        Me.tsbtnFabricante.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbtnTipoProducto
        '
        Me.tsbtnTipoProducto.Image = CType(resources.GetObject("tsbtnTipoProducto.Image"), System.Drawing.Image)
        Me.tsbtnTipoProducto.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tsbtnTipoProducto.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbtnTipoProducto.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnTipoProducto.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.tsbtnTipoProducto.Name = "tsbtnTipoProducto"
        Me.tsbtnTipoProducto.Size = New System.Drawing.Size(87, 40)
        Me.tsbtnTipoProducto.Text = "Tipo Producto"
        Me.tsbtnTipoProducto.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbtnCategoria
        '
        Me.tsbtnCategoria.Image = CType(resources.GetObject("tsbtnCategoria.Image"), System.Drawing.Image)
        Me.tsbtnCategoria.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tsbtnCategoria.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbtnCategoria.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnCategoria.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.tsbtnCategoria.Name = "tsbtnCategoria"
        Me.tsbtnCategoria.Size = New System.Drawing.Size(62, 40)
        Me.tsbtnCategoria.Text = "Categoría"
        Me.tsbtnCategoria.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbtnMotivoAjuste
        '
        Me.tsbtnMotivoAjuste.Image = CType(resources.GetObject("tsbtnMotivoAjuste.Image"), System.Drawing.Image)
        Me.tsbtnMotivoAjuste.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tsbtnMotivoAjuste.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbtnMotivoAjuste.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnMotivoAjuste.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.tsbtnMotivoAjuste.Name = "tsbtnMotivoAjuste"
        Me.tsbtnMotivoAjuste.Size = New System.Drawing.Size(85, 40)
        Me.tsbtnMotivoAjuste.Text = "Motivo Ajuste"
        Me.tsbtnMotivoAjuste.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbtnAjuste
        '
        Me.tsbtnAjuste.Image = CType(resources.GetObject("tsbtnAjuste.Image"), System.Drawing.Image)
        Me.tsbtnAjuste.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tsbtnAjuste.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbtnAjuste.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnAjuste.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.tsbtnAjuste.Name = "tsbtnAjuste"
        Me.tsbtnAjuste.Size = New System.Drawing.Size(100, 40)
        Me.tsbtnAjuste.Text = "Ajuste Inventario"
        Me.tsbtnAjuste.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbtnSalir1
        '
        Me.tsbtnSalir1.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsbtnSalir1.Image = CType(resources.GetObject("tsbtnSalir1.Image"), System.Drawing.Image)
        Me.tsbtnSalir1.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tsbtnSalir1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbtnSalir1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnSalir1.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.tsbtnSalir1.Name = "tsbtnSalir1"
        Me.tsbtnSalir1.Size = New System.Drawing.Size(33, 40)
        Me.tsbtnSalir1.Text = "Salir"
        Me.tsbtnSalir1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbtnSesion1
        '
        Me.tsbtnSesion1.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsbtnSesion1.Image = CType(resources.GetObject("tsbtnSesion1.Image"), System.Drawing.Image)
        Me.tsbtnSesion1.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tsbtnSesion1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbtnSesion1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnSesion1.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.tsbtnSesion1.Name = "tsbtnSesion1"
        Me.tsbtnSesion1.Size = New System.Drawing.Size(45, 40)
        Me.tsbtnSesion1.Text = "Sesión"
        Me.tsbtnSesion1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbtnActualizacionMasiva
        '
        Me.tsbtnActualizacionMasiva.Image = CType(resources.GetObject("tsbtnActualizacionMasiva.Image"), System.Drawing.Image)
        Me.tsbtnActualizacionMasiva.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tsbtnActualizacionMasiva.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbtnActualizacionMasiva.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnActualizacionMasiva.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.tsbtnActualizacionMasiva.Name = "tsbtnActualizacionMasiva"
        Me.tsbtnActualizacionMasiva.Size = New System.Drawing.Size(122, 40)
        Me.tsbtnActualizacionMasiva.Text = "Actualización Masiva"
        Me.tsbtnActualizacionMasiva.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tpCaja
        '
        Me.tpCaja.BackColor = System.Drawing.Color.LightSteelBlue
        Me.tpCaja.Controls.Add(Me.ToolStrip2)
        Me.tpCaja.Location = New System.Drawing.Point(4, 22)
        Me.tpCaja.Name = "tpCaja"
        Me.tpCaja.Padding = New System.Windows.Forms.Padding(3)
        Me.tpCaja.Size = New System.Drawing.Size(1153, 49)
        Me.tpCaja.TabIndex = 1
        Me.tpCaja.Text = "Caja"
        '
        'ToolStrip2
        '
        Me.ToolStrip2.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ToolStrip2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbtnApertura, Me.tsbtnCuadre, Me.tsbtnFlujoCaja, Me.tsbtnReporteX, Me.tsbtnCierre, Me.tsbtnSalir2, Me.tsbtnSesion2})
        Me.ToolStrip2.Location = New System.Drawing.Point(3, 3)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(1147, 43)
        Me.ToolStrip2.TabIndex = 0
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'tsbtnApertura
        '
        Me.tsbtnApertura.Image = CType(resources.GetObject("tsbtnApertura.Image"), System.Drawing.Image)
        Me.tsbtnApertura.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tsbtnApertura.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbtnApertura.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnApertura.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.tsbtnApertura.Name = "tsbtnApertura"
        Me.tsbtnApertura.Size = New System.Drawing.Size(57, 40)
        Me.tsbtnApertura.Text = "Apertura"
        Me.tsbtnApertura.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbtnCuadre
        '
        Me.tsbtnCuadre.Image = CType(resources.GetObject("tsbtnCuadre.Image"), System.Drawing.Image)
        Me.tsbtnCuadre.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tsbtnCuadre.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbtnCuadre.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnCuadre.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.tsbtnCuadre.Name = "tsbtnCuadre"
        Me.tsbtnCuadre.Size = New System.Drawing.Size(42, 40)
        Me.tsbtnCuadre.Text = "Cierre"
        Me.tsbtnCuadre.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbtnFlujoCaja
        '
        Me.tsbtnFlujoCaja.Image = CType(resources.GetObject("tsbtnFlujoCaja.Image"), System.Drawing.Image)
        Me.tsbtnFlujoCaja.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbtnFlujoCaja.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnFlujoCaja.Name = "tsbtnFlujoCaja"
        Me.tsbtnFlujoCaja.Size = New System.Drawing.Size(63, 40)
        Me.tsbtnFlujoCaja.Text = "Flujo Caja"
        Me.tsbtnFlujoCaja.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbtnReporteX
        '
        Me.tsbtnReporteX.Image = My.Resources.Resources.icons8_reporte_de_negocios_21__2_
        Me.tsbtnReporteX.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbtnReporteX.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnReporteX.Name = "tsbtnReporteX"
        Me.tsbtnReporteX.Size = New System.Drawing.Size(62, 40)
        Me.tsbtnReporteX.Text = "Reporte X"
        Me.tsbtnReporteX.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbtnCierre
        '
        Me.tsbtnCierre.Image = CType(resources.GetObject("tsbtnCierre.Image"), System.Drawing.Image)
        Me.tsbtnCierre.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tsbtnCierre.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbtnCierre.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnCierre.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.tsbtnCierre.Name = "tsbtnCierre"
        Me.tsbtnCierre.Size = New System.Drawing.Size(62, 40)
        Me.tsbtnCierre.Text = "Reporte Z"
        Me.tsbtnCierre.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbtnSalir2
        '
        Me.tsbtnSalir2.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsbtnSalir2.Image = CType(resources.GetObject("tsbtnSalir2.Image"), System.Drawing.Image)
        Me.tsbtnSalir2.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tsbtnSalir2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbtnSalir2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnSalir2.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.tsbtnSalir2.Name = "tsbtnSalir2"
        Me.tsbtnSalir2.Size = New System.Drawing.Size(33, 40)
        Me.tsbtnSalir2.Text = "Salir"
        Me.tsbtnSalir2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbtnSesion2
        '
        Me.tsbtnSesion2.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsbtnSesion2.Image = CType(resources.GetObject("tsbtnSesion2.Image"), System.Drawing.Image)
        Me.tsbtnSesion2.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tsbtnSesion2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbtnSesion2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnSesion2.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.tsbtnSesion2.Name = "tsbtnSesion2"
        Me.tsbtnSesion2.Size = New System.Drawing.Size(45, 40)
        Me.tsbtnSesion2.Text = "Sesión"
        Me.tsbtnSesion2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tpCompras
        '
        Me.tpCompras.BackColor = System.Drawing.Color.LightSteelBlue
        Me.tpCompras.Controls.Add(Me.ToolStrip3)
        Me.tpCompras.Location = New System.Drawing.Point(4, 22)
        Me.tpCompras.Name = "tpCompras"
        Me.tpCompras.Padding = New System.Windows.Forms.Padding(3)
        Me.tpCompras.Size = New System.Drawing.Size(1153, 49)
        Me.tpCompras.TabIndex = 2
        Me.tpCompras.Text = "Compras"
        '
        'ToolStrip3
        '
        Me.ToolStrip3.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ToolStrip3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ToolStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbtnProveedor, Me.tsbtnOrdenCompra, Me.tsbtnRecepcionMercancia, Me.tsbtnSalir3, Me.tsbtnSesion3, Me.tsbtnListaPrecio, Me.tsbtnMonitorOrdenCompra, Me.tsbtnRetencionesIva, Me.tsbtnProductoServicios, Me.tsbtnCuentasPorPagar})
        Me.ToolStrip3.Location = New System.Drawing.Point(3, 3)
        Me.ToolStrip3.Name = "ToolStrip3"
        Me.ToolStrip3.Size = New System.Drawing.Size(1147, 43)
        Me.ToolStrip3.TabIndex = 0
        Me.ToolStrip3.Text = "ToolStrip3"
        '
        'tsbtnProveedor
        '
        Me.tsbtnProveedor.Image = CType(resources.GetObject("tsbtnProveedor.Image"), System.Drawing.Image)
        Me.tsbtnProveedor.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tsbtnProveedor.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbtnProveedor.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnProveedor.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.tsbtnProveedor.Name = "tsbtnProveedor"
        Me.tsbtnProveedor.Size = New System.Drawing.Size(65, 40)
        Me.tsbtnProveedor.Text = "Proveedor"
        Me.tsbtnProveedor.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbtnOrdenCompra
        '
        Me.tsbtnOrdenCompra.Image = CType(resources.GetObject("tsbtnOrdenCompra.Image"), System.Drawing.Image)
        Me.tsbtnOrdenCompra.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tsbtnOrdenCompra.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbtnOrdenCompra.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnOrdenCompra.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.tsbtnOrdenCompra.Name = "tsbtnOrdenCompra"
        Me.tsbtnOrdenCompra.Size = New System.Drawing.Size(90, 40)
        Me.tsbtnOrdenCompra.Text = "Orden Compra"
        Me.tsbtnOrdenCompra.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbtnRecepcionMercancia
        '
        Me.tsbtnRecepcionMercancia.Image = CType(resources.GetObject("tsbtnRecepcionMercancia.Image"), System.Drawing.Image)
        Me.tsbtnRecepcionMercancia.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tsbtnRecepcionMercancia.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbtnRecepcionMercancia.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnRecepcionMercancia.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.tsbtnRecepcionMercancia.Name = "tsbtnRecepcionMercancia"
        Me.tsbtnRecepcionMercancia.Size = New System.Drawing.Size(124, 40)
        Me.tsbtnRecepcionMercancia.Text = "Recepción Mercancía"
        Me.tsbtnRecepcionMercancia.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbtnSalir3
        '
        Me.tsbtnSalir3.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsbtnSalir3.Image = CType(resources.GetObject("tsbtnSalir3.Image"), System.Drawing.Image)
        Me.tsbtnSalir3.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tsbtnSalir3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbtnSalir3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnSalir3.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.tsbtnSalir3.Name = "tsbtnSalir3"
        Me.tsbtnSalir3.Size = New System.Drawing.Size(33, 40)
        Me.tsbtnSalir3.Text = "Salir"
        Me.tsbtnSalir3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbtnSesion3
        '
        Me.tsbtnSesion3.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsbtnSesion3.Image = CType(resources.GetObject("tsbtnSesion3.Image"), System.Drawing.Image)
        Me.tsbtnSesion3.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tsbtnSesion3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbtnSesion3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnSesion3.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.tsbtnSesion3.Name = "tsbtnSesion3"
        Me.tsbtnSesion3.Size = New System.Drawing.Size(45, 40)
        Me.tsbtnSesion3.Text = "Sesión"
        Me.tsbtnSesion3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbtnListaPrecio
        '
        Me.tsbtnListaPrecio.Image = CType(resources.GetObject("tsbtnListaPrecio.Image"), System.Drawing.Image)
        Me.tsbtnListaPrecio.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tsbtnListaPrecio.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbtnListaPrecio.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnListaPrecio.Name = "tsbtnListaPrecio"
        Me.tsbtnListaPrecio.Size = New System.Drawing.Size(92, 40)
        Me.tsbtnListaPrecio.Text = "Lista de Precios"
        Me.tsbtnListaPrecio.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbtnMonitorOrdenCompra
        '
        Me.tsbtnMonitorOrdenCompra.Image = CType(resources.GetObject("tsbtnMonitorOrdenCompra.Image"), System.Drawing.Image)
        Me.tsbtnMonitorOrdenCompra.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tsbtnMonitorOrdenCompra.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbtnMonitorOrdenCompra.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnMonitorOrdenCompra.Name = "tsbtnMonitorOrdenCompra"
        Me.tsbtnMonitorOrdenCompra.Size = New System.Drawing.Size(74, 40)
        Me.tsbtnMonitorOrdenCompra.Text = "Monitor OC"
        Me.tsbtnMonitorOrdenCompra.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbtnRetencionesIva
        '
        Me.tsbtnRetencionesIva.Image = CType(resources.GetObject("tsbtnRetencionesIva.Image"), System.Drawing.Image)
        Me.tsbtnRetencionesIva.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tsbtnRetencionesIva.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbtnRetencionesIva.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnRetencionesIva.Name = "tsbtnRetencionesIva"
        Me.tsbtnRetencionesIva.Size = New System.Drawing.Size(78, 40)
        Me.tsbtnRetencionesIva.Text = "Retenciones "
        Me.tsbtnRetencionesIva.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbtnRetencionesIva.ToolTipText = "Retenciones "
        '
        'tsbtnProductoServicios
        '
        Me.tsbtnProductoServicios.Image = CType(resources.GetObject("tsbtnProductoServicios.Image"), System.Drawing.Image)
        Me.tsbtnProductoServicios.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tsbtnProductoServicios.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbtnProductoServicios.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnProductoServicios.Name = "tsbtnProductoServicios"
        Me.tsbtnProductoServicios.Size = New System.Drawing.Size(57, 40)
        Me.tsbtnProductoServicios.Text = "Servicios"
        Me.tsbtnProductoServicios.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbtnCuentasPorPagar
        '
        Me.tsbtnCuentasPorPagar.Image = CType(resources.GetObject("tsbtnCuentasPorPagar.Image"), System.Drawing.Image)
        Me.tsbtnCuentasPorPagar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tsbtnCuentasPorPagar.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbtnCuentasPorPagar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnCuentasPorPagar.Name = "tsbtnCuentasPorPagar"
        Me.tsbtnCuentasPorPagar.Size = New System.Drawing.Size(108, 40)
        Me.tsbtnCuentasPorPagar.Text = "Cuentas Por Pagar"
        Me.tsbtnCuentasPorPagar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbtnCuentasPorPagar.Visible = False
        '
        'tpVentas
        '
        Me.tpVentas.BackColor = System.Drawing.Color.LightSteelBlue
        Me.tpVentas.Controls.Add(Me.ToolStrip4)
        Me.tpVentas.Location = New System.Drawing.Point(4, 22)
        Me.tpVentas.Name = "tpVentas"
        Me.tpVentas.Padding = New System.Windows.Forms.Padding(3)
        Me.tpVentas.Size = New System.Drawing.Size(1153, 49)
        Me.tpVentas.TabIndex = 3
        Me.tpVentas.Text = "Ventas"
        '
        'ToolStrip4
        '
        Me.ToolStrip4.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ToolStrip4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ToolStrip4.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbtnPuntoVenta, Me.tsbtnCliente, Me.tsbtnSalir4, Me.tsbtnSesion4, Me.tsbtnOrdenPuntoVenta, Me.tsbtnDevolucionVenta, Me.tsbtnPresupuesto, Me.tsbtnConsultaPrecios, Me.tsbtnVentaACredito, Me.tsbtnReimpresionFactura, Me.tsbtnCuentasPorCobrar, Me.tsbtnMonitorPedidosWeb})
        Me.ToolStrip4.Location = New System.Drawing.Point(3, 3)
        Me.ToolStrip4.Name = "ToolStrip4"
        Me.ToolStrip4.Size = New System.Drawing.Size(1147, 43)
        Me.ToolStrip4.TabIndex = 0
        Me.ToolStrip4.Text = "ToolStrip4"
        '
        'tsbtnPuntoVenta
        '
        Me.tsbtnPuntoVenta.Image = CType(resources.GetObject("tsbtnPuntoVenta.Image"), System.Drawing.Image)
        Me.tsbtnPuntoVenta.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tsbtnPuntoVenta.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbtnPuntoVenta.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnPuntoVenta.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.tsbtnPuntoVenta.Name = "tsbtnPuntoVenta"
        Me.tsbtnPuntoVenta.Size = New System.Drawing.Size(96, 40)
        Me.tsbtnPuntoVenta.Text = "Punto de Ventas"
        Me.tsbtnPuntoVenta.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbtnCliente
        '
        Me.tsbtnCliente.Image = CType(resources.GetObject("tsbtnCliente.Image"), System.Drawing.Image)
        Me.tsbtnCliente.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tsbtnCliente.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbtnCliente.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnCliente.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.tsbtnCliente.Name = "tsbtnCliente"
        Me.tsbtnCliente.Size = New System.Drawing.Size(48, 40)
        Me.tsbtnCliente.Text = "Cliente"
        Me.tsbtnCliente.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbtnSalir4
        '
        Me.tsbtnSalir4.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsbtnSalir4.Image = CType(resources.GetObject("tsbtnSalir4.Image"), System.Drawing.Image)
        Me.tsbtnSalir4.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tsbtnSalir4.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbtnSalir4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnSalir4.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.tsbtnSalir4.Name = "tsbtnSalir4"
        Me.tsbtnSalir4.Size = New System.Drawing.Size(33, 40)
        Me.tsbtnSalir4.Text = "Salir"
        Me.tsbtnSalir4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbtnSesion4
        '
        Me.tsbtnSesion4.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsbtnSesion4.Image = CType(resources.GetObject("tsbtnSesion4.Image"), System.Drawing.Image)
        Me.tsbtnSesion4.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tsbtnSesion4.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbtnSesion4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnSesion4.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.tsbtnSesion4.Name = "tsbtnSesion4"
        Me.tsbtnSesion4.Size = New System.Drawing.Size(45, 40)
        Me.tsbtnSesion4.Text = "Sesión"
        Me.tsbtnSesion4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbtnOrdenPuntoVenta
        '
        Me.tsbtnOrdenPuntoVenta.Image = CType(resources.GetObject("tsbtnOrdenPuntoVenta.Image"), System.Drawing.Image)
        Me.tsbtnOrdenPuntoVenta.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tsbtnOrdenPuntoVenta.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbtnOrdenPuntoVenta.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnOrdenPuntoVenta.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.tsbtnOrdenPuntoVenta.Name = "tsbtnOrdenPuntoVenta"
        Me.tsbtnOrdenPuntoVenta.Size = New System.Drawing.Size(88, 40)
        Me.tsbtnOrdenPuntoVenta.Text = "Ordenamiento"
        Me.tsbtnOrdenPuntoVenta.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbtnDevolucionVenta
        '
        Me.tsbtnDevolucionVenta.Image = CType(resources.GetObject("tsbtnDevolucionVenta.Image"), System.Drawing.Image)
        Me.tsbtnDevolucionVenta.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbtnDevolucionVenta.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnDevolucionVenta.Name = "tsbtnDevolucionVenta"
        Me.tsbtnDevolucionVenta.Size = New System.Drawing.Size(82, 40)
        Me.tsbtnDevolucionVenta.Text = "Devoluciones"
        Me.tsbtnDevolucionVenta.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbtnPresupuesto
        '
        Me.tsbtnPresupuesto.Image = CType(resources.GetObject("tsbtnPresupuesto.Image"), System.Drawing.Image)
        Me.tsbtnPresupuesto.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbtnPresupuesto.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnPresupuesto.Name = "tsbtnPresupuesto"
        Me.tsbtnPresupuesto.Size = New System.Drawing.Size(76, 40)
        Me.tsbtnPresupuesto.Text = "Presupuesto"
        Me.tsbtnPresupuesto.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbtnPresupuesto.ToolTipText = "Presupuesto"
        Me.tsbtnPresupuesto.Visible = False
        '
        'tsbtnConsultaPrecios
        '
        Me.tsbtnConsultaPrecios.Image = CType(resources.GetObject("tsbtnConsultaPrecios.Image"), System.Drawing.Image)
        Me.tsbtnConsultaPrecios.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbtnConsultaPrecios.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnConsultaPrecios.Name = "tsbtnConsultaPrecios"
        Me.tsbtnConsultaPrecios.Size = New System.Drawing.Size(115, 40)
        Me.tsbtnConsultaPrecios.Text = "Consulta de Precios"
        Me.tsbtnConsultaPrecios.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbtnConsultaPrecios.ToolTipText = "Consulta de Precios"
        '
        'tsbtnVentaACredito
        '
        Me.tsbtnVentaACredito.Image = CType(resources.GetObject("tsbtnVentaACredito.Image"), System.Drawing.Image)
        Me.tsbtnVentaACredito.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbtnVentaACredito.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnVentaACredito.Name = "tsbtnVentaACredito"
        Me.tsbtnVentaACredito.Size = New System.Drawing.Size(91, 40)
        Me.tsbtnVentaACredito.Text = "Venta a Credito"
        Me.tsbtnVentaACredito.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbtnVentaACredito.ToolTipText = "Venta a Credito"
        Me.tsbtnVentaACredito.Visible = False
        '
        'tsbtnReimpresionFactura
        '
        Me.tsbtnReimpresionFactura.Image = CType(resources.GetObject("tsbtnReimpresionFactura.Image"), System.Drawing.Image)
        Me.tsbtnReimpresionFactura.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbtnReimpresionFactura.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnReimpresionFactura.Name = "tsbtnReimpresionFactura"
        Me.tsbtnReimpresionFactura.Size = New System.Drawing.Size(135, 40)
        Me.tsbtnReimpresionFactura.Text = "Reimpresión de Factura"
        Me.tsbtnReimpresionFactura.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbtnReimpresionFactura.Visible = False
        '
        'tsbtnCuentasPorCobrar
        '
        Me.tsbtnCuentasPorCobrar.Image = CType(resources.GetObject("tsbtnCuentasPorCobrar.Image"), System.Drawing.Image)
        Me.tsbtnCuentasPorCobrar.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbtnCuentasPorCobrar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnCuentasPorCobrar.Name = "tsbtnCuentasPorCobrar"
        Me.tsbtnCuentasPorCobrar.Size = New System.Drawing.Size(114, 40)
        Me.tsbtnCuentasPorCobrar.Text = "Cuentas Por Cobrar"
        Me.tsbtnCuentasPorCobrar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbtnCuentasPorCobrar.Visible = False
        '
        'tsbtnMonitorPedidosWeb
        '
        Me.tsbtnMonitorPedidosWeb.Image = CType(resources.GetObject("tsbtnMonitorPedidosWeb.Image"), System.Drawing.Image)
        Me.tsbtnMonitorPedidosWeb.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tsbtnMonitorPedidosWeb.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbtnMonitorPedidosWeb.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnMonitorPedidosWeb.Name = "tsbtnMonitorPedidosWeb"
        Me.tsbtnMonitorPedidosWeb.Size = New System.Drawing.Size(126, 40)
        Me.tsbtnMonitorPedidosWeb.Text = "Monitor Pedidos Web"
        Me.tsbtnMonitorPedidosWeb.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tpReportes
        '
        Me.tpReportes.BackColor = System.Drawing.Color.LightSteelBlue
        Me.tpReportes.Controls.Add(Me.ToolStrip5)
        Me.tpReportes.Location = New System.Drawing.Point(4, 22)
        Me.tpReportes.Name = "tpReportes"
        Me.tpReportes.Padding = New System.Windows.Forms.Padding(3)
        Me.tpReportes.Size = New System.Drawing.Size(1153, 49)
        Me.tpReportes.TabIndex = 4
        Me.tpReportes.Text = "Reportes"
        '
        'ToolStrip5
        '
        Me.ToolStrip5.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ToolStrip5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ToolStrip5.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ReportesInventarioToolStripMenuItem, Me.ReportesComprasToolStripMenuItem, Me.ReportesVentasToolStripMenuItem, Me.ReportesCajaToolStripMenuItem, Me.ReportesSeniatToolStripMenuItem, Me.tsbtnSalir5, Me.tsbtnSesion5})
        Me.ToolStrip5.Location = New System.Drawing.Point(3, 3)
        Me.ToolStrip5.Name = "ToolStrip5"
        Me.ToolStrip5.Size = New System.Drawing.Size(1147, 43)
        Me.ToolStrip5.TabIndex = 0
        Me.ToolStrip5.Text = "ToolStrip5"
        '
        'ReportesInventarioToolStripMenuItem
        '
        Me.ReportesInventarioToolStripMenuItem.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ReportesInventarioToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbtnReporteAjusteInventario, Me.tsbtnFallas, Me.tsbtnReporteInventario, Me.tsbtnInventarioProveedor, Me.tsbtnHistoricoListaPrecio, Me.tsbtnReporteProductoLote, Me.tsbtnReporteListaPrecio, Me.tsbtnFichaProducto, Me.tsbtnReporteResumenInventario})
        Me.ReportesInventarioToolStripMenuItem.Image = CType(resources.GetObject("ReportesInventarioToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ReportesInventarioToolStripMenuItem.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ReportesInventarioToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ReportesInventarioToolStripMenuItem.Margin = New System.Windows.Forms.Padding(0, 1, 0, 2)
        Me.ReportesInventarioToolStripMenuItem.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.ReportesInventarioToolStripMenuItem.Name = "ReportesInventarioToolStripMenuItem"
        Me.ReportesInventarioToolStripMenuItem.Overflow = System.Windows.Forms.ToolStripItemOverflow.AsNeeded
        Me.ReportesInventarioToolStripMenuItem.Padding = New System.Windows.Forms.Padding(0)
        Me.ReportesInventarioToolStripMenuItem.Size = New System.Drawing.Size(129, 40)
        Me.ReportesInventarioToolStripMenuItem.Text = "Reportes de Inventario"
        Me.ReportesInventarioToolStripMenuItem.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbtnReporteAjusteInventario
        '
        Me.tsbtnReporteAjusteInventario.Image = CType(resources.GetObject("tsbtnReporteAjusteInventario.Image"), System.Drawing.Image)
        Me.tsbtnReporteAjusteInventario.Name = "tsbtnReporteAjusteInventario"
        Me.tsbtnReporteAjusteInventario.Size = New System.Drawing.Size(201, 22)
        Me.tsbtnReporteAjusteInventario.Text = "Ajuste de Inventario"
        '
        'tsbtnFallas
        '
        Me.tsbtnFallas.Image = My.Resources.Resources.icons8_reporte_de_negocios_21__2_
        Me.tsbtnFallas.Name = "tsbtnFallas"
        Me.tsbtnFallas.Size = New System.Drawing.Size(201, 22)
        Me.tsbtnFallas.Text = "Fallas"
        '
        'tsbtnReporteInventario
        '
        Me.tsbtnReporteInventario.Image = CType(resources.GetObject("tsbtnReporteInventario.Image"), System.Drawing.Image)
        Me.tsbtnReporteInventario.Name = "tsbtnReporteInventario"
        Me.tsbtnReporteInventario.Size = New System.Drawing.Size(201, 22)
        Me.tsbtnReporteInventario.Text = "Inventario"
        '
        'tsbtnInventarioProveedor
        '
        Me.tsbtnInventarioProveedor.Image = CType(resources.GetObject("tsbtnInventarioProveedor.Image"), System.Drawing.Image)
        Me.tsbtnInventarioProveedor.Name = "tsbtnInventarioProveedor"
        Me.tsbtnInventarioProveedor.Size = New System.Drawing.Size(201, 22)
        Me.tsbtnInventarioProveedor.Text = "Inventario Proveedor"
        '
        'tsbtnHistoricoListaPrecio
        '
        Me.tsbtnHistoricoListaPrecio.Image = CType(resources.GetObject("tsbtnHistoricoListaPrecio.Image"), System.Drawing.Image)
        Me.tsbtnHistoricoListaPrecio.Name = "tsbtnHistoricoListaPrecio"
        Me.tsbtnHistoricoListaPrecio.Size = New System.Drawing.Size(201, 22)
        Me.tsbtnHistoricoListaPrecio.Text = "Historico Lista de Precio"
        '
        'tsbtnReporteProductoLote
        '
        Me.tsbtnReporteProductoLote.Image = CType(resources.GetObject("tsbtnReporteProductoLote.Image"), System.Drawing.Image)
        Me.tsbtnReporteProductoLote.Name = "tsbtnReporteProductoLote"
        Me.tsbtnReporteProductoLote.Size = New System.Drawing.Size(201, 22)
        Me.tsbtnReporteProductoLote.Text = "Historico Producto Lote"
        '
        'tsbtnReporteListaPrecio
        '
        Me.tsbtnReporteListaPrecio.Image = CType(resources.GetObject("tsbtnReporteListaPrecio.Image"), System.Drawing.Image)
        Me.tsbtnReporteListaPrecio.Name = "tsbtnReporteListaPrecio"
        Me.tsbtnReporteListaPrecio.Size = New System.Drawing.Size(201, 22)
        Me.tsbtnReporteListaPrecio.Text = "Lista de Precios"
        '
        'tsbtnFichaProducto
        '
        Me.tsbtnFichaProducto.Image = CType(resources.GetObject("tsbtnFichaProducto.Image"), System.Drawing.Image)
        Me.tsbtnFichaProducto.Name = "tsbtnFichaProducto"
        Me.tsbtnFichaProducto.Size = New System.Drawing.Size(201, 22)
        Me.tsbtnFichaProducto.Text = "Producto"
        '
        'tsbtnReporteResumenInventario
        '
        Me.tsbtnReporteResumenInventario.Image = CType(resources.GetObject("tsbtnReporteResumenInventario.Image"), System.Drawing.Image)
        Me.tsbtnReporteResumenInventario.Name = "tsbtnReporteResumenInventario"
        Me.tsbtnReporteResumenInventario.Size = New System.Drawing.Size(201, 22)
        Me.tsbtnReporteResumenInventario.Text = "Resumen de Inventario"
        '
        'ReportesComprasToolStripMenuItem
        '
        Me.ReportesComprasToolStripMenuItem.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ReportesComprasToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbtnReporteComprasDetallado, Me.tsbtnReporteLibroComprasInterno, Me.tsbtnReporteOrdenCompra, Me.tsbtnReporteRecepcionMercancia})
        Me.ReportesComprasToolStripMenuItem.Image = CType(resources.GetObject("ReportesComprasToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ReportesComprasToolStripMenuItem.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ReportesComprasToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ReportesComprasToolStripMenuItem.Margin = New System.Windows.Forms.Padding(0, 1, 0, 2)
        Me.ReportesComprasToolStripMenuItem.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.ReportesComprasToolStripMenuItem.Name = "ReportesComprasToolStripMenuItem"
        Me.ReportesComprasToolStripMenuItem.Overflow = System.Windows.Forms.ToolStripItemOverflow.AsNeeded
        Me.ReportesComprasToolStripMenuItem.Padding = New System.Windows.Forms.Padding(0)
        Me.ReportesComprasToolStripMenuItem.Size = New System.Drawing.Size(124, 40)
        Me.ReportesComprasToolStripMenuItem.Text = "Reportes de Compras"
        Me.ReportesComprasToolStripMenuItem.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbtnReporteComprasDetallado
        '
        Me.tsbtnReporteComprasDetallado.Image = CType(resources.GetObject("tsbtnReporteComprasDetallado.Image"), System.Drawing.Image)
        Me.tsbtnReporteComprasDetallado.Name = "tsbtnReporteComprasDetallado"
        Me.tsbtnReporteComprasDetallado.Size = New System.Drawing.Size(214, 22)
        Me.tsbtnReporteComprasDetallado.Text = "Compras Detallado"
        '
        'tsbtnReporteLibroComprasInterno
        '
        Me.tsbtnReporteLibroComprasInterno.Image = CType(resources.GetObject("tsbtnReporteLibroComprasInterno.Image"), System.Drawing.Image)
        Me.tsbtnReporteLibroComprasInterno.Name = "tsbtnReporteLibroComprasInterno"
        Me.tsbtnReporteLibroComprasInterno.Size = New System.Drawing.Size(214, 22)
        Me.tsbtnReporteLibroComprasInterno.Text = "Libro de Compras Interno"
        '
        'tsbtnReporteOrdenCompra
        '
        Me.tsbtnReporteOrdenCompra.Image = CType(resources.GetObject("tsbtnReporteOrdenCompra.Image"), System.Drawing.Image)
        Me.tsbtnReporteOrdenCompra.Name = "tsbtnReporteOrdenCompra"
        Me.tsbtnReporteOrdenCompra.Size = New System.Drawing.Size(214, 22)
        Me.tsbtnReporteOrdenCompra.Text = "Ordenes de Compra"
        '
        'tsbtnReporteRecepcionMercancia
        '
        Me.tsbtnReporteRecepcionMercancia.Image = CType(resources.GetObject("tsbtnReporteRecepcionMercancia.Image"), System.Drawing.Image)
        Me.tsbtnReporteRecepcionMercancia.Name = "tsbtnReporteRecepcionMercancia"
        Me.tsbtnReporteRecepcionMercancia.Size = New System.Drawing.Size(214, 22)
        Me.tsbtnReporteRecepcionMercancia.Text = "Recepciones de Mercancía"
        '
        'ReportesVentasToolStripMenuItem
        '
        Me.ReportesVentasToolStripMenuItem.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ReportesVentasToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbtnReporteAnalisisRentabilidad, Me.tsbtnAnálisisDeRotación, Me.tsbtnReporteCobroNotaDetallado, Me.tsbtnReporteCobroNotaGeneral, Me.tsbtnReporteCobroVentaDetallado, Me.tsbtnReporteCobroVentaGeneral, Me.tsbtnReporteDevolucionVenta, Me.tsbtnReporteIGTF, Me.tsbtnReporteLibroVentasInterno, Me.tsbtnReporteVentasMasVendido, Me.tsbtnReporteNotaDeEntregaDetallado, Me.tsbtnReporteNotaDeEntregaGeneral, Me.tsbtnReporteOrdenesDespacho, Me.tsbtnReporteRentabilidadProductos, Me.tsbtnReporteVentasDetallado, Me.tsbtnReporteVentasGenetal, Me.tsbtnReporteVentasPausadas})
        Me.ReportesVentasToolStripMenuItem.Image = CType(resources.GetObject("ReportesVentasToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ReportesVentasToolStripMenuItem.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ReportesVentasToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ReportesVentasToolStripMenuItem.Margin = New System.Windows.Forms.Padding(0, 1, 0, 2)
        Me.ReportesVentasToolStripMenuItem.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.ReportesVentasToolStripMenuItem.Name = "ReportesVentasToolStripMenuItem"
        Me.ReportesVentasToolStripMenuItem.Overflow = System.Windows.Forms.ToolStripItemOverflow.AsNeeded
        Me.ReportesVentasToolStripMenuItem.Padding = New System.Windows.Forms.Padding(0)
        Me.ReportesVentasToolStripMenuItem.Size = New System.Drawing.Size(110, 40)
        Me.ReportesVentasToolStripMenuItem.Text = "Reportes de Ventas"
        Me.ReportesVentasToolStripMenuItem.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbtnReporteAnalisisRentabilidad
        '
        Me.tsbtnReporteAnalisisRentabilidad.Image = CType(resources.GetObject("tsbtnReporteAnalisisRentabilidad.Image"), System.Drawing.Image)
        Me.tsbtnReporteAnalisisRentabilidad.Name = "tsbtnReporteAnalisisRentabilidad"
        Me.tsbtnReporteAnalisisRentabilidad.Size = New System.Drawing.Size(217, 22)
        Me.tsbtnReporteAnalisisRentabilidad.Text = "Analisis de Rentabilidad"
        '
        'tsbtnAnálisisDeRotación
        '
        Me.tsbtnAnálisisDeRotación.Image = My.Resources.Resources.icons8_reporte_de_negocios_21__2_
        Me.tsbtnAnálisisDeRotación.Name = "tsbtnAnálisisDeRotación"
        Me.tsbtnAnálisisDeRotación.Size = New System.Drawing.Size(217, 22)
        Me.tsbtnAnálisisDeRotación.Text = "Análisis de Rotación "
        '
        'tsbtnReporteCobroNotaDetallado
        '
        Me.tsbtnReporteCobroNotaDetallado.Image = CType(resources.GetObject("tsbtnReporteCobroNotaDetallado.Image"), System.Drawing.Image)
        Me.tsbtnReporteCobroNotaDetallado.Name = "tsbtnReporteCobroNotaDetallado"
        Me.tsbtnReporteCobroNotaDetallado.Size = New System.Drawing.Size(217, 22)
        Me.tsbtnReporteCobroNotaDetallado.Text = "Cobro de Notas Detallado"
        '
        'tsbtnReporteCobroNotaGeneral
        '
        Me.tsbtnReporteCobroNotaGeneral.Image = CType(resources.GetObject("tsbtnReporteCobroNotaGeneral.Image"), System.Drawing.Image)
        Me.tsbtnReporteCobroNotaGeneral.Name = "tsbtnReporteCobroNotaGeneral"
        Me.tsbtnReporteCobroNotaGeneral.Size = New System.Drawing.Size(217, 22)
        Me.tsbtnReporteCobroNotaGeneral.Text = "Cobro de Notas General"
        '
        'tsbtnReporteCobroVentaDetallado
        '
        Me.tsbtnReporteCobroVentaDetallado.Image = CType(resources.GetObject("tsbtnReporteCobroVentaDetallado.Image"), System.Drawing.Image)
        Me.tsbtnReporteCobroVentaDetallado.Name = "tsbtnReporteCobroVentaDetallado"
        Me.tsbtnReporteCobroVentaDetallado.Size = New System.Drawing.Size(217, 22)
        Me.tsbtnReporteCobroVentaDetallado.Text = "Cobro de Ventas Detallado"
        '
        'tsbtnReporteCobroVentaGeneral
        '
        Me.tsbtnReporteCobroVentaGeneral.Image = CType(resources.GetObject("tsbtnReporteCobroVentaGeneral.Image"), System.Drawing.Image)
        Me.tsbtnReporteCobroVentaGeneral.Name = "tsbtnReporteCobroVentaGeneral"
        Me.tsbtnReporteCobroVentaGeneral.Size = New System.Drawing.Size(217, 22)
        Me.tsbtnReporteCobroVentaGeneral.Text = "Cobro de Ventas General"
        '
        'tsbtnReporteDevolucionVenta
        '
        Me.tsbtnReporteDevolucionVenta.Image = CType(resources.GetObject("tsbtnReporteDevolucionVenta.Image"), System.Drawing.Image)
        Me.tsbtnReporteDevolucionVenta.Name = "tsbtnReporteDevolucionVenta"
        Me.tsbtnReporteDevolucionVenta.Size = New System.Drawing.Size(217, 22)
        Me.tsbtnReporteDevolucionVenta.Text = "Devolución en Ventas"
        '
        'tsbtnReporteIGTF
        '
        Me.tsbtnReporteIGTF.Image = CType(resources.GetObject("tsbtnReporteIGTF.Image"), System.Drawing.Image)
        Me.tsbtnReporteIGTF.Name = "tsbtnReporteIGTF"
        Me.tsbtnReporteIGTF.Size = New System.Drawing.Size(217, 22)
        Me.tsbtnReporteIGTF.Text = "IGTF"
        '
        'tsbtnReporteLibroVentasInterno
        '
        Me.tsbtnReporteLibroVentasInterno.Image = CType(resources.GetObject("tsbtnReporteLibroVentasInterno.Image"), System.Drawing.Image)
        Me.tsbtnReporteLibroVentasInterno.Name = "tsbtnReporteLibroVentasInterno"
        Me.tsbtnReporteLibroVentasInterno.Size = New System.Drawing.Size(217, 22)
        Me.tsbtnReporteLibroVentasInterno.Text = "Libro de Ventas Interno"
        '
        'tsbtnReporteVentasMasVendido
        '
        Me.tsbtnReporteVentasMasVendido.Image = CType(resources.GetObject("tsbtnReporteVentasMasVendido.Image"), System.Drawing.Image)
        Me.tsbtnReporteVentasMasVendido.Name = "tsbtnReporteVentasMasVendido"
        Me.tsbtnReporteVentasMasVendido.Size = New System.Drawing.Size(217, 22)
        Me.tsbtnReporteVentasMasVendido.Text = "Más Vendido"
        Me.tsbtnReporteVentasMasVendido.Visible = False
        '
        'tsbtnReporteNotaDeEntregaDetallado
        '
        Me.tsbtnReporteNotaDeEntregaDetallado.Image = My.Resources.Resources.icons8_reporte_de_negocios_21__2_
        Me.tsbtnReporteNotaDeEntregaDetallado.Name = "tsbtnReporteNotaDeEntregaDetallado"
        Me.tsbtnReporteNotaDeEntregaDetallado.Size = New System.Drawing.Size(217, 22)
        Me.tsbtnReporteNotaDeEntregaDetallado.Text = "Notas de Entrega Detallado"
        '
        'tsbtnReporteNotaDeEntregaGeneral
        '
        Me.tsbtnReporteNotaDeEntregaGeneral.Image = CType(resources.GetObject("tsbtnReporteNotaDeEntregaGeneral.Image"), System.Drawing.Image)
        Me.tsbtnReporteNotaDeEntregaGeneral.Name = "tsbtnReporteNotaDeEntregaGeneral"
        Me.tsbtnReporteNotaDeEntregaGeneral.ShowShortcutKeys = False
        Me.tsbtnReporteNotaDeEntregaGeneral.Size = New System.Drawing.Size(217, 22)
        Me.tsbtnReporteNotaDeEntregaGeneral.Text = "Notas de Entrega General"
        '
        'tsbtnReporteOrdenesDespacho
        '
        Me.tsbtnReporteOrdenesDespacho.Image = My.Resources.Resources.icons8_reporte_de_negocios_21__2_
        Me.tsbtnReporteOrdenesDespacho.Name = "tsbtnReporteOrdenesDespacho"
        Me.tsbtnReporteOrdenesDespacho.Size = New System.Drawing.Size(217, 22)
        Me.tsbtnReporteOrdenesDespacho.Text = "Ordenes de Despacho"
        '
        'tsbtnReporteRentabilidadProductos
        '
        Me.tsbtnReporteRentabilidadProductos.Image = CType(resources.GetObject("tsbtnReporteRentabilidadProductos.Image"), System.Drawing.Image)
        Me.tsbtnReporteRentabilidadProductos.Name = "tsbtnReporteRentabilidadProductos"
        Me.tsbtnReporteRentabilidadProductos.Size = New System.Drawing.Size(217, 22)
        Me.tsbtnReporteRentabilidadProductos.Text = "Rentabilidad de Productos"
        '
        'tsbtnReporteVentasDetallado
        '
        Me.tsbtnReporteVentasDetallado.Image = CType(resources.GetObject("tsbtnReporteVentasDetallado.Image"), System.Drawing.Image)
        Me.tsbtnReporteVentasDetallado.Name = "tsbtnReporteVentasDetallado"
        Me.tsbtnReporteVentasDetallado.Size = New System.Drawing.Size(217, 22)
        Me.tsbtnReporteVentasDetallado.Text = "Ventas Detallado"
        '
        'tsbtnReporteVentasGenetal
        '
        Me.tsbtnReporteVentasGenetal.Image = CType(resources.GetObject("tsbtnReporteVentasGenetal.Image"), System.Drawing.Image)
        Me.tsbtnReporteVentasGenetal.Name = "tsbtnReporteVentasGenetal"
        Me.tsbtnReporteVentasGenetal.Size = New System.Drawing.Size(217, 22)
        Me.tsbtnReporteVentasGenetal.Text = "Ventas General"
        '
        'tsbtnReporteVentasPausadas
        '
        Me.tsbtnReporteVentasPausadas.Image = CType(resources.GetObject("tsbtnReporteVentasPausadas.Image"), System.Drawing.Image)
        Me.tsbtnReporteVentasPausadas.Name = "tsbtnReporteVentasPausadas"
        Me.tsbtnReporteVentasPausadas.Size = New System.Drawing.Size(217, 22)
        Me.tsbtnReporteVentasPausadas.Text = "Ventas Pausadas"
        '
        'ReportesCajaToolStripMenuItem
        '
        Me.ReportesCajaToolStripMenuItem.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ReportesCajaToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbtnReporteCuadreCaja})
        Me.ReportesCajaToolStripMenuItem.Image = CType(resources.GetObject("ReportesCajaToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ReportesCajaToolStripMenuItem.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ReportesCajaToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ReportesCajaToolStripMenuItem.Margin = New System.Windows.Forms.Padding(0, 1, 0, 2)
        Me.ReportesCajaToolStripMenuItem.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.ReportesCajaToolStripMenuItem.Name = "ReportesCajaToolStripMenuItem"
        Me.ReportesCajaToolStripMenuItem.Overflow = System.Windows.Forms.ToolStripItemOverflow.AsNeeded
        Me.ReportesCajaToolStripMenuItem.Padding = New System.Windows.Forms.Padding(0)
        Me.ReportesCajaToolStripMenuItem.Size = New System.Drawing.Size(99, 40)
        Me.ReportesCajaToolStripMenuItem.Text = "Reportes de Caja"
        Me.ReportesCajaToolStripMenuItem.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbtnReporteCuadreCaja
        '
        Me.tsbtnReporteCuadreCaja.Image = CType(resources.GetObject("tsbtnReporteCuadreCaja.Image"), System.Drawing.Image)
        Me.tsbtnReporteCuadreCaja.Name = "tsbtnReporteCuadreCaja"
        Me.tsbtnReporteCuadreCaja.Size = New System.Drawing.Size(154, 22)
        Me.tsbtnReporteCuadreCaja.Text = "Cuadre de Caja"
        '
        'ReportesSeniatToolStripMenuItem
        '
        Me.ReportesSeniatToolStripMenuItem.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ReportesSeniatToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbtnReporteInventarioFiscal, Me.tsbtnReporteLibroCompra, Me.tsbtnReporteLibroVenta, Me.tsbtnRepoteResumenLibros})
        Me.ReportesSeniatToolStripMenuItem.Image = CType(resources.GetObject("ReportesSeniatToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ReportesSeniatToolStripMenuItem.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ReportesSeniatToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ReportesSeniatToolStripMenuItem.Margin = New System.Windows.Forms.Padding(0, 1, 0, 2)
        Me.ReportesSeniatToolStripMenuItem.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.ReportesSeniatToolStripMenuItem.Name = "ReportesSeniatToolStripMenuItem"
        Me.ReportesSeniatToolStripMenuItem.Overflow = System.Windows.Forms.ToolStripItemOverflow.AsNeeded
        Me.ReportesSeniatToolStripMenuItem.Padding = New System.Windows.Forms.Padding(0)
        Me.ReportesSeniatToolStripMenuItem.Size = New System.Drawing.Size(92, 40)
        Me.ReportesSeniatToolStripMenuItem.Text = "Reportes Seniat"
        Me.ReportesSeniatToolStripMenuItem.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbtnReporteInventarioFiscal
        '
        Me.tsbtnReporteInventarioFiscal.Image = CType(resources.GetObject("tsbtnReporteInventarioFiscal.Image"), System.Drawing.Image)
        Me.tsbtnReporteInventarioFiscal.Name = "tsbtnReporteInventarioFiscal"
        Me.tsbtnReporteInventarioFiscal.Size = New System.Drawing.Size(174, 22)
        Me.tsbtnReporteInventarioFiscal.Text = "Inventario Fiscal"
        '
        'tsbtnReporteLibroCompra
        '
        Me.tsbtnReporteLibroCompra.Image = CType(resources.GetObject("tsbtnReporteLibroCompra.Image"), System.Drawing.Image)
        Me.tsbtnReporteLibroCompra.Name = "tsbtnReporteLibroCompra"
        Me.tsbtnReporteLibroCompra.Size = New System.Drawing.Size(174, 22)
        Me.tsbtnReporteLibroCompra.Text = "Libro de Compras"
        '
        'tsbtnReporteLibroVenta
        '
        Me.tsbtnReporteLibroVenta.Image = CType(resources.GetObject("tsbtnReporteLibroVenta.Image"), System.Drawing.Image)
        Me.tsbtnReporteLibroVenta.Name = "tsbtnReporteLibroVenta"
        Me.tsbtnReporteLibroVenta.Size = New System.Drawing.Size(174, 22)
        Me.tsbtnReporteLibroVenta.Text = "Libro de Ventas"
        '
        'tsbtnRepoteResumenLibros
        '
        Me.tsbtnRepoteResumenLibros.Image = CType(resources.GetObject("tsbtnRepoteResumenLibros.Image"), System.Drawing.Image)
        Me.tsbtnRepoteResumenLibros.Name = "tsbtnRepoteResumenLibros"
        Me.tsbtnRepoteResumenLibros.Size = New System.Drawing.Size(174, 22)
        Me.tsbtnRepoteResumenLibros.Text = "Resumen de Libros"
        '
        'tsbtnSalir5
        '
        Me.tsbtnSalir5.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsbtnSalir5.Image = CType(resources.GetObject("tsbtnSalir5.Image"), System.Drawing.Image)
        Me.tsbtnSalir5.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tsbtnSalir5.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbtnSalir5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnSalir5.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.tsbtnSalir5.Name = "tsbtnSalir5"
        Me.tsbtnSalir5.Size = New System.Drawing.Size(33, 40)
        Me.tsbtnSalir5.Text = "Salir"
        Me.tsbtnSalir5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbtnSesion5
        '
        Me.tsbtnSesion5.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsbtnSesion5.Image = CType(resources.GetObject("tsbtnSesion5.Image"), System.Drawing.Image)
        Me.tsbtnSesion5.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tsbtnSesion5.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbtnSesion5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnSesion5.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.tsbtnSesion5.Name = "tsbtnSesion5"
        Me.tsbtnSesion5.Size = New System.Drawing.Size(45, 40)
        Me.tsbtnSesion5.Text = "Sesión"
        Me.tsbtnSesion5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tpConfiguracion
        '
        Me.tpConfiguracion.BackColor = System.Drawing.Color.LightSteelBlue
        Me.tpConfiguracion.Controls.Add(Me.ToolStrip6)
        Me.tpConfiguracion.Location = New System.Drawing.Point(4, 22)
        Me.tpConfiguracion.Name = "tpConfiguracion"
        Me.tpConfiguracion.Padding = New System.Windows.Forms.Padding(3)
        Me.tpConfiguracion.Size = New System.Drawing.Size(1153, 49)
        Me.tpConfiguracion.TabIndex = 5
        Me.tpConfiguracion.Text = "Configuración"
        '
        'ToolStrip6
        '
        Me.ToolStrip6.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ToolStrip6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ToolStrip6.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbtnParametro, Me.tsbtnSalir6, Me.tsbtnSesion6, Me.CargaMasivaToolStripMenuItem, Me.tsbtnFormaPagos, Me.tsbtnCorrelativo, Me.tsbtnImpresoraFiscal, Me.tsbtnImpresoraTikera, Me.tsbtnCaja})
        Me.ToolStrip6.Location = New System.Drawing.Point(3, 3)
        Me.ToolStrip6.Name = "ToolStrip6"
        Me.ToolStrip6.Size = New System.Drawing.Size(1147, 43)
        Me.ToolStrip6.TabIndex = 0
        Me.ToolStrip6.Text = "ToolStrip6"
        '
        'tsbtnParametro
        '
        Me.tsbtnParametro.Image = CType(resources.GetObject("tsbtnParametro.Image"), System.Drawing.Image)
        Me.tsbtnParametro.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tsbtnParametro.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbtnParametro.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnParametro.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.tsbtnParametro.Name = "tsbtnParametro"
        Me.tsbtnParametro.Size = New System.Drawing.Size(71, 40)
        Me.tsbtnParametro.Text = "Parametros"
        Me.tsbtnParametro.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbtnSalir6
        '
        Me.tsbtnSalir6.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsbtnSalir6.Image = CType(resources.GetObject("tsbtnSalir6.Image"), System.Drawing.Image)
        Me.tsbtnSalir6.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tsbtnSalir6.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbtnSalir6.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnSalir6.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.tsbtnSalir6.Name = "tsbtnSalir6"
        Me.tsbtnSalir6.Size = New System.Drawing.Size(33, 40)
        Me.tsbtnSalir6.Text = "Salir"
        Me.tsbtnSalir6.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbtnSesion6
        '
        Me.tsbtnSesion6.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsbtnSesion6.Image = CType(resources.GetObject("tsbtnSesion6.Image"), System.Drawing.Image)
        Me.tsbtnSesion6.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tsbtnSesion6.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbtnSesion6.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnSesion6.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.tsbtnSesion6.Name = "tsbtnSesion6"
        Me.tsbtnSesion6.Size = New System.Drawing.Size(45, 40)
        Me.tsbtnSesion6.Text = "Sesión"
        Me.tsbtnSesion6.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'CargaMasivaToolStripMenuItem
        '
        Me.CargaMasivaToolStripMenuItem.BackColor = System.Drawing.Color.LightSteelBlue
        Me.CargaMasivaToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbtnCargaMasivaProductos, Me.tsbtnCargaMasivaProveedor, Me.tsbtnCargaMasivaClientes})
        Me.CargaMasivaToolStripMenuItem.Image = CType(resources.GetObject("CargaMasivaToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CargaMasivaToolStripMenuItem.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.CargaMasivaToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.CargaMasivaToolStripMenuItem.Margin = New System.Windows.Forms.Padding(0, 1, 0, 2)
        Me.CargaMasivaToolStripMenuItem.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.CargaMasivaToolStripMenuItem.Name = "CargaMasivaToolStripMenuItem"
        Me.CargaMasivaToolStripMenuItem.Overflow = System.Windows.Forms.ToolStripItemOverflow.AsNeeded
        Me.CargaMasivaToolStripMenuItem.Padding = New System.Windows.Forms.Padding(0)
        Me.CargaMasivaToolStripMenuItem.Size = New System.Drawing.Size(82, 40)
        Me.CargaMasivaToolStripMenuItem.Text = "Carga Masiva"
        Me.CargaMasivaToolStripMenuItem.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbtnCargaMasivaProductos
        '
        Me.tsbtnCargaMasivaProductos.Image = CType(resources.GetObject("tsbtnCargaMasivaProductos.Image"), System.Drawing.Image)
        Me.tsbtnCargaMasivaProductos.Name = "tsbtnCargaMasivaProductos"
        Me.tsbtnCargaMasivaProductos.Size = New System.Drawing.Size(139, 22)
        Me.tsbtnCargaMasivaProductos.Text = "Inventario"
        '
        'tsbtnCargaMasivaProveedor
        '
        Me.tsbtnCargaMasivaProveedor.Image = CType(resources.GetObject("tsbtnCargaMasivaProveedor.Image"), System.Drawing.Image)
        Me.tsbtnCargaMasivaProveedor.Name = "tsbtnCargaMasivaProveedor"
        Me.tsbtnCargaMasivaProveedor.Size = New System.Drawing.Size(139, 22)
        Me.tsbtnCargaMasivaProveedor.Text = "Proveedores"
        '
        'tsbtnCargaMasivaClientes
        '
        Me.tsbtnCargaMasivaClientes.Image = CType(resources.GetObject("tsbtnCargaMasivaClientes.Image"), System.Drawing.Image)
        Me.tsbtnCargaMasivaClientes.Name = "tsbtnCargaMasivaClientes"
        Me.tsbtnCargaMasivaClientes.Size = New System.Drawing.Size(139, 22)
        Me.tsbtnCargaMasivaClientes.Text = "Clientes"
        '
        'tsbtnFormaPagos
        '
        Me.tsbtnFormaPagos.BackColor = System.Drawing.Color.LightSteelBlue
        Me.tsbtnFormaPagos.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbtnConfigurarFormaPago, Me.tsbtnAsociarCajas})
        Me.tsbtnFormaPagos.Image = CType(resources.GetObject("tsbtnFormaPagos.Image"), System.Drawing.Image)
        Me.tsbtnFormaPagos.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tsbtnFormaPagos.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbtnFormaPagos.Margin = New System.Windows.Forms.Padding(0, 1, 0, 2)
        Me.tsbtnFormaPagos.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.tsbtnFormaPagos.Name = "tsbtnFormaPagos"
        Me.tsbtnFormaPagos.Overflow = System.Windows.Forms.ToolStripItemOverflow.AsNeeded
        Me.tsbtnFormaPagos.Padding = New System.Windows.Forms.Padding(0)
        Me.tsbtnFormaPagos.Size = New System.Drawing.Size(75, 40)
        Me.tsbtnFormaPagos.Text = "Forma Pago"
        Me.tsbtnFormaPagos.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbtnConfigurarFormaPago
        '
        Me.tsbtnConfigurarFormaPago.Name = "tsbtnConfigurarFormaPago"
        Me.tsbtnConfigurarFormaPago.Size = New System.Drawing.Size(144, 22)
        Me.tsbtnConfigurarFormaPago.Text = "Configurar"
        '
        'tsbtnAsociarCajas
        '
        Me.tsbtnAsociarCajas.Name = "tsbtnAsociarCajas"
        Me.tsbtnAsociarCajas.Size = New System.Drawing.Size(144, 22)
        Me.tsbtnAsociarCajas.Text = "Asociar Cajas"
        '
        'tsbtnCorrelativo
        '
        Me.tsbtnCorrelativo.Image = CType(resources.GetObject("tsbtnCorrelativo.Image"), System.Drawing.Image)
        Me.tsbtnCorrelativo.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbtnCorrelativo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnCorrelativo.Name = "tsbtnCorrelativo"
        Me.tsbtnCorrelativo.Size = New System.Drawing.Size(69, 40)
        Me.tsbtnCorrelativo.Text = "Correlativo"
        Me.tsbtnCorrelativo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbtnImpresoraFiscal
        '
        Me.tsbtnImpresoraFiscal.Image = CType(resources.GetObject("tsbtnImpresoraFiscal.Image"), System.Drawing.Image)
        Me.tsbtnImpresoraFiscal.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbtnImpresoraFiscal.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnImpresoraFiscal.Name = "tsbtnImpresoraFiscal"
        Me.tsbtnImpresoraFiscal.Size = New System.Drawing.Size(96, 40)
        Me.tsbtnImpresoraFiscal.Text = "Impresora Fiscal"
        Me.tsbtnImpresoraFiscal.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbtnImpresoraTikera
        '
        Me.tsbtnImpresoraTikera.Image = CType(resources.GetObject("tsbtnImpresoraTikera.Image"), System.Drawing.Image)
        Me.tsbtnImpresoraTikera.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbtnImpresoraTikera.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnImpresoraTikera.Name = "tsbtnImpresoraTikera"
        Me.tsbtnImpresoraTikera.Size = New System.Drawing.Size(107, 40)
        Me.tsbtnImpresoraTikera.Text = "Impresora Tiquera"
        Me.tsbtnImpresoraTikera.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbtnCaja
        '
        Me.tsbtnCaja.Image = CType(resources.GetObject("tsbtnCaja.Image"), System.Drawing.Image)
        Me.tsbtnCaja.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbtnCaja.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnCaja.Name = "tsbtnCaja"
        Me.tsbtnCaja.Size = New System.Drawing.Size(34, 40)
        Me.tsbtnCaja.Text = "Caja"
        Me.tsbtnCaja.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tpSeguridad
        '
        Me.tpSeguridad.BackColor = System.Drawing.Color.LightSteelBlue
        Me.tpSeguridad.Controls.Add(Me.ToolStrip7)
        Me.tpSeguridad.Location = New System.Drawing.Point(4, 22)
        Me.tpSeguridad.Name = "tpSeguridad"
        Me.tpSeguridad.Padding = New System.Windows.Forms.Padding(3)
        Me.tpSeguridad.Size = New System.Drawing.Size(1153, 49)
        Me.tpSeguridad.TabIndex = 6
        Me.tpSeguridad.Text = "Seguridad"
        '
        'ToolStrip7
        '
        Me.ToolStrip7.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ToolStrip7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ToolStrip7.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbtnUsuario, Me.tsbtnRol, Me.tsbtnAcceso, Me.tsbtnSalir7, Me.tsbtnSesion7, Me.tsbtnBackUp})
        Me.ToolStrip7.Location = New System.Drawing.Point(3, 3)
        Me.ToolStrip7.Name = "ToolStrip7"
        Me.ToolStrip7.Size = New System.Drawing.Size(1147, 43)
        Me.ToolStrip7.TabIndex = 0
        Me.ToolStrip7.Text = "BackUp"
        '
        'tsbtnUsuario
        '
        Me.tsbtnUsuario.Image = CType(resources.GetObject("tsbtnUsuario.Image"), System.Drawing.Image)
        Me.tsbtnUsuario.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tsbtnUsuario.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbtnUsuario.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnUsuario.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.tsbtnUsuario.Name = "tsbtnUsuario"
        Me.tsbtnUsuario.Size = New System.Drawing.Size(51, 40)
        Me.tsbtnUsuario.Text = "Usuario"
        Me.tsbtnUsuario.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbtnRol
        '
        Me.tsbtnRol.Image = CType(resources.GetObject("tsbtnRol.Image"), System.Drawing.Image)
        Me.tsbtnRol.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tsbtnRol.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbtnRol.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnRol.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.tsbtnRol.Name = "tsbtnRol"
        Me.tsbtnRol.Size = New System.Drawing.Size(39, 40)
        Me.tsbtnRol.Text = "Roles"
        Me.tsbtnRol.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbtnAcceso
        '
        Me.tsbtnAcceso.Image = CType(resources.GetObject("tsbtnAcceso.Image"), System.Drawing.Image)
        Me.tsbtnAcceso.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tsbtnAcceso.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbtnAcceso.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnAcceso.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.tsbtnAcceso.Name = "tsbtnAcceso"
        Me.tsbtnAcceso.Size = New System.Drawing.Size(49, 40)
        Me.tsbtnAcceso.Text = "Acceso"
        Me.tsbtnAcceso.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbtnSalir7
        '
        Me.tsbtnSalir7.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsbtnSalir7.Image = CType(resources.GetObject("tsbtnSalir7.Image"), System.Drawing.Image)
        Me.tsbtnSalir7.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tsbtnSalir7.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbtnSalir7.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnSalir7.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.tsbtnSalir7.Name = "tsbtnSalir7"
        Me.tsbtnSalir7.Size = New System.Drawing.Size(33, 40)
        Me.tsbtnSalir7.Text = "Salir"
        Me.tsbtnSalir7.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbtnSesion7
        '
        Me.tsbtnSesion7.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsbtnSesion7.Image = CType(resources.GetObject("tsbtnSesion7.Image"), System.Drawing.Image)
        Me.tsbtnSesion7.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tsbtnSesion7.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbtnSesion7.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnSesion7.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.tsbtnSesion7.Name = "tsbtnSesion7"
        Me.tsbtnSesion7.Size = New System.Drawing.Size(45, 40)
        Me.tsbtnSesion7.Text = "Sesión"
        Me.tsbtnSesion7.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbtnBackUp
        '
        Me.tsbtnBackUp.Image = CType(resources.GetObject("tsbtnBackUp.Image"), System.Drawing.Image)
        Me.tsbtnBackUp.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tsbtnBackUp.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbtnBackUp.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnBackUp.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.tsbtnBackUp.Name = "tsbtnBackUp"
        Me.tsbtnBackUp.Size = New System.Drawing.Size(51, 40)
        Me.tsbtnBackUp.Text = "BackUp"
        Me.tsbtnBackUp.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
        Me.NotifyIcon1.Text = "NotifyIcon1"
        '
        'tsbtnFormaPago
        '
        Me.tsbtnFormaPago.Image = CType(resources.GetObject("tsbtnFormaPago.Image"), System.Drawing.Image)
        Me.tsbtnFormaPago.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbtnFormaPago.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnFormaPago.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.tsbtnFormaPago.Name = "tsbtnFormaPago"
        Me.tsbtnFormaPago.Size = New System.Drawing.Size(75, 40)
        Me.tsbtnFormaPago.Text = "Forma Pago"
        Me.tsbtnFormaPago.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbtnFormaPago.ToolTipText = "Forma Pago"
        '
        'frmVentanaPrincipal2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = False
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1161, 557)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.DoubleBuffered = True
        Me.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.Location = New System.Drawing.Point(3, 3)
        Me.Name = "frmVentanaPrincipal2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.tpInventario.ResumeLayout(False)
        Me.tpInventario.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.tpCaja.ResumeLayout(False)
        Me.tpCaja.PerformLayout()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.tpCompras.ResumeLayout(False)
        Me.tpCompras.PerformLayout()
        Me.ToolStrip3.ResumeLayout(False)
        Me.ToolStrip3.PerformLayout()
        Me.tpVentas.ResumeLayout(False)
        Me.tpVentas.PerformLayout()
        Me.ToolStrip4.ResumeLayout(False)
        Me.ToolStrip4.PerformLayout()
        Me.tpReportes.ResumeLayout(False)
        Me.tpReportes.PerformLayout()
        Me.ToolStrip5.ResumeLayout(False)
        Me.ToolStrip5.PerformLayout()
        Me.tpConfiguracion.ResumeLayout(False)
        Me.tpConfiguracion.PerformLayout()
        Me.ToolStrip6.ResumeLayout(False)
        Me.ToolStrip6.PerformLayout()
        Me.tpSeguridad.ResumeLayout(False)
        Me.tpSeguridad.PerformLayout()
        Me.ToolStrip7.ResumeLayout(False)
        Me.ToolStrip7.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
