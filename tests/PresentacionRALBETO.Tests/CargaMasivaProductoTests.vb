Imports EntidadNegocio.MMS
Imports LogicaNegocio.MMS
Imports Presentacion.Plantilla

''' <summary>
''' The product bulk load: the sheet Hoja1 of Hojas/Productos.xlsx comes in through frmImportar,
''' as in CargaMasivaTests, and Procesar stores its rows through CtrlProducto.
''' </summary>
Public Class CargaMasivaProductoTests

    Public Sub New()
        IniciarSesion()
    End Sub

    <Fact>
    Public Sub CargaMasivaProducto_CreaYActualizaPorCodigoLosProductosDelLibro()
        ' One product of the book is already there under another name.
        Assert.Equal("", New CtrlProducto().ActualizarCargaMasivaProducto(New List(Of CargaMasivaProducto) From {
            New CargaMasivaProducto With {.Codigo = "CM-002", .Descripcion = "IBUPROFENO", .CodigoBarras = "7590000000028"}}))
        Using v As New Ventanas
            Dim f As New frmCargaMasiva
            Usar(f, Sub()
                        CargaMasivaTests.Importar(v, "Productos.xlsx")
                        Control(Of Button)(f, "btnImportar").PerformClick()
                        Assert.Equal(2, Control(Of DataGridView)(f, "dgCargaMasivaProducto").Rows.Count)
                        Control(Of Button)(f, "btnProcesar").PerformClick()
                    End Sub)
            v.Verificar()
            Assert.True(v.Mostro("Datos actualizados con éxito"))
        End Using
        Dim ctrl As New CtrlProducto
        Assert.Equal("ACETAMINOFEN 500MG CARGA", ctrl.ObtenerItemsLight("7590000000011", EnumBuscarPor.Producto.Referencia).Single().Descripcion)
        Dim actualizado As Producto = ctrl.ObtenerItemsLight("7590000000028", EnumBuscarPor.Producto.Referencia).Single()
        Assert.Equal("CM-002", actualizado.Codigo)
        Assert.Equal("IBUPROFENO 400MG CARGA", actualizado.Descripcion)
    End Sub

End Class
