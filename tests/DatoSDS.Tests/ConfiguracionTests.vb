''' <summary>
''' Price lists (CtrlListaPrecio) and web orders (CtrlPedidosWeb).
''' </summary>
Public Class ConfiguracionTests

    Public Sub New()
        IniciarSesion()
    End Sub

    <Fact>
    Public Sub ListaPrecio_SeGuardaYSuHistoricoSeLee()
        Dim ctrl As New CtrlListaPrecio()
        Dim producto As Integer = NuevoProducto()

        ' Two updates in turn: the second becomes the current price, and the first moves to the
        ' history.
        Assert.True(ctrl.ActualizarListaPrecio(New List(Of ListaPrecio) From {
            New ListaPrecio With {.Id = producto, .Precio = 10D, .Costo = 6D, .PrecioDolar = 0.25D, .CostoDolar = 0.15D, .RentProducto = 40D}}))
        ' Margin 41.67 is (12 - 7) / 12; the first update's 40 is (10 - 6) / 10.
        Assert.True(ctrl.ActualizarListaPrecio(New List(Of ListaPrecio) From {
            New ListaPrecio With {.Id = producto, .Precio = 12D, .Costo = 7D, .PrecioDolar = 0.3D, .CostoDolar = 0.18D, .RentProducto = 41.67D}}))

        ' Even after two updates, the product has a single current row.
        Dim actual As ListaPrecio = ctrl.ObtenerListaPrecioProducto(producto).Single()
        Assert.Equal(12D, actual.Precio)
        Assert.Equal(7D, actual.Costo)
        Assert.Equal(0.3D, actual.PrecioDolar)
        ' The newest earlier price comes first.
        Dim historico As ListaPrecio = ctrl.obtenerHistoricoListaPrecio(producto).First()
        Assert.Equal(10D, historico.PrecioHistorico)
        Assert.Equal(6D, historico.CostoHistorico)
        Assert.Equal(40D, historico.RentabilidadH)
        Assert.Contains(ctrl.ObtenerListaPrecio(0, 1, 0), Function(l) l.Id = producto AndAlso l.Precio = 12D)
    End Sub

    <Fact>
    Public Sub PedidoWeb_CambiaDeEstatusYUnEstatusQueNoExisteSeRechaza()
        Dim ctrl As New CtrlPedidosWeb()
        Dim cliente As String = Unico("CLIENTE WEB ")
        ' A web order arrives from the web shop, which writes it straight into the database.
        Dim pedido As Integer = CInt(Fila("INSERT INTO PEDIDOWEB (VDESCRIPCION, NMONTO) VALUES (@p0, 25.5); " &
                                          "SELECT IPEDIDOWEB FROM PEDIDOWEB WHERE VDESCRIPCION = @p0", cliente)("IPEDIDOWEB"))
        ' Filter 0 finds the order both while it is pending, as here, and after its status becomes
        ' 2, at the end of this test.
        Assert.Equal("PENDIENTE", ctrl.ObtenerMonitorPedidosWeb(Date.Today, Date.Today, 0).Single(Function(p) p.NroPedidoWeb = pedido).VEstatus)

        Assert.True(ctrl.CambiarEstatus("EN PROCESO", pedido))

        ' Filter 2 finds the order once it is in that status.
        Dim leido As PedidosWeb = ctrl.ObtenerMonitorPedidosWeb(Date.Today, Date.Today, 2).Single(Function(p) p.NroPedidoWeb = pedido)
        Assert.Equal("EN PROCESO", leido.VEstatus)
        Assert.Equal(cliente, leido.Cliente)
        Assert.Equal(25.5D, leido.Monto)
        Assert.Contains(ctrl.ObtenerEstatusPedidosWeb(), Function(e) e.IEstatus = 2)
        ' An unknown status name throws, and the next line shows the stored status is still 2.
        Assert.Throws(Of Exception)(Function() ctrl.CambiarEstatus("EN EL AIRE", pedido))
        Assert.Equal(2, ctrl.ObtenerMonitorPedidosWeb(Date.Today, Date.Today, 0).Single(Function(p) p.NroPedidoWeb = pedido).IEstatus)
    End Sub

    <Fact>
    Public Sub Impresora_UnModeloConSusEspecificacionesLlevaSuId()
        Dim modelo As Impresora = New CtrlImpresora().ObtenerItemsModeloEspecificaciones("", "SRP-812").Single()
        Assert.Equal(3, modelo.IdImpresora)
        Assert.Equal(2, modelo.IdMarca)
        ' A register given that model reads it back.
        Dim caja As Caja = ConfigurarCaja(Unico("ESTACION"), "Z1B8000997", {FormaDePago(Unico("EFECTIVO "))})
        ' Model 3, read above from its specifications, is saved for the register with its port and
        ' serial.
        Assert.True(New CtrlImpresora().GuardarImpresoraCaja(caja.NumeroCaja, 3, "COM1", "Z1B8000997", True))
        Assert.Equal(3, New CtrlImpresora().ObtenerImpresoraCaja(caja).IdImpresora)
    End Sub

End Class
