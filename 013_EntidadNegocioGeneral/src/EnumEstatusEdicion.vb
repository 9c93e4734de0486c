''' <summary>
''' Edit state compared with an entity's Edicion or StatusEdicion; Ninguno is 0, the unchanged
''' state (EnumEstatus.Edicion.Normal).
''' </summary>
Public Enum EnumEstatusEdicion
    Ninguno = 0
End Enum
