' Drives the company, branch, settings, parameter, inventory-import, backup and restore
' controllers end to end against the program's database, then reads rows back through Fila to
' check what each call stored. Calls that open message boxes run inside ConfirmandoMensajes, whose
' watcher answers Yes so no modal box stops the test, and whose returned list shows which boxes
' appeared. Keys come from Sufijo or _azar, so each run inserts rows that rows from earlier runs
' cannot collide with. The restore tests point the shared Configuracion.ListaConfiguracion at a
' local ServidorCentral, give it a status and JSON body for each service operation, and check both
' the XML the controller builds and the request bodies it sent. Tests overwrite Configuracion's
' shared settings and none restores them, which is why the assembly turns off parallel test runs.
Imports Dato.CMS
Imports EntidadNegocio.CMS
Imports EntidadNegocio.General
Imports EntidadNegocio.MMS
Imports EntidadNegocio.RALBETO
Imports LogicaNegocio.CMS
Imports Xunit

''' <summary>
''' Company and configuration data through 016's controllers, down to the procedures of db/ on
''' the SQL Server stand-in. One class, because the restore tests set the shared settings of
''' Configuracion.
''' </summary>
Public Class CmsTests

    ''' <summary>
    ''' Shared source of numeric ids for settings and clients whose keys the test picks itself. Each
    ''' test draws from its own range, so ids from different tests do not meet.
    ''' </summary>
    Private Shared ReadOnly _azar As New Random

    ''' <summary>
    ''' Gives nine upper-case hex characters from a new GUID. For example, "J" &amp; Sufijo() gives
    ''' a ten-character RIF that no earlier run has stored.
    ''' </summary>
    Private Shared Function Sufijo() As String
        Return Guid.NewGuid().ToString("N").Substring(0, 9).ToUpper
    End Function

    <Fact>
    Public Sub Sociedad_GuardadaSeEncuentra_YOtraConElMismoRifNoSeGuarda()
        Dim ctrl As New CtrlSociedad
        ' A fresh RIF means the lookups and the duplicate check below see only the company this
        ' test creates.
        Dim rif As String = "J" & Sufijo()
        ' IdSociedad "0" is passed for a company not yet stored; the row read back at 35 carries
        ' its own id, which 40 uses for the lookup by id.
        Dim sociedad As New Sociedad With {.IdSociedad = "0", .Rif = rif, .Nombre = "DROGUERIA " & rif, .Logo = "logo.png",
            .Direccion = "AV. PRINCIPAL", .Correo = "a@b.com", .Telefono = "0212", .TelefMovil = "0414",
            .PerContacto = "ANA", .NroSerial = "Z1", .Estatus = EnumEstatus.Registro.Activo}
        Dim guardada As Boolean

        ' Guardar may ask for confirmation. ConfirmandoMensajes answers it with Yes on a
        ' background watcher, so the call returns instead of waiting on a modal box.
        ConfirmandoMensajes(Sub() guardada = ctrl.Guardar(sociedad))

        Assert.True(guardada)
        ' Assert.Single both proves exactly one company has this RIF and returns it for the field
        ' checks.
        Dim hallada As Sociedad = Assert.Single(ctrl.ObtenerItemsSociedad(rif, EnumBuscarPor.Sociedad.Rif))
        Assert.Equal("DROGUERIA " & rif, hallada.Nombre)
        Assert.Equal("AV. PRINCIPAL", hallada.Direccion)
        Assert.Equal("Z1", hallada.NroSerial)
        Assert.Equal(EnumEstatus.Registro.Activo, hallada.Estatus)
        Assert.Equal(rif, Assert.Single(ctrl.ObtenerItemsSociedad(hallada.IdSociedad, EnumBuscarPor.Sociedad.IdSociedad)).Rif)

        ' The procedure refuses a second company with the RIF, and its message is shown.
        Dim otra As New Sociedad With {.IdSociedad = "0", .Rif = rif, .Nombre = "OTRA", .Estatus = EnumEstatus.Registro.Activo}
        ' The second save uses the same RIF; the boxes answered during it are kept so the last one
        ' can be inspected.
        Dim cajas As List(Of String) = ConfirmandoMensajes(Sub() guardada = ctrl.Guardar(otra))
        Assert.False(guardada)
        Assert.Equal("Error", cajas.Last())
        ' Still one company with the RIF, so the refused save left no second row behind.
        Assert.Single(ctrl.ObtenerItemsSociedad(rif, EnumBuscarPor.Sociedad.Rif))
    End Sub

    <Fact>
    Public Sub Empresa_NuevaSeIncluyeYSeModifica_YSinCambiosNoSeGuarda()
        Dim ctrl As New CtrlEmpresa
        Dim rif As String = "J" & Sufijo()
        ' Edicion Nuevo makes Guardar insert. Logo is never set here, and 64 shows it comes back
        ' as an empty string rather than Nothing.
        Dim nueva As New Empresa With {.Rif = rif, .Nombre = "EMPRESA " & rif, .CodRegenciaSanidad = 123,
                                       .Edicion = EnumEstatus.Edicion.Nuevo}
        Dim guardada As Boolean

        ConfirmandoMensajes(Sub() guardada = ctrl.Guardar(New List(Of Empresa) From {nueva}))

        Assert.True(guardada)
        Dim leida As Empresa = ctrl.ObtenerItem(rif)
        ' A nonzero Id shows the database assigned a key on insert.
        Assert.NotEqual(0, leida.Id)
        Assert.Equal(123, leida.CodRegenciaSanidad)
        Assert.Equal("", leida.Logo)
        Assert.Equal(EnumEstatus.Registro.Activo, leida.Status)

        leida.Nombre = "CAMBIADA " & rif
        leida.Status = EnumEstatus.Registro.Inactivo
        ' Without Editado the changed name and status would not count as an edit; the final save
        ' in this test shows a record left in its read state is skipped and returns False.
        leida.Edicion = EnumEstatus.Edicion.Editado
        ConfirmandoMensajes(Sub() guardada = ctrl.Guardar(New List(Of Empresa) From {leida}))
        Assert.True(guardada)
        ' The record is read back by numeric Id this time, where 61 read it by RIF, so both
        ' lookups are exercised.
        Dim modificada As Empresa = ctrl.ObtenerItem(leida.Id)
        Assert.Equal("CAMBIADA " & rif, modificada.Nombre)
        Assert.Equal(EnumEstatus.Registro.Inactivo, modificada.Status)
        Assert.Contains(ctrl.ObtenerItems(), Function(e) e.Id = leida.Id AndAlso e.Rif = rif)

        ' A company read by id keeps the unchanged state: nothing is asked or saved.
        Assert.False(ctrl.Guardar(New List(Of Empresa) From {modificada}))
    End Sub

    <Fact>
    Public Sub Sucursal_GuardadaSeLeeConSuCiudadMunicipioYEstado()
        Dim localidades As New CtrlLocalidad
        ' Localities form a three-level tree: states have parent 0, a municipality's parent is its
        ' state, and a city's parent is its municipality. Single asserts the seeded data has
        ' exactly one match at each level.
        Dim estado As Localidad = localidades.ObtenerItemsPorNivel(EnumTipos.TipoLocalidad.Estado, 0).Single(Function(l) l.Descripcion = "DISTRITO CAPITAL")
        Dim municipio As Localidad = localidades.ObtenerItemsPorNivel(EnumTipos.TipoLocalidad.Municipio, estado.Id).Single()
        Dim ciudad As Localidad = localidades.ObtenerItemsPorNivel(EnumTipos.TipoLocalidad.Ciudad, municipio.Id).Single()
        Assert.Equal("CARACAS", ciudad.Descripcion)
        ' ObtenerLocalidadCiudad fills in the municipality and state names. LocalidadPadre.idPadre
        ' is the city's grandparent, that is, the state found at 84.
        Dim completa As Localidad = localidades.ObtenerLocalidadCiudad(ciudad.Id)
        Assert.Equal("LIBERTADOR", completa.DescripcionMunicipio)
        Assert.Equal("DISTRITO CAPITAL", completa.DescripcionEstado)
        Assert.Equal(estado.Id, completa.LocalidadPadre.idPadre)

        Dim ctrl As New CtrlSucursal
        Dim codigo As String = "S" & Sufijo()
        ' Empresa Id 1 is the seeded company; 103 reads its name back through the branch, which
        ' shows the join fills the company from the id alone.
        Dim sucursal As New Sucursal With {.Codigo = codigo, .Descripcion = "SUCURSAL " & codigo, .Direccion = "CALLE 1",
                                           .Empresa = New Empresa With {.Id = 1}, .Ciudad = ciudad,
                                           .Edicion = EnumEstatus.Edicion.Nuevo}
        Dim guardada As Boolean
        ConfirmandoMensajes(Sub() guardada = ctrl.Guardar(New List(Of Sucursal) From {sucursal}))

        Assert.True(guardada)
        ' ObtenerItems returns every branch, so the new one is picked out by its unique code.
        Dim leida As Sucursal = ctrl.ObtenerItems().Single(Function(s) s.Codigo = codigo)
        Assert.Equal("FARMACIA", leida.Empresa.Nombre)
        Assert.Equal("CARACAS", leida.Ciudad.Descripcion)
        Assert.Equal("LIBERTADOR", leida.Municipio.Descripcion)
        Assert.Equal("DISTRITO CAPITAL", leida.Estado.Descripcion)
        Assert.Equal("CALLE 1", ctrl.ObtenerItem(leida.Id).Direccion)

        ' A branch without its city is refused before anything is saved.
        Dim sinCiudad As New Sucursal With {.Codigo = "X" & codigo, .Descripcion = "X", .Direccion = "X",
                                            .Empresa = New Empresa With {.Id = 1}, .Ciudad = New Localidad,
                                            .Edicion = EnumEstatus.Edicion.Nuevo}
        ' A Localidad with no id is refused by throwing, not by returning False; 114 then confirms
        ' no row was written.
        Assert.Throws(Of Exception)(Function() ctrl.Guardar(New List(Of Sucursal) From {sinCiudad}))
        Assert.DoesNotContain(ctrl.ObtenerItems(), Function(s) s.Codigo = "X" & codigo)
    End Sub

    <Fact>
    Public Sub CargarConfiguracion_DaLosAjustesDeUnaInstalacionNueva()
        ' As FrmVentanaPrincipal does after the login.
        Configuracion.ListaConfiguracion = New CtrlDetalleConfiguracion().ObtenerItems()

        ' Each property is read out of the ListaConfiguracion assigned just above, so these are
        ' the values a new installation is seeded with.
        Assert.Equal("http://127.0.0.1", Configuracion.ServidorWebPrincipal)
        Assert.False(Configuracion.UsaImpresorafiscal)
        Assert.True(Configuracion.PermiteMultiplesVentanas)
        Assert.Equal(30, Configuracion.DiasStockInventario)
        Assert.Equal("Reportes", Configuracion.RutaReporte)
        Assert.Equal("Imagenes", Configuracion.RutaImagen)
        ' The download interval is in milliseconds: 3600000 is one hour.
        Assert.Equal(3600000, Configuracion.IntervaloDescargaInventario)
        Assert.Equal(1, New CtrlConfiguracion().ObtenerSistemaPorCodigo("MMS").IdSistema)
    End Sub

    <Fact>
    Public Sub Configuracion_SeLeePorSistema_SeIncluyeModificaYElimina()
        Dim ctrl As New CtrlConfiguracion
        ' Setting 26 of system 4 holds details 56 and 57, the same pair UsarServidorCentral
        ' overwrites with the central server's addresses.
        Dim web As Configuracion = ctrl.ObtenerConfgPorSistema(4).Single(Function(c) c.Id = 26)
        Assert.Equal({56, 57}, web.Detalle.Select(Function(d) d.Id))
        Assert.Equal("SERVIDORWEB", web.Codigo)

        ' The id lies between 1001 and 900999 and is chosen by the test rather than by the
        ' database.
        Dim id As Integer = 1000 + _azar.Next(1, 900000)
        ' Edicion Modo inserts with the caller's Id. The second value carries an ampersand and
        ' angle brackets, to show such characters come back unchanged (149).
        Dim nueva As New Configuracion With {.Id = id, .IdSistema = 5, .Codigo = "PRUEBA" & id, .Descripcion = "AJUSTE " & id,
            .Edicion = EnumEstatus.Edicion.Modo, .Detalle = New List(Of DetalleConfiguracion) From {
                New DetalleConfiguracion With {.Valor = "A"}, New DetalleConfiguracion With {.Valor = "B & <C>"}}}
        Assert.True(ctrl.Guardar(New List(Of Configuracion) From {nueva}, False))

        Dim leida As Configuracion = ctrl.ObtenerCabConfiguracionDet(id)
        Assert.Equal("PRUEBA" & id, leida.Codigo)
        Assert.Equal(5, leida.IdSistema)
        ' Estatus was never set, yet the stored setting reads back as active.
        Assert.Equal(EnumEstatus.Registro.Activo, leida.Estatus)
        Assert.Equal({"A", "B & <C>"}, leida.Detalle.Select(Function(d) d.Valor))

        ' An edited value keeps its row; a value without id is added.
        leida.Detalle(0).Valor = "Z"
        ' The edited first value keeps its Id and is updated; this new one has none and is added,
        ' which 158 and 159 check along with the order of the values.
        leida.Detalle.Add(New DetalleConfiguracion With {.Valor = "D"})
        leida.Descripcion = "CAMBIADO " & id
        leida.Edicion = EnumEstatus.Edicion.Editado
        Assert.True(ctrl.Guardar(New List(Of Configuracion) From {leida}, False))
        Dim valores As List(Of DetalleConfiguracion) = ctrl.ObtenerItemsDet(id)
        Assert.Equal({"Z", "B & <C>", "D"}, valores.Select(Function(d) d.Valor))
        Assert.Equal(leida.Detalle(0).Id, valores(0).Id)
        Assert.Equal("CAMBIADO " & id, Assert.Single(ctrl.ObtenerConfgPorSistema(5), Function(c) c.Id = id).Descripcion)

        Dim eliminada As Boolean
        ' Eliminar is handed a fresh read of the setting. The row is kept afterwards: 165 finds it
        ' still readable, only marked inactive.
        ConfirmandoMensajes(Sub() eliminada = ctrl.Eliminar(ctrl.ObtenerCabConfiguracionDet(id)))
        Assert.True(eliminada)
        Assert.Equal(EnumEstatus.Registro.Inactivo, ctrl.ObtenerCabConfiguracionDet(id).Estatus)

        ' An incomplete setting is reported in a box and nothing is saved.
        Dim sinCodigo As New Configuracion With {.Id = id + 1, .IdSistema = 5, .Descripcion = "X",
            .Edicion = EnumEstatus.Edicion.Modo, .Detalle = New List(Of DetalleConfiguracion)}
        ' Starting at True proves that the False asserted next was returned by Guardar and is not
        ' a default.
        Dim guardada As Boolean = True
        Dim cajas As List(Of String) = ConfirmandoMensajes(Sub() guardada = ctrl.Guardar(New List(Of Configuracion) From {sinCodigo}, False))
        Assert.False(guardada)
        ' The missing code is reported in exactly one box, and Guardar returns False instead of
        ' throwing.
        Assert.Equal("Guardar información", Assert.Single(cajas))
        ' A setting that does not exist reads back with Id 0 instead of Nothing.
        Assert.Equal(0, ctrl.ObtenerCabConfiguracionDet(id + 1).Id)
    End Sub

    <Fact>
    Public Sub Parametros_YSusValoresSeGuardanYSeLeen_YUnValorRepetidoSeRechaza()
        Dim nombre As String = "P" & Sufijo()
        Dim parametro As New ParametrosGenerales With {.Nombre = nombre, .Descripcion = "PARAMETRO " & nombre,
            .Sistema = New Sistema With {.IdSistema = 3}, .StatusReg = EnumEstatus.Edicion.Nuevo}
        Dim adParametros As New AdParametrosGenerales
        ' Saved through the data class directly, so the parameter exists before the controller
        ' stores its values.
        Assert.True(adParametros.Guardar(parametro))
        ' Looks the parameter up by name and system 3; 0 here would mean it was not found.
        Dim idParametro As Integer = adParametros.ObtenerParametro(nombre, 3)
        Assert.NotEqual(0, idParametro)

        Dim ctrl As New CtrlParametrosGenerales
        Assert.Equal(3, ctrl.ObtenerParametrosGenerales().Count)
        ' Only the value marked Nuevo is written. The one marked Normal is passed but not stored,
        ' as 197 and 198 show.
        parametro.Valores = New List(Of ValoresParametros) From {
            New ValoresParametros With {.Valor = "10", .StatusReg = EnumEstatus.Edicion.Nuevo},
            New ValoresParametros With {.Valor = "20", .StatusReg = EnumEstatus.Edicion.Normal}}
        Dim guardado As Boolean
        ConfirmandoMensajes(Sub() guardado = ctrl.Guardar(New List(Of ParametrosGenerales) From {parametro}))
        Assert.True(guardado)

        Dim adValores As New AdValoresParametros
        ' ExisteValor gives -1 for a value already stored for the parameter and 0 for one that is
        ' not.
        Assert.Equal(-1, adValores.ExisteValor("10", idParametro))
        Assert.Equal(0, adValores.ExisteValor("20", idParametro))

        Dim repetido As New List(Of ValoresParametros) From {
            New ValoresParametros With {.IdParametro = idParametro, .Valor = "10", .StatusReg = EnumEstatus.Edicion.Nuevo}}
        ' A value already present makes GuardarValores throw with that message, and the count
        ' query shows the earlier row is still the only one.
        Dim ex As Exception = Assert.Throws(Of Exception)(Function() ctrl.GuardarValores(repetido))
        Assert.Equal("Existen registros con datos repetidos", ex.Message)
        Assert.Equal(1L, CLng(Fila("SELECT COUNT(*) AS N FROM VALORPARAMETRO WHERE IPARAMETRO = @p0", idParametro)("N")))
    End Sub

    <Fact>
    Public Sub ImportarInventario_GuardaElProductoYSuExistencia_YUnoSinCodigoDeBarrasSeRechaza()
        ' Sets the shared current user before the import; it is left in place for the tests that
        ' run after this one.
        Configuracion.Usuario = New Usuario With {.Codigo = 1}
        Dim codigo As String = "I" & Sufijo()
        ' A product as frmImportarInventario's Inicializador and LlenarGrid make it.
        Dim producto As New Producto With {.Edicion = EnumEstatus.Edicion.Nuevo, .Codigo = codigo, .CodigoBarras = "B" & codigo,
            .Descripcion = "IMPORTADO " & codigo, .Tipo = New TipoProducto, .Presentacion = New Presentacion,
            .Inventario = New Inventario, .ProductoDet = New ProductoDet, .Equivalentes = New List(Of Producto),
            .Detalle = New List(Of ProductoDet), .Categoria = New Categoria, .Fabricante = New Fabricante,
            .Proveedores = New List(Of EntidadNegocio.MMS.Proveedor), .Atributos = New List(Of Atributo), .Iva = New Iva,
            .Genericos = New List(Of Producto)}
        ' A die-cut product: its lot is stored as die-cut.
        producto.Atributos.Add(New Atributo With {.Descripcion = "Troquelado", .TipoDato = EnumTipos.TipoDato.B, .Valor = "1"})
        producto.Inventario.UbicacionId = 1
        producto.Inventario.LoteCodigo = "L" & codigo
        ' The expiry date is given as day-first text; 238 shows it is stored as the matching date,
        ' not as month-first.
        producto.Inventario.LoteFechaExpiracion = "31/01/2030"
        producto.Cantidad = 12
        producto.CostoBruto = 4D
        ' The net cost, not the gross cost, becomes the lot's cost (239).
        producto.CostoNeto = 3.5D
        Dim ctrl As New CtrlImportarInventario
        Dim avance As New List(Of Integer)
        ' Progreso passes a maximum and the current count. With one product, the only count
        ' reported is 1.
        AddHandler ctrl.Progreso, Sub(maximo, valor) avance.Add(valor)

        Assert.True(ctrl.Guardar(New List(Of Producto) From {producto}))

        Assert.Equal({1}, avance)
        ' Guardar writes the new product's Id back into the same object, which the query below
        ' relies on.
        Assert.NotEqual(0, producto.Id)
        ' Joins the lot to its stock row at location 1, so one query checks both what the lot
        ' stored and the quantity.
        Dim existencia As Dictionary(Of String, Object) = Fila(
            "SELECT L.VLOTE, L.DFECHAEXP, L.NCOSTO, L.BTROQUELADO, I.ICANTIDAD FROM LOTE L JOIN INVENTARIO I ON I.ILOTE = L.ILOTE " &
            "WHERE L.IPRODUCTO = @p0 AND I.IUBICACION = 1", producto.Id)
        Assert.Equal("L" & codigo, existencia("VLOTE"))
        Assert.Equal(New Date(2030, 1, 31), CDate(existencia("DFECHAEXP")))
        Assert.Equal(3.5D, CDec(existencia("NCOSTO")))
        Assert.Equal(12, CInt(existencia("ICANTIDAD")))
        ' The attribute named Troquelado with value "1" is what marks the lot as die-cut.
        Assert.True(CBool(existencia("BTROQUELADO")))

        ' A barcode of only a blank is treated as missing, and the import throws.
        Dim sinCodigo As New Producto With {.Codigo = "X" & codigo, .Descripcion = "X", .CodigoBarras = " "}
        Assert.Throws(Of Exception)(Function() ctrl.Guardar(New List(Of Producto) From {sinCodigo}))
    End Sub

    <Fact>
    Public Sub ObtenerFechaServidor_DaLaHoraDelServidor()
        Dim fecha As Date = New CtrlConfiguracion().ObtenerFechaServidor()
        ' The server's time is accepted within five minutes of the local clock, to allow for clock
        ' drift between the two.
        Assert.InRange(fecha, Now.AddMinutes(-5), Now.AddMinutes(5))
    End Sub

    <Fact>
    Public Sub DetalleConfiguracion_LeidoEnCadaInicio_NoAgotaLasConexiones()
        ' Every login reads the settings; more reads than the pool's 100 connections must each
        ' give their connection back.
        For i As Integer = 1 To 200
            ' 200 reads is twice the pool size the comment names. If a read kept its connection,
            ' opening one would fail before the loop ended.
            Assert.NotEmpty(New CtrlDetalleConfiguracion().ObtenerItems())
        Next
    End Sub

    <Fact>
    Public Sub Respaldo_LeeElServidorYRegistraLaSolicitud_YSinNombreNoSePide()
        Dim ctrl As New CtrlRespaldo
        ' ObtenerItem fills the database, login and workstation names from the server.
        Dim respaldo As Respaldo = ctrl.ObtenerItem()
        Assert.Equal("PRD", respaldo.NombreBD.ToUpper)
        Assert.Equal("prd", respaldo.NombreUsuario)
        Assert.NotEqual("", respaldo.NombreEstacion)

        respaldo.NombreRespaldo = "Respaldo" & Sufijo()
        ' Both command texts embed the unique backup name, so the request row can be found by
        ' VCREARFICHERO afterwards.
        respaldo.RespaldoCompleto = "BACKUP DATABASE [PRD] TO DISK = N'" & respaldo.NombreRespaldo & ".bak'"
        respaldo.CrearFichero = "MASTER..XP_CMDSHELL 'echo " & respaldo.NombreRespaldo & "'"
        Assert.True(ctrl.EjecutarRespaldo(respaldo))
        ' EjecutarRespaldo leaves a row in RESPALDOBD; its stored command is compared with the one
        ' set on the object.
        Dim pedido As Dictionary(Of String, Object) = Fila("SELECT VEJECUTARRESPALDO FROM RESPALDOBD WHERE VCREARFICHERO = @p0", respaldo.CrearFichero)
        Assert.Equal(respaldo.RespaldoCompleto, pedido("VEJECUTARRESPALDO"))

        ' A name of only a blank is refused with one box, and EjecutarRespaldo returns False.
        respaldo.NombreRespaldo = " "
        Dim hecho As Boolean = True
        Dim cajas As List(Of String) = ConfirmandoMensajes(Sub() hecho = ctrl.EjecutarRespaldo(respaldo))
        Assert.False(hecho)
        Assert.Equal("Guardar información", Assert.Single(cajas))
    End Sub

    <Fact>
    Public Sub Sp_ExecuteSQL_EjecutaElGuion_YDevuelveElErrorDelServidor()
        Dim ctrl As New CtrlRestore

        ' A valid statement that touches no rows still returns True and leaves _Mensaje empty.
        Assert.True(ctrl.Sp_ExecuteSQL("UPDATE CLIENTE SET VDESCRIPCION = VDESCRIPCION WHERE ICLIENTE = -1"))
        Assert.Equal("", ctrl._Mensaje)
        ' On failure the server's error text lands in _Mensaje; it is compared in lower case
        ' because the server may quote the name in another case.
        Assert.False(ctrl.Sp_ExecuteSQL("UPDATE TABLANOEXISTE SET X = 1"))
        Assert.Contains("tablanoexiste", ctrl._Mensaje.ToLower)
    End Sub

    ''' <summary>
    ''' Points the principal (and alternate) central server of the settings read at start at url.
    ''' </summary>
    Private Shared Sub UsarServidorCentral(ByVal url As String, ByVal alterno As String)
        ' Starts from a fresh read of the settings, so only the two central-server entries differ
        ' from what a login would load.
        Dim ajustes As List(Of DetalleConfiguracion) = New CtrlDetalleConfiguracion().ObtenerItems()
        ' Detail 56 is the principal address and gets a trailing slash; detail 57, the alternate,
        ' is stored as given.
        ajustes.Single(Function(d) d.IdConfSist = 26 And d.Id = 56).Valor = url & "/"
        ajustes.Single(Function(d) d.IdConfSist = 26 And d.Id = 57).Valor = alterno
        ' Replacing the shared list is what makes every CtrlRestore created afterwards call the
        ' local server.
        Configuracion.ListaConfiguracion = ajustes
    End Sub

    <Fact>
    Public Sub Restore_Clientes_SeObtienenInicializanSincronizanYMarcan()
        ' The server is disposed when the Using block ends, so its address is free again for the
        ' next test.
        Using central As New ServidorCentral
            UsarServidorCentral(central.Url, central.Url)
            ' Both id and id + 1 are used: the first client is active, the second inactive.
            Dim id As Integer = 9000 + _azar.Next(1, 900)
            central.Responder("ObtenerCliente", 200,
                "{""CLIENTE"":[" &
                "{""IIDENTIFICADOR"":7,""ICLIENTE"":" & id & ",""VREFERENCIA"":""V" & id & """,""VDESCRIPCION"":""ANA PEREZ"",""NSALDO"":12.5,""IGRUPO"":1,""ILOCALIDAD"":3,""VDIRECCION"":""CALLE 2"",""TCONTRIBUYENTE"":1,""BACTIVO"":1}," &
                "{""IIDENTIFICADOR"":7,""ICLIENTE"":" & id + 1 & ",""VREFERENCIA"":""V" & id + 1 & """,""VDESCRIPCION"":""LUIS ROJAS"",""NSALDO"":0,""IGRUPO"":1,""ILOCALIDAD"":3,""VDIRECCION"":""CALLE 3"",""TCONTRIBUYENTE"":2,""BACTIVO"":0}]}")
            central.Responder("MarcarCliente", 200, "Exitoso")
            Dim ctrl As New CtrlRestore

            ' The 7 is sent as CodCliente and the 100 as Registros, which 319 and 320 find in the
            ' body the server received. The JSON array becomes a CLIENTES element with one child
            ' per client, its fields as attributes.
            Dim pagina As XElement = ctrl.XmlCliente(1, 7, 100, "Restore")
            Assert.Equal("CLIENTES", pagina.Name.LocalName)
            Assert.Equal(2, pagina.Elements.Count)
            Assert.Contains("""CodCliente"":""7""", central.Recibidos("ObtenerCliente"))
            Assert.Contains("""Registros"":""100""", central.Recibidos("ObtenerCliente"))

            ' The page's keys, as frmSincronizacion keeps them.
            Dim claves As New XElement("CLIENTES", pagina.Elements.Select(Function(e) New XElement(e.Name, e.Attribute("ICLIENTE"))))
            ' Initialising from the keys alone makes the row exist; 325 finds the inactive
            ' client's row before any synchronising has run.
            Assert.True(ctrl.InicializarClientes(claves))
            Assert.NotNull(Fila("SELECT ICLIENTE FROM CLIENTE WHERE ICLIENTE = @p0", id + 1))
            For Each c As XElement In pagina.Elements
                ' Each attribute is converted to the parameter's type. BACTIVO becomes True only
                ' when it is 1, and Now.Date is the sync date stored in DULTSIN (334).
                Assert.True(ctrl.SincronizarClientes(CInt(c.@ICLIENTE), c.@VREFERENCIA, c.@VDESCRIPCION, CDec(c.@NSALDO), CInt(c.@IGRUPO),
                                                     CInt(c.@ILOCALIDAD), c.@VDIRECCION, CInt(c.@TCONTRIBUYENTE), Now.Date, CInt(c.@BACTIVO) = 1))
            Next
            Dim cliente As Dictionary(Of String, Object) = Fila("SELECT VREFERENCIA, VDESCRIPCION, NSALDO, BACTIVO, DULTSIN FROM CLIENTE WHERE ICLIENTE = @p0", id)
            Assert.Equal("V" & id, cliente("VREFERENCIA"))
            Assert.Equal("ANA PEREZ", cliente("VDESCRIPCION"))
            Assert.Equal(12.5D, CDec(cliente("NSALDO")))
            Assert.Equal(Now.Date, CDate(cliente("DULTSIN")))
            Assert.False(CBool(Fila("SELECT BACTIVO FROM CLIENTE WHERE ICLIENTE = @p0", id + 1)("BACTIVO")))

            ' The server's reply text is returned. 338 shows the exact body: the client code, then
            ' each key renamed NUMERO and sent as a string.
            Assert.Equal("Exitoso", ctrl.MarcarCliente(7, claves))
            Assert.Equal("{""CodCliente"":""7"",""CLIENTES"":{""CLIENTE"":[{""NUMERO"":""" & id & """},{""NUMERO"":""" & id + 1 & """}]}}",
                         central.Recibidos("MarcarCliente"))
            ' A short reply that is no code comes back as the server gave it.
            central.Responder("MarcarCliente", 200, "12")
            Assert.Equal("12", ctrl.MarcarCliente(7, claves))

            ' The next page is empty: the service answers 204 and the table is reported synchronised.
            central.Responder("ObtenerCliente", 204, "")
            Assert.Equal("La tabla Cliente se encuentra Sincronizada", ctrl.XmlCliente(1, 7, 100, "Restore").Element("ResultDatosNube").Value)
        End Using
    End Sub

    <Fact>
    Public Sub Restore_Configuracion_SeSincronizaConSusValores()
        Using central As New ServidorCentral
            UsarServidorCentral(central.Url, central.Url)
            ' Starts above the highest id the other settings test can draw, so the two never meet.
            Dim id As Integer = 1000000 + _azar.Next(1, 100000)
            ' CONFIGURACION arrives as a single object rather than an array, and XmlConfiguracion
            ' still yields exactly one element (363).
            central.Responder("ObtenerConfiguracion", 200,
                "{""CONFIGURACION"":{""IIDENTIFICADOR"":7,""ICONFIGURACIONSISTEMA"":" & id & ",""SDSIST"":2,""VREFERENCIA"":""NUBE" & id &
                """,""VDESCRIPCION"":""DESDE LA NUBE"",""BMULTIVALOR"":1,""DACTREG"":""2024-05-01T10:00:00"",""BACTIVO"":1," &
                """DETALLES"":{""DETALLE"":[{""ICONFIGURACIONSISTEMADET"":" & id & ",""ICONFIGURACIONSISTEMA"":" & id & ",""VVALOR"":""X & Y"",""BACTIVO_DET"":1}," &
                "{""ICONFIGURACIONSISTEMADET"":" & id + 1 & ",""ICONFIGURACIONSISTEMA"":" & id & ",""VVALOR"":""2"",""BACTIVO_DET"":0}]}}}")
            Dim ctrl As New CtrlRestore

            Dim pagina As XElement = ctrl.XmlConfiguracion(1, 7, 100, "Restore")
            Dim configuracion As XElement = Assert.Single(pagina.Elements)
            Assert.True(ctrl.InicializarConfiguracion(New XElement("CONFIGURACIONES", New XElement("CONFIGURACION", configuracion.Attribute("ICONFIGURACIONSISTEMA")))))
            ' The DETALLES element is passed whole. The details keep the server's ids, values and
            ' statuses, 1 for the first and 0 for the second.
            Assert.True(ctrl.SincronizarConfiguracion(id, 2, configuracion.@VREFERENCIA, configuracion.@VDESCRIPCION, True, True, Now.Date,
                                                      configuracion.Element("DETALLES")))

            Dim leida As Configuracion = New CtrlConfiguracion().ObtenerCabConfiguracionDet(id)
            Assert.Equal("NUBE" & id, leida.Codigo)
            Assert.Equal(2, leida.IdSistema)
            Assert.Equal({id, id + 1}, leida.Detalle.Select(Function(d) d.Id))
            Assert.Equal({"X & Y", "2"}, leida.Detalle.Select(Function(d) d.Valor))
            Assert.Equal({1, 0}, leida.Detalle.Select(Function(d) CInt(d.Estatus)))
        End Using
    End Sub

    <Fact>
    Public Sub Restore_Proveedores_ElSaldoDelServidorSeLeeIgualBajoUnaCulturaDeComaDecimal()
        Using central As New ServidorCentral
            UsarServidorCentral(central.Url, central.Url)
            central.Responder("ObtenerProveedor", 200,
                "{""PROVEEDOR"":[{""IIDENTIFICADOR"":7,""IPROVEEDOR"":5,""VREFERENCIA"":""J1"",""VDESCRIPCION"":""DROGUERIA"",""NSALDO"":1234.5,""ILOCALIDAD"":3," &
                """VDIRECCION"":""CALLE 1"",""BSYS"":0,""TCONTRIBUYENTE"":1,""DACTREG"":""2024-05-01T10:00:00"",""BACTIVO"":1}]}")
            ' A copy of the invariant culture with a comma as decimal separator and a dot for
            ' grouping.
            Dim coma As Globalization.CultureInfo = CType(Globalization.CultureInfo.InvariantCulture.Clone(), Globalization.CultureInfo)
            coma.NumberFormat.NumberDecimalSeparator = ","
            coma.NumberFormat.NumberGroupSeparator = "."
            Dim cultura As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
            Dim pagina As XElement
            ' The culture is changed only around the call and restored in Finally, so later tests
            ' keep theirs even if the call throws.
            Threading.Thread.CurrentThread.CurrentCulture = coma
            Try
                pagina = New CtrlRestore().XmlProveedor(1, 7, 100, "Restore")
            Finally
                Threading.Thread.CurrentThread.CurrentCulture = cultura
            End Try
            ' Converting an XAttribute to Decimal follows invariant XML rules, so this passes only
            ' if the saldo was written as 1234.5 and not as 1234,5 under the comma culture.
            Assert.Equal(1234.5D, CDec(Assert.Single(pagina.Elements).Attribute("NSALDO")))
        End Using
    End Sub

    <Fact>
    Public Sub Restore_Compras_YOrdenes_UnDetalleSinDescuentosOSinLotesSeConvierte()
        Using central As New ServidorCentral
            UsarServidorCentral(central.Url, central.Url)
            ' Fields shared by both purchase lines. In the body below, the first line has only
            ' LOTES and the second only DESCUENTOS, each with a single object rather than an
            ' array.
            Dim detalle As String = """ICOMPRA"":3,""IORDENCOMPRA"":-1,""IPRODUCTO"":4,""ICANTIDADFAC"":2,""ICANTIDADREC"":2,""ICANTIDADDEV"":0," &
                """NCOSTOBRUTO"":10,""NCOSTONETO"":9,""BGRAVADO"":1,""NALICUOTA"":16,""NMONTOALICUOTA"":2.88,""NMONTONETO"":18,""BTROQUELADO"":0,""BACTIVO_DET"":1"
            central.Responder("ObtenerCompra", 200,
                "{""COMPRA"":{""IIDENTIFICADOR"":7,""ICOMPRA"":3,""IFACTURA"":100,""ICONTROL"":200,""IPROVEEDOR"":5,""IENTIDAD"":1,""TESTATUS"":1," &
                """NMONTOTOTAL"":38.88,""NMONTOGRAVADO"":36,""NMONTOEXENTO"":0,""NMONTOALICUOTA"":2.88,""DFECHAFAC"":""2024-05-01T00:00:00""," &
                """DFECHAING"":""2024-05-02T00:00:00"",""BACTIVO"":1,""DACTREG"":""2024-05-02T10:00:00"",""DETALLES"":{""DETALLE"":[" &
                "{""ICOMPRADET"":1," & detalle & ",""LOTES"":{""LOTE"":{""ICOMPRADET"":1,""ILOTE"":8,""ICANTIDAD"":2,""BACTIVO_LOT"":1}}}," &
                "{""ICOMPRADET"":2," & detalle & ",""DESCUENTOS"":{""DESCUENTO"":{""ICOMPRADET"":2,""IDESCUENTO"":1,""NDESCUENTO"":5,""IEMPAQUE"":0,""BLINEAL"":1,""BGLOBAL"":0,""BACTIVO_DES"":1}}}]}}}")
            ' The order's DETALLE is a single object with no discounts; 425 checks that no empty
            ' DESCUENTOS element is added to it.
            central.Responder("ObtenerOrdenCompra", 200,
                "{""ORDEN"":{""IIDENTIFICADOR"":7,""IORDENCOMPRA"":6,""IPROVEEDOR"":5,""IENTIDAD"":1,""TESTATUS"":1,""NMONTO"":18,""DFECHA"":""2024-05-01T00:00:00""," &
                """DACTREG"":""2024-05-01T10:00:00"",""BACTIVO"":1,""DETALLES"":{""DETALLE"":{""IPRODUCTO"":4,""ICANTIDAD"":2,""IDIAS"":0,""ICANTIDADSUGERIDA"":2," &
                """ICANTIDADRECIBIDA"":0,""NPRECIOBRUTO"":10,""NPRECIONETO"":9,""NMONTONETO"":18,""BACTIVO_DET"":1}}}}")
            Dim ctrl As New CtrlRestore

            ' A group holding one object still becomes one child element (420, 421), and a group
            ' absent from the JSON is left out of the XML (419, 422).
            Dim detalles As List(Of XElement) = Assert.Single(ctrl.XmlCompra(1, 7, 100, "Restore").Elements).Element("DETALLES").Elements.ToList
            Assert.Equal(2, detalles.Count)
            Assert.Null(detalles(0).Element("DESCUENTOS"))
            Assert.Equal("8", Assert.Single(detalles(0).Element("LOTES").Elements).@ILOTE)
            Assert.Equal("5", Assert.Single(detalles(1).Element("DESCUENTOS").Elements).@NDESCUENTO)
            Assert.Null(detalles(1).Element("LOTES"))
            Dim orden As XElement = Assert.Single(Assert.Single(ctrl.XmlOrdenCompra(1, 7, 100, "Restore").Elements).Element("DETALLES").Elements)
            Assert.Equal("4", orden.@IPRODUCTO)
            Assert.Null(orden.Element("DESCUENTOS"))
        End Using
    End Sub

    <Fact>
    Public Sub Restore_RespuestasDelServicioSinDatos_QuedanEnResult()
        Using central As New ServidorCentral
            UsarServidorCentral(central.Url, central.Url)
            Dim ctrl As New CtrlRestore

            ' Each status without data is turned into its own fixed message in a Result element;
            ' 404 gives the schema-error text.
            central.Responder("ObtenerTipoLista", 404, "")
            Assert.Equal("El Xml tiene un esquema Erroneo!!!", ctrl.XmlTipoLista(1, 7, 100, "Restore").Element("Result").Value)
            ' 401 gives the authentication-failure text.
            central.Responder("ObtenerCorrelativo", 401, "")
            Assert.Equal("No se pude conectar con el servicio web: Autenticacion Fallida", ctrl.XmlCorrelativo(1, 7, 100, "Restore").Element("Result").Value)
            ' For the mark call, the 406 message is returned directly as the result string.
            central.Responder("MarcarProveedor", 406, "")
            Assert.Equal("No hay Datos en la Nube de la tabla Cliente para el Cliente: 7",
                         ctrl.MarcarProveedor(7, New XElement("PROVEEDORES", New XElement("PROVEEDOR", New XAttribute("IPROVEEDOR", 1)))))
        End Using

        ' With no server at either address the error of the second try is returned.
        Dim apagado As String
        ' The server is created and disposed at once, so its address is known and nothing listens
        ' on it any more.
        Using central As New ServidorCentral
            apagado = central.Url
        End Using
        ' Principal and alternate both point at the dead address, so both tries fail.
        UsarServidorCentral(apagado, apagado)
        ' Only the prefix is checked, because the rest is the connection error text.
        Assert.StartsWith("ERROR: ", New CtrlRestore().XmlDevolucion(1, 7, 100, "Restore").Element("Result").Value)
    End Sub

End Class
