''' <summary>
''' Help topics of shared components, given to FrmPlantilla.HelpTopicID.
''' </summary>
Public Enum EnumComponentes
    PrincipioActivo = 1
End Enum
