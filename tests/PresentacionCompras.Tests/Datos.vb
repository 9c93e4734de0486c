Imports System.Configuration
Imports System.IO

''' <summary>
''' The rows the purchasing screen tests start from, made through the program's controllers as its
''' screens make them: suppliers with their behaviours and exchange settings, and the products a
''' supplier offers, loaded from its inventory list; and the local servers those settings name.
''' </summary>
Friend Module Datos

    Public ReadOnly Bin As String = AppDomain.CurrentDomain.BaseDirectory
    ''' <summary>
    ''' The folder the local FTP server (scripts/ftp.sh) serves, beside the build's bin.
    ''' </summary>
    Public ReadOnly CarpetaFtp As String = Path.GetFullPath(Path.Combine(Bin, "..", "ftp"))
    ''' <summary>
    ''' The Maildir of the local mail server (scripts/smtp.sh), beside the build's bin.
    ''' </summary>
    Public ReadOnly CarpetaCorreo As String = Path.GetFullPath(Path.Combine(Bin, "..", "correo"))
    Public ReadOnly UrlServicioWeb As String = "http://127.0.0.1:" & ConfigurationManager.AppSettings("PuertoServicioWeb") & "/"

    ''' <summary>
    ''' A supplier saved as the supplier card saves a new one: the given behaviours ticked, the
    ''' given electronic exchange and FTP settings filled in, its mail and the part of the VAT it
    ''' withholds; read back by its RIF.
    ''' </summary>
    Public Function NuevoProveedor(ByVal comportamientos() As String, Optional ByVal intercambio As Dictionary(Of String, String) = Nothing,
                                   Optional ByVal ftp As Dictionary(Of String, String) = Nothing, Optional ByVal correo As String = "compras@drogueria.test",
                                   Optional ByVal retencionIva As Decimal = 0) As Proveedor
        Dim ctrl As New CtrlProveedor()
        Dim proveedor As New Proveedor With {.Id = 0, .Rif = ProveedorTests.RifNuevo(), .Descripcion = Unico("DROGUERIA "),
                                             .Direccion = "AV. PRINCIPAL", .descripcionCiudad = "CARACAS",
                                             .Telefono = "02125550000", .CorreoElectronico = correo,
                                             .Estatus = EnumEstatus.Registro.Activo, .Rent = retencionIva}
        proveedor.Retencion.IdIVA = 1
        proveedor.TipoProveedor.ITipoProveedor = 1
        Dim lista As List(Of Comportamiento) = ctrl.ObtenerComportamiento(0)
        lista.ForEach(Sub(c) c.Valor = comportamientos.Contains(c.Descripcion))
        Dim electronico As List(Of IntercambioElectronico) = ctrl.ObtenerIntercambioElectronico(0)
        If intercambio IsNot Nothing Then electronico.ForEach(Sub(i) If intercambio.ContainsKey(i.Codigo) Then i.ValordeDatos = intercambio(i.Codigo))
        Dim datosFtp As List(Of IntercambioFTP) = ctrl.ObtenerFTP(0)
        If ftp IsNot Nothing Then datosFtp.ForEach(Sub(f) If ftp.ContainsKey(f.Codigo) Then f.ValordeDatos = ftp(f.Codigo))
        Dim guardado As Boolean
        Responder(DialogResult.Yes, Sub() guardado = ctrl.Guardar(proveedor, lista, New List(Of Producto), electronico,
                                                                   ctrl.ObtenerFormatoInventarioProveedor(0), datosFtp))
        Assert.True(guardado)
        Return ctrl.ObtenerItemFull(proveedor.Rif, EnumBuscarPor.Proveedor.CodigoProveedor)
    End Function

    ''' <summary>
    ''' A supplier that takes its orders through the web service (the stand-in the tests start),
    ''' with the login the stand-in accepts, and any other behaviours given.
    ''' </summary>
    Public Function ProveedorServicioWeb(ParamArray otros() As String) As Proveedor
        Return NuevoProveedor({"I.E WebService", "I.E Orden Compra"}.Concat(otros).ToArray(), New Dictionary(Of String, String) From {
            {"VURL", UrlServicioWeb}, {"VURLWEBSERVICE", UrlServicioWeb}, {"VLOGIN", "farmacia"}, {"VPASSWORD", "clave2026"},
            {"VCONEXIONCLI", "CLIENTE-1"}, {"VCONEXIONPROV", "SEDE-1"}})
    End Function

    ''' <summary>
    ''' A supplier that takes its orders by FTP, in a folder of its own on the local server; its
    ''' address for the electronic exchange is the web service's, as the order screens check it.
    ''' </summary>
    Public Function ProveedorFtp(ByVal carpeta As String) As Proveedor
        Directory.CreateDirectory(Path.Combine(CarpetaFtp, carpeta))
        Return NuevoProveedor({"I.E Ftp", "I.E Orden Compra"},
            New Dictionary(Of String, String) From {{"VURL", UrlServicioWeb}, {"VCONEXIONCLI", "CLIENTE-1"}, {"VCONEXIONPROV", "SEDE-1"}},
            New Dictionary(Of String, String) From {{"VURLSERVIDOR", ConfigurationManager.AppSettings("ServidorFTP") & carpeta & "/"},
                {"VLOGIN", "proveedor"}, {"VPASSWORD", "proveedor2026"}, {"VNOMBREARCHIVOPEDIDO", "PEDIDO"}})
    End Function

    ''' <summary>
    ''' Products the supplier offers, made new from its inventory list (name, price, units, commercial
    ''' discount each), as the inventory import saves them.
    ''' </summary>
    Public Function ProductosImportados(ByVal idProveedor As Integer, ParamArray filas() As ImportarInventarioProveedor) As List(Of InventarioProveedor2)
        Assert.Equal(String.Empty, New CtrlProveedor().ActualizarInvProveedor(filas.ToList(), idProveedor, 1))
        Dim inventario As List(Of InventarioProveedor2) = New CtrlOrdenCompra3().ObtenerInventarioProveedor(idProveedor, String.Empty)
        Return filas.Select(Function(f) inventario.Single(Function(i) i.ProductoDescripcion = f.Producto)).ToList()
    End Function

    Public Function Fila(ByVal nombre As String, ByVal precio As Decimal, ByVal existencia As Integer, Optional ByVal descuento As Decimal = 0) As ImportarInventarioProveedor
        Return New ImportarInventarioProveedor With {.Codigo = Unico("C"), .CodigoBarra = Unico("759"), .Producto = nombre,
                                                     .Precio = precio, .Existencia = existencia, .Descuento = descuento}
    End Function

    ''' <summary>
    ''' The units of a product in a location, as the inventory screens read them.
    ''' </summary>
    Public Function Existencia(ByVal idProducto As Integer, ByVal idUbicacion As Integer) As Integer
        Return New CtrlInventario().ObtenerInventario(idProducto, 0, 0, idUbicacion).Sum(Function(i) i.Cantidad)
    End Function

End Module

''' <summary>
''' The suppliers' web service stand-in, started for the tests on the port of the settings with the
''' login the test suppliers use, keeping what it is sent in a folder beside the build's bin.
''' </summary>
Public Class ServicioWebLocal
    Implements IDisposable

    Public ReadOnly Carpeta As String = Path.GetFullPath(Path.Combine(Bin, "..", "servicioweb"))
    Private ReadOnly _servidor As ServicioWebProveedor.Servidor

    Public Sub New()
        Directory.CreateDirectory(Carpeta)
        _servidor = New ServicioWebProveedor.Servidor(CInt(ConfigurationManager.AppSettings("PuertoServicioWeb")), Carpeta, "farmacia", "clave2026")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _servidor.Dispose()
    End Sub
End Class
