' Brings five namespaces into scope for the class below, which declares no members.
Imports LogicaNegocio.RALBETO
Imports EntidadNegocio.RALBETO
Imports LogicaNegocio.SDS
Imports EntidadNegocio.SDS
Imports EntidadNegocio.General
Public Class FrmReporteEntradaCaducidad

End Class
