''' <summary>
''' Numbers display kinds, with NO_DISPONIBLE as 0; the underscore names share the BEMATECH and
''' BIXOLON values.
''' </summary>
Public Class EnumDisplay

    Enum Displays
        NO_DISPONIBLE = 0
        BEMATECH = 1
        BIXOLON = 2
        _Bematech = BEMATECH
        _Bixolon = BIXOLON
    End Enum

End Class
