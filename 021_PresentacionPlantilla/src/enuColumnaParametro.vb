''' <summary>
''' Column positions of the parameter grid, in the order LogicaNegocio.RALBETO.ctrlParametro.AsociarParametrosEnGrid
''' adds them.
''' </summary>
Public Enum enuColumnaParametro As Integer
    Id = 0
    Parametro = 1
    Valor = 2
    Requerido = 3
End Enum
