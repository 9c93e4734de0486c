''' <summary>
''' One search filter: the property filtered, how it is compared and the value.
''' </summary>
Public Class Filtro

    Public Property Propiedad As String
    Public Property Operador As EnumOperador
    Public Property Valor As String

End Class
