-- Tables read by 020_Presentacion (the program): the menu of the older shell frmVentanaPrincipal.

-- One option of the menu: a branch (VNOMBREVENTANA empty) or a form, opened by its full type name
-- from its assembly file VENSAMBLADO beside the program. IOPCION_F is the branch it hangs from
-- (0: a top branch); options are listed by IORDEN. A form shows only to users whose permissions
-- hold VENSAMBLADO + VNOMBREVENTANA (FORMULARIO.ENSAMBLADO + NOMREFLEXION). VARGUMENTO, when
-- given, is the text the form's constructor takes (frmCuentas: C payables, V receivables).
CREATE TABLE IF NOT EXISTS MENUOPCION (
    IOPCION        INT          NOT NULL PRIMARY KEY,
    IOPCION_F      INT          NOT NULL DEFAULT 0,
    VTEXTO         VARCHAR(100) NOT NULL,
    VNOMBREVENTANA VARCHAR(200) NOT NULL DEFAULT '',
    VENSAMBLADO    VARCHAR(150) NOT NULL DEFAULT '',
    IORDEN         INT          NOT NULL DEFAULT 0,
    VARGUMENTO     VARCHAR(50)  NOT NULL DEFAULT ''
);
