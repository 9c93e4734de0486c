-- Rows a new installation needs, one section per part.

-- ---------------------------------------------------------------------------------------------
-- 023_DatoGeneral
-- ---------------------------------------------------------------------------------------------
-- The lists named by EnumTipos.TipoLista, under their fixed ids (new items are numbered after
-- them).
INSERT INTO TIPOLISTA (ITIPO, VREFERENCIA, VDESCRIPCION, ITIPO_F) VALUES
    (1,  'TIPOCUENTA',              'TIPO DE CUENTA',                  NULL),
    (4,  'ATRIBUTOSPRODUCTO',       'ATRIBUTOS DE PRODUCTO',           NULL),
    (13, 'ATRIBUTOSPROVEEDOR',      'ATRIBUTOS DE PROVEEDOR',          NULL),
    (16, 'DCTOPROVEEDOR',           'DESCUENTOS DE PROVEEDOR',         NULL),
    (39, 'FLUJOCAJAENTRADA',        'FLUJO DE CAJA ENTRADA',           NULL),
    (41, 'FLUJOCAJASALIDA',         'FLUJO DE CAJA SALIDA',            NULL),
    (47, 'IMAGENPRODUCTO',          'IMAGEN DE PRODUCTO',              NULL),
    (49, 'DEVOLUCIONENTRADA',       'DEVOLUCION ENTRADA',              NULL),
    (51, 'DEVOLUCIONSALIDA',        'DEVOLUCION SALIDA',               NULL),
    (64, 'COMISIONPRODUCTO',        'COMISION POR PRODUCTO',           NULL),
    (65, 'COMISIONCATEGORIA',       'COMISION POR CATEGORIA',          NULL),
    (66, 'COMISIONSUBCATEGORIA',    'COMISION POR SUBCATEGORIA',       NULL),
    (67, 'COMISIONFABRICANTE',      'COMISION POR FABRICANTE',         NULL),
    (68, 'COMISIONTIPOPRODUCTO',    'COMISION POR TIPO DE PRODUCTO',   NULL),
    (69, 'MEDIOSCONTACTO',          'MEDIOS DE CONTACTO',              NULL),
    (88, 'MOTIVOSAJUSTEINVENTARIO', 'MOTIVOS DE AJUSTE DE INVENTARIO', NULL);

-- The adjustment motive (a child of list 88) that the retail split, frmAjusteDetalleProducto,
-- gives each of its lines (MotivoID 90) and lists in its Motivo column.
INSERT INTO TIPOLISTA (ITIPO, VREFERENCIA, VDESCRIPCION, ITIPO_F) VALUES
    (90, 'DETALLADO', 'DETALLADO DE PRODUCTO', 88);

-- The account kinds (list 1; frmCuentaBanco lists the items whose reference holds BCT) and the
-- contact kinds of a customer (list 69, frmCliente), which no screen makes.
INSERT INTO TIPOLISTA (VREFERENCIA, VDESCRIPCION, ITIPO_F) VALUES
    ('BCT_CORRIENTE', 'CORRIENTE', 1),
    ('BCT_AHORRO',    'AHORRO',    1),
    ('MC_TELEFONO',   'TELEFONO',  69),
    ('MC_CORREO',     'CORREO',    69);

-- The origins of EnumTipos.OrigenAjuste.
INSERT INTO ORIGENAJUSTE (IORIGEN, VDESCRIPCION) VALUES
    (83, 'VENTAS'),
    (84, 'DEVOLUCION EN VENTAS'),
    (85, 'COMPRAS'),
    (86, 'DEVOLUCION EN COMPRAS'),
    (87, 'AJUSTE DE INVENTARIO');

-- ---------------------------------------------------------------------------------------------
-- 024_DatoRALBETO
-- ---------------------------------------------------------------------------------------------
-- User and role classes.
INSERT INTO CLASEUSUARIO (CODCLASEUSUARIO, NOMCLASEUSUARIO, EXPIRAPASSWD, EDITABLE) VALUES
    ('ADM', 'ADMINISTRADOR', 0, 0),
    ('EMP', 'EMPLEADO',      0, 1);
INSERT INTO CLASEGRUPO (CODCLASEGRUPO, NOMCLASEGRUPO, BDOMINIO) VALUES
    ('ADM', 'ADMINISTRACION', 0),
    ('OPE', 'OPERACIONES',    0);

-- The first user: login ADMIN, password admin123, stored as Encriptacion.Encrypt("admin123").
INSERT INTO USUARIO (IDUSUARIO, NOMUSUARIO, NOMBRE, CLAVE, ESTATUS, CEDULA, CODCLASEUSUARIO) VALUES
    (1, 'ADMIN', 'ADMINISTRADOR', '8UYEXq8uwNmWil+0VohOxw==', 1, '000000', 'ADM');

-- The administrator role, and the roles the authorization dialog asks for by name.
INSERT INTO GRUPO (IDGRUPO, NOMGRUPO, CLASEGRUPO, ESTATUS) VALUES
    (1, 'ADMINISTRADOR',                'ADM', 'ACT'),
    (2, 'CERRARCAJA',                   'OPE', 'ACT'),
    (3, 'ENVIAROCDESDEOTRABASEDEDATOS', 'OPE', 'ACT');
INSERT INTO GRUPOUSUARIO (IDGRUPO, IDUSUARIO) VALUES (1, 1), (2, 1), (3, 1);

-- The systems the controlled forms belong to.
INSERT INTO SISTEMA (IDSIST, CODSIST, NOMSIST, DESSIST, ESTATUS) VALUES
    (1, 'MMS',     'INVENTARIO', 'INVENTARIO Y COMPRAS', 'ACT'),
    (2, 'FMS',     'FINANZAS',   'FINANZAS',             'ACT'),
    (3, 'SDS',     'VENTAS',     'VENTAS Y CAJA',        'ACT'),
    (4, 'RALBETO', 'SEGURIDAD',  'SEGURIDAD Y SISTEMA',  'ACT');

-- Each form the main windows check ("<Assembly>.dll" + "<Namespace.Form>"), one access to it with
-- every operation, held by the administrator role.
INSERT INTO FORMULARIO (IDSIST, NOMFORMULARIO, ENSAMBLADO, NOMREFLEXION, EJECUTAR, INCLUIR, EDITAR, ELIMINAR, CONSULTAR) VALUES
    (2, 'frmCliente', 'Presentacion.FMS.dll', 'Presentacion.FMS.frmCliente', 1, 1, 1, 1, 1),
    (2, 'frmCuadreCaja2', 'Presentacion.FMS.dll', 'Presentacion.FMS.frmCuadreCaja2', 1, 1, 1, 1, 1),
    (2, 'frmCuentas', 'Presentacion.FMS.dll', 'Presentacion.FMS.frmCuentas', 1, 1, 1, 1, 1),
    (2, 'frmRptAnalisisRentabilidad', 'Presentacion.FMS.dll', 'Presentacion.FMS.frmRptAnalisisRentabilidad', 1, 1, 1, 1, 1),
    (2, 'frmRptAnalisisRotacion', 'Presentacion.FMS.dll', 'Presentacion.FMS.frmRptAnalisisRotacion', 1, 1, 1, 1, 1),
    (2, 'frmRptCuadreCaja', 'Presentacion.FMS.dll', 'Presentacion.FMS.frmRptCuadreCaja', 1, 1, 1, 1, 1),
    (2, 'frmRptLibroCompras', 'Presentacion.FMS.dll', 'Presentacion.FMS.frmRptLibroCompras', 1, 1, 1, 1, 1),
    (2, 'frmRptLibroComprasInterno', 'Presentacion.FMS.dll', 'Presentacion.FMS.frmRptLibroComprasInterno', 1, 1, 1, 1, 1),
    (2, 'frmRptLibroVentas', 'Presentacion.FMS.dll', 'Presentacion.FMS.frmRptLibroVentas', 1, 1, 1, 1, 1),
    (2, 'frmRptLibroVentasInterno', 'Presentacion.FMS.dll', 'Presentacion.FMS.frmRptLibroVentasInterno', 1, 1, 1, 1, 1),
    (2, 'frmRptResumenlibros', 'Presentacion.FMS.dll', 'Presentacion.FMS.frmRptResumenlibros', 1, 1, 1, 1, 1),
    (1, 'FrmFichaProducto', 'Presentacion.MMS.dll', 'Presentacion.MMS.FrmFichaProducto', 1, 1, 1, 1, 1),
    (1, 'frmActualizacionMasiva', 'Presentacion.MMS.dll', 'Presentacion.MMS.frmActualizacionMasiva', 1, 1, 1, 1, 1),
    (1, 'frmAjusteInventario', 'Presentacion.MMS.dll', 'Presentacion.MMS.frmAjusteInventario', 1, 1, 1, 1, 1),
    (1, 'frmAlmacen', 'Presentacion.MMS.dll', 'Presentacion.MMS.frmAlmacen', 1, 1, 1, 1, 1),
    (1, 'frmCategoria', 'Presentacion.MMS.dll', 'Presentacion.MMS.frmCategoria', 1, 1, 1, 1, 1),
    (1, 'frmFabricante', 'Presentacion.MMS.dll', 'Presentacion.MMS.frmFabricante', 1, 1, 1, 1, 1),
    (1, 'frmMonitorCompraRetencion', 'Presentacion.MMS.dll', 'Presentacion.MMS.frmMonitorCompraRetencion', 1, 1, 1, 1, 1),
    (1, 'frmMonitorOrdenCompra', 'Presentacion.MMS.dll', 'Presentacion.MMS.frmMonitorOrdenCompra', 1, 1, 1, 1, 1),
    (1, 'frmMotivoAjuste', 'Presentacion.MMS.dll', 'Presentacion.MMS.frmMotivoAjuste', 1, 1, 1, 1, 1),
    (1, 'frmOrdenCompra2', 'Presentacion.MMS.dll', 'Presentacion.MMS.frmOrdenCompra2', 1, 1, 1, 1, 1),
    (1, 'frmPresentacion', 'Presentacion.MMS.dll', 'Presentacion.MMS.frmPresentacion', 1, 1, 1, 1, 1),
    (1, 'frmPrincipioActivo', 'Presentacion.MMS.dll', 'Presentacion.MMS.frmPrincipioActivo', 1, 1, 1, 1, 1),
    (1, 'frmProductoServicio', 'Presentacion.MMS.dll', 'Presentacion.MMS.frmProductoServicio', 1, 1, 1, 1, 1),
    (1, 'frmProveedor', 'Presentacion.MMS.dll', 'Presentacion.MMS.frmProveedor', 1, 1, 1, 1, 1),
    (1, 'frmRecepcionMercancia2', 'Presentacion.MMS.dll', 'Presentacion.MMS.frmRecepcionMercancia2', 1, 1, 1, 1, 1),
    (1, 'frmReporteHistoricoListaPrecio', 'Presentacion.MMS.dll', 'Presentacion.MMS.frmReporteHistoricoListaPrecio', 1, 1, 1, 1, 1),
    (1, 'frmReporteInventarioProveedor', 'Presentacion.MMS.dll', 'Presentacion.MMS.frmReporteInventarioProveedor', 1, 1, 1, 1, 1),
    (1, 'frmRptAjusteInventario', 'Presentacion.MMS.dll', 'Presentacion.MMS.frmRptAjusteInventario', 1, 1, 1, 1, 1),
    (1, 'frmRptComprasDetallado', 'Presentacion.MMS.dll', 'Presentacion.MMS.frmRptComprasDetallado', 1, 1, 1, 1, 1),
    (1, 'frmRptInventario', 'Presentacion.MMS.dll', 'Presentacion.MMS.frmRptInventario', 1, 1, 1, 1, 1),
    (1, 'frmRptInventarioFiscal', 'Presentacion.MMS.dll', 'Presentacion.MMS.frmRptInventarioFiscal', 1, 1, 1, 1, 1),
    (1, 'frmRptOrdenesCompra', 'Presentacion.MMS.dll', 'Presentacion.MMS.frmRptOrdenesCompra', 1, 1, 1, 1, 1),
    (1, 'frmRptProducto', 'Presentacion.MMS.dll', 'Presentacion.MMS.frmRptProducto', 1, 1, 1, 1, 1),
    (1, 'frmRptProductoLoteHistorico', 'Presentacion.MMS.dll', 'Presentacion.MMS.frmRptProductoLoteHistorico', 1, 1, 1, 1, 1),
    (1, 'frmRptRecepcionMercancia', 'Presentacion.MMS.dll', 'Presentacion.MMS.frmRptRecepcionMercancia', 1, 1, 1, 1, 1),
    (1, 'frmRptResumenInventario', 'Presentacion.MMS.dll', 'Presentacion.MMS.frmRptResumenInventario', 1, 1, 1, 1, 1),
    (1, 'frmTipoProducto', 'Presentacion.MMS.dll', 'Presentacion.MMS.frmTipoProducto', 1, 1, 1, 1, 1),
    (1, 'frmUbicacion', 'Presentacion.MMS.dll', 'Presentacion.MMS.frmUbicacion', 1, 1, 1, 1, 1),
    (4, 'frmAccesos', 'Presentacion.RALBETO.dll', 'Presentacion.RALBETO.frmAccesos', 1, 1, 1, 1, 1),
    (4, 'frmAsociarCajas', 'Presentacion.RALBETO.dll', 'Presentacion.RALBETO.frmAsociarCajas', 1, 1, 1, 1, 1),
    (4, 'frmBackUp', 'Presentacion.RALBETO.dll', 'Presentacion.RALBETO.frmBackUp', 1, 1, 1, 1, 1),
    (4, 'frmCargaMasiva', 'Presentacion.RALBETO.dll', 'Presentacion.RALBETO.frmCargaMasiva', 1, 1, 1, 1, 1),
    (4, 'frmCargaMasivaCliente', 'Presentacion.RALBETO.dll', 'Presentacion.RALBETO.frmCargaMasivaCliente', 1, 1, 1, 1, 1),
    (4, 'frmCargaMasivaProveedor', 'Presentacion.RALBETO.dll', 'Presentacion.RALBETO.frmCargaMasivaProveedor', 1, 1, 1, 1, 1),
    (4, 'frmCorrelativo', 'Presentacion.RALBETO.dll', 'Presentacion.RALBETO.frmCorrelativo', 1, 1, 1, 1, 1),
    (4, 'frmImpresoraFiscal', 'Presentacion.RALBETO.dll', 'Presentacion.RALBETO.frmImpresoraFiscal', 1, 1, 1, 1, 1),
    (4, 'frmImpresoraTiquera', 'Presentacion.RALBETO.dll', 'Presentacion.RALBETO.frmImpresoraTiquera', 1, 1, 1, 1, 1),
    (4, 'frmParametro', 'Presentacion.RALBETO.dll', 'Presentacion.RALBETO.frmParametro', 1, 1, 1, 1, 1),
    (4, 'frmRol', 'Presentacion.RALBETO.dll', 'Presentacion.RALBETO.frmRol', 1, 1, 1, 1, 1),
    (4, 'frmUsuario', 'Presentacion.RALBETO.dll', 'Presentacion.RALBETO.frmUsuario', 1, 1, 1, 1, 1),
    (3, 'frmAperturaCaja', 'Presentacion.SDS.dll', 'Presentacion.SDS.frmAperturaCaja', 1, 1, 1, 1, 1),
    (3, 'frmCierreCaja', 'Presentacion.SDS.dll', 'Presentacion.SDS.frmCierreCaja', 1, 1, 1, 1, 1),
    (3, 'frmConfigurarCaja2', 'Presentacion.SDS.dll', 'Presentacion.SDS.frmConfigurarCaja2', 1, 1, 1, 1, 1),
    (3, 'frmConfigurarTipoPagoImpresora', 'Presentacion.SDS.dll', 'Presentacion.SDS.frmConfigurarTipoPagoImpresora', 1, 1, 1, 1, 1),
    (3, 'frmDevolucionVenta', 'Presentacion.SDS.dll', 'Presentacion.SDS.frmDevolucionVenta', 1, 1, 1, 1, 1),
    (3, 'frmFlujoCaja', 'Presentacion.SDS.dll', 'Presentacion.SDS.frmFlujoCaja', 1, 1, 1, 1, 1),
    (3, 'frmFormaTipoPago', 'Presentacion.SDS.dll', 'Presentacion.SDS.frmFormaTipoPago', 1, 1, 1, 1, 1),
    (3, 'frmListaPrecio', 'Presentacion.SDS.dll', 'Presentacion.SDS.frmListaPrecio', 1, 1, 1, 1, 1),
    (3, 'frmMonitorPedidosWeb', 'Presentacion.SDS.dll', 'Presentacion.SDS.frmMonitorPedidosWeb', 1, 1, 1, 1, 1),
    (3, 'frmOrdenPuntoVenta', 'Presentacion.SDS.dll', 'Presentacion.SDS.frmOrdenPuntoVenta', 1, 1, 1, 1, 1),
    (3, 'frmPuntoVentaNew', 'Presentacion.SDS.dll', 'Presentacion.SDS.frmPuntoVentaNew', 1, 1, 1, 1, 1),
    (3, 'frmRptCobroNotas', 'Presentacion.SDS.dll', 'Presentacion.SDS.frmRptCobroNotas', 1, 1, 1, 1, 1),
    (3, 'frmRptCobroVenta', 'Presentacion.SDS.dll', 'Presentacion.SDS.frmRptCobroVenta', 1, 1, 1, 1, 1),
    (3, 'frmRptDevolucionVenta', 'Presentacion.SDS.dll', 'Presentacion.SDS.frmRptDevolucionVenta', 1, 1, 1, 1, 1),
    (3, 'frmRptFallas', 'Presentacion.SDS.dll', 'Presentacion.SDS.frmRptFallas', 1, 1, 1, 1, 1),
    (3, 'frmRptIgtf', 'Presentacion.SDS.dll', 'Presentacion.SDS.frmRptIgtf', 1, 1, 1, 1, 1),
    (3, 'frmRptListadePrecio', 'Presentacion.SDS.dll', 'Presentacion.SDS.frmRptListadePrecio', 1, 1, 1, 1, 1),
    (3, 'frmRptNotadeEntregaporVendedor', 'Presentacion.SDS.dll', 'Presentacion.SDS.frmRptNotadeEntregaporVendedor', 1, 1, 1, 1, 1),
    (3, 'frmRptNotasGeneral', 'Presentacion.SDS.dll', 'Presentacion.SDS.frmRptNotasGeneral', 1, 1, 1, 1, 1),
    (3, 'frmRptOrdenesDespacho', 'Presentacion.SDS.dll', 'Presentacion.SDS.frmRptOrdenesDespacho', 1, 1, 1, 1, 1),
    (3, 'frmRptRentabilidaProductos', 'Presentacion.SDS.dll', 'Presentacion.SDS.frmRptRentabilidaProductos', 1, 1, 1, 1, 1),
    (3, 'frmRptVentasDetallado', 'Presentacion.SDS.dll', 'Presentacion.SDS.frmRptVentasDetallado', 1, 1, 1, 1, 1),
    (3, 'frmRptVentasGeneral', 'Presentacion.SDS.dll', 'Presentacion.SDS.frmRptVentasGeneral', 1, 1, 1, 1, 1),
    (3, 'frmRptVentasMasVendido', 'Presentacion.SDS.dll', 'Presentacion.SDS.frmRptVentasMasVendido', 1, 1, 1, 1, 1),
    (3, 'frmRptVentasPausadas', 'Presentacion.SDS.dll', 'Presentacion.SDS.frmRptVentasPausadas', 1, 1, 1, 1, 1),
    (3, 'frmRptVentasporVendedor', 'Presentacion.SDS.dll', 'Presentacion.SDS.frmRptVentasporVendedor', 1, 1, 1, 1, 1),
    (3, 'frmRptX', 'Presentacion.SDS.dll', 'Presentacion.SDS.frmRptX', 1, 1, 1, 1, 1);
INSERT INTO ACCESO (IDFORMULARIO, EJECUTAR, INCLUIR, EDITAR, ELIMINAR, CONSULTAR)
    SELECT IDFORMULARIO, 1, 1, 1, 1, 1 FROM FORMULARIO ORDER BY IDFORMULARIO;
INSERT INTO GRUPOACCESO (IDGRUPO, IDACCESO) SELECT 1, IDACCESO FROM ACCESO;

-- The parameters the program reads (ctrlParametro.ObtenerParametros), all of system OBVARIA.
INSERT INTO PARAMETRO (CODIGO, DESCRIPCION, TIPODATO, LONGITUDDATO, VALOR, REQUERIDO, EDITABLE, MODULO, SISTEMA) VALUES
    ('RUTA_REPORTE',                 'CARPETA DE LOS REPORTES',                         'T', 255, 'Reportes',   1, 1, 'GENERAL',       'OBVARIA'),
    ('RUTA_DOCUMENTO_PDF',           'CARPETA DE LOS DOCUMENTOS PDF',                   'T', 255, 'Documentos', 1, 1, 'GENERAL',       'OBVARIA'),
    ('ID_FARMACIA_NUBE',             'IDENTIFICADOR DE LA FARMACIA EN LA NUBE',         'N', 10,  '0',          1, 1, 'GENERAL',       'OBVARIA'),
    ('IMPUESTO_IGTF',                'APLICA IMPUESTO A LAS GRANDES TRANSACCIONES',     'B', 1,   '0',          1, 1, 'PUNTOVENTA',    'OBVARIA'),
    ('MEDIOPAGO_UNICO_FACTURA',      'UN SOLO MEDIO DE PAGO POR FACTURA',               'B', 1,   '0',          1, 1, 'PUNTOVENTA',    'OBVARIA'),
    ('FORMATO_NOTAENTREGA_80',       'REPORTE DE NOTA DE ENTREGA EN PAPEL DE 80 MM',    'T', 100, 'RptNotaEntrega80.rpt', 1, 1, 'PUNTOVENTA', 'OBVARIA'),
    ('FORMATO_NOTAENTREGA_58',       'REPORTE DE NOTA DE ENTREGA EN PAPEL DE 58 MM',    'T', 100, 'RptNotaEntrega58.rpt', 1, 1, 'PUNTOVENTA', 'OBVARIA'),
    ('POLITICA_REEMBOLSO',           'LA DEVOLUCION REEMBOLSA EL PAGO',                 'B', 1,   '0',          1, 1, 'NOTACREDITO',   'OBVARIA'),
    ('RUTA_REPORTES_COLA_IMPRESION', 'CARPETA DE LOS REPORTES DE LA COLA DE IMPRESION', 'T', 255, 'Reportes',   1, 1, 'COLAIMPRESION', 'OBVARIA'),
    ('CONSULTAR_FORMAPAGO_EN_CERO',  'EL CUADRE MUESTRA LAS FORMAS DE PAGO EN CERO',    'B', 1,   '0',          1, 1, 'CUADRECAJA',    'OBVARIA');

-- The mail settings of the documents the program mails (ctrlParametro.ObtenerParametroCorreo):
-- 1 purchase orders, 2 withholding vouchers. The documents are taken from the folder they are
-- exported to (RUTA_DOCUMENTO_PDF above); the mail goes through the server of the program's
-- configuration (system.net/mailSettings), VHOST where none is set.
INSERT INTO PARAMETROCORREO (ITIPODOCUMENTO, RUTA_DOCUMENTO, NOMBRE_REMITENTE, CORREO_REMITENTE, CLAVECORREO_REMITENTE, VBODY, VHOST, VSUBJECT, VNOMBREDOCUMENTO) VALUES
    (1, 'Documentos', 'FARMACIA', 'compras@farmacia.local', '', 'Orden de compra adjunta', '127.0.0.1', 'ORDEN DE COMPRA', 'ORDEN'),
    (2, 'Documentos', 'FARMACIA', 'compras@farmacia.local', '', 'Comprobante de retencion adjunto', '127.0.0.1', 'COMPROBANTE DE RETENCION', 'RETENCION');

-- The correlatives the correlatives form edits.
INSERT INTO CORRELATIVO (VREFERENCIA, INUMERO) VALUES ('RETENCIONISLR', 0), ('RETENCIONIVA', 0);

-- The application version the login compares with (not mandatory).
INSERT INTO APLICACIONVERSION (VERSIONAPP, VERSIONBD, MANDATORIA) VALUES ('0.0.0.0', '1', 0);

-- ---------------------------------------------------------------------------------------------
-- 017_DatoCMS
-- ---------------------------------------------------------------------------------------------
-- The company and its main branch, in a city with its municipality and state.
INSERT INTO SOCIEDAD (ISOCIEDAD, VREFERENCIA, VDESCRIPCION) VALUES (1, 'J000000000', 'FARMACIA');
INSERT INTO LOCALIDAD (ILOCALIDAD, VDESCRIPCION, INIVEL, ILOCALIDAD_F) VALUES
    (1, 'DISTRITO CAPITAL', 1, 0),
    (2, 'LIBERTADOR',       2, 1),
    (3, 'CARACAS',          3, 2);
INSERT INTO ENTIDAD (IENTIDAD, ISOCIEDAD, VREFERENCIA, VDESCRIPCION, ITIPOENTIDAD, ILOCALIDAD, VDIRECCION) VALUES
    (1, 1, 'PRINCIPAL', 'SUCURSAL PRINCIPAL', 0, 3, 'CARACAS');

-- The settings the program reads (EntidadNegocio.CMS.Configuracion, by setting and value id, and
-- the synchronisation form by position), with the values of a new installation. Folders are
-- relative to the program's folder; the central server of the restore is looked for on this
-- machine.
INSERT INTO CONFIGURACIONSISTEMA (ICONFIGURACIONSISTEMA, SDSIST, VREFERENCIA, VDESCRIPCION, BMULTIVALOR) VALUES
    (1,  1, 'DESPACHOPUNTOVENTA',     'DESPACHO POR PUNTO DE VENTA',          0),
    (6,  3, 'RUTAXMLORDENCOMPRA',     'CARPETA DE LOS XML DE ORDEN DE COMPRA', 0),
    (7,  3, 'RENTABILIDADMINIMA',     'RENTABILIDAD MINIMA',                  0),
    (8,  3, 'RUTAIMAGEN',             'CARPETA DE LAS IMAGENES DE PRODUCTO',  0),
    (9,  1, 'PUNTOVENTAAUTOSERVICIO', 'PUNTO DE VENTA AUTOSERVICIO',          0),
    (10, 2, 'CUADRECAJAGENERAL',      'CUADRE DE CAJA GENERAL',               0),
    (11, 3, 'VALIDALOTE',             'VALIDA LOTE',                          0),
    (12, 3, 'GANANCIAPRODUCTO',       'GANANCIA DEL PRODUCTO',                0),
    (13, 1, 'LECTORBARRA',            'USA LECTOR DE CODIGO DE BARRA',        0),
    (14, 4, 'RESTORE',                'IDENTIFICADOR DEL CLIENTE EN LA NUBE', 0),
    (15, 2, 'MODOCOMISION',           'MODO COMISION',                        0),
    (17, 1, 'IMPRESORAFISCAL',        'USA IMPRESORA FISCAL',                 0),
    (18, 4, 'RUTAREPORTE',            'CARPETA DE LOS REPORTES',              0),
    (20, 3, 'DESCARGAINVENTARIO',     'DESCARGA DE INVENTARIO FORANEO',       1),
    (21, 3, 'DIASSTOCKINVENTARIO',    'DIAS DE STOCK DE INVENTARIO',          0),
    (22, 4, 'MULTIPLESVENTANAS',      'PERMITE MULTIPLES VENTANAS',           0),
    (23, 3, 'DESCUENTOPRODUCTO',      'DESCUENTO DEL PRODUCTO',               0),
    (24, 4, 'SINCRONIZAR',            'CARPETA Y REGISTROS POR PAGINA',       1),
    (26, 4, 'SERVIDORWEB',            'SERVIDOR WEB PRINCIPAL Y ALTERNO',     1);
INSERT INTO CONFIGURACIONSISTEMADET (ICONFIGURACIONSISTEMADET, ICONFIGURACIONSISTEMA, VVALOR) VALUES
    (1,  1,  'NO'),
    (9,  6,  'OrdenesCompra'),
    (7,  7,  '0'),
    (13, 8,  'Imagenes'),
    (14, 9,  'NO'),
    (15, 10, 'NO'),
    (16, 11, 'NO'),
    (17, 12, '0'),
    (18, 13, 'NO'),
    (28, 14, '1'),
    (19, 15, 'False'),
    (20, 17, 'NO'),
    (24, 18, 'Reportes'),
    (21, 20, '0'),
    (22, 20, '3600000'),
    (23, 20, 'DescargaInventario'),
    (25, 21, '30'),
    (26, 22, 'SI'),
    (27, 23, '0'),
    (29, 24, 'Restore'),
    (30, 24, '100'),
    (56, 26, 'http://127.0.0.1'),
    (57, 26, 'http://127.0.0.1');

-- ---------------------------------------------------------------------------------------------
-- DatoFMS
-- ---------------------------------------------------------------------------------------------
-- The kinds a payment configuration takes; frmTipoPagoImpresora sets each kind's flags by id.
INSERT INTO CONFIGURACIONTIPOPAGO (ITIPO, VDESCRIPCION) VALUES
    (1, 'EFECTIVO'),
    (2, 'EFECTIVO POR CANTIDAD'),
    (3, 'BANCO CON REFERENCIA'),
    (4, 'PUNTO DE VENTA'),
    (5, 'OTROS');

-- The payment forms the code names: cash is id 1 (EFECTIVO), the dollar rate is the DOLARES
-- form's (cash count, point-of-sale payment), and NOTA DE CREDITO spends a customer's credit notes.
INSERT INTO FORMAPAGO (IFORMAPAGO, VREFERENCIA) VALUES (1, 'EFECTIVO'), (2, 'DOLARES'), (3, 'NOTA DE CREDITO');

-- ---------------------------------------------------------------------------------------------
-- DatoMMS
-- ---------------------------------------------------------------------------------------------
-- The "NO DEFINIDO" row of each master under id 1, the one the product sheet selects for a new
-- product; it is not editable and the lists leave it out.
INSERT INTO ALMACEN (IALMACEN, VREFERENCIA, VDESCRIPCION, BVENTA, BEDITABLE) VALUES (1, 'ND', 'NO DEFINIDO', 1, 0);
INSERT INTO UBICACION (IUBICACION, IALMACEN, VREFERENCIA, VDESCRIPCION, BEDITABLE) VALUES (1, 1, 'ND', 'NO DEFINIDO', 0);
INSERT INTO CLASE (ICLASE, VDESCRIPCION, IPADRE, BEDITABLE) VALUES (1, 'NO DEFINIDO', 0, 0);
INSERT INTO FABRICANTE (IFABRICANTE, VREFERENCIA, VDESCRIPCION, BEDITABLE) VALUES (1, 'ND', 'NO DEFINIDO', 0);
INSERT INTO PRESENTACION (IPRESENTACION, VDESCRIPCION, BEDITABLE) VALUES (1, 'NO DEFINIDO', 0);
INSERT INTO PRINCIPIOACTIVO (IPRINCIPIOACTIVO, VDESCRIPCION, BEDITABLE) VALUES (1, 'NO DEFINIDO', 0);
INSERT INTO TIPOPRODUCTO (ITIPO, VREFERENCIA, VDESCRIPCION, BEDITABLE) VALUES (1, 'ND', 'NO DEFINIDO', 0);

-- The warehouse purchase returns go to (kind DevolucionEnCompra, 3) and its location; frmAlmacen
-- makes no warehouse of that kind.
INSERT INTO ALMACEN (IALMACEN, VREFERENCIA, VDESCRIPCION, TTIPOALMACEN, BVENTA) VALUES (2, 'DC', 'DEVOLUCIONES EN COMPRA', 3, 0);
INSERT INTO UBICACION (IUBICACION, IALMACEN, VREFERENCIA, VDESCRIPCION) VALUES (2, 2, 'DC', 'DEVOLUCIONES EN COMPRA');
-- The purchase return reason (list 51, DSA_) each new return line starts with (id 52).
INSERT INTO TIPOLISTA (ITIPO, VREFERENCIA, VDESCRIPCION, ITIPO_F) VALUES (52, 'DSA_VENCIDO', 'PRODUCTO VENCIDO', 51);

-- Tax rates, numbered as the code numbers them: 0 exempt, 1 the general rate (a taxed product, a
-- new product card); a new service item (frmProductoServicio) takes the rate 'N/A'.
SET SESSION sql_mode = CONCAT(@@sql_mode, ',NO_AUTO_VALUE_ON_ZERO');
INSERT INTO ALICUOTA (IALICUOTA, VREFERENCIA, VDESCRIPCION, NALICUOTA) VALUES
    (0, 'E', 'EXENTO',   0),
    (1, 'G', 'GENERAL',  16),
    (2, 'R', 'REDUCIDA', 12),
    (3, 'N/A', 'NO APLICA', 0);

-- The reason a move between locations is recorded under (the first one the move takes).
INSERT INTO MOTIVOAJUSTE (IMOTIVO, VDESCRIPCION, BEDITABLE) VALUES
    (1, 'TRASLADO ENTRE UBICACIONES', 0),
    (2, 'AJUSTE POR CONTEO',          0),
    (3, 'DETALLADO',                  0),
    (10, 'MOVILIZACION',              0);

-- The behaviours a product can have.
INSERT INTO COMPORTAMIENTOPRODUCTO (IPOSICION, VDESCRIPCION) VALUES
    (1, 'DOLARIZADO'),
    (2, 'BLOQVENTAS'),
    (3, 'SENSIBLE');

-- The product attributes (items of list 4) whose names the product entity reads; the inventory
-- import (027) finds Regulado, Gravado, the discount, the margin and the flag it sets on each new
-- product (inventory activation) by their references.
INSERT INTO TIPOLISTA (VREFERENCIA, VDESCRIPCION, VTIPODATO, ITIPO_F) VALUES
    ('B_7', 'Regulado',                       'B', 4),
    ('B_8', 'Gravado',                        'B', 4),
    ('B_10', 'Descontinuado',                 'B', 4),
    ('B_4', 'Controlado',                     'B', 4),
    ('B_5', 'Psicotropico',                   'B', 4),
    ('B_6', 'Sugerir Compra',                 'B', 4),
    ('B_1', 'Necesita Recipe',                'B', 4),
    ('B_2', 'Troquelado',                     'B', 4),
    ('B_9', 'Disponible en Farcacia Virtual', 'B', 4),
    ('D_2', 'Ganancia',                       'N', 4),
    ('D_1', 'Dcto. Producto',                 'N', 4),
    ('I_1', 'Unidades por Empaque',           'I', 4),
    ('V_1', 'Imagen',                         'V', 4),
    ('B_3', 'Activacion de Inventario',       'B', 4);

-- ---------------------------------------------------------------------------------------------
-- DatoSDS
-- ---------------------------------------------------------------------------------------------
-- The fiscal printer models a register can be given, by brand; ILIBRERIA is the library that
-- drives the model (EnumImpresoras.Impresoras: 3 HKA, 4 EPSON), BIGTF whether it prints the IGTF.
INSERT INTO MARCAIMPRESORA (IMARCA, VMARCA) VALUES (1, 'NO DEFINIDO'), (2, 'THE FACTORY HKA'), (3, 'EPSON');
INSERT INTO IMPRESORA (IIMPRESORA, IMARCA, VMODELO, ILIBRERIA, BIGTF) VALUES
    (1, 1, 'NO DEFINIDO', 1, 0),
    (2, 2, 'HKA80',       3, 1),
    (3, 2, 'SRP-812',     3, 1),
    (4, 3, 'TM-U220AFII', 4, 1);

-- The pole displays (brand 1: none; models below 3 are serial and take a port, port 1: none).
INSERT INTO MARCADISPLAY (IMARCA, VDESCRIPCION) VALUES (1, 'NO DISPONIBLE'), (2, 'BEMATECH'), (3, 'BIXOLON');
INSERT INTO MODELODISPLAY (IDISPLAY, IMARCA, VMODELO, VDESCRIPCION) VALUES
    (1, 2, 'PDX-3000', 'BEMATECH PDX-3000'),
    (2, 3, 'BCD-1100', 'BIXOLON BCD-1100'),
    (3, 3, 'BCD-2000', 'BIXOLON BCD-2000 USB');
INSERT INTO PUERTODISPLAY (IPUERTO, VDESCRIPCION) VALUES (1, 'NINGUNO'), (2, 'COM1'), (3, 'COM2'), (4, 'COM3'), (5, 'COM4');

-- The statuses of a web order.
INSERT INTO ESTATUSPEDIDOWEB (IESTATUS, VESTATUS) VALUES (1, 'PENDIENTE'), (2, 'EN PROCESO'), (3, 'FACTURADO'), (4, 'ANULADO');

-- A return reason (list 49, DEN_): the sales return screen needs one to open.
INSERT INTO TIPOLISTA (VREFERENCIA, VDESCRIPCION, ITIPO_F) VALUES ('DEN_VENCIDO', 'PRODUCTO VENCIDO', 49);

-- ---------------------------------------------------------------------------------------------
-- DatoMMS.Compras
-- ---------------------------------------------------------------------------------------------
-- The kinds of supplier and the withholdings the supplier screen offers; a new supplier takes
-- the first of each.
INSERT INTO TIPOPROVEEDOR (ITIPOPROVEEDOR, VDESCRIPCION) VALUES (1, 'BIENES'), (2, 'SERVICIOS');
INSERT INTO RETENCIONIVA (IRETENCION, VDESCRIPCION, NBASEIMPONIBLE, NTASA) VALUES
    (1, 'RETENCION DEL 75%', 100, 75),
    (2, 'RETENCION DEL 100%', 100, 100);
INSERT INTO RETENCIONISLR (IRETENCION, VDESCRIPCION, NBASEIMPONIBLE, NTASA) VALUES
    (1, 'SIN RETENCION', 100, 0);

-- ---------------------------------------------------------------------------------------------
-- Presentacion
-- ---------------------------------------------------------------------------------------------
-- The menu of the older shell frmVentanaPrincipal: a branch per part, holding each screen that no
-- button of frmVentanaPrincipal2 opens (screens that take arguments are reached from the screens
-- that open them).
INSERT INTO MENUOPCION (IOPCION, IOPCION_F, VTEXTO, VNOMBREVENTANA, VENSAMBLADO, IORDEN) VALUES
    (1, 0, 'FINANZAS', '', '', 1),
    (2, 0, 'INVENTARIO Y COMPRAS', '', '', 2),
    (3, 0, 'VENTAS Y CAJA', '', '', 3),
    (4, 0, 'SEGURIDAD', '', '', 4),
    (5, 0, 'CONFIGURACION', '', '', 5),
    (101, 1, 'BANCOS', 'Presentacion.FMS.frmBanco', 'Presentacion.FMS.dll', 1),
    (102, 1, 'CUENTAS BANCARIAS', 'Presentacion.FMS.frmCuentaBanco', 'Presentacion.FMS.dll', 2),
    (103, 1, 'DEPOSITOS', 'Presentacion.FMS.frmDeposito', 'Presentacion.FMS.dll', 3),
    (104, 1, 'DENOMINACIONES', 'Presentacion.FMS.frmDenominaciones', 'Presentacion.FMS.dll', 4),
    (105, 1, 'TIPOS DE GASTO', 'Presentacion.FMS.frmTipoGasto', 'Presentacion.FMS.dll', 5),
    (106, 1, 'TIPOS DE PAGO', 'Presentacion.FMS.frmTipoPago', 'Presentacion.FMS.dll', 6),
    (107, 1, 'COMISIONES', 'Presentacion.FMS.frmComisiones', 'Presentacion.FMS.dll', 7),
    (108, 1, 'ASIGNAR COMISION', 'Presentacion.FMS.frmAsignarComision', 'Presentacion.FMS.dll', 8),
    (109, 1, 'RENTABILIDAD', 'Presentacion.FMS.frmRentabilidad', 'Presentacion.FMS.dll', 9),
    (111, 1, 'CUADRE DE CAJA', 'Presentacion.FMS.frmCuadreCaja', 'Presentacion.FMS.dll', 11),
    (113, 1, 'VENTAS VS COMPRAS', 'Presentacion.FMS.frmReporteVentaVsCompra', 'Presentacion.FMS.dll', 13),
    (201, 2, 'MARCAS', 'Presentacion.MMS.frmMarca', 'Presentacion.MMS.dll', 1),
    (202, 2, 'AJUSTE DE DETALLE DE PRODUCTO', 'Presentacion.MMS.frmAjusteDetalleProducto', 'Presentacion.MMS.dll', 2),
    (203, 2, 'TOMA FISICA', 'Presentacion.MMS.frmConfigurarTomaFisica', 'Presentacion.MMS.dll', 3),
    (204, 2, 'DEVOLUCION DE COMPRA', 'Presentacion.MMS.frmDevolucionCompra', 'Presentacion.MMS.dll', 4),
    (205, 2, 'DESCUENTOS', 'Presentacion.MMS.frmDescuentos', 'Presentacion.MMS.dll', 5),
    (206, 2, 'ORDEN DE COMPRA', 'Presentacion.MMS.frmOrdenCompra2', 'Presentacion.MMS.dll', 6),
    (207, 2, 'REETIQUETADO', 'Presentacion.FrmReetiqueta', 'Presentacion.exe', 7),
    (208, 2, 'ORDEN DE COMPRA (ANTERIOR)', 'Presentacion.MMS.frmOrdenCompra', 'Presentacion.MMS.dll', 8),
    (209, 2, 'RECEPCION DE MERCANCIA (ANTERIOR)', 'Presentacion.MMS.frmRecepcionMercancia', 'Presentacion.MMS.dll', 9),
    (210, 2, 'RECIBOS DE PAGO', 'Presentacion.MMS.frmReciboPago', 'Presentacion.MMS.dll', 10),
    (301, 3, 'ABRIR GAVETA', 'Presentacion.SDS.frmAbrirGaveta', 'Presentacion.SDS.dll', 1),
    (302, 3, 'PRIORIZACION DE PRODUCTOS', 'Presentacion.SDS.frmPriorizacionProducto', 'Presentacion.SDS.dll', 2),
    (303, 3, 'DESPACHO DE MERCANCIA', 'Presentacion.SDS.frmDespachoMercancia', 'Presentacion.SDS.dll', 3),
    (304, 3, 'DEVOLUCION DE VENTA', 'Presentacion.SDS.frmDevolucionVenta', 'Presentacion.SDS.dll', 4),
    (305, 3, 'PUNTO DE VENTA', 'Presentacion.SDS.frmPuntoVenta', 'Presentacion.SDS.dll', 5),
    (306, 3, 'PRESUPUESTO', 'Presentacion.SDS.frmPresupuesto', 'Presentacion.SDS.dll', 6),
    (307, 3, 'PUNTO DE VENTA (RESPALDO)', 'Presentacion.SDS.frmPuntoVentaRespaldo', 'Presentacion.SDS.dll', 7),
    (308, 3, 'CLIENTE DE VENTA', 'Presentacion.SDS.frmClienteVenta', 'Presentacion.SDS.dll', 8),
    (401, 4, 'OBJETOS CONTROLADOS', 'Presentacion.RALBETO.frmObjetosControlados', 'Presentacion.RALBETO.dll', 1),
    (501, 5, 'EMPRESA', 'Presentacion.CMS.frmEmpresa', 'Presentacion.CMS.dll', 1),
    (502, 5, 'SOCIEDADES', 'Presentacion.CMS.frmSociedad', 'Presentacion.CMS.dll', 2),
    (503, 5, 'SUCURSALES', 'Presentacion.CMS.frmSucursal', 'Presentacion.CMS.dll', 3),
    (504, 5, 'LOCALIDADES', 'Presentacion.CMS.frmLocalidad', 'Presentacion.CMS.dll', 4),
    (505, 5, 'CONFIGURACION', 'Presentacion.CMS.frmConfiguracion', 'Presentacion.CMS.dll', 5),
    (506, 5, 'SINCRONIZACION', 'Presentacion.CMS.frmSincronizacion', 'Presentacion.CMS.dll', 6),
    (507, 5, 'RESPALDO DE BASE DE DATOS', 'Presentacion.CMS.frmRespaldoBD', 'Presentacion.CMS.dll', 7),
    (508, 5, 'IMPORTAR INVENTARIO', 'Presentacion.CMS.frmImportarInventario', 'Presentacion.CMS.dll', 8);

-- The payables and receivables screen, opened with the argument frmVentanaPrincipal2 gives it; the
-- payment of supplier invoices (frmPagoProveedor) is reached from the payables.
INSERT INTO MENUOPCION (IOPCION, IOPCION_F, VTEXTO, VNOMBREVENTANA, VENSAMBLADO, IORDEN, VARGUMENTO) VALUES
    (110, 1, 'CUENTAS POR PAGAR', 'Presentacion.FMS.frmCuentas', 'Presentacion.FMS.dll', 10, 'C'),
    (112, 1, 'CUENTAS POR COBRAR', 'Presentacion.FMS.frmCuentas', 'Presentacion.FMS.dll', 12, 'V');

-- The permission keys of those screens ("<Assembly>" + "<Namespace.Form>", as the 024 rows above),
-- one access to each with every operation, held by the administrator role.
INSERT INTO FORMULARIO (IDSIST, NOMFORMULARIO, ENSAMBLADO, NOMREFLEXION, EJECUTAR, INCLUIR, EDITAR, ELIMINAR, CONSULTAR) VALUES
    (2, 'frmBanco', 'Presentacion.FMS.dll', 'Presentacion.FMS.frmBanco', 1, 1, 1, 1, 1),
    (2, 'frmCuentaBanco', 'Presentacion.FMS.dll', 'Presentacion.FMS.frmCuentaBanco', 1, 1, 1, 1, 1),
    (2, 'frmDeposito', 'Presentacion.FMS.dll', 'Presentacion.FMS.frmDeposito', 1, 1, 1, 1, 1),
    (2, 'frmDenominaciones', 'Presentacion.FMS.dll', 'Presentacion.FMS.frmDenominaciones', 1, 1, 1, 1, 1),
    (2, 'frmTipoGasto', 'Presentacion.FMS.dll', 'Presentacion.FMS.frmTipoGasto', 1, 1, 1, 1, 1),
    (2, 'frmTipoPago', 'Presentacion.FMS.dll', 'Presentacion.FMS.frmTipoPago', 1, 1, 1, 1, 1),
    (2, 'frmComisiones', 'Presentacion.FMS.dll', 'Presentacion.FMS.frmComisiones', 1, 1, 1, 1, 1),
    (2, 'frmAsignarComision', 'Presentacion.FMS.dll', 'Presentacion.FMS.frmAsignarComision', 1, 1, 1, 1, 1),
    (2, 'frmRentabilidad', 'Presentacion.FMS.dll', 'Presentacion.FMS.frmRentabilidad', 1, 1, 1, 1, 1),
    (2, 'frmPagoProveedor', 'Presentacion.FMS.dll', 'Presentacion.FMS.frmPagoProveedor', 1, 1, 1, 1, 1),
    (2, 'frmCuadreCaja', 'Presentacion.FMS.dll', 'Presentacion.FMS.frmCuadreCaja', 1, 1, 1, 1, 1),
    (2, 'frmReporteVentaVsCompra', 'Presentacion.FMS.dll', 'Presentacion.FMS.frmReporteVentaVsCompra', 1, 1, 1, 1, 1),
    (1, 'frmMarca', 'Presentacion.MMS.dll', 'Presentacion.MMS.frmMarca', 1, 1, 1, 1, 1),
    (1, 'frmAjusteDetalleProducto', 'Presentacion.MMS.dll', 'Presentacion.MMS.frmAjusteDetalleProducto', 1, 1, 1, 1, 1),
    (1, 'frmConfigurarTomaFisica', 'Presentacion.MMS.dll', 'Presentacion.MMS.frmConfigurarTomaFisica', 1, 1, 1, 1, 1),
    (1, 'frmDevolucionCompra', 'Presentacion.MMS.dll', 'Presentacion.MMS.frmDevolucionCompra', 1, 1, 1, 1, 1),
    (1, 'frmDescuentos', 'Presentacion.MMS.dll', 'Presentacion.MMS.frmDescuentos', 1, 1, 1, 1, 1),
    (1, 'FrmReetiqueta', 'Presentacion.exe', 'Presentacion.FrmReetiqueta', 1, 1, 1, 1, 1),
    (1, 'frmOrdenCompra', 'Presentacion.MMS.dll', 'Presentacion.MMS.frmOrdenCompra', 1, 1, 1, 1, 1),
    (1, 'frmRecepcionMercancia', 'Presentacion.MMS.dll', 'Presentacion.MMS.frmRecepcionMercancia', 1, 1, 1, 1, 1),
    (1, 'frmReciboPago', 'Presentacion.MMS.dll', 'Presentacion.MMS.frmReciboPago', 1, 1, 1, 1, 1),
    (3, 'frmAbrirGaveta', 'Presentacion.SDS.dll', 'Presentacion.SDS.frmAbrirGaveta', 1, 1, 1, 1, 1),
    (3, 'frmPriorizacionProducto', 'Presentacion.SDS.dll', 'Presentacion.SDS.frmPriorizacionProducto', 1, 1, 1, 1, 1),
    (3, 'frmDespachoMercancia', 'Presentacion.SDS.dll', 'Presentacion.SDS.frmDespachoMercancia', 1, 1, 1, 1, 1),
    (3, 'frmPuntoVenta', 'Presentacion.SDS.dll', 'Presentacion.SDS.frmPuntoVenta', 1, 1, 1, 1, 1),
    (3, 'frmPresupuesto', 'Presentacion.SDS.dll', 'Presentacion.SDS.frmPresupuesto', 1, 1, 1, 1, 1),
    (3, 'frmPuntoVentaRespaldo', 'Presentacion.SDS.dll', 'Presentacion.SDS.frmPuntoVentaRespaldo', 1, 1, 1, 1, 1),
    (3, 'frmClienteVenta', 'Presentacion.SDS.dll', 'Presentacion.SDS.frmClienteVenta', 1, 1, 1, 1, 1),
    (4, 'frmObjetosControlados', 'Presentacion.RALBETO.dll', 'Presentacion.RALBETO.frmObjetosControlados', 1, 1, 1, 1, 1),
    (4, 'frmEmpresa', 'Presentacion.CMS.dll', 'Presentacion.CMS.frmEmpresa', 1, 1, 1, 1, 1),
    (4, 'frmSociedad', 'Presentacion.CMS.dll', 'Presentacion.CMS.frmSociedad', 1, 1, 1, 1, 1),
    (4, 'frmSucursal', 'Presentacion.CMS.dll', 'Presentacion.CMS.frmSucursal', 1, 1, 1, 1, 1),
    (4, 'frmLocalidad', 'Presentacion.CMS.dll', 'Presentacion.CMS.frmLocalidad', 1, 1, 1, 1, 1),
    (4, 'frmConfiguracion', 'Presentacion.CMS.dll', 'Presentacion.CMS.frmConfiguracion', 1, 1, 1, 1, 1),
    (4, 'frmSincronizacion', 'Presentacion.CMS.dll', 'Presentacion.CMS.frmSincronizacion', 1, 1, 1, 1, 1),
    (4, 'frmRespaldoBD', 'Presentacion.CMS.dll', 'Presentacion.CMS.frmRespaldoBD', 1, 1, 1, 1, 1),
    (4, 'frmImportarInventario', 'Presentacion.CMS.dll', 'Presentacion.CMS.frmImportarInventario', 1, 1, 1, 1, 1);
INSERT INTO ACCESO (IDFORMULARIO, EJECUTAR, INCLUIR, EDITAR, ELIMINAR, CONSULTAR)
    SELECT F.IDFORMULARIO, 1, 1, 1, 1, 1 FROM FORMULARIO F
     WHERE NOT EXISTS (SELECT 1 FROM ACCESO A WHERE A.IDFORMULARIO = F.IDFORMULARIO) ORDER BY F.IDFORMULARIO;
INSERT INTO GRUPOACCESO (IDGRUPO, IDACCESO)
    SELECT 1, A.IDACCESO FROM ACCESO A
     WHERE NOT EXISTS (SELECT 1 FROM GRUPOACCESO G WHERE G.IDGRUPO = 1 AND G.IDACCESO = A.IDACCESO);
