''' <summary>
''' The service items screen (frmProductoServicio): an item inserted, named and accepted is
''' stored for its kind of supplier under the tax rate of service items ('N/A').
''' </summary>
Public Class ProductoServicioTests

    Public Sub New()
        IniciarSesion()
    End Sub

    <Fact>
    Public Sub frmProductoServicio_InsertaYGuardaUnServicio()
        Dim servicio As String = Unico("FLETE ")
        Using frm As frmProductoServicio = Abrir(New frmProductoServicio)
            Confirmando(Sub() Control(Of MenuInsertarSuprimir)(frm, "MenuInsertarSuprimir1").mstpItemInsert.PerformClick())
            Dim dg As DataGridView = Control(Of DataGridView)(frm, "dgProductoServicios")
            Editar(dg, dg.Rows.Count - 1, "Column3", servicio)
            Dim mensajes As List(Of String) = Confirmando(Sub() Control(Of MenuAceptarCancelar)(frm, "MenuAceptarCancelar1").mstpItemAceptar.PerformClick())
            Assert.Contains(mensajes, Function(m) m.Contains("Información guardada con exito"))
            frm.Close()
        End Using

        Dim guardado As Producto = New CtrlProducto().ObtenerItemsProductoServicios(1).Single(Function(p) p.Descripcion = servicio)
        Assert.Equal("N/A", New CtrlIva().ObtenerIvas().Single(Function(i) i.Id = guardado.IdAlicuota).Codigo)
    End Sub

End Class
