''' <summary>
''' Auto-implemented properties for id, description, registry status and a reference text.
''' </summary>
Public Class OrdenPuntoVenta
    Public Property Id() As Integer
    Public Property Descripcion() As String
    Public Property Estatus() As EntidadNegocio.General.EnumEstatus.Registro
    Public Property Referencia() As String
End Class
