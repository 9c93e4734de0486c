''' <summary>
''' Plain data holders with no behavior: TiposListasRT wraps a list of TipoListaRT records, each
''' holding integer codes and text fields.
''' </summary>
Public Class TiposListasRT
    ''' <summary>
    ''' Stays Nothing until a caller assigns a list, so readers must check for Nothing before
    ''' iterating.
    ''' </summary>
    Public Property TIPOLISTA As Generic.List(Of TipoListaRT)
End Class
Public Class TipoListaRT
    Public Property IIDENTIFICADOR As Integer
    Public Property ITIPO As Integer
    Public Property VREFERENCIA As String
    Public Property VDESCRIPCION As String
    ''' <summary>
    ''' Free text. Nothing here validates it.
    ''' </summary>
    Public Property VTIPODATO As String
    Public Property ITIPO_F As Integer
    ''' <summary>
    ''' Kept as a string rather than a date type, so whatever text a caller stores passes through
    ''' unparsed.
    ''' </summary>
    Public Property DACTREG As String
    Public Property BACTIVO As Integer
End Class
