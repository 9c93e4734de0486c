''' <summary>
''' Help topics of the forms, given to FrmPlantilla.HelpTopicID.
''' </summary>
Public Enum EnumForms
    FrmOrdenCompra = 1
End Enum
