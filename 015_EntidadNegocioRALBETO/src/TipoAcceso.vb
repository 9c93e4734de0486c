''' <summary>
''' VerificarPermiso matches member names, not numbers, against OperacionControlada.Nombre, so
''' renaming a member changes permission lookups.
''' </summary>
Public Enum TipoAcceso
    ''' <summary>
    ''' Ejecutar
    ''' </summary>
    Ejecutar = 1

    ''' <summary>
    ''' Incluir
    ''' </summary>
    Incluir = 2

    ''' <summary>
    ''' Modificar
    ''' </summary>
    Modificar = 3

    ''' <summary>
    ''' Eliminar
    ''' </summary>
    Eliminar = 4

    ''' <summary>
    ''' Consultar
    ''' </summary>
    Consultar = 5
End Enum
