''' <summary>
''' FacturasRT wraps a list of FacturaRT records, and each record holds header values plus a
''' DETALLES list of FacturaDetalleRT lines that repeat IFACTURA; these are value containers only,
''' with no constructors, defaults or checks.
''' </summary>
Public Class FacturasRT
    Public Property FACTURA As Generic.List(Of FacturaRT)
End Class
Public Class FacturaRT
    Public Property IIDENTIFICADOR As Integer
    Public Property IFACTURA As Integer
    Public Property VSERIEFISCAL As String
    Public Property IFACTURACLI As Integer
    Public Property IORDENDESPACHO As Integer
    Public Property ICODCLI As Integer
    Public Property VREFERENCIA As String
    Public Property VDESCRIPCION As String
    Public Property ILOCALIDAD As Integer
    Public Property VDIRECCION As String
    ''' <summary>
    ''' DFECHA and DACTREG are plain strings, so these classes guarantee no date format or validity.
    ''' </summary>
    Public Property DFECHA As String
    Public Property NMONTOTOTAL As Decimal
    Public Property NMONTOGRAVADO As Decimal
    Public Property NMONTOEXENTO As Decimal
    Public Property NMONTOALICUOTA As Decimal
    Public Property ICAJABITACORA As Integer
    Public Property DACTREG As String
    Public Property BACTIVO As Integer
    ''' <summary>
    ''' This defaults to Nothing, so a FacturaRT built without assigning it has no list to iterate.
    ''' </summary>
    Public Property DETALLES As Generic.List(Of FacturaDetalleRT)
End Class
Public Class FacturaDetalleRT
    Public Property IFACTURA As Integer
    Public Property IPRODUCTO As Integer
    Public Property VREFERENCIA As String
    Public Property ICANTIDAD As Integer
    Public Property NPRECIOBRUTO As Decimal
    Public Property NDCTOFICHA As Decimal
    ''' <summary>
    ''' NPRECIONETO is stored as supplied and is not derived from NPRECIOBRUTO or NDCTOFICHA, so any
    ''' consistency between them is up to the code that fills it.
    ''' </summary>
    Public Property NPRECIONETO As Decimal
    Public Property NCOSTO As Decimal
    Public Property BGRAVADO As Integer
    Public Property NALICUOTA As Decimal
    Public Property NMONTOALICUOTA As Decimal
    Public Property DACTREG As String
    Public Property BACTIVO_DET As Integer
End Class
