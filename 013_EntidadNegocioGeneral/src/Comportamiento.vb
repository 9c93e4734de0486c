''' <summary>
''' One behaviour flag of a product or supplier; Id is the flag's position.
''' </summary>
<Serializable()>
Public Class Comportamiento

    Public Property Id As Integer
    Public Property Descripcion As String
    Public Property Valor As Boolean
    Public Property Edicion As EnumEstatus.Edicion

End Class
