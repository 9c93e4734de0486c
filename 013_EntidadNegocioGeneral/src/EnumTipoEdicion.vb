''' <summary>
''' Edit state compared with an entity's Edicion; Ninguno is 0, the unchanged state
''' (EnumEstatus.Edicion.Normal).
''' </summary>
Public Enum EnumTipoEdicion
    Ninguno = 0
End Enum
