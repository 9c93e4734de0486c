''' <summary>
''' One row of a product bulk load, as read from the imported sheet.
''' </summary>
Public Class CargaMasivaProducto

    Public Property Codigo As String
    Public Property Descripcion As String
    Public Property CodigoBarras As String

End Class
