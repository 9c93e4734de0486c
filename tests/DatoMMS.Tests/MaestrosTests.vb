' Each test saves a uniquely named master row under Dialogos.Responder, answering Yes, and then
' finds it in the controller's list. The DatoDuplicado checks run on that list after an extra row
' is added to it. One test points ConfServidor.xml at a closed local port and restores the file in
' Finally.
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Windows.Forms
Imports EntidadNegocio.General
Imports EntidadNegocio.MMS
Imports LogicaNegocio.MMS
Imports Xunit

''' <summary>
''' The product masters through their controllers, as their screens save them: the edited rows of
''' the list go in one call after the confirmation. Each is listed back, and a second active row
''' with the same name (any case) is refused.
''' </summary>
Public Class MaestrosTests

    ''' <summary>
    ''' The prefix, a space and 10 upper-case hex characters from a new GUID.
    ''' </summary>
    Private Shared Function Unico(prefijo As String) As String
        Return prefijo & " " & Guid.NewGuid().ToString("N").Substring(0, 10).ToUpper()
    End Function

    ''' <summary>
    ''' The save must open exactly one box, captioned "Guardar información", and return True. A save
    ''' that also shows an error box fails here.
    ''' </summary>
    Private Shared Sub GuardarConfirmando(guardar As Func(Of Boolean))
        Dim resultado As Boolean
        Dim titulos = Dialogos.Responder(DialogResult.Yes, Sub() resultado = guardar())
        Assert.Equal({"Guardar información"}, titulos)
        Assert.True(resultado)
    End Sub

    <Fact>
    Public Sub Almacen_SeGuardaSeListaYSeRechazaRepetido()
        Dim ctrl As New CtrlAlmacen
        Dim nombre = Unico("CENTRAL")
        Dim nuevo As New Almacen With {.Descripcion = nombre, .Ventas = True, .Estatus = EnumEstatus.Registro.Activo, .Edicion = EnumEstatus.Edicion.Nuevo}
        GuardarConfirmando(Function() ctrl.GuardarListaAlmacenes(New List(Of Almacen) From {nuevo}))

        Dim lista = ctrl.ObtenerItems()
        Dim leido = lista.Single(Function(a) a.Descripcion = nombre)
        Assert.True(leido.Ventas)
        Assert.False(leido.Consignacion)
        ' The "NO DEFINIDO" warehouse is left out of the list.
        Assert.DoesNotContain(lista, Function(a) a.Descripcion = "NO DEFINIDO")

        lista.Add(New Almacen With {.Descripcion = nombre.ToLower(), .Estatus = EnumEstatus.Registro.Activo})
        ' A lower-case copy of the name counts as a duplicate of the saved row, so the comparison
        ' ignores case.
        Assert.True(ctrl.DatoDuplicado(lista, nombre))
        ' Two new rows whose names differ only in the case of the last letter are refused. Guardar
        ' throws this exception instead of showing a box, which is why no Responder is used.
        Dim ex = Assert.Throws(Of Exception)(Function() ctrl.GuardarListaAlmacenes(New List(Of Almacen) From {
            New Almacen With {.Descripcion = nombre & "X", .Estatus = EnumEstatus.Registro.Activo, .Edicion = EnumEstatus.Edicion.Nuevo},
            New Almacen With {.Descripcion = nombre & "x", .Estatus = EnumEstatus.Registro.Activo, .Edicion = EnumEstatus.Edicion.Nuevo}}))
        Assert.Equal("Existen registros con datos repetidos", ex.Message)
    End Sub

    <Fact>
    Public Sub Almacen_GuardarEnviaLosAlmacenesEditados()
        Dim ctrl As New CtrlAlmacen
        Dim nombre = Unico("SUR")
        ' Guardar, like GuardarListaAlmacenes, saves a list of new rows after confirmation.
        GuardarConfirmando(Function() ctrl.Guardar(New List(Of Almacen) From {
            New Almacen With {.Descripcion = nombre, .Estatus = EnumEstatus.Registro.Activo, .Edicion = EnumEstatus.Edicion.Nuevo}}))
        Assert.Contains(ctrl.ObtenerItems(), Function(a) a.Descripcion = nombre)
    End Sub

    <Fact>
    Public Sub Ubicacion_SeGuardaEnSuAlmacenSeListaYSeRechazaRepetida()
        Dim ctrl As New CtrlUbicacion
        Dim nombre = Unico("ESTANTE")
        Dim nueva As New Ubicacion With {.Descripcion = nombre, .Estatus = EnumEstatus.Registro.Activo, .Edicion = EnumEstatus.Edicion.Nuevo}
        nueva.IdAlmacen = 1
        GuardarConfirmando(Function() ctrl.GuardarListaUbicaciones(New List(Of Ubicacion) From {nueva}))

        Dim lista = ctrl.ObtenerItems()
        Dim leida = lista.Single(Function(u) u.Descripcion = nombre)
        ' The location is stored under warehouse 1 and reads back with Almacen.Id 1.
        Assert.Equal(1, leida.Almacen.Id)
        Assert.Equal(leida.Id, ctrl.ObtenerItem(leida.Id).Id)
        ' A location without stock may be deactivated.
        Assert.Equal("", ctrl.UbicacionExistencia(leida.Id))

        lista.Add(New Ubicacion With {.Descripcion = nombre, .Estatus = EnumEstatus.Registro.Activo})
        ' The duplicate check also matches when the searched name is given in lower case.
        Assert.True(ctrl.DatoDuplicado(lista, nombre.ToLower()))
    End Sub

    <Fact>
    Public Sub Ubicacion_PorTipoAlmacenDaLasDeCadaAlmacenPromocional()
        Dim ctrl As New CtrlUbicacion
        Dim almacenes As New List(Of Almacen) From {New Almacen With {.Id = 1, .TipoAlmacen = EnumTipos.TipoAlmacen.Venta},
                                                    New Almacen With {.Id = 2, .TipoAlmacen = EnumTipos.TipoAlmacen.Promocional},
                                                    New Almacen With {.Id = 3, .TipoAlmacen = EnumTipos.TipoAlmacen.Promocional}}
        Dim ubicaciones As New List(Of Ubicacion)
        For Each id In {1, 2, 3}
            ubicaciones.Add(New Ubicacion With {.Descripcion = "ESTANTE " & id, .IdAlmacen = id})
        Next

        ' Only locations whose warehouse is Promocional come back, in list order. ESTANTE 2 and 3
        ' belong to warehouses 2 and 3, while ESTANTE 1 belongs to Venta warehouse 1.
        Assert.Equal({"ESTANTE 2", "ESTANTE 3"}, ctrl.ObtenerItemsPorTipoAlmacen(ubicaciones, almacenes).Select(Function(u) u.Descripcion))
        ' With no promotional warehouse there is no location to give.
        Assert.Empty(ctrl.ObtenerItemsPorTipoAlmacen(ubicaciones, almacenes.Take(1).ToList()))
    End Sub

    <Fact>
    Public Sub Categoria_SeGuardaComoArbolConSuRuta()
        Dim ctrl As New CtrlCategoria
        Dim clase = Unico("MEDICAMENTOS")
        ' GuardarCategorias is called without Responder and returns True directly.
        Assert.True(ctrl.GuardarCategorias(New List(Of Categoria) From {New Categoria With {.Descripcion = clase, .Estatus = EnumEstatus.Registro.Activo}}))
        Dim padre = Assert.Single(ctrl.ObtenerItems(clase, EnumBuscarPor.Categoria.Descripcion))
        Dim subclase = Unico("ANALGESICOS")
        ' The subclass names its parent by the parent's Id.
        Assert.True(ctrl.GuardarCategorias(New List(Of Categoria) From {New Categoria With {.Descripcion = subclase, .IdPadre = padre.Id, .Estatus = EnumEstatus.Registro.Activo}}))

        Dim hija = ctrl.ObtenerItems().Single(Function(c) c.Descripcion = subclase)
        Assert.Equal(padre.Id, hija.IdPadre)
        ' A second-level category has the parent's name in Nodo1, its own name in Nodo2 and an
        ' empty Nodo3. Its full description joins the two with " / ".
        Assert.Equal(clase, hija.Nodo1)
        Assert.Equal(subclase, hija.Nodo2)
        Assert.Equal("", hija.Nodo3)
        Assert.Equal(clase & " / " & subclase, hija.descripcionCompleta)
    End Sub

    <Fact>
    Public Sub Fabricante_SeGuardaSeListaYSeRechazaRepetido()
        Dim ctrl As New CtrlFabricante
        Dim nombre = Unico("LABORATORIOS")
        GuardarConfirmando(Function() ctrl.GuardarListaFabricantes(New List(Of Fabricante) From {
            New Fabricante With {.Descripcion = nombre, .Estatus = EnumEstatus.Registro.Activo, .Edicion = EnumEstatus.Edicion.Nuevo}}))

        Dim lista = ctrl.ObtenerItems()
        Dim leido = lista.Single(Function(f) f.Descripcion = nombre)
        ' A search by description returns exactly this maker.
        Assert.Equal(nombre, Assert.Single(ctrl.ObtenerItems(nombre, EnumBuscarPor.Fabricante.Descripcion)).Descripcion)
        lista.Add(New Fabricante With {.Descripcion = nombre, .Estatus = EnumEstatus.Registro.Activo})
        Assert.True(ctrl.DatoDuplicado(lista, nombre))

        ' Deactivated, it no longer counts as a repeat.
        leido.Estatus = EnumEstatus.Registro.Inactivo
        leido.Edicion = EnumEstatus.Edicion.Editado
        GuardarConfirmando(Function() ctrl.GuardarListaFabricantes(New List(Of Fabricante) From {leido}))
        Dim relista = ctrl.ObtenerItems()
        Assert.Equal(EnumEstatus.Registro.Inactivo, relista.Single(Function(f) f.Id = leido.Id).Estatus)
        relista.Add(New Fabricante With {.Descripcion = nombre, .Estatus = EnumEstatus.Registro.Activo})
        ' The inactive row is no longer counted, so a new active row with the same name is not a
        ' duplicate.
        Assert.False(ctrl.DatoDuplicado(relista, nombre))
    End Sub

    <Fact>
    Public Sub Presentacion_SeGuardaSeListaYSeRechazaRepetida()
        Dim ctrl As New CtrlPresentacion
        Dim nombre = Unico("CAJA X 10")
        ' The entity is written in full because Presentacion is also the root of the report
        ' namespace used in InventarioTests. This entity marks a new row through StatusEdicion
        ' instead of Edicion.
        GuardarConfirmando(Function() ctrl.Guardar(New List(Of EntidadNegocio.MMS.Presentacion) From {
            New EntidadNegocio.MMS.Presentacion With {.Descripcion = nombre, .Editable = True, .Estatus = EnumEstatus.Registro.Activo, .StatusEdicion = EnumEstatus.Edicion.Nuevo}}))

        Dim lista = ctrl.ObtenerItems()
        Assert.Contains(lista, Function(p) p.Descripcion = nombre)
        lista.Add(New EntidadNegocio.MMS.Presentacion With {.Descripcion = nombre, .Estatus = EnumEstatus.Registro.Activo})
        Assert.True(ctrl.DatoDuplicado(lista, nombre))
    End Sub

    <Fact>
    Public Sub PrincipioActivo_SeGuardaSeListaYSeRechazaRepetido()
        Dim ctrl As New CtrlPrincipioActivo
        Dim nombre = Unico("PARACETAMOL")
        GuardarConfirmando(Function() ctrl.GuardarPrincipioActivo(New List(Of PrincipioActivo) From {
            New PrincipioActivo With {.Descripcion = nombre, .Editable = True, .Estatus = EnumEstatus.Registro.Activo, .Edicion = EnumEstatus.Edicion.Nuevo}}))

        Dim lista = ctrl.ObtenerItems()
        Dim leido = lista.Single(Function(p) p.Descripcion = nombre)
        Assert.Equal(nombre, ctrl.ObtenerItem(leido.IdPrincipio).Descripcion)
        lista.Add(New PrincipioActivo With {.Descripcion = nombre, .Estatus = EnumEstatus.Registro.Activo})
        Assert.True(ctrl.DatoDuplicado(lista, nombre))
    End Sub

    <Fact>
    Public Sub TipoProducto_SeGuardaSeListaYSeRechazaRepetido()
        Dim ctrl As New CtrlTipoProducto
        Dim nombre = Unico("MEDICINAS")
        GuardarConfirmando(Function() ctrl.GuardarListaTipos(New List(Of TipoProducto) From {
            New TipoProducto With {.Descripcion = nombre, .Estatus = EnumEstatus.Registro.Activo, .Edicion = EnumEstatus.Edicion.Nuevo}}))

        Dim lista = ctrl.ObtenerItems()
        Assert.Contains(lista, Function(t) t.Descripcion = nombre)
        lista.Add(New TipoProducto With {.Descripcion = nombre, .Estatus = EnumEstatus.Registro.Activo})
        Assert.True(ctrl.DatoDuplicado(lista, nombre))
    End Sub

    <Fact>
    Public Sub TipoProducto_SinServidorFallaConSuMensaje()
        Dim confServidor As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ConfServidor.xml")
        Dim original As String = File.ReadAllText(confServidor)
        Dim escucha As New TcpListener(IPAddress.Loopback, 0)
        escucha.Start()
        ' The same free-port step as PuertoLibre in DatoGeneralTests: the system picks port 0's
        ' replacement, the port is read, and the listener stops.
        Dim puerto As Integer = CType(escucha.LocalEndpoint, IPEndPoint).Port
        escucha.Stop()
        Try
            Dim xml As XElement = XElement.Parse(original)
            xml.Element("SERVIDOR").Value = "127.0.0.1," & puerto
            xml.Save(confServidor)
            ' With no server reachable, ObtenerItems throws ApplicationException, and its message
            ' starts with the method name.
            Dim ex = Assert.Throws(Of ApplicationException)(Function() New CtrlTipoProducto().ObtenerItems())
            Assert.StartsWith("ERROR EN: ObtenerItems", ex.Message)
        Finally
            ' The original file text is written back even when an assertion fails.
            File.WriteAllText(confServidor, original)
        End Try
    End Sub

    <Fact>
    Public Sub MotivoAjuste_SeGuardaSeListaYSeRechazaRepetido()
        Dim ctrl As New CtrlMotivoAjuste
        Dim nombre = Unico("MERMA")
        GuardarConfirmando(Function() ctrl.Guardar(New List(Of MotivoAjuste) From {
            New MotivoAjuste With {.Descripcion = nombre, .Editable = True, .Estatus = EnumEstatus.Registro.Activo, .Edicion = EnumEstatus.Edicion.Nuevo}}))

        Dim lista = ctrl.ObtenerItems()
        Dim leido = lista.Single(Function(m) m.Descripcion = nombre)
        ' The motive can also be read by its Id and keeps the saved name.
        Assert.Equal(nombre, ctrl.ObtenerItem(leido.Id).Descripcion)
        lista.Add(New MotivoAjuste With {.Descripcion = nombre, .Estatus = EnumEstatus.Registro.Activo})
        Assert.True(ctrl.DatoDuplicado(lista, nombre))
    End Sub

End Class
