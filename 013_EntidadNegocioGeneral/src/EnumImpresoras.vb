''' <summary>
''' Numbers printer kinds from 1, so NO_DISPONIBLE is 1 and a zero value matches no name. The
''' aliases share values, so FICHERO_FISCAL_TFHKA equals HKA (3).
''' </summary>
Public Class EnumImpresoras

    Enum Impresoras
        NO_DISPONIBLE = 1
        BIXOLON = 2
        HKA = 3
        EPSON = 4
        hNacional = 5
        ImpresoraVirtual = 6
        ImpresoraFiscal = 7
        hAlmacenFiscal = HKA
        FICHERO_FISCAL_TFHKA = HKA
        FICHERO_FISCAL_EPSON = EPSON
    End Enum

End Class
