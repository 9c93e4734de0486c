''' <summary>
''' Clase que contendra informacion de los productos con sus prioridades de venta.
''' </summary>
Public Class PriorizacionProducto
#Region "Properties"
    Public Property Seleccionado As Boolean
    Public Property Codigo As Integer
    Public Property Descripcion As String
    ''' <summary>
    ''' Sales priority for the product identified by Codigo.
    ''' </summary>
    Public Property Prioridad As Integer
#End Region

End Class
