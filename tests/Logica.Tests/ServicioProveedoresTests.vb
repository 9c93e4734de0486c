' Exercises the supplier exchange end to end against the database, the local FTP and mail folders
' and a local supplier web service. Entorno, shared by the whole class through IClassFixture,
' empties and starts the web service, makes a working folder the process's current directory and
' stops the server when the class is done. Each test creates its own supplier under a random RIF,
' switches on the exchange it exercises, runs ServicioFTP or ServicioWeb, or the built service
' under mono, and then checks the files the servers hold and the rows in the database.
' Transmissions are recorded in the background, so some checks poll with Esperar, and tests run
' one at a time because the assembly disables parallelization.
Imports System.Configuration
Imports System.IO
Imports System.Text
Imports Logica
Imports Newtonsoft.Json.Linq

''' <summary>
''' The supplier web service stand-in for the tests, with its folder beside the build's bin, and
''' a working folder beside it that the service's fixed local folders (C:/Proyectos/...) fall
''' under, since Mono takes "C:" there as an ordinary folder name.
''' </summary>
Public Class Entorno
    Implements IDisposable

    ''' <summary>
    ''' Deleted and recreated on each construction; orders arrive as
    ''' Venta/Pedido/&lt;number&gt;.json, and the tests place what the service serves under
    ''' Inventario and Venta.
    ''' </summary>
    Public ReadOnly CarpetaServicioWeb As String = Path.GetFullPath(Path.Combine(Bin, "..", "servicioweb"))
    ''' <summary>
    ''' Ends in a slash and is written into suppliers' VURL by ProveedorWeb.
    ''' </summary>
    Public ReadOnly Url As String = "http://127.0.0.1:" & ConfigurationManager.AppSettings("PuertoServicioWeb") & "/"
    ''' <summary>
    ''' Unlike the web service folder, never deleted here.
    ''' </summary>
    Public ReadOnly Trabajo As String = Path.GetFullPath(Path.Combine(Bin, "..", "trabajo"))
    Private ReadOnly _servidor As ServicioWebProveedor.Servidor

    Public Sub New()
        ' Each run's web service starts empty, as the database does: order ids start again.
        If Directory.Exists(CarpetaServicioWeb) Then Directory.Delete(CarpetaServicioWeb, True)
        Directory.CreateDirectory(CarpetaServicioWeb)
        Directory.CreateDirectory(Trabajo)
        ' Changes the whole test process's current directory, which holds only because tests do
        ' not run in parallel.
        Environment.CurrentDirectory = Trabajo
        ' ProveedorWeb writes the same login, so the password alone decides whether the server
        ' accepts a supplier.
        _servidor = New ServicioWebProveedor.Servidor(CInt(ConfigurationManager.AppSettings("PuertoServicioWeb")), CarpetaServicioWeb, "farmacia", "clave2026")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Stops the server after the class's last test.
        _servidor.Dispose()
    End Sub
End Class

''' <summary>
''' The supplier exchange of 026 through its own classes as the program and the service's start
''' join them, on the database loaded from db/, the local FTP and mail servers and the web service
''' stand-in. One class, because the service's start works on every supplier there is.
''' </summary>
Public Class ServicioProveedoresTests
    Implements IClassFixture(Of Entorno)

    Private ReadOnly _entorno As Entorno

    ''' <summary>
    ''' xUnit passes the one Entorno shared by every test of the class.
    ''' </summary>
    Public Sub New(ByVal entorno As Entorno)
        _entorno = entorno
    End Sub

    ''' <summary>
    ''' A new supplier with web service, orders, catalog and price list switched on and pointed at
    ''' the local server; any clave other than the server's gives a supplier whose login is refused.
    ''' </summary>
    Private Function ProveedorWeb(ByVal rif As String, ByVal clave As String) As Integer
        Dim id As Integer = CrearProveedor(rif)
        Ejecutar("UPDATE PROVEEDOR SET WEBSERVICE = 1, ORDENCOMPRA = 1, CATALOGO = 1, LISTAPRECIO = 1, VURL = @p1, VLOGIN = 'farmacia', VPASSWORD = @p2 WHERE IPROVEEDOR = @p0",
                 id, _entorno.Url, clave)
        Return id
    End Function

    <Fact>
    Public Sub EnvioPedidosFTP_SubeElPedidoConLaDisposicionDelProveedorYLoMarcaEnviado()
        ' A random RIF keeps this test's supplier, FTP folder and rows apart from every other test
        ' and earlier run on the same database.
        Dim rif As String = "J" & Sufijo()
        Dim id As Integer = CrearProveedor(rif)
        Ejecutar("UPDATE PROVEEDOR SET FTP = 1, ORDENCOMPRA = 1 WHERE IPROVEEDOR = @p0", id)
        ConfigurarFtp(id, rif)
        Dim producto As Integer = CrearProducto(id, "M-" & rif, "B" & rif)
        ' One line: the product, 3 units.
        Dim orden As Integer = CrearOrden(id, producto, 3)

        ' As FrmOrdenCompra3 sends a supplier without web service.
        Call New ServicioFTP(Cadena).EnvioPedidosFTP(Proveedor(rif))

        Dim subido As String = Path.Combine(CarpetaFtp, rif, "PEDIDO-" & orden & ".txt")
        Assert.True(File.Exists(subido))
        ' Client code; product name; units; supplier's code; order number; branch; and a trailing
        ' separator.
        Assert.Equal({"CLI-" & rif & ";PRODUCTO B" & rif & ";3;M-" & rif & ";" & orden & ";SEDE-1;"}, File.ReadAllLines(subido))
        ' The transmission is audited in the background, so the test polls for up to 10 seconds.
        Assert.True(Esperar(Function() Enviada(orden), 10))
        ' The status stays 2, the value CrearOrden inserted.
        Assert.Equal(2, CInt(Valor("SELECT TESTATUS FROM ORDENCOMPRACAB WHERE IORDENCOMPRA = @p0", orden)))
        ' No PEDIDO file is left in the working folder after the upload.
        Assert.False(File.Exists(Path.Combine(_entorno.Trabajo, "PEDIDO-" & orden & ".txt")))

        ' Sent once: the next pass has nothing left for the supplier.
        File.Delete(subido)
        ' With the upload deleted, a second pass that found the order still pending would write it
        ' again.
        Call New ServicioFTP(Cadena).EnvioPedidosFTP(Proveedor(rif))
        Assert.False(File.Exists(subido))
    End Sub

    <Fact>
    Public Sub EnviarOrdenesCompra_ElServicioWebGuardaElPedidoYQuedaEnviado_OConClaveErradaQuedaPendiente()
        Dim rif As String = "J" & Sufijo()
        Dim id As Integer = ProveedorWeb(rif, "clave2026")
        Dim producto As Integer = CrearProducto(id, "M-" & rif, "B" & rif)
        Dim orden As Integer = CrearOrden(id, producto, 4)

        ' As 028's order screens send a web service supplier.
        Call New ServicioWeb(Cadena, "Seguridad/Autenticacion", "Venta/Pedido").EnviarOrdenesCompra(Proveedor(rif))

        ' The service stores each order under its number.
        Dim pedido As JObject = JObject.Parse(File.ReadAllText(Path.Combine(_entorno.CarpetaServicioWeb, "Venta", "Pedido", orden & ".json")))
        Assert.Equal(orden.ToString, CStr(pedido("NumeroPedido")))
        Assert.Equal("CLI-" & rif, CStr(pedido("CodigoCliente")))
        Assert.Equal("SEDE-1", CStr(pedido("CodigoSede")))
        Dim detalle As JToken = Assert.Single(pedido("Detalles"))
        Assert.Equal("M-" & rif, CStr(detalle("CodigoProducto")))
        Assert.Equal(4, CInt(detalle("Cantidad")))
        ' Our internal supplier id is not sent.
        Assert.Null(pedido("IPROVEEDOR"))
        Assert.True(Enviada(orden))

        ' A login the service refuses sends nothing and leaves the order to send.
        Dim rifErrado As String = "J" & Sufijo()
        ' Same login as above, wrong password.
        Dim idErrado As Integer = ProveedorWeb(rifErrado, "otra")
        Dim pendiente As Integer = CrearOrden(idErrado, CrearProducto(idErrado, "M-" & rifErrado, "B" & rifErrado), 1)
        ' The refused login surfaces as an exception from EnviarOrdenesCompra.
        Assert.ThrowsAny(Of Exception)(Sub() Call New ServicioWeb(Cadena, "Seguridad/Autenticacion", "Venta/Pedido").EnviarOrdenesCompra(Proveedor(rifErrado)))
        Assert.False(Enviada(pendiente))
        ' Nothing reached the server for the refused supplier.
        Assert.False(File.Exists(Path.Combine(_entorno.CarpetaServicioWeb, "Venta", "Pedido", pendiente & ".json")))
    End Sub

    <Fact>
    Public Sub IntercambioElectronicoWebService_CatalogoAgregaProductos_InventarioCambiaPrecios_FacturasSeRegistran()
        Dim rif As String = "J" & Sufijo()
        Dim id As Integer = ProveedorWeb(rif, "clave2026")
        Dim conocido As Integer = CrearProducto(id, "C1-" & rif, "B1" & rif)
        Dim carpeta As String = Path.Combine(_entorno.CarpetaServicioWeb, "Inventario")
        Directory.CreateDirectory(carpeta)
        ' The first item is the known product by code, the second a new one; prices mix a comma
        ' decimal (20,00) and a point decimal (8.50), and only the first carries Dcto.
        File.WriteAllText(Path.Combine(carpeta, "Catalogo.json"), New JArray(
            New JObject(New JProperty("Codigo", "C1-" & rif), New JProperty("Descripcion", "CONOCIDO"), New JProperty("CodigoBarra", "B1" & rif), New JProperty("PrecioRef", "20,00"), New JProperty("Existencia", "5"), New JProperty("Dcto", "10")),
            New JObject(New JProperty("Codigo", "C2-" & rif), New JProperty("Descripcion", "NUEVO " & rif), New JProperty("CodigoBarra", "B2" & rif), New JProperty("PrecioRef", "8.50"), New JProperty("Existencia", "7"))).ToString)
        ' One instance for every pass below, so its failure flags can be read after each.
        Dim servicio As New ServicioWeb()

        ' The three flags pick catalog, inventory and invoices, as the later passes switch them
        ' one by one.
        servicio.IntercambioElectronicoWebService(Proveedor(rif), True, False, False)

        Assert.False(servicio._fallodescargarCatalogo)
        ' Cost is price less discount: 20,00 read as twenty, less 10%, is 18.00.
        Assert.Equal(18D, CDec(Valor("SELECT NCOSTOP FROM LISTAPRECIO WHERE IPRODUCTO = @p0", conocido)))
        Dim nuevo As Object = Valor("SELECT IPRODUCTO FROM PRODUCTOPROVEEDOR WHERE IPROVEEDOR = @p0 AND VREFERENCIA = @p1", id, "C2-" & rif)
        Assert.Equal("NUEVO " & rif, CStr(Valor("SELECT VDESCRIPCION FROM PRODUCTO WHERE IPRODUCTO = @p0", nuevo)))
        ' The unknown code makes a new product and supplier link; with no Dcto its cost is the
        ' plain 8.50.
        Assert.Equal(8.5D, CDec(Valor("SELECT NCOSTOP FROM LISTAPRECIO WHERE IPRODUCTO = @p0", nuevo)))
        Assert.NotNull(Valor("SELECT DULTSINCATALOGO FROM PROVEEDOR WHERE IPROVEEDOR = @p0", id))

        ' The inventory brings price and stock alone: the name stays, the old cost goes to history.
        File.WriteAllText(Path.Combine(carpeta, "Existencia.json"), New JArray(
            New JObject(New JProperty("Codigo", "C1-" & rif), New JProperty("PrecioRef", "30"), New JProperty("Existencia", "2"))).ToString)
        servicio.IntercambioElectronicoWebService(Proveedor(rif), False, True, False)
        ' Existencia.json carries no Dcto, yet 30 becomes 27: the catalog's 10% still applies.
        Assert.Equal(27D, CDec(Valor("SELECT NCOSTOP FROM LISTAPRECIO WHERE IPRODUCTO = @p0", conocido)))
        Assert.Equal(2, CInt(Valor("SELECT ICANTIDAD FROM INVENTARIOPROVEEDOR WHERE IPROVEEDOR = @p0 AND VCODIGO = @p1", id, "C1-" & rif)))
        Assert.Equal("CONOCIDO", CStr(Valor("SELECT VDESCRIPCION FROM INVENTARIOPROVEEDOR WHERE IPROVEEDOR = @p0 AND VCODIGO = @p1", id, "C1-" & rif)))
        ' The newest history row holds the cost before the change.
        Assert.Equal(18D, CDec(Valor("SELECT NCOSTOP FROM LISTAPRECIOHISTORICO WHERE IPRODUCTO = @p0 ORDER BY IHISTORICO DESC LIMIT 1", conocido)))

        ' Invoices the service does not have: only the invoice flag goes up.
        Ejecutar("UPDATE PROVEEDOR SET FACTURA = 1 WHERE IPROVEEDOR = @p0", id)
        ' Without the file the invoice download fails.
        File.Delete(Path.Combine(_entorno.CarpetaServicioWeb, "Venta", "Factura.json"))
        servicio.IntercambioElectronicoWebService(Proveedor(rif), False, True, True)
        ' The invoice part fails while the inventory part of the same pass still succeeds.
        Assert.True(servicio._fallodescargarFactura)
        Assert.False(servicio._fallodescargarInventario)

        ' Once the service has them, each invoice is recorded as a purchase in reception.
        Dim facturas As String = Path.Combine(_entorno.CarpetaServicioWeb, "Venta", "Factura.json")
        Directory.CreateDirectory(Path.GetDirectoryName(facturas))
        ' One array of items wrapped in another pair of brackets: a D line for the product and an
        ' S summary, where a net of 54 plus 16% IVA gives the 62.64 total.
        File.WriteAllText(facturas, "[" & New JArray(
            New JObject(New JProperty("Tipo", "D"), New JProperty("Codigo", "W-" & rif), New JProperty("Cantidad", "3"), New JProperty("CodigoBarra", "B1" & rif),
                        New JProperty("PrecioUnitario", "20"), New JProperty("IVA", "16"), New JProperty("TotalNetoPorRenglon", "54"), New JProperty("NumeroPedido", "5")),
            New JObject(New JProperty("Tipo", "S"), New JProperty("TotalFactura", "62.64"), New JProperty("Fecha", "14/12/2026"))).ToString & "]")
        ' The file is deleted even if the pass throws, so no later pass finds it.
        Try
            servicio.IntercambioElectronicoWebService(Proveedor(rif), False, False, True)
        Finally
            File.Delete(facturas)
        End Try
        ' NumeroPedido 5 becomes the purchase's order number, and Codigo its invoice number.
        Assert.Equal(3, CInt(Valor("SELECT d.ICANTIDADFAC FROM COMPRACAB c JOIN COMPRADET d ON d.ICOMPRA = c.ICOMPRA WHERE c.IPROVEEDOR = @p0 AND c.VFACTURA = @p1 AND c.IORDENCOMPRA = 5", id, "W-" & rif)))
        Assert.Equal(62.64D, CDec(Valor("SELECT NMONTOTOTAL FROM COMPRACAB WHERE IPROVEEDOR = @p0", id)))
    End Sub

    <Fact>
    Public Sub IntercambioElectronicoProductosFTP_DescargaElArchivoYActualizaProductosYPrecios()
        Dim rif As String = "J" & Sufijo()
        Dim id As Integer = CrearProveedor(rif)
        Ejecutar("UPDATE PROVEEDOR SET FTP = 1, CATALOGO = 1 WHERE IPROVEEDOR = @p0", id)
        ConfigurarFtp(id, rif)
        Dim conocido As Integer = CrearProducto(id, "C1-" & rif, "B1" & rif)
        ' A header line first; prices and discounts again mix comma and point decimals.
        File.WriteAllLines(Path.Combine(CarpetaFtp, rif, "inventario.txt"), {
            "CODIGO;BARRA;NOMBRE",
            LineaInventario("C1-" & rif, "B1" & rif, "CONOCIDO", "12,00", "40", "25,00"),
            LineaInventario("C2-" & rif, "B2" & rif, "NUEVO " & rif, "3.5", "9", "0")})

        ' As the service's FTP product loop does, with the program's settings.
        Dim servicio As New ServicioFTP()
        servicio.IntercambioElectronicoProductosFTP(Proveedor(rif))

        Assert.False(servicio._fallodescargarCatalogoInventario)
        ' 12,00 less the 25,00 discount is 9.00.
        Assert.Equal(9D, CDec(Valor("SELECT NCOSTOP FROM LISTAPRECIO WHERE IPRODUCTO = @p0", conocido)))
        Assert.Equal(40, CInt(Valor("SELECT ICANTIDAD FROM INVENTARIOPROVEEDOR WHERE IPROVEEDOR = @p0 AND IPRODUCTO = @p1", id, conocido)))
        Dim nuevo As Object = Valor("SELECT IPRODUCTO FROM PRODUCTO WHERE VCODBARRA = @p0", "B2" & rif)
        Assert.Equal("NUEVO " & rif, CStr(Valor("SELECT VDESCRIPCION FROM PRODUCTO WHERE IPRODUCTO = @p0", nuevo)))
        ' The new product's cost is 3.5 with a discount of 0.
        Assert.Equal(3.5D, CDec(Valor("SELECT NCOSTOP FROM LISTAPRECIO WHERE IPRODUCTO = @p0", nuevo)))
        Assert.NotNull(Valor("SELECT DULTSINCATALOGO FROM PROVEEDOR WHERE IPROVEEDOR = @p0", id))
        ' The downloaded inventory is not left in the service's local folder under the working
        ' directory.
        Assert.False(File.Exists(Path.Combine(_entorno.Trabajo, "C:", "Proyectos", "ObvaRia_Beta", "Obvaria", "FTP", rif, "INVENTARIO", "Inventario.txt")))

        ' A file the server does not have raises the flag and changes nothing.
        File.Delete(Path.Combine(CarpetaFtp, rif, "inventario.txt"))
        ' A fresh instance, so the flag read reflects this pass alone.
        Dim otro As New ServicioFTP()
        otro.IntercambioElectronicoProductosFTP(Proveedor(rif))
        Assert.True(otro._fallodescargarCatalogoInventario)
        ' The failed download keeps the earlier cost of 9.00.
        Assert.Equal(9D, CDec(Valor("SELECT NCOSTOP FROM LISTAPRECIO WHERE IPRODUCTO = @p0", conocido)))
    End Sub

    <Fact>
    Public Sub IntercambioElectronicoFacturasFTP_DescargaLaFacturaYLaRegistraComoCompraEnRecepcion()
        Dim rif As String = "J" & Sufijo()
        Dim id As Integer = CrearProveedor(rif)
        Ejecutar("UPDATE PROVEEDOR SET FTP = 1, FACTURA = 1 WHERE IPROVEEDOR = @p0", id)
        ConfigurarFtp(id, rif)
        Dim producto As Integer = CrearProducto(id, "C1-" & rif, "B1" & rif)
        ' Barcode at index 3, 6 units, unit price 10.00 at 16%, net 54.00, order number 77 and the
        ' supplier's code at index 15.
        Dim detalle() As String = {"D", "F-" & rif, "6", "B1" & rif, "CONOCIDO", "0", "0", "0", "0", "0", "10.00", "16", "54.00", "0", "77", "C1-" & rif, "0", "0"}
        ' Net 54.00 plus 8.64 tax gives the 62.64 total, followed by the invoice date.
        Dim resumen() As String = {"S", "0", "0", "54.00", "54.00", "16", "8.64", "62.64", "0", "0", "14/12/2026", "1", "6", "1", "0", "0", "0"}
        File.WriteAllLines(Path.Combine(CarpetaFtp, rif, "facturas", "F-" & rif & ".txt"), {String.Join(";", detalle), String.Join(";", resumen)})

        Dim servicio As New ServicioFTP()
        servicio.IntercambioElectronicoFacturasFTP(Proveedor(rif))

        Assert.False(servicio._fallodescargarFactura)
        Assert.Equal("77", CStr(Valor("SELECT VNUMORDEN FROM FACTURAPROVEEDOR WHERE IPROVEEDOR = @p0 AND VCODIGO = @p1", id, "F-" & rif)))
        Dim compra As Integer = CInt(Valor("SELECT ICOMPRA FROM COMPRACAB WHERE IPROVEEDOR = @p0 AND VFACTURA = @p1 AND BAUTOMATICO = 1 AND TESTATUS = 1", id, "F-" & rif))
        Assert.Equal(62.64D, CDec(Valor("SELECT NMONTOTOTAL FROM COMPRACAB WHERE ICOMPRA = @p0", compra)))
        ' The summary's date is read as day, month, year.
        Assert.Equal(New DateTime(2026, 12, 14), CDate(Valor("SELECT DFECHAFAC FROM COMPRACAB WHERE ICOMPRA = @p0", compra)))
        Assert.Equal(6, CInt(Valor("SELECT ICANTIDADFAC FROM COMPRADET WHERE ICOMPRA = @p0 AND IPRODUCTO = @p1", compra, producto)))
        ' Net unit cost: 54.00 / 6 = 9.00.
        Assert.Equal(9D, CDec(Valor("SELECT NCOSTONETO FROM COMPRADET WHERE ICOMPRA = @p0", compra)))
        Assert.NotNull(Valor("SELECT DULTSINFACTURA FROM PROVEEDOR WHERE IPROVEEDOR = @p0", id))

        ' The next pass finds the same file on the server and records it no second time.
        Call New ServicioFTP().IntercambioElectronicoFacturasFTP(Proveedor(rif))
        ' Still one purchase: an invoice already recorded is skipped.
        Assert.Equal(1, CInt(Valor("SELECT COUNT(*) FROM COMPRACAB WHERE IPROVEEDOR = @p0", id)))

        ' An invoice that can't be written where it goes (a folder of its name stands there) is
        ' logged once: the pass ends with the flag up instead of downloading it again and again.
        File.WriteAllLines(Path.Combine(CarpetaFtp, rif, "facturas", "F2-" & rif & ".txt"), {String.Join(";", detalle), String.Join(";", resumen)})
        ' A folder with the invoice's file name in the service's local FACTURA folder makes saving
        ' the download fail.
        Directory.CreateDirectory(Path.Combine(_entorno.Trabajo, "C:", "Proyectos", "ObvaRia_Beta", "Obvaria", "FTP", rif, "FACTURA", "F2-" & rif & ".txt"))
        Dim fallida As New ServicioFTP()
        ' Run on a task with a 60-second limit, so a pass that kept retrying fails the test
        ' instead of hanging it.
        Assert.True(Threading.Tasks.Task.Run(Sub() fallida.IntercambioElectronicoFacturasFTP(Proveedor(rif))).Wait(60000))
        Assert.True(fallida._fallodescargarFactura)
    End Sub

    ''' <summary>
    ''' The content of the mail's part whose headers hold the text, base64 decoded as UTF-8.
    ''' </summary>
    Private Shared Function Parte(ByVal correo As String, ByVal cabecera As String) As String
        ' From the header text, skip to the blank line that ends that part's headers; the caller
        ' has already turned CRLF into LF.
        Dim texto As String = correo.Substring(correo.IndexOf(cabecera))
        texto = texto.Substring(texto.IndexOf(vbLf & vbLf) + 2)
        ' The base64 body runs to the next blank line, and its wrapped lines are joined before
        ' decoding.
        Return Encoding.UTF8.GetString(Convert.FromBase64String(texto.Substring(0, texto.IndexOf(vbLf & vbLf)).Replace(vbLf, "")))
    End Function

    <Fact>
    Public Sub EnviarCorreoExel_UnPedidoQueFallaConElCorreoCaidoSeEnviaEnLaPasadaSiguienteYQuedaEnviado()
        Dim rif As String = "J" & Sufijo()
        Dim id As Integer = CrearProveedor(rif)
        ' Only the spreadsheet-by-mail exchange is on for this supplier.
        Ejecutar("UPDATE PROVEEDOR SET ENVIOCORREOEXCEL = 1 WHERE IPROVEEDOR = @p0", id)
        ' The orders' mail settings name a mail server that is down (nothing listens there).
        Ejecutar("DELETE FROM PARAMETROCORREO WHERE ITIPODOCUMENTO = 1")
        Ejecutar("INSERT INTO PARAMETROCORREO (ITIPODOCUMENTO, RUTA_DOCUMENTO, NOMBRE_REMITENTE, CORREO_REMITENTE, CLAVECORREO_REMITENTE, VBODY, VHOST, VSUBJECT, VNOMBREDOCUMENTO) " &
                 "VALUES (1, 'ordenes', 'COMPRAS', 'compras@farmacia.test', 'clave', 'Orden adjunta', '127.0.0.2', 'ORDEN DE COMPRA', 'ORDEN')")
        Dim orden As Integer = CrearOrden(id, CrearProducto(id, "M-" & rif, "B" & rif), 2)
        ' The failed send throws and leaves the order untransmitted for the next pass.
        Assert.ThrowsAny(Of Exception)(Sub() Call New ServicioWeb().EnviarCorreoExel(Proveedor(rif)))
        Assert.False(Enviada(orden))

        ' The next pass, with this machine's mail server up, writes the order's file again and sends it.
        Ejecutar("UPDATE PARAMETROCORREO SET VHOST = '127.0.0.1' WHERE ITIPODOCUMENTO = 1")
        Call New ServicioWeb().EnviarCorreoExel(Proveedor(rif))

        ' The local mail server drops each mail as a file in correo/new; the one addressed to this
        ' supplier is picked out, with line endings made LF for Parte.
        Dim correo As String = Directory.GetFiles(Path.Combine(CarpetaCorreo, "new")).Select(Function(f) File.ReadAllText(f).Replace(vbCrLf, vbLf)).Single(Function(t) t.Contains("To: " & rif.ToLower & "@proveedor.test"))
        Assert.Contains("Subject: ORDEN DE COMPRA", correo)
        ' The body is the VBODY of the order mail settings.
        Assert.Equal("Orden adjunta", Parte(correo, "text/html"))
        ' The attachment: the order's lines as a spreadsheet.
        Assert.Equal({"Codigo;Descripcion;Cantidad", "M-" & rif & ";PRODUCTO B" & rif & ";2"},
                     Parte(correo, "filename=ORDEN-" & orden & ".csv").TrimStart(ChrW(&HFEFF)).Split({vbCr, vbLf}, StringSplitOptions.RemoveEmptyEntries))
        ' Only the successful pass records the order as sent.
        Assert.True(Enviada(orden))
    End Sub

    <Fact>
    Public Sub Servicio_ElInicioCorreUnaPasadaDeSusProcesos()
        Dim rif As String = "J" & Sufijo()
        Dim id As Integer = CrearProveedor(rif)
        Ejecutar("UPDATE PROVEEDOR SET FTP = 1, ORDENCOMPRA = 1, CATALOGO = 1 WHERE IPROVEEDOR = @p0", id)
        ConfigurarFtp(id, rif)
        Dim producto As Integer = CrearProducto(id, "C1-" & rif, "B1" & rif)
        File.WriteAllLines(Path.Combine(CarpetaFtp, rif, "inventario.txt"), {LineaInventario("C1-" & rif, "B1" & rif, "CONOCIDO", "20", "5", "0")})
        Dim ordenFtp As Integer = CrearOrden(id, producto, 1)
        Dim rifWeb As String = "J" & Sufijo()
        Dim idWeb As Integer = ProveedorWeb(rifWeb, "clave2026")
        Dim ordenWeb As Integer = CrearOrden(idWeb, CrearProducto(idWeb, "M-" & rifWeb, "B" & rifWeb), 1)

        ' Runs the built service under mono in the working folder, with its output redirected.
        Dim inicio As New ProcessStartInfo("mono", """" & Path.Combine(Bin, "Logica.Servicio.exe") & """") With {
            .WorkingDirectory = _entorno.Trabajo, .UseShellExecute = False, .RedirectStandardOutput = True}
        Using servicio As Process = Process.Start(inicio)
            ' The output is read and dropped, so the service never blocks writing to a full pipe.
            AddHandler servicio.OutputDataReceived, Sub(s, e) Return
            Try
                servicio.BeginOutputReadLine()
                ' Up to 90 seconds for the first pass of every process: both orders sent, and the
                ' FTP inventory's 20 with no discount set as the cost.
                Assert.True(Esperar(Function() Enviada(ordenFtp) AndAlso Enviada(ordenWeb) AndAlso
                                        CDec(Valor("SELECT NCOSTOP FROM LISTAPRECIO WHERE IPRODUCTO = @p0", producto)) = 20D, 90))
            Finally
                ' Killed in Finally, so a failed wait does not leave the service running.
                servicio.Kill()
            End Try
        End Using
        ' Each order went out through its own supplier's channel.
        Assert.True(File.Exists(Path.Combine(CarpetaFtp, rif, "PEDIDO-" & ordenFtp & ".txt")))
        Assert.True(File.Exists(Path.Combine(_entorno.CarpetaServicioWeb, "Venta", "Pedido", ordenWeb & ".json")))
    End Sub

    <Fact>
    Public Sub Servicio_TrasUnaDescargaWebFallidaYCorregida_SusProcesosVuelvenALaPausaLarga()
        Dim rif As String = "J" & Sufijo()
        Dim id As Integer = ProveedorWeb(rif, "clave2026")
        ' Web service is switched off for every other supplier, so only this one's downloads
        ' decide whether a web pass fails.
        Ejecutar("UPDATE PROVEEDOR SET WEBSERVICE = 0 WHERE IPROVEEDOR <> @p0", id)
        CrearProducto(id, "C1-" & rif, "B1" & rif)
        Dim carpeta As String = Path.Combine(_entorno.CarpetaServicioWeb, "Inventario")
        Directory.CreateDirectory(carpeta)
        File.Delete(Path.Combine(carpeta, "Catalogo.json"))
        ' Neither file exists, so the first pass of both web loops fails.
        File.Delete(Path.Combine(carpeta, "Existencia.json"))
        Dim lineas As New List(Of String)
        ' Counts the output lines equal to a loop's name, one per pass; the lock guards the list
        ' it shares with the output handler's thread.
        Dim pasadas As Func(Of String, Integer) = Function(proceso)
                                                      SyncLock lineas
                                                          Return lineas.Where(Function(l) l = proceso).Count()
                                                      End SyncLock
                                                  End Function
        Const Catalogo As String = "IniciarProcesoWebServiceCatalogo", Inventario As String = "IniciarProcesoWebServiceInventarioFacturas"

        Dim inicio As New ProcessStartInfo("mono", """" & Path.Combine(Bin, "Logica.Servicio.exe") & """") With {
            .WorkingDirectory = _entorno.Trabajo, .UseShellExecute = False, .RedirectStandardOutput = True}
        Using servicio As Process = Process.Start(inicio)
            AddHandler servicio.OutputDataReceived, Sub(s, e)
                                                        ' Lines are trimmed so they compare equal to the
                                                        ' loop names.
                                                        If e.Data IsNot Nothing Then SyncLock lineas : lineas.Add(e.Data.Trim()) : End SyncLock
                                                    End Sub
            Try
                servicio.BeginOutputReadLine()
                ' The first pass of both web loops fails: the service has neither file yet.
                Assert.True(Esperar(Function() pasadas(Catalogo) = 1 AndAlso pasadas(Inventario) = 1, 60))
                ' 7 seconds, inside the retry pause, before the files appear, so the next pass is
                ' that retry.
                Threading.Thread.Sleep(7000)
                File.WriteAllText(Path.Combine(carpeta, "Catalogo.json"), New JArray(
                    New JObject(New JProperty("Codigo", "C1-" & rif), New JProperty("Descripcion", "CONOCIDO"), New JProperty("CodigoBarra", "B1" & rif), New JProperty("PrecioRef", "20"), New JProperty("Existencia", "5"))).ToString)
                File.WriteAllText(Path.Combine(carpeta, "Existencia.json"), New JArray(
                    New JObject(New JProperty("Codigo", "C1-" & rif), New JProperty("PrecioRef", "20"), New JProperty("Existencia", "5"))).ToString)
                ' The retry 15 seconds later downloads both; after it each loop waits its 15 minutes.
                Assert.True(Esperar(Function() pasadas(Catalogo) = 2 AndAlso pasadas(Inventario) = 2, 30))
                ' 22 more seconds, past another 15-second retry, with no third pass: after a
                ' success each loop is in its long wait.
                Threading.Thread.Sleep(22000)
                Assert.Equal(2, pasadas(Catalogo))
                Assert.Equal(2, pasadas(Inventario))
            Finally
                servicio.Kill()
            End Try
        End Using
        ' The successful catalog pass set the supplier's last catalog synchronization.
        Assert.NotNull(Valor("SELECT DULTSINCATALOGO FROM PROVEEDOR WHERE IPROVEEDOR = @p0", id))
        ' The retry's inventory pass stored the stock of 5.
        Assert.Equal(5, CInt(Valor("SELECT ICANTIDAD FROM INVENTARIOPROVEEDOR WHERE IPROVEEDOR = @p0 AND VCODIGO = @p1", id, "C1-" & rif)))
    End Sub

End Class
