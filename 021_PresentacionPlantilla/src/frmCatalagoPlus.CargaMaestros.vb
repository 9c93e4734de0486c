' Prepares and fills the catalog selection form. On load it sets up the grid columns and the
' search-by combo, creates only the list and controller that the chosen catalog kind needs, and
' shows or hides the multi-selection controls. The Obtener methods query a controller with the
' search box text and the selected search field, then store the result in that catalog's list
' field for the display methods to read. In multi-selection mode they merge new results into the
' existing list, so checked rows survive successive searches; otherwise each search replaces the
' list. Pressing Escape cancels the dialog.
Imports EntidadNegocio.CMS
Imports EntidadNegocio.FMS
Imports EntidadNegocio.General
Imports EntidadNegocio.MMS
Imports EntidadNegocio.SDS
Imports LogicaNegocio.CMS
Imports LogicaNegocio.FMS
Imports LogicaNegocio.MMS
Imports LogicaNegocio.SDS
Imports EntidadNegocio.RALBETO
Imports LogicaNegocio.RALBETO

Partial Public Class frmCatalagoPlus
    Inherits Presentacion.Plantilla.FrmPlantilla

#Region "ATRIBUTOS"

    'Para los productos

    'Para los proveedores

    'Para los clientes

    'Catalago seleccionado

    'Multiseleccion

    'Para las categorias

    'Para las subcategorias

    'Para los fabricantes

    'Para los TipoProductos

    'Para las facturas

    'Para las devoluciones de venta

    'Para las ordenes de compra

    'Para las compras

    'Para las devoluciones de compra

    'Para las compras detalle

    'Para filtrar
    'Para el idProveedor

    'Para las sociedades

#End Region

#Region "FUNCIONES"

    ''' <summary>
    ''' Each block tests _miCatalago on its own, so one catalog kind runs one matching block, and
    ''' the four product kinds share the first block. Lists and controllers of other kinds are not
    ''' created here, so any Obtener method that is called must match the catalog kind.
    ''' </summary>
    Private Sub InstanciarObjetos()
        'Dependiendo del catalogo instancia los objetos que vaya a requerir

        If _miCatalago = EnumCatalago.Catalogo.Producto Or
           _miCatalago = EnumCatalago.Catalogo.ProductoProveedores Or
           _miCatalago = EnumCatalago.Catalogo.Devolucion Or
           _miCatalago = EnumCatalago.Catalogo.ProductoDetallado Then
            'Productos
            _productos = New List(Of Producto)
            ' Producto, ProductoProveedores, Devolucion and ProductoDetallado share the same
            ' product list and controller.
            _ctrlProducto = New CtrlProducto()
        End If

        If _miCatalago = EnumCatalago.Catalogo.Proveedor Then
            'Proveedores
            _proveedores = New List(Of Proveedor)
            _ctrlProveedor = New CtrlProveedor()
        End If

        If _miCatalago = EnumCatalago.Catalogo.Cliente Then
            'Clientes
            _clientes = New List(Of Cliente)
            _ctrlCliente = New CtrlCliente()
        End If

        If _miCatalago = EnumCatalago.Catalogo.Categoria Then
            'Categorias
            _categorias = New List(Of Categoria)
            _ctrlCategoria = New CtrlCategoria()
        End If

        ' Subcategories are held as Categoria objects and are served by the same CtrlCategoria as
        ' categories.
        If _miCatalago = EnumCatalago.Catalogo.SubCategoria Then
            'SubCategorias
            _subCategorias = New List(Of Categoria)
            _ctrlCategoria = New CtrlCategoria()
        End If

        If _miCatalago = EnumCatalago.Catalogo.Fabricante Then
            'Fabricantes
            _fabricantes = New List(Of Fabricante)
            _ctrlFabricante = New CtrlFabricante()
        End If

        If _miCatalago = EnumCatalago.Catalogo.TipoProducto Then
            'Tipo de productos
            _tipoProductos = New List(Of TipoProducto)
            _ctrlTipoProducto = New CtrlTipoProducto()
        End If

        If _miCatalago = EnumCatalago.Catalogo.FacturasVenta Then
            'FacturaCab
            _facturasCab = New List(Of FacturaCab)
            _ctrlFactura = New CtrlFactura
        End If

        ' FacturasVentaSeleccion uses the same invoice header list and controller as
        ' FacturasVenta.
        If _miCatalago = EnumCatalago.Catalogo.FacturasVentaSeleccion Then
            'FacturaCab
            _facturasCab = New List(Of FacturaCab)
            _ctrlFactura = New CtrlFactura
        End If

        ' Sales returns are held as FacturaCab headers but are loaded through their own return
        ' controller.
        If _miCatalago = EnumCatalago.Catalogo.DevolucionVenta Then
            'Devolucion
            _devolucionesCab = New List(Of FacturaCab)
            _ctrlDevoluciones = New CtrlDevolucionVenta
        End If

        If _miCatalago = EnumCatalago.Catalogo.OrdenCompra Then
            'Ordenes de compra
            _ordenesCompra = New List(Of OrdenCompraCab2)
            _ctrlOrdenCompra = New CtrlOrdenCompra2
        End If

        If _miCatalago = EnumCatalago.Catalogo.Compra Then
            'Compra
            _comprasCab = New List(Of CompraCab)
            _ctrlCompra = New CtrlCompra()
        End If
        If _miCatalago = EnumCatalago.Catalogo.DevolucionCompra Then
            'Devolucion de compra
            _devComprasCab = New List(Of DevolucionCompraCab)
            _ctrlDevCompra = New CtrlDevolucionCompra()
        End If

        ' CompraDet shares the CtrlCompra controller with the Compra catalog but keeps its own
        ' detail list.
        If _miCatalago = EnumCatalago.Catalogo.CompraDet Then
            'Compra detalle
            _comprasDet = New List(Of CompraDet)
            _ctrlCompra = New CtrlCompra()
        End If

        If _miCatalago = EnumCatalago.Catalogo.Sociedad Then
            'Sociedades
            _sociedades = New List(Of Sociedad)
            _ctrlSociedad = New CtrlSociedad
        End If

    End Sub

    ''' <summary>
    ''' Hides the show-only-selected check box and the mark-all and unmark-all buttons, which only
    ''' apply when several rows can be checked.
    ''' </summary>
    Private Sub DesHabilitarControlesMultiseleccion()
        chkSoloSeleccionados.Visible = False
        btnMarcarTodo.Visible = False
        btnDesmarcarTodo.Visible = False
    End Sub

    Private Sub HabilitarControlesMultiseleccion()
        chkSoloSeleccionados.Visible = True
        btnMarcarTodo.Visible = True
        btnDesmarcarTodo.Visible = True
    End Sub

    Private Sub frmCatalagoPlus_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        ' Setting DialogResult closes a form shown with ShowDialog and reports Cancel to the
        ' caller.
        If e.KeyCode = Keys.Escape Then
            Me.DialogResult = DialogResult.Cancel
        End If

    End Sub

#End Region

#Region "EVENTOS"

    Private Sub frmCatalagoPlus_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try
            ' InstanciarObjetos must run before any fetch below, because the multi-selection
            ' merges and the preloads work on the lists it creates.
            EstablecerColumnas()

            EstablecerComboBuscarpor()

            InstanciarObjetos()

            If _multiSeleccion Then
                HabilitarControlesMultiseleccion()
            Else
                DesHabilitarControlesMultiseleccion()
            End If

            'Si emiten un criterio que corresponde a los valores del catalogo de compracab
            'ejecutar funciones correspondientes para obtener valores

            If _miCatalago = EnumCatalago.Catalogo.Compra And CStr(_filtro) <> "" Then
                ' When the caller supplied a filter, purchase headers are fetched and shown at
                ' once instead of waiting for a search; an empty or unset filter skips this.
                Me.ObtenerItemsCompraCab()
                Me.MostrarItemsCompraCab()
            End If
            'Si emiten un criterio que corresponde a los valores del catalogo de compraDet
            'ejecutar funciones correspondientes para obtener valores

            If _miCatalago = EnumCatalago.Catalogo.CompraDet And CStr(_filtro) <> "" Then
                ' For purchase details only the display step runs here, with no fetch made first.
                Me.MostrarItemsCompraDet()
            End If

            'Si emiten un criterio que corresponde a los valores del catalogo de DevcompraCab
            ' ejecutar funciones correspondientes para obtener valores
            If _miCatalago = EnumCatalago.Catalogo.DevolucionCompra And CStr(_filtro) <> "" Then
                ' Purchase return headers are preloaded the same way as purchase headers when a
                ' filter was given.
                Me.ObtenerItemsDevCompraCab()
                Me.MostrarItemsDevCompraCab()
            End If


        Catch ex As Exception
            ' Any failure during setup is shown with the form title as caption, and the form still
            ' opens.
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub ObtenerItemsProductoProv()

        ' Example of the merge: the list holds checked products 3 and 7 and unchecked product 5,
        ' and the search returns 5, 7 and 9. Product 5 is removed, then 5 and 9 are added, and the
        ' existing checked 7 is kept rather than replaced.
        If _multiSeleccion Then

            ' Unchecked rows from the previous search are dropped first, so only checked items
            ' carry over into the new result.
            _productos.RemoveAll(Function(p) p.Seleccionado = False)

            ' Only active products of the provider in _idProv are considered, ordered by
            ' description.
            For Each item As Producto In _ctrlProducto.ObtenerProductosPorProveedor(_idProv, txtBuscar.Text, cboBuscarPor.SelectedValue).FindAll(Function(f) f.Estatus = EnumEstatus.Registro.Activo).OrderBy(Function(f) f.Descripcion).ToList
                Dim idAuxiliar As Integer = item.Id
                If _productos.Exists(Function(p) p.Id = idAuxiliar) = False Then
                    _productos.Add(item)
                End If
            Next

        Else
            ' In single selection the list is replaced by the fresh query result, so nothing from
            ' earlier searches remains.
            _productos = Nothing
            _productos = _ctrlProducto.ObtenerProductosPorProveedor(_idProv, txtBuscar.Text, cboBuscarPor.SelectedValue).FindAll(Function(f) f.Estatus = EnumEstatus.Registro.Activo).OrderBy(Function(f) f.Descripcion).ToList
        End If

    End Sub

    Private Sub ObtenerItemsProducto()
        ' Only non-service products (BServicio False) are kept from the light query, ordered by
        ' description.
        Dim listaAuxiliar As New List(Of Producto)
        If _filtro <> "" Then
            listaAuxiliar = _ctrlProducto.ObtenerItemsLight(txtBuscar.Text, cboBuscarPor.SelectedValue).FindAll(Function(f) f.Id = f.Id And f.BServicio = False).OrderBy(Function(f) f.Descripcion).ToList
        Else
            listaAuxiliar = _ctrlProducto.ObtenerItemsLight(txtBuscar.Text, cboBuscarPor.SelectedValue).FindAll(Function(f) f.Id = f.Id And f.BServicio = False).OrderBy(Function(f) f.Descripcion).ToList
        End If
        ' When a non-empty provider list is given, products are narrowed to those in the provider
        ' catalog with Provee set. Distinct removes repeats that the join produces when several
        ' providers supply the same product.
        If Listaproveedores IsNot Nothing Then
            If Listaproveedores.Count > 0 Then
                listaAuxiliar = (From a In listaAuxiliar
                                 Join c In _ctrlOrdenCompra2.ObtenerCatalogoProveedor(Listaproveedores, 0) On a.Id Equals c.Producto.Id
                                 Where c.Provee = True
                                 Select a).Distinct.ToList
            End If

        End If

        ' Checked products from earlier searches are kept, and results not already present by Id
        ' are appended.
        If _multiSeleccion Then
            _productos.RemoveAll(Function(p) p.Seleccionado = False)

            For Each item As Producto In listaAuxiliar
                Dim idAuxiliar As Integer = item.Id
                If _productos.Exists(Function(p) p.Id = idAuxiliar) = False Then
                    _productos.Add(item)
                End If
            Next
        Else

            _productos = Nothing
            _productos = listaAuxiliar

        End If

    End Sub

    ''' <summary>
    ''' Uses the same merge as the other product loaders, applied to the detailed product query,
    ''' which is taken here without any status filter or ordering.
    ''' </summary>
    Private Sub ObtenerItemsProductoDetallado()

        If _multiSeleccion Then

            _productos.RemoveAll(Function(p) p.Seleccionado = False)

            For Each item As Producto In _ctrlProducto.ObtenerItemsProductoDetallado(txtBuscar.Text, cboBuscarPor.SelectedValue)
                Dim idAuxiliar As Integer = item.Id
                If _productos.Exists(Function(p) p.Id = idAuxiliar) = False Then
                    _productos.Add(item)
                End If
            Next

        Else
            _productos = Nothing
            _productos = _ctrlProducto.ObtenerItemsProductoDetallado(txtBuscar.Text, cboBuscarPor.SelectedValue)
        End If

    End Sub

    Private Sub ObtenerItemsProveedor()

        ' Unlike the other loaders, unchecked providers from earlier searches are not removed
        ' first, so in multi-selection mode this list only grows between searches.
        If _multiSeleccion Then

            For Each item As Proveedor In _ctrlProveedor.ObtenerItemsLight(txtBuscar.Text, cboBuscarPor.SelectedValue)
                Dim idAuxiliar As Integer = item.Id
                If _proveedores.Exists(Function(p) p.Id = idAuxiliar) = False Then
                    _proveedores.Add(item)
                End If
            Next

        Else
            _proveedores = Nothing
            _proveedores = _ctrlProveedor.ObtenerItemsLight(txtBuscar.Text, cboBuscarPor.SelectedValue)
        End If
    End Sub

    Private Sub ObtenerItemsCliente()

        If _multiSeleccion Then

            _clientes.RemoveAll(Function(p) p.Seleccionado = False)

            ' Clients are matched by Codigo rather than Id when deciding whether a result is
            ' already listed.
            For Each item As Cliente In _ctrlCliente.ObtenerItems(txtBuscar.Text, cboBuscarPor.SelectedValue)
                Dim codigo = item.Codigo
                If _clientes.Exists(Function(p) p.Codigo = codigo) = False Then
                    _clientes.Add(item)
                End If
            Next

        Else
            _clientes = Nothing
            _clientes = _ctrlCliente.ObtenerItems(txtBuscar.Text, cboBuscarPor.SelectedValue)
        End If
    End Sub

    Private Sub ObtenerItemsCategoria()

        If _multiSeleccion Then

            _categorias.RemoveAll(Function(p) p.Seleccionado = False)

            ' Only this multi-selection branch excludes categories whose Id is 0; the
            ' single-selection branch stores the controller's list as returned.
            For Each item As Categoria In (From c As Categoria In _ctrlCategoria.ObtenerItems(txtBuscar.Text, cboBuscarPor.SelectedValue)
                                           Where c.Id <> 0
                                           Select c).ToList
                Dim idAuxiliar As Integer = item.Id
                If _categorias.Exists(Function(p) p.Id = idAuxiliar) = False Then
                    _categorias.Add(item)
                End If
            Next

        Else
            _categorias = Nothing
            _categorias = _ctrlCategoria.ObtenerItems(txtBuscar.Text, cboBuscarPor.SelectedValue)
        End If
    End Sub

#End Region

End Class
