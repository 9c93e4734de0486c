''' <summary>
''' The older purchase order and reception screens (frmOrdenCompra, frmRecepcionMercancia): a new
''' document (F7) leaves the screen ready to be filled.
''' </summary>
Public Class ComprasAnterioresTests

    Public Sub New()
        IniciarSesion()
    End Sub

    <Fact>
    Public Sub frmOrdenCompra_NuevaOrdenConservaLaListaDeProveedores()
        Using frm As frmOrdenCompra = Abrir(New frmOrdenCompra)
            Confirmando(Sub() Control(Of MenuMaestro)(frm, "MenuMaestro1").mstpItemNuevo.PerformClick())
            ' Adding a product reads the supplier grid's current row.
            Dim dg As DataGridView = Control(Of DataGridView)(frm, "dgProveedorSede")
            Assert.True(dg.Rows.Count > 0)
            Assert.NotNull(dg.CurrentRow)
            Cerrar(frm)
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

End Class
