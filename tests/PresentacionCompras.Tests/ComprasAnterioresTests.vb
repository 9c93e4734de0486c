''' <summary>
''' The older purchase order and reception screens (frmOrdenCompra, frmRecepcionMercancia): a new
''' document (F7) leaves the screen ready to be filled; a new older order takes two products of a
''' supplier and is saved; a supplier quantity typed then Enter is taken and saved.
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
    Public Sub frmOrdenCompra_CantidadDeProveedorConEnterSeTomaYSeGuarda()
        Dim linea As ImportarInventarioProveedor = Fila(Unico("CEFALEXINA "), 4D, 20)
        Dim proveedor As Proveedor = NuevoProveedor({"I.E Orden Compra"})
        Dim producto As InventarioProveedor2 = ProductosImportados(proveedor.Id, linea).Single()
        ' A second supplier offers the same product (same barcode), so Enter has a row to move down to.
        Dim otra As ImportarInventarioProveedor = Fila(linea.Producto, 6D, 20)
        otra.CodigoBarra = linea.CodigoBarra
        ProductosImportados(NuevoProveedor({"I.E Orden Compra"}).Id, otra)
        Using frm As frmOrdenCompra = Abrir(New frmOrdenCompra)
            Confirmando(Sub() Control(Of MenuMaestro)(frm, "MenuMaestro1").mstpItemNuevo.PerformClick())
            Confirmando(Sub() Control(Of MenuInsertarSuprimir)(frm, "MenuInsertarSuprimir1").mstpItemInsert.PerformClick(),
                        Sub(catalogo) Elegir(catalogo, producto.ProductoDescripcion))
            Dim dg As DataGridView = Control(Of DataGridView)(frm, "dgProveedores")
            Dim idPrimero As Integer = CType(dg.Rows(0).DataBoundItem, InventarioProveedor).Proveedor.Id
            ' Each supplier row's quantity typed and Enter pressed, as the grid gets it from its
            ' editor: on the first row Enter moves down to the second. The save asks one for each.
            For renglon As Integer = 0 To 1
                dg.CurrentCell = dg.Rows(renglon).Cells("colCantidadp")
                dg.BeginEdit(True)
                dg.EditingControl.Text = CStr(3 - renglon)
                dg.NotifyCurrentCellDirty(True)
                GetType(DataGridView).GetMethod("ProcessDialogKey", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(dg, New Object() {Keys.Enter})
                Application.DoEvents()
            Next
            Dim mensajes As List(Of String) = Confirmando(Sub() Control(Of MenuMaestro)(frm, "MenuMaestro1").mstpItemGuardar.PerformClick(),
                                                          Sub(lista) lista.Close())
            Assert.Contains(mensajes, Function(m) m.Contains("Información guardada con exito"))
            Cerrar(frm)
            Assert.Equal(3, CInt(Valor("SELECT SUM(d.ICANTIDAD) FROM ORDENCOMPRADET d JOIN ORDENCOMPRACAB c ON c.IORDENCOMPRA = d.IORDENCOMPRA WHERE c.IPROVEEDOR = @p0", idPrimero)))
        End Using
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

    ''' <summary>
    ''' A new older order of one product that two suppliers offer: 3 units from the first (at 4)
    ''' and 2 from the second (at 5), each typed in the supplier's row.
    ''' </summary>
    Private Shared Function OrdenDeDosProveedores(ByRef proveedores As Proveedor()) As frmOrdenCompra
        Dim linea As ImportarInventarioProveedor = Fila(Unico("LOSARTAN "), 4D, 20)
        Dim otra As ImportarInventarioProveedor = Fila(linea.Producto, 5D, 20)
        otra.CodigoBarra = linea.CodigoBarra
        proveedores = {NuevoProveedor({"I.E Orden Compra"}), NuevoProveedor({"I.E Orden Compra"})}
        ProductosImportados(proveedores(0).Id, linea)
        ProductosImportados(proveedores(1).Id, otra)
        Dim frm As frmOrdenCompra = Abrir(New frmOrdenCompra)
        Confirmando(Sub() Control(Of MenuMaestro)(frm, "MenuMaestro1").mstpItemNuevo.PerformClick())
        Confirmando(Sub() Control(Of MenuInsertarSuprimir)(frm, "MenuInsertarSuprimir1").mstpItemInsert.PerformClick(),
                    Sub(catalogo) Elegir(catalogo, linea.Producto))
        Dim dg As DataGridView = Control(Of DataGridView)(frm, "dgProveedores")
        For Each proveedor As Proveedor In proveedores
            Dim id As Integer = proveedor.Id
            Editar(dg, dg.Rows.Cast(Of DataGridViewRow)().Single(Function(r) CType(r.DataBoundItem, InventarioProveedor).Proveedor.Id = id).Index,
                   "colCantidadp", If(proveedor Is proveedores(0), 3, 2))
        Next
        Return frm
    End Function

    <Fact>
    Public Sub frmOrdenCompra_CadaProveedorSumaSoloLoQueSeLeCompra()
        Dim proveedores As Proveedor() = Nothing
        Using frm As frmOrdenCompra = OrdenDeDosProveedores(proveedores)
            ' The orders per supplier and branch that the screen builds for its orders grid.
            Dim ordenes = CType(GetType(frmOrdenCompra).GetField("_ordenesPorSede", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(frm), List(Of OrdenCompraCab))
            Assert.Equal({3, 2}, proveedores.Select(Function(p) ordenes.Single(Function(o) o.ProveedorID = p.Id).TotalUnidades))
            Assert.Equal({12D, 10D}, proveedores.Select(Function(p) ordenes.Single(Function(o) o.ProveedorID = p.Id).Total))
            Cerrar(frm)
        End Using
    End Sub

    ''' <summary>
    ''' The saved orders, listed ticked after the save, sent to suppliers without the exchange's
    ''' client code: each reply is a refusal, so no success is told and the list stays open with
    ''' each order's note.
    ''' </summary>
    <Fact>
    Public Sub frmListaOrdenes_EnvioRechazadoNoSeInformaComoEnviado()
        Dim proveedores As Proveedor() = Nothing
        Dim notas As New List(Of String)
        Using frm As frmOrdenCompra = OrdenDeDosProveedores(proveedores)
            Dim mensajes As List(Of String) = Confirmando(Sub() Control(Of MenuMaestro)(frm, "MenuMaestro1").mstpItemGuardar.PerformClick(),
                Sub(lista)
                    Dim dg As DataGridView = Control(Of DataGridView)(lista, "dgOrdenes")
                    Campo(Of ToolStripButton)(lista, "tmsEnviar").PerformClick()
                    notas.AddRange(dg.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CType(r.DataBoundItem, OrdenCompraCab).Observacion))
                    lista.Close()
                End Sub)
            Assert.DoesNotContain(mensajes, Function(m) m.Contains("Exitosamente"))
            Assert.Equal(2, notas.Count)
            Assert.All(notas, Sub(n) Assert.StartsWith("Envio: Configuración no establecida", n))
            Cerrar(frm)
        End Using
    End Sub

End Class
