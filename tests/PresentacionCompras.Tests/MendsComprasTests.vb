''' <summary>
''' A processed purchase return loaded again and saved as Eliminado: its stock adjustment takes
''' the returned units back out of the returns location.
''' </summary>
Public Class MendsComprasTests

    Public Sub New()
        IniciarSesion()
    End Sub

    Private Shared Sub ElegirEnCombo(ByVal dg As DataGridView, ByVal columna As String, ByVal id As Integer)
        dg.CurrentCell = dg.Rows(0).Cells(columna)
        dg.BeginEdit(True)
        Dim combo As ComboBox = CType(dg.EditingControl, ComboBox)
        combo.SelectedIndex = combo.Items.Cast(Of Object)().ToList().FindIndex(Function(i) CInt(CallByName(i, "Id", CallType.Get)) = id)
        dg.EndEdit()
        Application.DoEvents()
    End Sub

    <Fact>
    Public Sub frmDevolucionCompra_EliminadaSacaLasUnidadesDeLaUbicacionDeDevoluciones()
        Dim proveedor As Proveedor = NuevoProveedor({"I.E Orden Compra"})
        Dim producto As InventarioProveedor2 = ProductosImportados(proveedor.Id, Fila(Unico("ENALAPRIL "), 10D, 50)).Single()
        Assert.True(New CtrlProducto().GuardarListaPrecio(New List(Of ListaPrecio) From {New ListaPrecio With {.Id = producto.ProductoID, .Costo = 10D, .Precio = 12D}}))
        Dim compra As Integer = RecepcionMercanciaTests.Recibir(proveedor, RecepcionMercanciaTests.OrdenEnviada(proveedor, producto, 6),
                                                               Unico("L"), 6, RecepcionMercanciaTests.UbicacionInicial)
        Using frm As frmDevolucionCompra = Abrir(New frmDevolucionCompra)
            Confirmando(Sub() Control(Of Button)(frm, "btnCatalogoFact").PerformClick(), Sub(catalogo) Elegir(catalogo, compra.ToString(), "Id"))
            EscribirYEnter(frm, Control(Of DataGridView)(frm, "dgProductos"), 0, "Column6", 2)
            ' From its lot to warehouse and location 2, the returns ones every installation has.
            Dim dgInventario As DataGridView = Control(Of DataGridView)(frm, "dgInventario")
            Editar(dgInventario, 0, "Column10", 2)
            ElegirEnCombo(dgInventario, "Column11", 2)
            ElegirEnCombo(dgInventario, "Column18", 2)
            Confirmando(Sub() Control(Of MenuDevoluciones)(frm, "MenuDevoluciones1").mstpItemProcesar.PerformClick())
            Assert.Equal(2, Existencia(producto.ProductoID, 2))

            Dim numero As Integer = New CtrlDevolucionCompra().ObtenerItems(proveedor.Descripcion, EnumBuscarPor.DevolucionCompra.Proveedor).Single().NumeroDevolucion
            Confirmando(Sub() Control(Of Button)(frm, "btnCatalogoDev").PerformClick(),
                        Sub(catalogo)
                            Dim buscarPor As ComboBox = Control(Of ComboBox)(catalogo, "cboBuscarPor")
                            buscarPor.SelectedIndex = buscarPor.FindStringExact("NumeroDevolucion")
                            Elegir(catalogo, numero.ToString(), "NumeroDevolucion")
                        End Sub)
            Control(Of ComboBox)(frm, "cmbStatus").SelectedValue = CInt(EnumEstatus.EstadoDevolucion.Eliminado)
            Confirmando(Sub() Control(Of MenuDevoluciones)(frm, "MenuDevoluciones1").mstpItemProcesar.PerformClick(),
                        Sub(ajuste)
                            Editar(Control(Of DataGridView)(ajuste, "dgInventario"), 0, "celMotivo", 2)
                            Control(Of MenuMaestro)(ajuste, "MenuMaestro1").mstpItemGuardar.PerformClick()
                            ajuste.Close()
                        End Sub)
            Cerrar(frm)
        End Using
        Assert.Equal(0, Existencia(producto.ProductoID, 2))
    End Sub

End Class
