''' <summary>
''' Carries TipoDisplay data as plain read-write properties with no validation; unset values stay
''' zero, Nothing or False.
''' </summary>
Public Class TipoDisplay

    Public Property IdDisplay As Integer
    Public Property Descripcion As String
    Public Property Modelo As String
    Public Property Activo As Boolean
    Public Property IdMarca As Integer
    Public Property Marca As String
    Public Property IdPuerto As Integer
    Public Property Puerto As String

End Class
