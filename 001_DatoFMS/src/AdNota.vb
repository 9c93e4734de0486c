Imports EntidadNegocio
Imports EntidadNegocio.FMS
Imports EntidadNegocio.General
Imports EntidadNegocio.RALBETO
Imports EntidadNegocio.MMS
Imports EntidadNegocio.SDS
Imports Utilidad.Excepcion
Imports Dato.Conexion
