' Drives the inventory controllers end to end: products with a lot, locations, adjustments, stock
' reads, rotation, physical counts and the report table adapter. Every test makes a fresh product
' with lot L1 and at least one fresh location through the helpers, so reads for that product see
' only that test's rows. Stock is put in place by accepting an adjustment line that sets a
' location from 0 to the wanted quantity. Each call that opens a message box runs under
' Dialogos.Responder, which answers the boxes and returns their captions.
Imports System.Windows.Forms
Imports EntidadNegocio.CMS
Imports EntidadNegocio.General
Imports EntidadNegocio.MMS
Imports EntidadNegocio.RALBETO
Imports LogicaNegocio.MMS
Imports Xunit

''' <summary>
''' Lots, stock, inventory adjustments and physical counts through their controllers. Each test
''' works on its own product and its own location, made through the program's calls.
''' </summary>
Public Class InventarioTests

    ''' <summary>
    ''' xUnit builds a new instance for each test, so the shared Configuracion.Usuario is set again
    ''' before every test.
    ''' </summary>
    Public Sub New()
        ' The adjustments record the logged-in user.
        Configuracion.Usuario = New Usuario With {.Codigo = 1, .Login = "ADMIN"}
    End Sub

    Private Shared Function Unico(prefijo As String) As String
        ' Gives the prefix, a space and 10 upper-case hex characters from a new GUID, for example
        ' "GAVETA 3F9A0C12BE".
        Return prefijo & " " & Guid.NewGuid().ToString("N").Substring(0, 10).ToUpper()
    End Function

    Private Shared Function CrearUbicacion() As Ubicacion
        Dim ctrl As New CtrlUbicacion
        Dim nombre = Unico("GAVETA")
        ' A new active location in warehouse 1, saved with Yes to the confirmation. It is re-read
        ' by its unique name to get its stored Id.
        Dim nueva As New Ubicacion With {.Descripcion = nombre, .Estatus = EnumEstatus.Registro.Activo, .Edicion = EnumEstatus.Edicion.Nuevo}
        nueva.IdAlmacen = 1
        Dialogos.Responder(DialogResult.Yes, Sub() Assert.True(ctrl.GuardarListaUbicaciones(New List(Of Ubicacion) From {nueva})))
        Return ctrl.ObtenerItems().Single(Function(u) u.Descripcion = nombre)
    End Function

    ''' <summary>
    ''' A product with lot L1 expiring in a year.
    ''' </summary>
    Private Shared Function CrearProductoConLote(ByRef idLote As Integer) As Integer
        ' Thirteen hex characters of a new GUID make the product's second argument differ on every
        ' call.
        Dim id = ProductoTests.CrearProducto(Unico("AMOXICILINA 500MG"), Guid.NewGuid().ToString("N").Substring(0, 13))
        Assert.True(New CtrlLote().Guardar(New Lote With {.Id = id, .Codigo = "L1", .FechaExpiracion = Date.Today.AddYears(1)}))
        ' The lot key is read back by product and code L1 and handed out through ByRef; the
        ' product key is the return value.
        idLote = New CtrlProducto().ObtenerProductoLote(id, "L1").Id
        Return id
    End Function

    ''' <summary>
    ''' An adjustment line as the adjustment screen makes it: the units the row held and the units
    ''' it is set to.
    ''' </summary>
    Private Shared Function Linea(idProducto As Integer, idLote As Integer, idUbicacion As Integer, cantidad As Integer, ajuste As Integer) As AjusteInventarioDet
        ' MotivoID 2 is the motive every line here uses; the rotation test reads its description
        ' back as "AJUSTE POR CONTEO".
        Return New AjusteInventarioDet With {.ProductoId = idProducto, .LoteId = idLote, .UbicacionId = idUbicacion,
                                             .Cantidad = cantidad, .AjusteCantidad = ajuste, .MotivoID = 2, .Observacion = "PRUEBA"}
    End Function

    ''' <summary>
    ''' Runs a controller call that asks for confirmation, confirming it.
    ''' </summary>
    Private Shared Function Confirmando(llamada As Func(Of Boolean)) As Boolean
        Dim resultado As Boolean
        ' The result is set inside the lambda because the call runs within Responder, which
        ' answers Yes to each new box.
        Dialogos.Responder(DialogResult.Yes, Sub() resultado = llamada())
        Return resultado
    End Function

    Private Shared Function Aceptar(lineas As List(Of AjusteInventarioDet)) As Boolean
        Dim resultado As Boolean
        ' Lines are accepted with the AjusteInventario origin, and the confirmation is answered
        ' Yes.
        Dialogos.Responder(DialogResult.Yes, Sub() resultado = New CtrlAjusteInventario().Aceptar(lineas, EnumTipos.OrigenAjuste.AjusteInventario))
        Return resultado
    End Function

    ''' <summary>
    ''' The stock of a product as the adjustment reads it, with its lot's expiry as text.
    ''' </summary>
    <Fact>
    Public Sub AjusteInventario_ObtenerInventarioLeeLaExistenciaConSuVencimiento()
        Dim idLote As Integer
        Dim id = CrearProductoConLote(idLote)
        Dim ubicacion = CrearUbicacion()
        ' A line from 0 to 7 puts 7 units on the new location.
        Assert.True(Aceptar(New List(Of AjusteInventarioDet) From {Linea(id, idLote, ubicacion.Id, 0, 7)}))

        Dim existencia As Inventario = New CtrlAjusteInventario().ObtenerInventario(id)
        Assert.Equal(7, existencia.Cantidad)
        ' The lot's expiry comes back as text in dd/MM/yyyy form.
        Assert.Equal(Date.Today.AddYears(1).ToString("dd/MM/yyyy"), existencia.LoteFechaExpiracion)
    End Sub

    <Fact>
    Public Sub Lote_SeCreaYSuExistenciaSeLeePorUbicacion()
        Dim idLote As Integer
        Dim id = CrearProductoConLote(idLote)
        Dim ubicacion = CrearUbicacion()
        Dim lote = New CtrlProducto().ObtenerProductoLote(id, "L1")
        Assert.True(idLote > 0)
        Assert.Equal(Date.Today.AddYears(1).ToString("dd/MM/yyyy"), lote.FechaExpira)
        ' Before any adjustment, the new product has no stock row at all.
        Assert.Empty(New CtrlInventario().ObtenerInventario(id, 0, 0, 0))

        Assert.True(Aceptar(New List(Of AjusteInventarioDet) From {Linea(id, idLote, ubicacion.Id, 0, 12)}))

        Dim existencia = Assert.Single(New CtrlInventario().ObtenerInventario(id, 0, 0, 0))
        Assert.Equal(12, existencia.Cantidad)
        Assert.Equal(idLote, existencia.Lote.Id)
        Assert.Equal(ubicacion.Id, existencia.Ubicacion.Id)
        ' The light product read gives one row per location, carrying the lot code.
        Dim porUbicacion = Assert.Single(New CtrlProducto().ObtenerItemLightPorUbicacion(id))
        Assert.Equal("L1", porUbicacion.Producto.Inventario.Lote.Codigo)
        ' The detailed quantity for product, lot and location is the 12 just set.
        Assert.Equal(12, New CtrlInventario().CantidadProductoDetallado(id, idLote, ubicacion.Id))
        ' A location holding stock says so before it is deactivated.
        Assert.NotEqual("", New CtrlUbicacion().UbicacionExistencia(ubicacion.Id))
    End Sub

    <Fact>
    Public Sub AjusteInventario_AceptadoMueveLaExistenciaYQuedaRegistrado()
        Dim idLote As Integer
        Dim id = CrearProductoConLote(idLote)
        Dim origen = CrearUbicacion()
        Dim destino = CrearUbicacion()
        ' The origin starts with 10 units.
        Assert.True(Aceptar(New List(Of AjusteInventarioDet) From {Linea(id, idLote, origen.Id, 0, 10)}))

        ' Moving 4 units: the origin is set to 6 and the destination, which held none, to 4.
        Dim fila = Assert.Single(New CtrlAjusteInventario().ObtenerItemsInv().FindAll(Function(i) i.ProductoId = id))
        ' Both lines go in one call: the origin from fila.Cantidad, which is 10, to 10 − 4 = 6,
        ' and the destination from 0 to 4. A move is made of two lines that each set a quantity.
        Assert.True(Aceptar(New List(Of AjusteInventarioDet) From {
            Linea(id, idLote, origen.Id, fila.Cantidad, fila.Cantidad - 4), Linea(id, idLote, destino.Id, 0, 4)}))

        Dim existencias = New CtrlInventario().ObtenerInventario(id, 0, 0, 0)
        Assert.Equal(6, existencias.Single(Function(e) e.Ubicacion.Id = origen.Id).Cantidad)
        Assert.Equal(4, existencias.Single(Function(e) e.Ubicacion.Id = destino.Id).Cantidad)

        Dim ctrl As New CtrlAjusteInventario
        ' The test relies on the first header returned being the adjustment just accepted.
        Dim cabecera = ctrl.ObtenerItemsAjusteInvCab().First()
        Dim detalle = ctrl.ObtenerAjusteInvDet(cabecera.Id)
        Dim salida = detalle.Single(Function(d) d.UbicacionId = origen.Id)
        ' The saved detail keeps both the held 10 and the target 6.
        Assert.Equal(10, salida.Cantidad)
        Assert.Equal(6, salida.AjusteCantidad)
        Assert.Equal("AJUSTE POR CONTEO", salida.MotivoAjuste.Descripcion)

        ' The rotation tells the units in and out of each row.
        Dim rotacion = New CtrlInventario().ObtenerRotacionInventario(id).Single(Function(r) r.Ubicacion = origen.Descripcion)
        ' At the origin, 10 units came in with the first adjustment and 4 went out with the move,
        ' leaving 10 − 4 = 6.
        Assert.Equal(10, rotacion.Cantentrante)
        Assert.Equal(4, rotacion.Cantsaliente)
        Assert.Equal(6, rotacion.Existencia)
    End Sub

    <Fact>
    Public Sub AjusteInventario_NoConfirmadoOSinLineasNoMueveNada()
        Dim idLote As Integer
        Dim id = CrearProductoConLote(idLote)
        Dim ubicacion = CrearUbicacion()
        ' Starts as True, so the False asserted below can only come from Aceptar.
        Dim resultado As Boolean = True

        ' Answering No to the only confirmation box makes Aceptar return False and write no stock.
        Dim titulos = Dialogos.Responder(DialogResult.No, Sub() resultado = New CtrlAjusteInventario().Aceptar(
            New List(Of AjusteInventarioDet) From {Linea(id, idLote, ubicacion.Id, 0, 5)}, EnumTipos.OrigenAjuste.AjusteInventario))
        Assert.False(resultado)
        Assert.Equal({"Guardar información"}, titulos)
        Assert.Empty(New CtrlInventario().ObtenerInventario(id, 0, 0, 0))

        ' An empty line list opens only a box captioned "Error", answered OK, and returns False
        ' without asking for confirmation.
        titulos = Dialogos.Responder(DialogResult.OK, Sub() resultado = New CtrlAjusteInventario().Aceptar(
            New List(Of AjusteInventarioDet), EnumTipos.OrigenAjuste.AjusteInventario))
        Assert.False(resultado)
        Assert.Equal({"Error"}, titulos)
    End Sub

    <Fact>
    Public Sub TomaFisica_SeConfiguraSeCuentaYAlFinalizarFijaLaExistencia()
        Dim idLote As Integer
        Dim id = CrearProductoConLote(idLote)
        Dim ubicacion = CrearUbicacion()
        Assert.True(Aceptar(New List(Of AjusteInventarioDet) From {Linea(id, idLote, ubicacion.Id, 0, 9)}))
        Dim ctrl As New CtrlTFI

        ' Configured with one count, the new location counted by user 1.
        Dim configuracion As New ConfiguracionTFICab With {.Referencia = Unico("TF"), .Descripcion = "TOMA FISICA ANUAL",
                                                          .FechaInicio = Date.Today, .NumeroConteos = 1, .TipoValoracion = 1,
                                                          .EstatusEdicion = EnumEstatus.Edicion.Nuevo}
        ' One detail row names the location to count and the user, code 1, who counts it.
        configuracion.Detalle = New List(Of ConfiguracionTFIDet) From {
            New ConfiguracionTFIDet With {.Ubicacion = ubicacion, .Usuario = New Usuario With {.Codigo = 1}}}
        Assert.True(Confirmando(Function() ctrl.Guardar(configuracion)))
        ' The open physical count is found by its Abierta status.
        Dim abierta = ctrl.ObtenerItem(EnumEstatus.EstadoTFI.Abierta, EnumBuscarPor.ConfiguracionTFI.Estatus)
        Assert.Equal(configuracion.Referencia, abierta.Referencia)
        Assert.Equal(ubicacion.Id, Assert.Single(ctrl.ObtenerDetalleUbicacion(abierta.ITFI)).Ubicacion.Id)

        ' Only one count may be open: a second one is refused with the server's message.
        Dim otra As New ConfiguracionTFICab With {.Referencia = Unico("TF"), .Descripcion = "OTRA", .FechaInicio = Date.Today,
                                                   .NumeroConteos = 1, .Detalle = New List(Of ConfiguracionTFIDet),
                                                   .EstatusEdicion = EnumEstatus.Edicion.Nuevo}
        Dim guardado As Boolean = True
        ' The refused save shows two "Guardar información" boxes, the confirmation and then the
        ' server's message, and returns False.
        Dim titulos = Dialogos.Responder(DialogResult.Yes, Sub() guardado = ctrl.Guardar(otra))
        Assert.False(guardado)
        Assert.Equal({"Guardar información", "Guardar información"}, titulos)

        ' Started, the count lists what the location holds; the user counts 7 of the 9.
        Assert.True(Confirmando(Function() ctrl.IniciarConteo(abierta.ITFI, 1)))
        ' After count 1 starts, the header's EstadoConteo reads 1.
        Assert.Equal(1, ctrl.ObtenerItem(abierta.ITFI, EnumBuscarPor.ConfiguracionTFI.CodigoTFI).EstadoConteo)
        Dim ubicacionConteo = Assert.Single(ctrl.ObtenerUbicacionUsuario(abierta.ITFI, 1, 1))
        Assert.Equal(ubicacion.Id, ubicacionConteo.Id)
        Dim contado = Assert.Single(ctrl.ObtenerItemsConteoDet(abierta.ITFI, 1, ubicacion.Id))
        Assert.Equal(id, contado.Producto.Id)
        ' The count row starts at 0, not at the 9 units held.
        Assert.Equal(0, contado.Cantidad)
        contado.Cantidad = 7
        ' ConteoActual is set on the header before the row is updated.
        abierta.ConteoActual = 1
        Assert.True(Confirmando(Function() ctrl.ActualizarItemConteoDet(abierta, contado, 1)))
        Assert.Equal(7, ctrl.ObtenerItemConteoDet(abierta.ITFI, 1, ubicacion.Id, id, idLote).Cantidad)
        Assert.True(Confirmando(Function() ctrl.FinalizarConteo(abierta.ITFI, 1)))

        ' Finishing sets the status to Procesada and puts the counted 7 in place of the 9 held, so
        ' the 2 units not counted leave the stock.
        Assert.True(Confirmando(Function() ctrl.FinalizarTomaFisica(abierta.ITFI, 1)))
        Assert.Equal(EnumEstatus.EstadoTFI.Procesada, ctrl.ObtenerItem(abierta.ITFI, EnumBuscarPor.ConfiguracionTFI.CodigoTFI).Estatus)
        Assert.Equal(7, Assert.Single(New CtrlInventario().ObtenerInventario(id, 0, 0, ubicacion.Id)).Cantidad)
    End Sub

    <Fact>
    Public Sub ReporteInventario_ElTableAdapterDe019LlenaLasFilasTipadas()
        Dim idLote As Integer
        Dim id = CrearProductoConLote(idLote)
        Dim ubicacion = CrearUbicacion()
        Assert.True(Aceptar(New List(Of AjusteInventarioDet) From {Linea(id, idLote, ubicacion.Id, 0, 7)}))

        ' The report's typed adapter fills the rows of the typed table directly from
        ' USP_CONINVENTARIO.
        Dim adaptador As New Presentacion.Plantilla.Reporte.dsInventarioTableAdapters.USP_CONINVENTARIOTableAdapter
        Dim tabla = adaptador.GetData(id, Nothing, Nothing, Nothing, True)

        Dim fila = Assert.Single(tabla)
        Assert.Equal(7, fila(tabla.ICANTIDADColumn))
        Assert.Equal(ubicacion.Descripcion, fila(tabla.UBICACIONColumn))
        ' With the last argument False, the same product gives no rows; with True, it gives the
        ' single 7-unit row.
        Assert.Empty(adaptador.GetData(id, Nothing, Nothing, Nothing, False))
    End Sub

End Class
