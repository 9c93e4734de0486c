''' <summary>
''' One item of a record-status combo: Descripcion is shown and Estatus is the stored value.
''' </summary>
Public Class EstatusRegistro

    Public Property Descripcion As String
    Public Property Estatus As Integer

End Class
