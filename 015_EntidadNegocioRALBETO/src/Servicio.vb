''' <summary>
''' A background service of the program, listed by its description in the services window.
''' </summary>
Public Class Servicio

    Public Property Descripcion As String

End Class
