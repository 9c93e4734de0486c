''' <summary>
''' Attribute lists by the id of their parent row, as in EnumTipos.TipoLista.
''' </summary>
Public Enum EnumAtributos
    MotivoAjuste = EnumTipos.TipoLista.MotivosAjusteInventario
End Enum
