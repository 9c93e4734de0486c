Public Class EnumImpresoras

    ''' <summary>
    ''' NO_DISPONIBLE is 1, so an unset value of 0 names no printer model.
    ''' </summary>
    Enum Impresoras
        NO_DISPONIBLE = 1
        BIXOLON = 2
        HKA = 3
        EPSON = 4
    End Enum

End Class
