-- Stored procedures called by 020_Presentacion (the program): the menu of the older shell.

DELIMITER $$

-- Every option of the menu, branches and forms, in menu order (NodoMenu hangs each from its
-- IOPCION_F).
DROP PROCEDURE IF EXISTS USP_CONMENUPRINCIPAL$$
CREATE PROCEDURE USP_CONMENUPRINCIPAL()
BEGIN
    SELECT IOPCION, IOPCION_F, VTEXTO, VNOMBREVENTANA, VENSAMBLADO, VARGUMENTO
      FROM MENUOPCION
     ORDER BY IOPCION_F, IORDEN, IOPCION;
END$$

DELIMITER ;
