''' <summary>
''' Edit mode compared with an entity's Edicion; Lectura is 0, the unchanged state
''' (EnumEstatus.Edicion.Normal).
''' </summary>
Public Enum Modo
    Lectura = 0
End Enum
