' Brings four namespaces into scope for the class below, which declares no members.
Imports LogicaNegocio.RALBETO
Imports EntidadNegocio.RALBETO
Imports LogicaNegocio.SDS
Imports EntidadNegocio.SDS
Public Class FrmEvolucionInventario

End Class
