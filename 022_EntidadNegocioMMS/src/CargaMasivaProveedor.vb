''' <summary>
''' One row of a supplier bulk load, as read from the imported sheet.
''' </summary>
Public Class CargaMasivaProveedor

    Public Property Rif As String
    Public Property Descripcion As String
    Public Property Direccion As String
    Public Property Ciudad As String
    Public Property Telefono As String
    Public Property Correo As String

End Class
