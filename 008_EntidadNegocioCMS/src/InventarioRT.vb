''' <summary>
''' InventariosRT wraps a list of flat InventarioRT rows; each row stores integer keys and counts, a
''' decimal NPRECIO and a string DACTREG, with no nested lists or checks.
''' </summary>
Public Class InventariosRT
    Public Property INVENTARIO As Generic.List(Of InventarioRT)
End Class
Public Class InventarioRT
    Public Property IIDENTIFICADOR As Integer
    Public Property IINVENTARIO As Integer
    Public Property IUBICACION As Integer
    Public Property IPRODUCTO As Integer
    Public Property ILOTE As Integer
    Public Property NPRECIO As Decimal
    Public Property ICANTIDAD As Integer
    Public Property IRESERVADO As Integer
    Public Property BTROQUELADO As Integer
    Public Property DACTREG As String
    Public Property BACTIVO As Integer
End Class
