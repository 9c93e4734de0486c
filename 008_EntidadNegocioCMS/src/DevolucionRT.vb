''' <summary>
''' DevolucionRT holds header values, amounts and a DETALLES list of DevolucionDetalleRT lines, and
''' each line repeats IDEVOLUCION; the classes only store values and compute or check nothing.
''' </summary>
Public Class DevolucionRT
    Public Property IIDENTIFICADOR As Integer
    Public Property IDEVOLUCION As Integer
    Public Property IDEVOLUCIONCLI As Integer
    Public Property IFACTURA As Integer
    Public Property ICODCLI As Integer
    Public Property VREFERENCIA As String
    Public Property VDESCRIPCION As String
    Public Property ILOCALIDAD As Integer
    Public Property VDIRECCION As String
    ''' <summary>
    ''' Dates are kept as String, so their format depends entirely on the code that fills them, and
    ''' nothing here parses them.
    ''' </summary>
    Public Property DFECHA As String
    ''' <summary>
    ''' Nothing here enforces any relation among NMONTOTOTAL, NMONTOGRAVADO, NMONTOEXENTO and
    ''' NMONTOALICUOTA, or between them and the DETALLES lines.
    ''' </summary>
    Public Property NMONTOTOTAL As Decimal
    Public Property NMONTOGRAVADO As Decimal
    Public Property NMONTOEXENTO As Decimal
    Public Property NMONTOALICUOTA As Decimal
    Public Property ICAJABITACORA As Integer
    Public Property VOBSERVACION As String
    Public Property DACTREG As String
    Public Property BACTIVO As Integer
    Public Property DETALLES As Generic.List(Of DevolucionDetalleRT)
End Class
Public Class DevolucionDetalleRT
    Public Property IDEVOLUCION As Integer
    Public Property IPRODUCTO As Integer
    Public Property ITIPO As Integer
    Public Property VREFERENCIA As String
    Public Property ICANTIDAD As Integer
    Public Property NPRECIOBRUTO As Decimal
    Public Property NDCTOFICHA As Decimal
    Public Property NPRECIONETO As Decimal
    Public Property NCOSTO As Decimal
    Public Property BGRAVADO As Integer
    Public Property NALICUOTA As Decimal
    Public Property NMONTOALICUOTA As Decimal
    Public Property DACTREG As String
    Public Property BACTIVO_DET As Integer
End Class
