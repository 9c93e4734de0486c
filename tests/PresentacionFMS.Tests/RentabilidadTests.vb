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
            ' A search that matches nothing, then cleared, shows the loaded product again.
            Control(Of TextBox)(frm, "txtBuscar").Text = "ZZZ"
            Assert.Equal(0, dg.Rows.Count)
            Control(Of TextBox)(frm, "txtBuscar").Text = ""
            Assert.Equal(producto.Id, CType(dg.Rows.Cast(Of DataGridViewRow)().Single().DataBoundItem, ProductoDet).Producto.Id)
            ' An emptied discount box changes nothing when the margins go to every product.
            Control(Of TextBox)(frm, "txtDescuento").Text = ""
            Control(Of RadioButton)(frm, "rbTodos").Checked = True
            Editar(dg, 0, "Column9", "30")
            Confirmando(Sub() Control(Of MenuGuardarCancelar)(frm, "MenuGuardarCancelar1").mstpItemGuardar.PerformClick())
        End Using
        Dim guardado As ProductoDet = New LogicaNegocio.MMS.CtrlProducto().ObtenerRentabilidadProductos(tipo.Id, 0, 0, 0).Single()
        Assert.Equal(30D, guardado.Ganancia)
    End Sub

    ''' <summary>
    ''' Cost 80 sold at 100. A margin of 40 % typed on one product works out its P.V.F and P.V.P
    ''' (80 / 0.6), a discount of 10 % then takes P.V.F down from that P.V.P; both products are
    ''' saved and the one left alone keeps its price.
    ''' </summary>
    <Fact>
    Public Sub frmRentabilidad_UnMargenDaElPrecioYElProductoSinCambiosLoConserva()
        Dim tipo As TipoProducto = NuevoTipoDeProducto()
        Dim ctrl As New LogicaNegocio.MMS.CtrlProducto()
        Dim ids As Integer() = {NuevoProducto(tipo).Id, NuevoProducto(tipo).Id}
        For Each id As Integer In ids
            Dim lista As New List(Of ListaPrecio) From {New ListaPrecio With {.Id = id, .Costo = 80D, .CostoProveedor = 80D, .RentProducto = 20D}}
            ctrl.CalcularPrecioLista("R", lista)
            Assert.True(ctrl.GuardarListaPrecio(lista))
        Next
        Using frm As frmRentabilidad = Abrir(New frmRentabilidad)
            Control(Of ComboBox)(frm, "cmbTipoProducto").SelectedValue = tipo.Id
            Confirmando(Sub() Control(Of Button)(frm, "btnCargar").PerformClick())
            Dim dg As DataGridView = Control(Of DataGridView)(frm, "dgPrecios")
            Dim fila As Integer = dg.Rows.Cast(Of DataGridViewRow)().Single(Function(r) CType(r.DataBoundItem, ProductoDet).Id = ids(0)).Index
            Editar(dg, fila, "Column13", "40")
            Assert.Equal(133.33D, CDec(dg.Rows(fila).Cells("Column10").Value))
            Assert.Equal(133.33D, CDec(dg.Rows(fila).Cells("Column12").Value))
            Editar(dg, fila, "Column11", "10")
            Assert.Equal(120D, CDec(dg.Rows(fila).Cells("Column12").Value))
            Assert.Equal(133.33D, CDec(dg.Rows(fila).Cells("Column10").Value))
            Confirmando(Sub() Control(Of MenuGuardarCancelar)(frm, "MenuGuardarCancelar1").mstpItemGuardar.PerformClick())
        End Using
        Dim guardados As List(Of ProductoDet) = ctrl.ObtenerRentabilidadProductos(tipo.Id, 0, 0, 0)
        Assert.Equal(133.33D, guardados.Single(Function(p) p.Id = ids(0)).PVP_ACT)
        Assert.Equal(100D, guardados.Single(Function(p) p.Id = ids(1)).PVP_ACT)
    End Sub

End Class
