Imports EntidadNegocio.MMS
Imports LogicaNegocio.MMS
Imports Presentacion.Plantilla

''' <summary>
''' The product bulk load: the sheet's rows come in through frmImportar's CargarDatos, as in
''' CargaMasivaTests, and Procesar stores them through CtrlProducto.
''' </summary>
Public Class CargaMasivaProductoTests

    Public Sub New()
        IniciarSesion()
    End Sub

    <Fact>
    Public Sub CargaMasivaProducto_CreaYActualizaPorCodigo()
        Dim codigo As String = Unico()
        Dim barra As String = "759" & Unico()
        For Each nombre As String In {"ACETAMINOFEN " & codigo, "ACETAMINOFEN 500MG " & codigo}
            Using v As New Ventanas
                Dim f As New frmCargaMasiva
                Usar(f, Sub()
                            v.Al(Of frmImportar)(Sub(i)
                                                     Dim hoja As New DataTable
                                                     For Each columna As String In {"Codigo", "Producto", "Codigo Barras"}
                                                         hoja.Columns.Add(columna, GetType(String))
                                                     Next
                                                     hoja.Rows.Add(codigo, nombre, barra)
                                                     i.CargarDatos(hoja)
                                                     i.MostrarDatos()
                                                     Control(Of Button)(i, "btnAceptar").PerformClick()
                                                 End Sub)
                            Control(Of Button)(f, "btnImportar").PerformClick()
                            Assert.Equal(1, Control(Of DataGridView)(f, "dgCargaMasivaProducto").Rows.Count)
                            Control(Of Button)(f, "btnProcesar").PerformClick()
                        End Sub)
                v.Verificar()
                Assert.True(v.Mostro("Datos actualizados con éxito"))
            End Using
        Next
        Dim producto As Producto = New CtrlProducto().ObtenerItemsLight(barra, EnumBuscarPor.Producto.Referencia).Single()
        Assert.Equal(codigo, producto.Codigo)
        Assert.Equal("ACETAMINOFEN 500MG " & codigo, producto.Descripcion)
    End Sub

End Class
