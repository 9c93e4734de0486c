-- Tables written by 023_DatoGeneral (AdAtributo) and read by AdOrigenAjuste.

-- Lists of types: a parent row (ITIPO_F NULL) holds a list, its children are the list's items.
CREATE TABLE TIPOLISTA (
    ITIPO        INT          NOT NULL AUTO_INCREMENT PRIMARY KEY,
    VREFERENCIA  VARCHAR(50)  NOT NULL,
    VDESCRIPCION VARCHAR(200) NOT NULL,
    VTIPODATO    VARCHAR(1)   NOT NULL DEFAULT 'V',
    ITIPO_F      INT          NULL,
    DACTREG      DATETIME     NOT NULL DEFAULT CURRENT_TIMESTAMP,
    DULTSIN      DATETIME     NULL,
    BACTIVO      BOOLEAN      NOT NULL DEFAULT 1,
    KEY IX_TIPOLISTA_ITIPO_F (ITIPO_F)
);

-- Origins of an inventory adjustment; the ids are those of EnumTipos.OrigenAjuste.
CREATE TABLE ORIGENAJUSTE (
    IORIGEN      INT          NOT NULL PRIMARY KEY,
    VDESCRIPCION VARCHAR(100) NOT NULL,
    BACTIVO      BOOLEAN      NOT NULL DEFAULT 1
);
