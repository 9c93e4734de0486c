''' <summary>
''' Commission detail kinds. Each value is the id of its list in EnumTipos.TipoLista, which is what
''' ComisionDet.IdTipo holds.
''' </summary>
Public Enum EnumTipoComision
    Producto = General.EnumTipos.TipoLista.ComisionProducto
    Categoria = General.EnumTipos.TipoLista.ComisionCategoria
    SubCategoria = General.EnumTipos.TipoLista.ComisionSubcategoria
    Fabricante = General.EnumTipos.TipoLista.ComisionFabricante
    TipoProducto = General.EnumTipos.TipoLista.ComisionTipoProducto
End Enum
