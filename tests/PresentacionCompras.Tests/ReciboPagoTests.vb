''' <summary>
''' The payment receipts screen (frmReciboPago): a received purchase paid to its supplier, as the
''' supplier payment saves it, is listed with its receipt.
''' </summary>
Public Class ReciboPagoTests

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test starts with a logged-in user and
    ''' loaded settings.
    ''' </summary>
    Public Sub New()
        IniciarSesion()
    End Sub

    ''' <summary>
    ''' Reads the supplier back through the controller by its Rif, so the balance is the stored one
    ''' and not the copy held by the test.
    ''' </summary>
    Private Shared Function SaldoDe(ByVal proveedor As Proveedor) As Decimal
        Return New CtrlProveedor().ObtenerItemFull(proveedor.Rif, EnumBuscarPor.Proveedor.CodigoProveedor).Saldo
    End Function

    <Fact>
    Public Sub frmReciboPago_ListaElReciboDeUnaCompraPagada()
        Dim proveedor As Proveedor = NuevoProveedor({"I.E Orden Compra"})
        Dim producto As InventarioProveedor2 = ProductosImportados(proveedor.Id, Fila(Unico("AMOXICILINA "), 10D, 50)).Single()
        ' Recibir gives back an integer that ObtenerCompra then reads the purchase by; the order
        ' was sent for 2 units of the product.
        Dim compra As Integer = RecepcionMercanciaTests.Recibir(proveedor, RecepcionMercanciaTests.OrdenEnviada(proveedor, producto, 2),
                                                               Unico("L"), 2, RecepcionMercanciaTests.UbicacionInicial)
        Dim factura As String = New CtrlCompra().ObtenerCompra(compra).NumeroFactura
        Dim cuentas As New LogicaNegocio.FMS.CtrlCuentasPorPagar
        ' The supplier's payable documents are filtered to the one carrying this invoice number,
        ' and Single fails the test unless there is exactly one.
        Dim documento As EntidadNegocio.FMS.CuentasPorPagar = cuentas.ObtenerCuentasPorPagar("C", "VES", proveedor.Id, "TODOS").Single(Function(d) d.NroDocumento = factura)
        ' The supplier was just created, so its balance should be only this invoice.
        Assert.Equal(documento.Saldo, SaldoDe(proveedor))
        ' Pays the whole balance in one payment form at rate 1, so nothing is left owing.
        Assert.True(cuentas.GuardarPagoProveedor2(New List(Of EntidadNegocio.FMS.CuentasPorPagar) From {documento},
            New List(Of EntidadNegocio.FMS.FormaPagoProveedor) From {New EntidadNegocio.FMS.FormaPagoProveedor With {.Formapago = 1, .Monto = documento.Saldo, .Tasa = 1D}}))
        ' The payment takes the invoice off the supplier's balance.
        Assert.Equal(0D, SaldoDe(proveedor))

        Using frm As frmReciboPago = Abrir(New frmReciboPago)
            ' The grid rows are bound to ReciboPago items, and the receipt is matched to the
            ' invoice through NroCasa.
            Dim recibo As ReciboPago = Control(Of DataGridView)(frm, "dgRecibos").Rows.Cast(Of DataGridViewRow)().
                Select(Function(r) CType(r.DataBoundItem, ReciboPago)).Single(Function(r) r.NroCasa = factura)
            Assert.Equal(proveedor.Descripcion, recibo.Propietario)
            Cerrar(frm)
        End Using
    End Sub

End Class
