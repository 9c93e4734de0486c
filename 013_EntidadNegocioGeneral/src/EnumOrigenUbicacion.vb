''' <summary>
''' Origin of an inventory movement, by the same ids as EnumTipos.OrigenAjuste.
''' </summary>
Public Enum EnumOrigenUbicacion
    DevolucionVenta = EnumTipos.OrigenAjuste.DevolucionVentas
End Enum
