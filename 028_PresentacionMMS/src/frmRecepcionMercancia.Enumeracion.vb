Partial Public Class frmRecepcionMercancia
    Inherits Plantilla.FrmPlantilla

#Region "Enumeracion"
    ''' <summary>
    ''' Enumeracion para determinar en qué estado esta la pantalla
    ''' </summary>
    Private Enum Accion
        ''' <summary>
        ''' Numbering starts at 1, so an unassigned Accion (0) matches no state.
        ''' </summary>
        Inicial = 1
        Nuevo = 2
        Carga = 3
        Cancelar = 4
    End Enum
#End Region

End Class
