''' <summary>
''' Gives Seleccione the value 0 and the five letter codes the values 1 to 5.
''' </summary>
Public Class Enumerados

    Public Enum EnumRif
        Seleccione = 0
        V = 1
        J = 2
        P = 3
        G = 4
        E = 5
    End Enum
End Class
