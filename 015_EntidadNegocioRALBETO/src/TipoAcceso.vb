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

    ''' <summary>
    ''' Lectura
    ''' </summary>
    Lectura = 6

    ''' <summary>
    ''' Habilitado
    ''' </summary>
    Habilitado = 7

    ''' <summary>
    ''' Modificacion
    ''' </summary>
    Modificacion = 8

    ''' <summary>
    ''' Visibilidad
    ''' </summary>
    Visibilidad = 9

    ''' <summary>
    ''' Creacion
    ''' </summary>
    Creacion = 10

    ''' <summary>
    ''' Eliminacion
    ''' </summary>
    Eliminacion = 11
End Enum
