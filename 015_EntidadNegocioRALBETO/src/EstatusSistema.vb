''' <summary>
''' Status codes of a system record, numbered 1 to 4 and stored as SByte.
''' </summary>
Public Enum EstatusSistema As SByte
    Activo = 1
    Eliminado = 2
    Bloqueado = 3
    Inactivo = 4
End Enum
