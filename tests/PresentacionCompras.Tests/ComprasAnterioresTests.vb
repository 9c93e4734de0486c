''' <summary>
''' The older purchase order and reception screens (frmOrdenCompra, frmRecepcionMercancia): a new
''' document (F7) leaves the screen ready to be filled; a new older order takes two products of a
''' supplier and is saved.
''' </summary>
Public Class ComprasAnterioresTests

    Public Sub New()
        IniciarSesion()
    End Sub

    <Fact>
    Public Sub frmOrdenCompra_NuevaOrdenConDosProductosSeGuarda()
        Dim proveedor As Proveedor = NuevoProveedor({"I.E Orden Compra"})
        Dim productos As List(Of InventarioProveedor2) = ProductosImportados(proveedor.Id, Fila(Unico("AMOXICILINA "), 5D, 20), Fila(Unico("IBUPROFENO "), 3D, 20))
        Using frm As frmOrdenCompra = Abrir(New frmOrdenCompra)
            Confirmando(Sub() Control(Of MenuMaestro)(frm, "MenuMaestro1").mstpItemNuevo.PerformClick())
            ' Adding a product reads the supplier grid's current row.
            Assert.NotNull(Control(Of DataGridView)(frm, "dgProveedorSede").CurrentRow)
            Dim dg As DataGridView = Control(Of DataGridView)(frm, "dgProveedores")
            For Each producto As InventarioProveedor2 In productos
                Confirmando(Sub() Control(Of MenuInsertarSuprimir)(frm, "MenuInsertarSuprimir1").mstpItemInsert.PerformClick(),
                            Sub(catalogo) Elegir(catalogo, producto.ProductoDescripcion))
                Editar(dg, dg.Rows.Cast(Of DataGridViewRow)().Single(Function(r) CType(r.DataBoundItem, InventarioProveedor).Proveedor.Id = proveedor.Id).Index, "colCantidadp", 3)
            Next
            Dim mensajes As List(Of String) = Confirmando(Sub() Control(Of MenuMaestro)(frm, "MenuMaestro1").mstpItemGuardar.PerformClick(),
                                                          Sub(lista) lista.Close())
            Assert.Contains(mensajes, Function(m) m.Contains("Información guardada con exito"))
            Cerrar(frm)
        End Using

        Assert.Equal(6, CInt(Valor("SELECT SUM(d.ICANTIDAD) FROM ORDENCOMPRADET d JOIN ORDENCOMPRACAB c ON c.IORDENCOMPRA = d.IORDENCOMPRA WHERE c.IPROVEEDOR = @p0", proveedor.Id)))
    End Sub

    <Fact>
    Public Sub frmRecepcionMercancia_NuevaRecepcionAbreElDocumento()
        Using frm As frmRecepcionMercancia = Abrir(New frmRecepcionMercancia)
            Assert.False(Control(Of TextBox)(frm, "txtOrden").Enabled)
            Confirmando(Sub() Control(Of MenuMaestro)(frm, "MenuMaestro1").mstpItemNuevo.PerformClick())
            Assert.True(Control(Of TextBox)(frm, "txtOrden").Enabled)
            Cerrar(frm)
        End Using
    End Sub

End Class
