-- Tables written by the supplier exchange service (026_Logica): the suppliers' electronic
-- invoices as they were downloaded (VXML the invoice's lines, VXMLORIGINAL the file as it came),
-- each once per supplier and code, until USP_INC_DETFACTURASPROVEEDOR makes it a purchase in
-- reception (ICOMPRA, a COMPRACAB row with BAUTOMATICO).
CREATE TABLE IF NOT EXISTS FACTURAPROVEEDOR (
    IFACTURA     INT         NOT NULL AUTO_INCREMENT PRIMARY KEY,
    IPROVEEDOR   INT         NOT NULL,
    VCODIGO      VARCHAR(50) NOT NULL,
    VFECHA       VARCHAR(30) NOT NULL DEFAULT '',
    VNUMORDEN    VARCHAR(50) NOT NULL DEFAULT '',
    VXML         LONGTEXT    NOT NULL,
    VXMLORIGINAL LONGTEXT    NOT NULL,
    ICOMPRA      INT         NOT NULL DEFAULT 0,
    DACTREG      DATETIME    NOT NULL DEFAULT CURRENT_TIMESTAMP,
    UNIQUE KEY UX_FACTURAPROVEEDOR (IPROVEEDOR, VCODIGO)
);
