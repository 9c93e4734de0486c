Imports EntidadNegocio.MMS
Imports Presentacion.Plantilla

''' <summary>
''' Margins through frmRentabilidad: the products of a filter loaded, a margin typed and saved.
''' </summary>
Public Class RentabilidadTests

    Public Sub New()
        IniciarSesion()
    End Sub

    <Fact>
    Public Sub frmRentabilidad_ActualizaLaGananciaDeLosProductosDelFiltro()
        Dim tipo As TipoProducto = NuevoTipoDeProducto()
        Dim producto As Producto = NuevoProducto(tipo)
        Using frm As frmRentabilidad = Abrir(New frmRentabilidad)
            Control(Of ComboBox)(frm, "cmbTipoProducto").SelectedValue = tipo.Id
            Confirmando(Sub() Control(Of Button)(frm, "btnCargar").PerformClick())
            Dim dg As DataGridView = Control(Of DataGridView)(frm, "dgPrecios")
            Assert.Equal(producto.Id, CType(dg.Rows.Cast(Of DataGridViewRow)().Single().DataBoundItem, ProductoDet).Producto.Id)
            Editar(dg, 0, "Column9", "30")
            Confirmando(Sub() Control(Of MenuGuardarCancelar)(frm, "MenuGuardarCancelar1").mstpItemGuardar.PerformClick())
        End Using
        Dim guardado As ProductoDet = New LogicaNegocio.MMS.CtrlProducto().ObtenerRentabilidadProductos(tipo.Id, 0, 0, 0).Single()
        Assert.Equal(30D, guardado.Ganancia)
    End Sub

End Class
