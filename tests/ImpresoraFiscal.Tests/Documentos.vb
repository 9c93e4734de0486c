Imports System.Configuration
Imports System.Globalization
Imports System.IO

''' <summary>
''' The documents the tests print, built as the sales forms build them, and the journals the
''' device stand-ins keep beside the program.
''' </summary>
Friend Module Documentos

    ''' <summary>
    ''' Two lines, 2 x 10.00 at 16% and 1 x 5.50 exempt: 23.20 + 5.50 = 28.70 to pay.
    ''' </summary>
    Public Function Factura(ByVal direccion As String) As FacturaCab
        Dim cab As New FacturaCab With {.NumeroFactura = 41, .SerieFactura = "A", .MontoTotal = 28.7D,
            .Cliente = New EntidadNegocio.FMS.Cliente With {.Rif = "V123456789", .Nombre = "MARIA PEREZ", .Direccion = direccion}}
        cab.FacturaDet = New List(Of FacturaDet) From {
            Linea(101, "ACETAMINOFEN 500MG X 10", 2, "10.00", "16.00"),
            Linea(102, "GASA ESTERIL", 1, "5.50", "0.00")}
        Return cab
    End Function

    Private Function Linea(ByVal id As Integer, ByVal descripcion As String, ByVal cantidad As Integer, ByVal precio As String, ByVal alicuota As String) As FacturaDet
        Dim det As New FacturaDet With {.Cantidad = cantidad, .CantDevolver = cantidad,
            .PrecioBruto = Decimal.Parse(precio, CultureInfo.InvariantCulture), .Alicuota = Decimal.Parse(alicuota, CultureInfo.InvariantCulture)}
        det.Producto = New EntidadNegocio.MMS.Producto With {.Id = id, .Descripcion = descripcion}
        Return det
    End Function

    Public Function Pago(ByVal descripcion As String, ByVal formaImpresora As Integer, ByVal monto As Double) As FacturaPago
        Return New FacturaPago With {.Descripcion = descripcion, .IdFormaPagoImpresora = formaImpresora, .Monto = monto}
    End Function

    Public Function Serial(ByVal libreria As String) As String
        Return ConfigurationManager.AppSettings(libreria & ".Serial")
    End Function

    Private Function Archivo(ByVal libreria As String) As String
        Return Path.Combine(AppDomain.CurrentDomain.BaseDirectory, libreria & ".diario.txt")
    End Function

    ''' <summary>
    ''' How many commands the device's journal holds so far.
    ''' </summary>
    Public Function Marca(ByVal libreria As String) As Integer
        Return If(File.Exists(Archivo(libreria)), File.ReadAllLines(Archivo(libreria)).Length, 0)
    End Function

    ''' <summary>
    ''' The commands journaled after the mark, without their time: member and arguments joined by tabs.
    ''' </summary>
    Public Function Desde(ByVal libreria As String, ByVal marca As Integer) As List(Of String)
        Return File.ReadAllLines(Archivo(libreria)).Skip(marca).Select(Function(l) l.Substring(l.IndexOf(vbTab) + 1)).ToList
    End Function

End Module
