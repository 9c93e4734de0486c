Public Class CtrlProducto
End Class
