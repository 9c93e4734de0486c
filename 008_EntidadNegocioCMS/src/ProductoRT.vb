''' <summary>
''' ProductosRT wraps a list of flat ProductoRT records; each record holds integer keys and codes,
''' three strings and the string DACTREG, with no nested lists, logic or validation.
''' </summary>
Public Class ProductosRT
    Public Property PRODUCTO As Generic.List(Of ProductoRT)
End Class
Public Class ProductoRT
    Public Property IIDENTIFICADOR As Integer
    Public Property IPRODUCTO As Integer
    Public Property IFABRICANTE As Integer
    Public Property VREFERENCIA As String
    Public Property VDESCRIPCION As String
    Public Property VCODBARRA As String
    Public Property ISUBCLASE As Integer
    Public Property ITIPO As Integer
    Public Property IPRESENTACION As Integer
    Public Property IPRINCIPIOACTIVO As Integer
    Public Property ITRANSITO As Integer
    Public Property IALICUOTA As Integer
    ''' <summary>
    ''' Nothing here keeps ISTOCKMIN at or below ISTOCKMAX; both values are stored as given.
    ''' </summary>
    Public Property ISTOCKMIN As Integer
    Public Property ISTOCKMAX As Integer
    Public Property TFALLA As Integer
    Public Property TREPOSICION As Integer
    Public Property IUNIDADMANEJO As Integer
    Public Property BDETALLADO As Integer
    Public Property TTIPODETALLADO As Integer
    Public Property BACTIVO As Integer
    Public Property DACTREG As String
End Class
