Imports LogicaNegocio.FMS
Imports EntidadNegocio
Imports Presentacion.Plantilla
Imports EntidadNegocio.EntidadesFMS
Imports Presentacion.FMS
Imports LogicaNegocio.SeguridadFMS
Imports EntidadNegocio.EntidadesSeguridad
Imports LogicaNegocio
Imports EntidadNegocio.EntidadesGeneral
Imports System.Drawing.Printing
Partial Public Class frmPuntoVentaNew
    Inherits Presentacion.Plantilla.FrmPlantilla

#Region "Declaraciones"
#End Region

End Class
