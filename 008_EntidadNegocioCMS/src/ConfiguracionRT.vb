''' <summary>
''' ConfiguracionesRT wraps a list of ConfiguracionRT records, and each record owns a DETALLES list
''' of ConfiguracionDetalleRT, forming a three-level tree; these classes only hold values, with no
''' logic, defaults or validation.
''' </summary>
Public Class ConfiguracionesRT
    Public Property CONFIGURACION As Generic.List(Of ConfiguracionRT)
End Class
Public Class ConfiguracionRT
    Public Property IIDENTIFICADOR As Integer
    Public Property ICONFIGURACIONSISTEMA As Integer
    Public Property SDSIST As Integer
    Public Property VREFERENCIA As String
    Public Property VDESCRIPCION As String
    Public Property BMULTIVALOR As Integer
    Public Property DACTREG As String
    Public Property BACTIVO As Integer
    ''' <summary>
    ''' The list is Nothing until it is assigned, so callers must check it before iterating.
    ''' </summary>
    Public Property DETALLES As Generic.List(Of ConfiguracionDetalleRT)
End Class
Public Class ConfiguracionDetalleRT
    Public Property ICONFIGURACIONSISTEMADET As Integer
    ''' <summary>
    ''' This repeats the parent's ICONFIGURACIONSISTEMA, and nothing here keeps the two values in
    ''' step.
    ''' </summary>
    Public Property ICONFIGURACIONSISTEMA As Integer
    Public Property VVALOR As String
    Public Property BACTIVO_DET As Integer
End Class
