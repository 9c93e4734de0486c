''' <summary>
''' ProveedoresRT wraps a list of flat ProveedorRT records holding keys, text fields, a decimal
''' NSALDO and a string DACTREG; the classes store these values without logic or checks.
''' </summary>
Public Class ProveedoresRT
    Public Property PROVEEDOR As Generic.List(Of ProveedorRT)
End Class
Public Class ProveedorRT
    Public Property IIDENTIFICADOR As Integer
    Public Property IPROVEEDOR As Integer
    Public Property VREFERENCIA As String
    Public Property VDESCRIPCION As String
    Public Property NSALDO As Decimal
    Public Property ILOCALIDAD As Integer
    Public Property VDIRECCION As String
    Public Property BSYS As Integer
    Public Property TCONTRIBUYENTE As Integer
    Public Property DACTREG As String
    Public Property BACTIVO As Integer
End Class
