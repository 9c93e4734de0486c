' Imports supplier inventory workbooks through frmImportarInventario and checks the result in the
' database. Each test first sets the shared Configuracion user and settings, as a login does,
' because the form reads them. The form is shown as the MDI child of a bare container that
' MostrarDialogo shows modally. A workbook is queued with ElegirArchivo before Button1 is clicked,
' so the file dialog that the click opens is answered. F10 saves, and Fila reads rows back.
Imports System.IO

''' <summary>
''' frmImportarInventario: Importar reads the sheet Hoja1 of a supplier's inventory book (18
''' columns, under Hojas/) into the grid, and F10 saves its products with their lot and stock.
''' </summary>
Public Class ImportarInventarioTests

    <Fact>
    Public Sub ImportarInventario_LeeElLibroDelProveedorYGuardaProductosYExistencias_UnLibroSinHoja1DaElMensajeDeError()
        ' The session the main window leaves after login: the user and the settings.
        Configuracion.Usuario = New EntidadNegocio.RALBETO.Usuario With {.Codigo = 1, .Login = "ADMIN"}
        ' The settings are loaded fresh in every test because Configuracion is shared state that
        ' other tests may change.
        Configuracion.ListaConfiguracion = New CtrlDetalleConfiguracion().ObtenerItems()
        ' Shown as the older main window shows it, as an MDI child: it disposes itself once saved.
        Dim principal As New Form With {.IsMdiContainer = True}
        ' MostrarDialogo shows the container, not the form. The form itself is shown inside
        ' accion, once the container is on screen.
        Dim f As New frmImportarInventario With {.MdiParent = principal}
        Dim mensajes As List(Of String) = MostrarDialogo(principal,
            Sub()
                f.Show()
                ' The file must be queued before the click: the dialog opens modally inside
                ' PerformClick, and only MostrarDialogo's timer can fill it in. Workbooks come
                ' from Hojas in the test output folder.
                ElegirArchivo(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Hojas", "SinHoja1.xlsx"))
                ' This first workbook has no Hoja1. Its error box, checked below, must end with
                ' the file name.
                Control(Of Button)(f, "Button1").PerformClick()
                ElegirArchivo(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Hojas", "InventarioProveedor.xlsx"))
                Control(Of Button)(f, "Button1").PerformClick()
                ' The failed read contributed no rows, so the grid holds only the two products of
                ' the second workbook.
                Assert.Equal(2, Control(Of DataGridView)(f, "dgProductos").Rows.Count)
                Tecla(f, Keys.F10)
                Assert.True(f.IsDisposed)
            End Sub)
        ' The box is read as "caption: text", so the caption "Error" leads and the file name
        ' closes the text.
        Assert.Contains(mensajes, Function(m) m.StartsWith("Error: Ha ocurrido un error leyendo plantilla de convenio excel") AndAlso m.EndsWith("SinHoja1.xlsx"))
        Assert.Contains("Guardar información: Información guardada con exito", mensajes)
        ' Product, stock and lot are joined by IPRODUCTO for one barcode. Fila keeps only the
        ' first row, and gives Nothing if the product is missing.
        Dim producto As Dictionary(Of String, Object) = Fila("SELECT p.VDESCRIPCION, i.ICANTIDAD, l.VLOTE FROM PRODUCTO p JOIN INVENTARIO i ON i.IPRODUCTO = p.IPRODUCTO " &
                                                             "JOIN LOTE l ON l.IPRODUCTO = p.IPRODUCTO WHERE p.VCODBARRA = @p0", "7590000000035")
        Assert.Equal("LORATADINA 10MG INVENTARIO", producto("VDESCRIPCION"))
        Assert.Equal(20, CInt(producto("ICANTIDAD")))
        Assert.Equal("L-001", producto("VLOTE"))
        ' The second product of the workbook must have stock 10. Indexing fails if Fila found no
        ' row.
        Assert.Equal(10, CInt(Fila("SELECT i.ICANTIDAD FROM PRODUCTO p JOIN INVENTARIO i ON i.IPRODUCTO = p.IPRODUCTO WHERE p.VCODBARRA = @p0", "7590000000042")("ICANTIDAD")))
        ' The flag the import sets on a new product is not Descontinuado.
        Assert.Null(Fila("SELECT a.VVALOR FROM PRODUCTOATRIBUTO a JOIN TIPOLISTA t ON t.ITIPO = a.ITIPO JOIN PRODUCTO p ON p.IPRODUCTO = a.IPRODUCTO " &
                         "WHERE p.VCODBARRA = @p0 AND t.VDESCRIPCION = 'Descontinuado' AND a.VVALOR = '1'", "7590000000035"))
    End Sub

    <Fact>
    Public Sub ImportarInventario_UnProductoDeLaCargaMasivaSinAtributosNiProveedorSeImportaYGuarda()
        Configuracion.Usuario = New EntidadNegocio.RALBETO.Usuario With {.Codigo = 1, .Login = "ADMIN"}
        Configuracion.ListaConfiguracion = New CtrlDetalleConfiguracion().ObtenerItems()
        ' The product is created first through the mass load, with no attributes and no supplier.
        ' An empty string back means the load raised no error.
        Assert.Equal("", New LogicaNegocio.MMS.CtrlProducto().ActualizarCargaMasivaProducto(New List(Of EntidadNegocio.MMS.CargaMasivaProducto) From {
            New EntidadNegocio.MMS.CargaMasivaProducto With {.Codigo = "CMI-001", .Descripcion = "DESLORATADINA 5MG CARGA", .CodigoBarras = "7590000000066"}}))
        Dim principal As New Form With {.IsMdiContainer = True}
        Dim f As New frmImportarInventario With {.MdiParent = principal}
        Dim mensajes As List(Of String) = MostrarDialogo(principal,
            Sub()
                f.Show()
                ElegirArchivo(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Hojas", "CargaMasiva.xlsx"))
                Control(Of Button)(f, "Button1").PerformClick()
                ' CargaMasiva.xlsx holds one product, which must import even though it was created
                ' without attributes or a supplier.
                Assert.Equal(1, Control(Of DataGridView)(f, "dgProductos").Rows.Count)
                Tecla(f, Keys.F10)
            End Sub)
        Assert.Contains("Guardar información: Información guardada con exito", mensajes)
        ' The workbook's quantity of 7 must end up as this product's stock.
        Assert.Equal(7, CInt(Fila("SELECT i.ICANTIDAD FROM PRODUCTO p JOIN INVENTARIO i ON i.IPRODUCTO = p.IPRODUCTO WHERE p.VCODBARRA = @p0", "7590000000066")("ICANTIDAD")))
    End Sub

    <Fact>
    Public Sub ImportarInventario_ElGravadoTomaLaAlicuotaGeneralYElNoGravadoLaExenta_TambienAlImportarloDeNuevo()
        Configuracion.Usuario = New EntidadNegocio.RALBETO.Usuario With {.Codigo = 1, .Login = "ADMIN"}
        Configuracion.ListaConfiguracion = New CtrlDetalleConfiguracion().ObtenerItems()
        ' The first pass adds both products, the second finds them by barcode and saves them again.
        For vez As Integer = 1 To 2
            Dim principal As New Form With {.IsMdiContainer = True}
            Dim f As New frmImportarInventario With {.MdiParent = principal}
            MostrarDialogo(principal,
                Sub()
                    f.Show()
                    ElegirArchivo(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Hojas", "Alicuotas.xlsx"))
                    Control(Of Button)(f, "Button1").PerformClick()
                    Tecla(f, Keys.F10)
                End Sub)
            ' The rate a sale line takes is the one of the product's IALICUOTA in VW_PRODUCTO.
            Assert.Equal(16D, CDec(Fila("SELECT NALICUOTA FROM VW_PRODUCTO WHERE VCODBARRA = @p0", "7590000000073")("NALICUOTA")))
            ' The non-taxed product's IALICUOTA must point at the EXENTO rate row after the first
            ' save and after the second alike.
            Assert.Equal("EXENTO", Fila("SELECT a.VDESCRIPCION FROM PRODUCTO p JOIN ALICUOTA a ON a.IALICUOTA = p.IALICUOTA WHERE p.VCODBARRA = @p0", "7590000000080")("VDESCRIPCION"))
        Next
    End Sub

    <Fact>
    Public Sub ImportarInventario_UnLibroCargadoDosVecesSeGuardaUnaVez()
        Configuracion.Usuario = New EntidadNegocio.RALBETO.Usuario With {.Codigo = 1, .Login = "ADMIN"}
        Configuracion.ListaConfiguracion = New CtrlDetalleConfiguracion().ObtenerItems()
        Dim principal As New Form With {.IsMdiContainer = True}
        Dim f As New frmImportarInventario With {.MdiParent = principal}
        MostrarDialogo(principal,
            Sub()
                f.Show()
                ' The same workbook is loaded twice into the same grid before saving.
                For vez As Integer = 1 To 2
                    ElegirArchivo(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Hojas", "Alicuotas.xlsx"))
                    Control(Of Button)(f, "Button1").PerformClick()
                Next
                ' The label still reports two products, so the second load did not add the rows
                ' again.
                Assert.Equal("2 Producto(s) Importado(s)", Control(Of Label)(f, "lblTotalProd").Text)
                Tecla(f, Keys.F10)
            End Sub)
        ' Only one product row exists for this barcode, even though the workbook was loaded twice.
        Assert.Equal(1, CInt(Fila("SELECT COUNT(*) AS N FROM PRODUCTO WHERE VCODBARRA = @p0", "7590000000073")("N")))
    End Sub

End Class
