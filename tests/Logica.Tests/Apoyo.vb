Imports System.Configuration
Imports System.Data.SqlClient
Imports System.IO
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' What the tests of the supplier exchange share: the program's database through the "datos"
''' connection string, the rows a test makes for its own supplier (the supplier, its FTP settings,
''' products and orders), and the folders of the local FTP and mail servers (scripts/ftp.sh,
''' scripts/smtp.sh), which sit beside the build's bin.
''' </summary>
Friend Module Apoyo

    Public ReadOnly Cadena As String = ConfigurationManager.ConnectionStrings("datos").ConnectionString
    Public ReadOnly Bin As String = AppDomain.CurrentDomain.BaseDirectory
    Public ReadOnly CarpetaFtp As String = Path.GetFullPath(Path.Combine(Bin, "..", "ftp"))
    Public ReadOnly CarpetaCorreo As String = Path.GetFullPath(Path.Combine(Bin, "..", "correo"))

    Public Function Sufijo() As String
        Return Guid.NewGuid().ToString("N").Substring(0, 10).ToUpper
    End Function

    Private Function Comando(ByVal conexion As SqlConnection, ByVal sql As String, ByVal parametros() As Object) As SqlCommand
        Dim cmd As New SqlCommand(sql, conexion)
        For i As Integer = 0 To parametros.Length - 1
            cmd.Parameters.AddWithValue("@p" & i, parametros(i))
        Next
        Return cmd
    End Function

    Public Sub Ejecutar(ByVal sql As String, ParamArray parametros() As Object)
        Using conexion As New SqlConnection(Cadena)
            conexion.Open()
            Comando(conexion, sql, parametros).ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>
    ''' The first column of the first row, or Nothing when there is none or it is NULL.
    ''' </summary>
    Public Function Valor(ByVal sql As String, ParamArray parametros() As Object) As Object
        Using conexion As New SqlConnection(Cadena)
            conexion.Open()
            Dim resultado As Object = Comando(conexion, sql, parametros).ExecuteScalar()
            Return If(resultado Is DBNull.Value, Nothing, resultado)
        End Using
    End Function

    ''' <summary>
    ''' A supplier with no exchange enabled; the test turns on what it exercises.
    ''' </summary>
    Public Function CrearProveedor(ByVal rif As String) As Integer
        Ejecutar("INSERT INTO PROVEEDOR (VREFERENCIA, VDESCRIPCION, VCORREO, VCONEXIONCLI, VCONEXIONPROV) VALUES (@p0, @p1, @p2, @p3, @p4)",
                 rif, "DROGUERIA " & rif, rif.ToLower & "@proveedor.test", "CLI-" & rif, "SEDE-1")
        Return CInt(Valor("SELECT IPROVEEDOR FROM PROVEEDOR WHERE VREFERENCIA = @p0", rif))
    End Function

    ''' <summary>
    ''' The supplier as the service loads it, joined by its RIF as 028 joins them.
    ''' </summary>
    Public Function Proveedor(ByVal rif As String) As Entidad.Proveedor
        Dim servicio As New Logica.ServicioPrincipal(Cadena, "Seguridad/Autenticacion", "Venta/Pedido")
        Return servicio.CargarProveedores().Single(Function(p) p.VRIF = rif)
    End Function

    ''' <summary>
    ''' The supplier's FTP settings on the local server: its folder is named after its RIF, the
    ''' inventory is inventario.txt, the invoices are in facturas/ and orders go up as PEDIDO-n.txt.
    ''' </summary>
    Public Sub ConfigurarFtp(ByVal idProveedor As Integer, ByVal rif As String)
        Dim valores As New Dictionary(Of String, String) From {
            {"VURLSERVIDOR", ConfigurationManager.AppSettings("ServidorFTP") & rif & "/"},
            {"VLOGIN", "proveedor"}, {"VPASSWORD", "proveedor2026"}, {"VDIRDESTINO", ""},
            {"VNOMBREARCHIVOINVENTARIO", "inventario.txt"}, {"VNOMBREARCHIVOFACTURA", "facturas"},
            {"VNOMBREARCHIVOPEDIDO", "PEDIDO"}}
        For Each v In valores
            Ejecutar("INSERT INTO PROVEEDORFTP (IPROVEEDOR, CODIGO, VALORDATOS) VALUES (@p0, @p1, @p2)", idProveedor, v.Key, v.Value)
        Next
        Directory.CreateDirectory(Path.Combine(CarpetaFtp, rif, "facturas"))
    End Sub

    ''' <summary>
    ''' A product of ours that the supplier sells under codigo, with its list price row.
    ''' </summary>
    Public Function CrearProducto(ByVal idProveedor As Integer, ByVal codigo As String, ByVal barra As String) As Integer
        Ejecutar("INSERT INTO PRODUCTO (VDESCRIPCION, VCODBARRA) VALUES (@p0, @p1)", "PRODUCTO " & barra, barra)
        Dim id As Integer = CInt(Valor("SELECT IPRODUCTO FROM PRODUCTO WHERE VCODBARRA = @p0", barra))
        Ejecutar("INSERT INTO PRODUCTOPROVEEDOR (IPRODUCTO, IPROVEEDOR, VREFERENCIA) VALUES (@p0, @p1, @p2)", id, idProveedor, codigo)
        Ejecutar("INSERT INTO LISTAPRECIO (IPRODUCTO, NCOSTO, NPRECIO, NCOSTOP) VALUES (@p0, 10, 15, 10)", id)
        Return id
    End Function

    ''' <summary>
    ''' An order to the supplier confirmed for sending (status Enviada, as the order screens leave
    ''' it before they hand it to the service), with the given product and units on each line.
    ''' </summary>
    Public Function CrearOrden(ByVal idProveedor As Integer, ParamArray lineas() As Integer) As Integer
        Ejecutar("INSERT INTO ORDENCOMPRACAB (IPROVEEDOR, TESTATUS, DFECHAENVIO) VALUES (@p0, 2, NOW())", idProveedor)
        Dim id As Integer = CInt(Valor("SELECT MAX(IORDENCOMPRA) FROM ORDENCOMPRACAB WHERE IPROVEEDOR = @p0", idProveedor))
        For i As Integer = 0 To lineas.Length - 1 Step 2
            Ejecutar("INSERT INTO ORDENCOMPRADET (IORDENCOMPRA, IPRODUCTO, IPROVEEDOR, ICANTIDAD) VALUES (@p0, @p1, @p2, @p3)",
                     id, lineas(i), idProveedor, lineas(i + 1))
        Next
        Return id
    End Function

    ''' <summary>
    ''' Whether the order has gone out to the supplier: its audit holds the transmission.
    ''' </summary>
    Public Function Enviada(ByVal idOrden As Integer) As Boolean
        Return "TRANSMITIDA".Equals(Valor("SELECT ESTATUS FROM ORDENCOMPRAAUDITORIA WHERE IORDENCOMPRA = @p0", idOrden))
    End Function

    ''' <summary>
    ''' Waits for a condition that the code under test brings about in the background.
    ''' </summary>
    Public Function Esperar(ByVal condicion As Func(Of Boolean), ByVal segundos As Integer) As Boolean
        Dim limite As DateTime = DateTime.Now.AddSeconds(segundos)
        While DateTime.Now < limite
            If condicion() Then Return True
            Thread.Sleep(250)
        End While
        Return condicion()
    End Function

    ''' <summary>
    ''' A line of the supplier's inventory file: 37 ';'-separated columns, of which the service
    ''' reads the code, barcode, name, tax mark, price, stock and discount.
    ''' </summary>
    Public Function LineaInventario(ByVal codigo As String, ByVal barra As String, ByVal nombre As String,
                                    ByVal precio As String, ByVal existencia As String, ByVal descuento As String) As String
        Dim columnas(36) As String
        columnas(0) = codigo : columnas(1) = barra : columnas(2) = nombre : columnas(6) = "G"
        columnas(8) = precio : columnas(9) = existencia : columnas(11) = descuento
        Return String.Join(";", columnas)
    End Function

End Module
