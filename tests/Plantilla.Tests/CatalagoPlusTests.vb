Imports EntidadNegocio.MMS
Imports LogicaNegocio.MMS

''' <summary>
''' frmCatalagoPlus as the purchasing and product screens open it: the typed text is searched
''' through 007's controllers on Enter and the chosen row is left in the catalogue's list.
''' </summary>
Public Class CatalagoPlusTests

    Private Shared Function Unico(ByVal prefijo As String) As String
        Return prefijo & " " & Guid.NewGuid().ToString("N").Substring(0, 10).ToUpper()
    End Function

    ''' <summary>
    ''' Searches texto in the catalogue as a user does (text, then Enter) and accepts the row whose
    ''' first cell of the given column holds it; returns the rows the search listed.
    ''' </summary>
    Private Shared Function BuscarYElegir(ByVal f As frmCatalagoPlus, ByVal texto As String, ByVal columna As String) As Integer
        Dim filas As Integer
        Assert.Equal(DialogResult.OK, MostrarDialogo(f,
            Sub()
                Dim txtBuscar As TextBox = Control(Of TextBox)(f, "txtBuscar")
                Dim grid As DataGridView = Control(Of DataGridView)(f, "dgCatalago")
                txtBuscar.Text = texto
                Caracter(txtBuscar, ChrW(13))
                filas = grid.Rows.Count
                Dim fila As DataGridViewRow = grid.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells(columna).Value) = texto)
                grid.CurrentCell = fila.Cells(columna)
                fila.Selected = True
                Control(Of Button)(f, "btnAceptar").PerformClick()
            End Sub))
        Return filas
    End Function

    <Fact>
    Public Sub CatalagoPlus_ListaProductosDeLaBaseYDevuelveElElegido()
        Dim ctrl As New CtrlProducto
        Dim descripcion As String = Unico("IBUPROFENO 400MG")
        Dim producto As New Producto With {
            .Id = 0, .Descripcion = descripcion, .CodigoBarras = Guid.NewGuid().ToString("N").Substring(0, 13),
            .Estatus = EnumEstatus.Registro.Activo, .Edicion = EnumEstatus.Edicion.Nuevo,
            .Fabricante = New Fabricante With {.Id = 1}, .Presentacion = New EntidadNegocio.MMS.Presentacion With {.IDPresentacion = 1},
            .PrincipioActivo = New PrincipioActivo With {.IdPrincipio = 1}, .Tipo = New TipoProducto With {.Id = 1},
            .Categoria = New Categoria With {.Id = 1}, .Ubicacion = New Ubicacion With {.Id = 1}, .Iva = New Iva With {.Id = 1},
            .Inventario = New Inventario With {.StockMinimo = 5, .StockMaximo = 20, .UnidadManejo = 1},
            .Prioridad = 5, .HastaDctoVenta = Date.Today}
        Assert.True(ctrl.Guardar(producto, ctrl.ObtenerComportamientos(0), ctrl.ObtenerProveedoresAsociados(0)))

        ' Opened as frmRecepcionMercancia opens it: products, searched by description.
        Dim f As New frmCatalagoPlus(EnumCatalago.Catalogo.Producto, EnumBuscarPor.Producto.Descripcion)
        Assert.Equal(1, BuscarYElegir(f, descripcion, "Descripcion"))

        Dim elegido As Producto = Assert.Single(f.Productos)
        Assert.Equal(descripcion, elegido.Descripcion)
        Assert.NotEqual(0, elegido.Id)
    End Sub

    <Fact>
    Public Sub CatalagoPlus_ListaProveedoresDeLaBaseYDevuelveElElegido()
        Dim descripcion As String = Unico("DROGUERIA")
        Dim proveedor As New Proveedor With {.Rif = "J" & Guid.NewGuid().ToString("N").Substring(0, 9).ToUpper, .Descripcion = descripcion,
            .Direccion = "AV. PRINCIPAL", .descripcionCiudad = "CARACAS", .Estatus = EnumEstatus.Registro.Activo}
        Dim guardado As Boolean
        Responder(DialogResult.Yes, Sub() guardado = New CtrlProveedor().Guardar(proveedor, New List(Of Comportamiento), New List(Of Producto),
            New List(Of IntercambioElectronico), New List(Of FormatoExcelInventarioProveedor), New List(Of IntercambioFTP)))
        Assert.True(guardado)

        ' Opened as the purchasing screens open it: suppliers, searched by name.
        Dim f As New frmCatalagoPlus(EnumCatalago.Catalogo.Proveedor, EnumBuscarPor.Proveedor.Descripcion)
        Assert.Equal(1, BuscarYElegir(f, descripcion, "Descripcion"))

        Dim elegido As Proveedor = Assert.Single(f.Proveedores)
        Assert.Equal(descripcion, elegido.Descripcion)
        Assert.NotEqual(0, elegido.Id)
    End Sub

End Class
