' Covers supplier maintenance through CtrlProveedor on the program's database. A full save takes
' the supplier together with its behaviour flags, electronic exchange values, inventory column
' format and FTP values; each is read from the controller with id 0 as a starting list, edited by
' its description or code and read back by the supplier's id. The RIF must be unique and present,
' rows of a bulk load need RIF and name, and an inventory import replaces the supplier's list.
' Creating new products during import needs an explicit flag.
Imports EntidadNegocio.General
Imports EntidadNegocio.MMS
Imports LogicaNegocio.MMS
Imports Xunit

''' <summary>
''' Suppliers through CtrlProveedor: saved with their settings and read back, the RIF rule, the
''' bulk load, and the import of a supplier's inventory.
''' </summary>
Public Class ProveedorTests

    <Fact>
    Public Sub Guardar_ProveedorConComportamientoIntercambioFtpFormatoYRetencion_SeLeeIgual()
        Dim ctrl As New CtrlProveedor()
        Dim proveedor As New Proveedor With {.Id = 0, .Rif = Unico("J-"), .Descripcion = Unico("DROGUERIA "),
                                             .Direccion = "AV. BOLIVAR", .descripcionCiudad = "VALENCIA",
                                             .Estatus = EnumEstatus.Registro.Activo, .Rent = 75, .RetISLR = 2}
        proveedor.Retencion.IdIVA = 1
        proveedor.Retencion.IdISLR = 2
        proveedor.TipoProveedor.ITipoProveedor = 1
        ' With id 0 each getter gives the default list for a new supplier, which the test edits
        ' before saving.
        Dim comportamiento As List(Of Comportamiento) = ctrl.ObtenerComportamiento(0)
        comportamiento.Single(Function(c) c.Descripcion = "I.E Ftp").Valor = True
        Dim intercambio As List(Of IntercambioElectronico) = ctrl.ObtenerIntercambioElectronico(0)
        ' A value with an ampersand checks that the text is stored and read back unchanged.
        intercambio.Single(Function(i) i.Codigo = "VLOGIN").ValordeDatos = "farmacia & cia"
        Dim formato As List(Of FormatoExcelInventarioProveedor) = ctrl.ObtenerFormatoInventarioProveedor(0)
        formato.Single(Function(f) f.DescripcionFormato = "PRECIO").NombreColumna = "PVP"
        Dim ftp As List(Of IntercambioFTP) = ctrl.ObtenerFTP(0)
        ftp.Single(Function(f) f.Codigo = "VURLSERVIDOR").ValordeDatos = "ftp.drogueria.test"

        Dim guardado As Boolean
        ' Guardar shows confirmation boxes, which ConfirmandoMensajes answers with Yes so the save
        ' can finish.
        ConfirmandoMensajes(Sub() guardado = ctrl.Guardar(proveedor, comportamiento, New List(Of Producto), intercambio, formato, ftp))

        Assert.True(guardado)
        ' The supplier is looked up by RIF, which is unique, so the search returns this supplier.
        Dim leido As Proveedor = ctrl.ObtenerItemFull(proveedor.Rif, EnumBuscarPor.Proveedor.CodigoProveedor)
        Assert.True(leido.Id > 0)
        Assert.Equal(proveedor.Descripcion, leido.Descripcion)
        Assert.Equal("VALENCIA", leido.descripcionCiudad)
        Assert.Equal(75D, leido.Rent)
        Assert.Equal(2D, leido.RetISLR)
        Assert.Equal(1, leido.Retencion.IdIVA)
        Assert.Equal(2, leido.Retencion.IdISLR)
        Assert.Equal(1, leido.TipoProveedor.ITipoProveedor)
        Assert.Equal(EnumEstatus.Registro.Activo, leido.Estatus)
        ' Only the behaviour flag turned on comes back as true.
        Assert.Equal({"I.E Ftp"}, leido.Comportamiento.Where(Function(c) c.Valor).Select(Function(c) c.Descripcion))
        Assert.Equal("farmacia & cia", ctrl.ObtenerIntercambioElectronico(leido.Id).Single(Function(i) i.Codigo = "VLOGIN").ValordeDatos)
        Assert.Equal("ftp.drogueria.test", ctrl.ObtenerFTP(leido.Id).Single(Function(f) f.Codigo = "VURLSERVIDOR").ValordeDatos)
        Assert.Equal("PVP", ctrl.ObtenerFormatoInventarioProveedor(leido.Id).Single(Function(f) f.DescripcionFormato = "PRECIO").NombreColumna)
        ' The supplier's own RIF is no conflict when its own id is passed.
        Assert.Equal(String.Empty, ctrl.ValidarDatosProveedor(leido.Id, leido.Rif))
    End Sub

    <Fact>
    Public Sub Guardar_ElRifDeOtroProveedorSeRechaza()
        Dim existente As Proveedor = NuevoProveedor()
        ' Saved with no ISLR withholding type, it takes type 1.
        Assert.Equal(1, existente.Retencion.IdISLR)
        Dim ctrl As New CtrlProveedor()
        Dim repetido As New Proveedor With {.Id = 0, .Rif = existente.Rif, .Descripcion = Unico("OTRA "),
                                            .Direccion = "CALLE 1", .descripcionCiudad = "", .Estatus = EnumEstatus.Registro.Activo}

        ' With id 0 any supplier already holding the RIF counts as another one.
        Assert.Equal("EXISTE OTRO PROVEEDOR CON ESTE RIF", ctrl.ValidarDatosProveedor(0, existente.Rif))
        Dim ex As Exception = Nothing
        ConfirmandoMensajes(Sub() ex = Record.Exception(Sub() ctrl.Guardar(repetido, New List(Of Comportamiento), New List(Of Producto),
                                                                          New List(Of IntercambioElectronico), New List(Of FormatoExcelInventarioProveedor),
                                                                          New List(Of IntercambioFTP))))
        ' Guardar raises the same message that ValidarDatosProveedor returns.
        Assert.Contains("EXISTE OTRO PROVEEDOR CON ESTE RIF", ex.Message)
        ' The rejected save added no second supplier with that RIF.
        Assert.Single(ctrl.ObtenerItemsLight(existente.Rif, EnumBuscarPor.Proveedor.CodigoProveedor))
    End Sub

    <Fact>
    Public Sub ProveedorValido_SinRifNoSeGuarda()
        Dim ex As Exception = Assert.Throws(Of Exception)(
            Sub() Call New CtrlProveedor().ProveedorValido(New Proveedor With {.Rif = "", .Descripcion = "X", .Direccion = "Y"}))
        ' The message ends with the name of the empty field.
        Assert.EndsWith("Rif", ex.Message)
    End Sub

    <Fact>
    Public Sub ActualizarCargaMasivaProveedor_CargaLasFilasCompletasYNombraLasOtras()
        Dim ctrl As New CtrlProveedor()
        Dim rif As String = Unico("J-")
        Dim filas As New List(Of CargaMasivaProveedor) From {
            New CargaMasivaProveedor With {.Rif = rif, .Descripcion = "DROGUERIA MASIVA", .Direccion = "ZONA INDUSTRIAL",
                                           .Ciudad = "MARACAY", .Telefono = "0243", .Correo = "m@d.test"},
            New CargaMasivaProveedor With {.Rif = "", .Descripcion = "SIN RIF"}}

        ' Rows are counted from 1: the second row lacks a RIF and is named by its number, while
        ' the first is loaded.
        Assert.Equal("FILAS SIN RIF O NOMBRE NO CARGADAS: 2", ctrl.ActualizarCargaMasivaProveedor(filas))

        Dim cargado As Proveedor = ctrl.ObtenerItemFull(rif, EnumBuscarPor.Proveedor.CodigoProveedor)
        Assert.Equal("DROGUERIA MASIVA", cargado.Descripcion)
        Assert.Equal("MARACAY", cargado.descripcionCiudad)
        Assert.Empty(ctrl.ObtenerItemsLight("SIN RIF", EnumBuscarPor.Proveedor.Nombre))
    End Sub

    <Fact>
    Public Sub ActualizarInvProveedor_ImportaElInventarioYLoLeeConSusCostos()
        Dim proveedor As Proveedor = NuevoProveedor()
        Dim ctrl As New CtrlProveedor()
        Dim nombre As String = Unico("AMOXICILINA ")
        Dim filas As New List(Of ImportarInventarioProveedor) From {Fila(nombre, 20D, 40, 10D)}

        ' Before import, the controller warns that the file has products not yet known.
        Assert.Equal("EXISTEN PRODUCTOS NUEVOS DESEA GUARDARLOS", ctrl.MensajeInventarioProveedor(filas, proveedor.Id))
        ' The last argument 1 allows new products to be created; an empty string means the import
        ' succeeded.
        Assert.Equal(String.Empty, ctrl.ActualizarInvProveedor(filas, proveedor.Id, 1))

        Dim leido As InventarioProveedor2 = Assert.Single(New CtrlOrdenCompra3().ObtenerInventarioProveedor(proveedor.Id, String.Empty))
        Assert.Equal(nombre, leido.ProductoDescripcion)
        Assert.Equal(20D, leido.CostoBruto)
        ' Net cost applies the row's 10% discount: 20 − 2 = 18.
        Assert.Equal(18D, leido.CostoNeto)
        Assert.Equal(40, leido.Inventario)
        ' After the import the product is known, so there is no warning anymore.
        Assert.Equal(String.Empty, ctrl.MensajeInventarioProveedor(filas, proveedor.Id))
        Assert.Contains(ctrl.ObtenerProveedor(), Function(p) p.Id = proveedor.Id)

        ' A new import replaces the supplier's inventory: the product it no longer lists goes.
        Dim otro As String = Unico("CETIRIZINA ")
        ' The second import lists only the new product, so the first one leaves the supplier's
        ' inventory.
        Assert.Equal(String.Empty, ctrl.ActualizarInvProveedor(New List(Of ImportarInventarioProveedor) From {Fila(otro, 5D, 3)}, proveedor.Id, 1))
        Assert.Equal({otro}, New CtrlOrdenCompra3().ObtenerInventarioProveedor(proveedor.Id, String.Empty).Select(Function(i) i.ProductoDescripcion))
    End Sub

    <Fact>
    Public Sub ActualizarInvProveedor_SinActivarNoCreaProductosNuevos()
        Dim proveedor As Proveedor = NuevoProveedor()
        Dim filas As New List(Of ImportarInventarioProveedor) From {Fila(Unico("LORATADINA "), 7D, 10)}

        ' With 0 the import still succeeds but skips the unknown product, so nothing is added and
        ' the warning remains.
        Assert.Equal(String.Empty, New CtrlProveedor().ActualizarInvProveedor(filas, proveedor.Id, 0))

        Assert.Empty(New CtrlOrdenCompra3().ObtenerInventarioProveedor(proveedor.Id, String.Empty))
        Assert.Equal("EXISTEN PRODUCTOS NUEVOS DESEA GUARDARLOS", New CtrlProveedor().MensajeInventarioProveedor(filas, proveedor.Id))
    End Sub

End Class
