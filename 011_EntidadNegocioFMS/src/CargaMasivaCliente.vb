''' <summary>
''' One row of a customer bulk load, as read from the imported sheet.
''' </summary>
Public Class CargaMasivaCliente

    Public Property RifCedula As String
    Public Property Descripcion As String
    Public Property Direccion As String
    Public Property Ciudad As String

End Class
