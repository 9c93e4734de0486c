''' <summary>
''' Value of the PUNTOVENTA/IMPUESTO_IGTF parameter that turns the IGTF tax on.
''' </summary>
Public Enum TipoAplicacionIGTF
    Aplicado = 1
End Enum
