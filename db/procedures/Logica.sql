-- Procedures the supplier exchange service (026_Logica: ServicioPrincipal, ServicioFTP,
-- ServicioWeb) calls. Suppliers, their FTP settings (PROVEEDORFTP), their inventories
-- (INVENTARIOPROVEEDOR), orders and purchases are the purchasing tables of DatoMMS.Compras.sql;
-- the downloaded invoices are FACTURAPROVEEDOR (tables/Logica.sql).
DELIMITER $$

-- A number as a supplier's file writes it ("12.50", "12,50", "3"); NULL when it is none.
DROP FUNCTION IF EXISTS FN_LOGICA_NUMERO$$
CREATE FUNCTION FN_LOGICA_NUMERO(p_TEXTO VARCHAR(100)) RETURNS DECIMAL(18,4) DETERMINISTIC
BEGIN
    SET p_TEXTO = REPLACE(TRIM(p_TEXTO), ',', '.');
    IF p_TEXTO REGEXP '^-?[0-9]+(\\.[0-9]+)?$' THEN
        RETURN CAST(p_TEXTO AS DECIMAL(18,4));
    END IF;
    RETURN NULL;
END$$

-- A date as a supplier's file writes it in the given format; NULL when it is not one.
DROP FUNCTION IF EXISTS FN_LOGICA_FECHA$$
CREATE FUNCTION FN_LOGICA_FECHA(p_TEXTO VARCHAR(30), p_FORMATO VARCHAR(20)) RETURNS DATETIME DETERMINISTIC
BEGIN
    DECLARE EXIT HANDLER FOR SQLEXCEPTION RETURN NULL;
    RETURN STR_TO_DATE(TRIM(p_TEXTO), p_FORMATO);
END$$

-- ---------------------------------------------------------------- suppliers

DROP PROCEDURE IF EXISTS USP_OBTENERPROVEEDOR$$
CREATE PROCEDURE USP_OBTENERPROVEEDOR()
BEGIN
    SELECT IPROVEEDOR, WEBSERVICE, LISTAPRECIO, ORDENCOMPRA, CATALOGO, FACTURA, ENVIOCORREOEXCEL,
           ENVIOCORREOPDF, VDESCRIPCION, VCORREO, VLOGIN, VPASSWORD, VCONEXIONPROV, VCONEXIONCLI, VURL,
           DULTSININVENTARIO, DULTSINCATALOGO, DULTSINFACTURA, FTP, VREFERENCIA
    FROM PROVEEDOR
    WHERE BACTIVO = 1
    ORDER BY IPROVEEDOR;
END$$

-- The FTP settings of one exchange (INVENTARIO, FACTURA, PEDIDO) from the supplier's codes:
-- VURLSERVIDOR is the server's folder; a download's address is that folder followed by the
-- VNOMBREARCHIVO<exchange> code (the inventory file, the invoices' folder), while an order is
-- uploaded as <folder><VNOMBREARCHIVOPEDIDO>-<order>.txt.
DROP PROCEDURE IF EXISTS USP_CONPARAMETROSFTP$$
CREATE PROCEDURE USP_CONPARAMETROSFTP(IN p_IPROVEEDOR INT, IN p_TIPODESCARGA VARCHAR(20))
BEGIN
    SELECT p_TIPODESCARGA AS VNOMDESCARGA,
           CONCAT(MAX(IF(CODIGO = 'VURLSERVIDOR', VALORDATOS, '')),
                  IF(p_TIPODESCARGA = 'PEDIDO', '', MAX(IF(CODIGO = CONCAT('VNOMBREARCHIVO', p_TIPODESCARGA), VALORDATOS, '')))) AS VURLSERVIDOR,
           MAX(IF(CODIGO = 'VLOGIN', VALORDATOS, '')) AS VLOGIN,
           MAX(IF(CODIGO = 'VPASSWORD', VALORDATOS, '')) AS VPASSWORD,
           MAX(IF(CODIGO = 'VDIRDESTINO', VALORDATOS, '')) AS VDIRDESTINO,
           MAX(IF(CODIGO = CONCAT('VNOMBREARCHIVO', p_TIPODESCARGA), VALORDATOS, '')) AS VNOMBREARCHIVO
    FROM PROVEEDORFTP
    WHERE IPROVEEDOR = p_IPROVEEDOR
    HAVING COUNT(*) > 0;
END$$

-- Marks a download done: 1 the catalogue with its inventory, 2 the invoices.
DROP PROCEDURE IF EXISTS USP_ACTSINCFTP$$
CREATE PROCEDURE USP_ACTSINCFTP(IN p_IPROVEEDOR INT, IN p_TIPOSERVICIO INT)
BEGIN
    UPDATE PROVEEDOR
    SET DULTSINCATALOGO = IF(p_TIPOSERVICIO = 1, NOW(), DULTSINCATALOGO),
        DULTSININVENTARIO = IF(p_TIPOSERVICIO = 1, NOW(), DULTSININVENTARIO),
        DULTSINFACTURA = IF(p_TIPOSERVICIO = 2, NOW(), DULTSINFACTURA)
    WHERE IPROVEEDOR = p_IPROVEEDOR;
END$$

-- ---------------------------------------------------------------- products and prices

-- Keeps the supplier's list (Inventario/Producto: Codigo, CodigoBarra, Nombre, Precio,
-- Existencia, Descuento, UnidadEmpaque) in INVENTARIOPROVEEDOR, one row per supplier code; a field
-- the list leaves out keeps its value. Rows are matched to our products by the supplier's code
-- (PRODUCTOPROVEEDOR) or by the barcode.
DROP PROCEDURE IF EXISTS USP_ACTPRODUCTOPROVEEDORFTP$$
CREATE PROCEDURE USP_ACTPRODUCTOPROVEEDORFTP(IN p_PRODUCTOS LONGTEXT, IN p_IProveedor INT)
BEGIN
    DECLARE n INT DEFAULT ExtractValue(p_PRODUCTOS, 'count(/Inventario/Producto)');
    DECLARE i INT DEFAULT 1;
    DECLARE v_ruta VARCHAR(60);
    DECLARE v_codigo, v_barra VARCHAR(50);
    DECLARE v_nombre VARCHAR(200);
    DECLARE v_precio, v_existencia, v_descuento, v_empaque DECIMAL(18,4);

    WHILE i <= n DO
        SET v_ruta = CONCAT('/Inventario/Producto[', i, ']/');
        SET v_codigo = TRIM(FN_RALBETO_TEXTOXML(ExtractValue(p_PRODUCTOS, CONCAT(v_ruta, 'Codigo'))));
        SET v_barra = TRIM(FN_RALBETO_TEXTOXML(ExtractValue(p_PRODUCTOS, CONCAT(v_ruta, 'CodigoBarra'))));
        SET v_nombre = TRIM(FN_RALBETO_TEXTOXML(ExtractValue(p_PRODUCTOS, CONCAT(v_ruta, 'Nombre'))));
        SET v_precio = FN_LOGICA_NUMERO(ExtractValue(p_PRODUCTOS, CONCAT(v_ruta, 'Precio')));
        SET v_existencia = FN_LOGICA_NUMERO(ExtractValue(p_PRODUCTOS, CONCAT(v_ruta, 'Existencia')));
        SET v_descuento = FN_LOGICA_NUMERO(ExtractValue(p_PRODUCTOS, CONCAT(v_ruta, 'Descuento')));
        SET v_empaque = FN_LOGICA_NUMERO(ExtractValue(p_PRODUCTOS, CONCAT(v_ruta, 'UnidadEmpaque')));
        IF v_codigo <> '' THEN
            IF EXISTS (SELECT 1 FROM INVENTARIOPROVEEDOR WHERE IPROVEEDOR = p_IProveedor AND IENTIDAD = 0 AND VCODIGO = v_codigo) THEN
                UPDATE INVENTARIOPROVEEDOR
                SET VCODBARRA = COALESCE(NULLIF(v_barra, ''), VCODBARRA),
                    VDESCRIPCION = COALESCE(NULLIF(v_nombre, ''), VDESCRIPCION),
                    NPRECIO = COALESCE(v_precio, NPRECIO),
                    ICANTIDAD = COALESCE(ROUND(v_existencia), ICANTIDAD),
                    NDESCUENTO = COALESCE(v_descuento, NDESCUENTO),
                    ICANTIDADEMP = COALESCE(ROUND(v_empaque), ICANTIDADEMP),
                    DFECHA = NOW()
                WHERE IPROVEEDOR = p_IProveedor AND IENTIDAD = 0 AND VCODIGO = v_codigo;
            ELSE
                INSERT INTO INVENTARIOPROVEEDOR (IPROVEEDOR, VCODIGO, VCODBARRA, VDESCRIPCION, NPRECIO, ICANTIDAD, NDESCUENTO, ICANTIDADEMP)
                VALUES (p_IProveedor, v_codigo, v_barra, v_nombre, IFNULL(v_precio, 0), IFNULL(ROUND(v_existencia), 0),
                        IFNULL(v_descuento, 0), IFNULL(ROUND(v_empaque), 0));
            END IF;
        END IF;
        SET i = i + 1;
    END WHILE;

    UPDATE INVENTARIOPROVEEDOR i
    JOIN PRODUCTOPROVEEDOR pp ON pp.IPROVEEDOR = i.IPROVEEDOR AND pp.VREFERENCIA = i.VCODIGO
    SET i.IPRODUCTO = pp.IPRODUCTO
    WHERE i.IPROVEEDOR = p_IProveedor AND i.IPRODUCTO = 0;

    UPDATE INVENTARIOPROVEEDOR i
    JOIN PRODUCTO p ON p.VCODBARRA = i.VCODBARRA
    SET i.IPRODUCTO = p.IPRODUCTO
    WHERE i.IPROVEEDOR = p_IProveedor AND i.IPRODUCTO = 0 AND i.VCODBARRA <> '';
END$$

-- Adds as our products the rows of the supplier's list that match none, and links every matched
-- row to its product under the supplier's code.
DROP PROCEDURE IF EXISTS USP_INC_PRODUCTOSFTP$$
CREATE PROCEDURE USP_INC_PRODUCTOSFTP(IN p_IPROVEEDOR INT)
BEGIN
    DECLARE v_inventario INT;
    DECLARE v_fin INT DEFAULT 0;
    DECLARE c_nuevos CURSOR FOR
        SELECT IINVENTARIO FROM INVENTARIOPROVEEDOR
        WHERE IPROVEEDOR = p_IPROVEEDOR AND IPRODUCTO = 0 AND VDESCRIPCION <> '';
    DECLARE CONTINUE HANDLER FOR NOT FOUND SET v_fin = 1;

    OPEN c_nuevos;
    leer: LOOP
        FETCH c_nuevos INTO v_inventario;
        IF v_fin = 1 THEN
            LEAVE leer;
        END IF;
        INSERT INTO PRODUCTO (VDESCRIPCION, VCODBARRA)
        SELECT VDESCRIPCION, VCODBARRA FROM INVENTARIOPROVEEDOR WHERE IINVENTARIO = v_inventario;
        UPDATE INVENTARIOPROVEEDOR SET IPRODUCTO = LAST_INSERT_ID() WHERE IINVENTARIO = v_inventario;
    END LOOP;
    CLOSE c_nuevos;

    INSERT IGNORE INTO PRODUCTOPROVEEDOR (IPRODUCTO, IPROVEEDOR, VREFERENCIA)
    SELECT IPRODUCTO, IPROVEEDOR, VCODIGO FROM INVENTARIOPROVEEDOR
    WHERE IPROVEEDOR = p_IPROVEEDOR AND IPRODUCTO > 0;
END$$

-- The supplier's cost of each product (LISTAPRECIO.NCOSTOP) becomes the lowest net price, the
-- price less its discount, among the suppliers' lists; the row it replaces goes to the history.
DROP PROCEDURE IF EXISTS USP_ACT_PRECIOLISTA$$
CREATE PROCEDURE USP_ACT_PRECIOLISTA()
BEGIN
    DROP TEMPORARY TABLE IF EXISTS TMP_COSTOPROVEEDOR;
    CREATE TEMPORARY TABLE TMP_COSTOPROVEEDOR
    SELECT IPRODUCTO, ROUND(MIN(NPRECIO * (1 - NDESCUENTO / 100)), 4) AS NCOSTOP
    FROM INVENTARIOPROVEEDOR
    WHERE IPRODUCTO > 0 AND NPRECIO > 0
    GROUP BY IPRODUCTO;

    INSERT INTO LISTAPRECIOHISTORICO (IPRODUCTO, NCOSTO, NPRECIO, NCOSTOP, NRENTABILIDAD, NCOSTODOLAR, NPRECIODOLAR)
    SELECT l.IPRODUCTO, l.NCOSTO, l.NPRECIO, l.NCOSTOP, l.NRENTABILIDAD, l.NCOSTODOLAR, l.NPRECIODOLAR
    FROM LISTAPRECIO l JOIN TMP_COSTOPROVEEDOR t ON t.IPRODUCTO = l.IPRODUCTO
    WHERE l.NCOSTOP <> t.NCOSTOP;

    UPDATE LISTAPRECIO l JOIN TMP_COSTOPROVEEDOR t ON t.IPRODUCTO = l.IPRODUCTO
    SET l.NCOSTOP = t.NCOSTOP, l.DACTREG = NOW()
    WHERE l.NCOSTOP <> t.NCOSTOP;

    INSERT INTO LISTAPRECIO (IPRODUCTO, NCOSTOP)
    SELECT t.IPRODUCTO, t.NCOSTOP FROM TMP_COSTOPROVEEDOR t
    WHERE NOT EXISTS (SELECT 1 FROM LISTAPRECIO l WHERE l.IPRODUCTO = t.IPRODUCTO);

    DROP TEMPORARY TABLE TMP_COSTOPROVEEDOR;
END$$

-- ---------------------------------------------------------------- purchase orders

-- The supplier's orders to transmit: sent (TESTATUS 2, as the order screens leave them) and not
-- yet transmitted, which USP_ACT_ESTADO_ORDENCOMPRA records in the order's audit.
DROP PROCEDURE IF EXISTS USP_CONORDENCOMPRACORREO$$
CREATE PROCEDURE USP_CONORDENCOMPRACORREO(IN p_IProveedor INT)
BEGIN
    SELECT c.IORDENCOMPRA AS NROPEDIDO, c.IPROVEEDOR
    FROM ORDENCOMPRACAB c
    WHERE c.IPROVEEDOR = p_IProveedor AND c.TESTATUS = 2
      AND NOT EXISTS (SELECT 1 FROM ORDENCOMPRAAUDITORIA a WHERE a.IORDENCOMPRA = c.IORDENCOMPRA AND a.ESTATUS = 'TRANSMITIDA')
    ORDER BY c.IORDENCOMPRA;
END$$

-- The lines of an order as the supplier takes them: our client code at the supplier, the product's
-- name, the units, the product's code at the supplier and the supplier's branch.
DROP PROCEDURE IF EXISTS USP_CONDETORDENCOMPRAFTP$$
CREATE PROCEDURE USP_CONDETORDENCOMPRAFTP(IN p_IORDENCOMPRA INT)
BEGIN
    SELECT p.VCONEXIONCLI AS VCODCLIENTE, pr.VDESCRIPCION AS NOMBRE, d.ICANTIDAD,
           COALESCE(NULLIF(d.VREFERENCIA, ''), pp.VREFERENCIA, '') AS CODIGO, d.IORDENCOMPRA,
           COALESCE(e.VREFERENCIA, p.VCONEXIONPROV) AS VSUCURSAL
    FROM ORDENCOMPRADET d
    JOIN ORDENCOMPRACAB c ON c.IORDENCOMPRA = d.IORDENCOMPRA
    JOIN PROVEEDOR p ON p.IPROVEEDOR = c.IPROVEEDOR
    JOIN PRODUCTO pr ON pr.IPRODUCTO = d.IPRODUCTO
    LEFT JOIN PRODUCTOPROVEEDOR pp ON pp.IPRODUCTO = d.IPRODUCTO AND pp.IPROVEEDOR = c.IPROVEEDOR
    LEFT JOIN PROVEEDORENTIDAD e ON e.IENTIDAD = c.IENTIDAD
    WHERE d.IORDENCOMPRA = p_IORDENCOMPRA AND d.TESTATUS = 1 AND d.ICANTIDAD > 0
    ORDER BY d.IDETALLE;
END$$

-- The order has gone out to the supplier: it stays sent and its audit says so.
DROP PROCEDURE IF EXISTS USP_ACT_ESTADO_ORDENCOMPRA$$
CREATE PROCEDURE USP_ACT_ESTADO_ORDENCOMPRA(IN p_IORDENCOMPRA INT)
BEGIN
    UPDATE ORDENCOMPRACAB SET TESTATUS = 2, DFECHAENVIO = IFNULL(DFECHAENVIO, NOW()) WHERE IORDENCOMPRA = p_IORDENCOMPRA;
    INSERT INTO ORDENCOMPRAAUDITORIA (IORDENCOMPRA, ESTATUS, NROPEDIDO, OBSERVACIONES)
    VALUES (p_IORDENCOMPRA, 'TRANSMITIDA', p_IORDENCOMPRA, 'PEDIDO TRANSMITIDO AL PROVEEDOR');
END$$

-- ---------------------------------------------------------------- invoices

-- Records a downloaded invoice once; one the supplier sends again is left as it was.
DROP PROCEDURE IF EXISTS USP_INCFACTURAPROVEEDOR$$
CREATE PROCEDURE USP_INCFACTURAPROVEEDOR(IN p_IPROVEEDOR INT, IN p_CODIGO VARCHAR(50), IN p_FECHA VARCHAR(30),
    IN p_NUMORDEN VARCHAR(50), IN p_XML LONGTEXT, IN p_XMLORIGINAL LONGTEXT)
BEGIN
    IF NOT EXISTS (SELECT 1 FROM FACTURAPROVEEDOR WHERE IPROVEEDOR = p_IPROVEEDOR AND VCODIGO = p_CODIGO) THEN
        INSERT INTO FACTURAPROVEEDOR (IPROVEEDOR, VCODIGO, VFECHA, VNUMORDEN, VXML, VXMLORIGINAL)
        VALUES (p_IPROVEEDOR, p_CODIGO, IFNULL(p_FECHA, ''), IFNULL(p_NUMORDEN, ''), p_XML, p_XMLORIGINAL);
    END IF;
END$$

-- The folder-read invoice: its code and date are on the header line (Tipo S).
DROP PROCEDURE IF EXISTS USP_INCFACTURAPROVEEDORCOBECA$$
CREATE PROCEDURE USP_INCFACTURAPROVEEDORCOBECA(IN p_IPROVEEDOR INT, IN p_XML LONGTEXT, IN p_XMLORIGINAL LONGTEXT)
BEGIN
    CALL USP_INCFACTURAPROVEEDOR(p_IPROVEEDOR,
        TRIM(ExtractValue(p_XML, '/Facturas/Factura[Tipo="S"]/Codigo')),
        TRIM(ExtractValue(p_XML, '/Facturas/Factura[Tipo="S"]/Fecha')),
        TRIM(ExtractValue(p_XML, '/Facturas/Factura[Tipo="D"][1]/NumeroPedido')),
        p_XML, p_XMLORIGINAL);
END$$

-- Makes each recorded invoice a purchase in reception (COMPRACAB with BAUTOMATICO) with a line
-- per invoice line (Tipo D) whose product is known by barcode or by the supplier's code, its tax
-- amount, and a blank lot for the reception screen to fill in (a service has none); the totals
-- come from the summary line (Tipo S), and the dollar amounts of totals and lines from the day's
-- rate, as a purchase made by hand takes it.
DROP PROCEDURE IF EXISTS USP_INC_DETFACTURASPROVEEDOR$$
CREATE PROCEDURE USP_INC_DETFACTURASPROVEEDOR()
BEGIN
    DECLARE v_factura, v_proveedor, v_compra, v_producto, n, i INT;
    DECLARE v_codigo VARCHAR(50);
    DECLARE v_texto VARCHAR(30);
    DECLARE v_orden VARCHAR(50);
    DECLARE v_xml LONGTEXT;
    DECLARE v_fecha DATETIME;
    DECLARE v_ruta VARCHAR(60);
    DECLARE v_cantidad, v_precio, v_neto, v_iva, v_descuento DECIMAL(18,4);
    DECLARE v_tasa DECIMAL(18,4) DEFAULT FN_MMS_TASA();
    DECLARE v_fin INT DEFAULT 0;
    DECLARE c_facturas CURSOR FOR
        SELECT IFACTURA, IPROVEEDOR, VCODIGO, VFECHA, VNUMORDEN, VXML FROM FACTURAPROVEEDOR WHERE ICOMPRA = 0;
    DECLARE CONTINUE HANDLER FOR NOT FOUND SET v_fin = 1;

    OPEN c_facturas;
    leer: LOOP
        FETCH c_facturas INTO v_factura, v_proveedor, v_codigo, v_texto, v_orden, v_xml;
        IF v_fin = 1 THEN
            LEAVE leer;
        END IF;
        SET v_fecha = COALESCE(FN_LOGICA_FECHA(v_texto, '%d/%m/%Y'), FN_LOGICA_FECHA(v_texto, '%d%m%Y'),
                               FN_LOGICA_FECHA(v_texto, '%Y-%m-%d'), FN_LOGICA_FECHA(v_texto, '%Y%m%d'), NOW());
        INSERT INTO COMPRACAB (IORDENCOMPRA, IPROVEEDOR, VFACTURA, DFECHAFAC, DFECHAVENC, NMONTOEXENTO, NMONTOGRAVADO,
                               NMONTOALICUOTA, NMONTOTOTAL, BAUTOMATICO, TESTATUS, NTASAFACTURA)
        VALUES (IFNULL(ROUND(FN_LOGICA_NUMERO(v_orden)), 0), v_proveedor, v_codigo, v_fecha, v_fecha,
                IFNULL(FN_LOGICA_NUMERO(ExtractValue(v_xml, '/Facturas/Factura[Tipo="S"]/BaseExentoIVA')), 0),
                IFNULL(FN_LOGICA_NUMERO(ExtractValue(v_xml, '/Facturas/Factura[Tipo="S"]/BaseImponible')), 0),
                IFNULL(FN_LOGICA_NUMERO(ExtractValue(v_xml, '/Facturas/Factura[Tipo="S"]/TotalIVA')), 0),
                IFNULL(FN_LOGICA_NUMERO(ExtractValue(v_xml, '/Facturas/Factura[Tipo="S"]/TotalFactura')), 0), 1, 1, v_tasa);
        SET v_compra = LAST_INSERT_ID();

        SET n = ExtractValue(v_xml, 'count(/Facturas/Factura[Tipo="D"])');
        SET i = 1;
        WHILE i <= n DO
            SET v_ruta = CONCAT('/Facturas/Factura[Tipo="D"][', i, ']/');
            SET v_producto = NULL;
            SELECT IPRODUCTO INTO v_producto FROM PRODUCTO
            WHERE VCODBARRA = TRIM(ExtractValue(v_xml, CONCAT(v_ruta, 'CodigoBarra'))) AND VCODBARRA <> '' LIMIT 1;
            IF v_producto IS NULL THEN
                SELECT IPRODUCTO INTO v_producto FROM PRODUCTOPROVEEDOR
                WHERE IPROVEEDOR = v_proveedor AND VREFERENCIA = TRIM(ExtractValue(v_xml, CONCAT(v_ruta, 'CodigoMaterial')))
                  AND VREFERENCIA <> '' LIMIT 1;
            END IF;
            SET v_fin = 0;
            IF v_producto IS NOT NULL THEN
                SET v_cantidad = IFNULL(FN_LOGICA_NUMERO(ExtractValue(v_xml, CONCAT(v_ruta, 'Cantidad'))), 0);
                SET v_precio = IFNULL(FN_LOGICA_NUMERO(ExtractValue(v_xml, CONCAT(v_ruta, 'PrecioUnitario'))), 0);
                SET v_neto = IFNULL(FN_LOGICA_NUMERO(ExtractValue(v_xml, CONCAT(v_ruta, 'TotalNetoPorRenglon'))), v_cantidad * v_precio);
                SET v_iva = IFNULL(FN_LOGICA_NUMERO(ExtractValue(v_xml, CONCAT(v_ruta, 'IVA'))), 0);
                SET v_descuento = IFNULL(FN_LOGICA_NUMERO(ExtractValue(v_xml, CONCAT(v_ruta, 'PorcentajeDesc'))), 0);
                INSERT INTO COMPRADET (ICOMPRA, IPRODUCTO, ICANTIDADFAC, NCOSTOBRUTO, NMONTODCTO, NCOSTONETO, NALICUOTA,
                                       NPRECIOCOMPRA, NSUBTOTAL, NMONTOALICUOTA)
                VALUES (v_compra, v_producto, ROUND(v_cantidad), v_precio, v_descuento,
                        IF(v_cantidad > 0, ROUND(v_neto / v_cantidad, 4), v_precio), v_iva,
                        ROUND(IF(v_cantidad > 0, v_neto / v_cantidad, v_precio) * (1 + v_iva / 100), 4), v_neto,
                        ROUND(v_neto * v_iva / 100, 4));
                INSERT INTO COMPRALOTE (ICOMPRADET, IUBICACION, VLOTE, DFECHAEXP, ICANTIDAD)
                SELECT LAST_INSERT_ID(), 1, '', NULL, 0 FROM PRODUCTO WHERE IPRODUCTO = v_producto AND BSERVICIO = 0;
            END IF;
            SET i = i + 1;
        END WHILE;
        UPDATE COMPRACAB SET NMONTOEXENTODOLAR = ROUND(NMONTOEXENTO / v_tasa, 4), NMONTOGRAVADODOLAR = ROUND(NMONTOGRAVADO / v_tasa, 4),
               NMONTOALICUOTADOLAR = ROUND(NMONTOALICUOTA / v_tasa, 4), NMONTOTOTALDOLAR = ROUND(NMONTOTOTAL / v_tasa, 4)
         WHERE ICOMPRA = v_compra AND v_tasa > 0;
        UPDATE COMPRADET SET NCOSTOBRUTOD = ROUND(NCOSTOBRUTO / v_tasa, 4), NCOSTONETOD = ROUND(NCOSTONETO / v_tasa, 4),
               NPRECIOCOMPRAD = ROUND(NPRECIOCOMPRA / v_tasa, 4), NSUBTOTALDOLAR = ROUND(NSUBTOTAL / v_tasa, 4)
         WHERE ICOMPRA = v_compra AND v_tasa > 0;
        UPDATE FACTURAPROVEEDOR SET ICOMPRA = v_compra WHERE IFACTURA = v_factura;
    END LOOP;
    CLOSE c_facturas;
END$$

-- ---------------------------------------------------------------- withholding vouchers

-- The supplier's withholding vouchers not yet mailed.
DROP PROCEDURE IF EXISTS USP_CONRETENCIONCORREO$$
CREATE PROCEDURE USP_CONRETENCIONCORREO(IN p_IPROVEEDOR INT)
BEGIN
    SELECT r.NRORETENCION AS INUMERORET, c.IPROVEEDOR, r.VTIPORET, r.ICOMPRA
    FROM COMPRARETENCION r
    JOIN COMPRACAB c ON c.ICOMPRA = r.ICOMPRA
    WHERE c.IPROVEEDOR = p_IPROVEEDOR AND r.DFECHAENVIO IS NULL
    ORDER BY r.NRORETENCION;
END$$

DROP PROCEDURE IF EXISTS USP_ACTRETENCIONCORREO$$
CREATE PROCEDURE USP_ACTRETENCIONCORREO(IN p_INUMERORET INT)
BEGIN
    UPDATE COMPRARETENCION SET DFECHAENVIO = NOW() WHERE NRORETENCION = p_INUMERORET;
END$$

DELIMITER ;
