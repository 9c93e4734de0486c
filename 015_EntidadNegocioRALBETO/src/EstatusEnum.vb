''' <summary>
''' Edit state compared with ParametrosGenerales.StatusReg; eNingunO is 0, the unchanged state
''' (EnumEstatus.Edicion.Normal).
''' </summary>
Public Enum EstatusEnum
    eNingunO = 0
End Enum
