' Fills the dgCatalago grid with rows for the catalog kind held in _miCatalago. ObtenerItems picks
' the loader for that kind, and each MostrarItems routine binds one of the form's lists to the
' grid, either whole or filtered on each element's Seleccionado flag. In multi-selection mode the
' rows shown depend on chkSoloSeleccionados and on whether txtBuscar holds text. In
' single-selection mode a list is bound only when _miCatalago is one of the kinds that routine
' serves. The MostrarItems routines only read their list, so it has to be loaded before the grid
' can show any rows.
Imports LogicaNegocio.MMS
Imports EntidadNegocio.MMS
Imports LogicaNegocio.FMS
Imports EntidadNegocio.FMS
Imports LogicaNegocio.General
Imports EntidadNegocio.General
Imports LogicaNegocio.SDS
Imports EntidadNegocio.SDS
Imports EntidadNegocio.CMS
Imports LogicaNegocio.CMS

Partial Public Class frmCatalagoPlus
    Inherits FrmPlantilla

    ''' <summary>
    ''' Runs the loader that matches _miCatalago. The branches are separate Ifs rather than ElseIf,
    ''' but only one can match because each tests a different value. A catalog with no branch here
    ''' loads nothing. Any exception from a loader is caught below and its message is shown to the
    ''' user; it is not rethrown.
    ''' </summary>
    Private Sub ObtenerItems()
        Try
            ' Producto and ProductoDetallado go to different loaders, yet MostrarItemsProducto
            ' shows both from the same _productos list.
            If _miCatalago = EnumCatalago.Catalogo.Producto Then
                ObtenerItemsProducto()
            End If
            If _miCatalago = EnumCatalago.Catalogo.ProductoDetallado Then
                ObtenerItemsProductoDetallado()
            End If

            If _miCatalago = EnumCatalago.Catalogo.Proveedor Then
                ObtenerItemsProveedor()
            End If
            If _miCatalago = EnumCatalago.Catalogo.Cliente Then
                ObtenerItemsCliente()
            End If
            If _miCatalago = EnumCatalago.Catalogo.Categorias Then
                ObtenerItemsCategoria()
            End If
            If _miCatalago = EnumCatalago.Catalogo.Fabricantes Then
                ObtenerItemsFabricante()
            End If
            If _miCatalago = EnumCatalago.Catalogo.TipoProductos Then
                ObtenerItemsTipoProducto()
            End If
            ' FacturasCab and TodasFacturasCab also have separate loaders but share _facturasCab
            ' when displayed.
            If _miCatalago = EnumCatalago.Catalogo.FacturasCab Then
                ObtenerItemsFacturaCab()
            End If
            If _miCatalago = EnumCatalago.Catalogo.TodasFacturasCab Then
                ObtenerItemsTodasFacturaCab()
            End If
            If _miCatalago = EnumCatalago.Catalogo.DevolucionesVenta Then
                ObtenerItemsDevolucionesVenta()
            End If
            If _miCatalago = EnumCatalago.Catalogo.OrdenCompra Then
                ObtenerItemsOrdenCompra()
            End If
            If _miCatalago = EnumCatalago.Catalogo.Compra Then
                ObtenerItemsCompraCab()
            End If
            If _miCatalago = EnumCatalago.Catalogo.DevolucionCompraCab Then
                ObtenerItemsDevCompraCab()
            End If
            ' ProductoProveedor is loaded on its own path but is displayed from _productos, like
            ' the other two product kinds.
            If _miCatalago = EnumCatalago.Catalogo.ProductoProveedor Then
                ObtenerItemsProductoProv()
            End If
            If _miCatalago = EnumCatalago.Catalogo.Sociedad Then
                ObtenerItemsSociedad()
            End If
        Catch ex As Exception
            ' The form caption is used as the dialog title. After the dialog closes, the grid
            ' keeps whatever DataSource it had before the failed load.
            System.Windows.Forms.MessageBox.Show(ex.Message, Me.Text, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
        End Try

    End Sub

#Region "Funciones carga"
    ''' <summary>
    ''' Picks the rows for product catalogs. With five products of which two are marked
    ''' Seleccionado: the box checked shows those two; the box clear with search text shows the
    ''' other three; the box clear with an empty search box shows all five.
    ''' </summary>
    Private Sub MostrarItemsProducto()
        If _multiSeleccion Then
            If chkSoloSeleccionados.Checked Then
                ' FindAll returns a new List, so the grid is bound to a snapshot. Changing a flag
                ' later does not add or remove rows until this routine runs again.
                dgCatalago.DataSource = _productos.FindAll(Function(p) p.Seleccionado = True)
            Else
                If txtBuscar.Text <> String.Empty Then
                    ' While a search is typed, already marked items are left out, so the grid
                    ' shows only items still open to selection.
                    dgCatalago.DataSource = _productos.FindAll(Function(p) p.Seleccionado = False)
                Else
                    dgCatalago.DataSource = _productos
                End If
            End If
        Else
            ' One list serves three catalog kinds. For any other kind the DataSource is left
            ' untouched, and the grid keeps its previous rows.
            If _miCatalago = EnumCatalago.Catalogo.Producto Or _miCatalago = EnumCatalago.Catalogo.ProductoProveedor _
                Or _miCatalago = EnumCatalago.Catalogo.ProductoDetallado Then
                dgCatalago.DataSource = _productos
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same three-way choice as MostrarItemsProducto, applied to _proveedores. Single selection
    ''' binds only for the Proveedor kind.
    ''' </summary>
    Private Sub MostrarItemsProveedor()
        If _multiSeleccion Then
            If chkSoloSeleccionados.Checked Then
                dgCatalago.DataSource = _proveedores.FindAll(Function(p) p.Seleccionado = True)
            Else
                ' An empty search box falls through to the whole list, including marked suppliers.
                If txtBuscar.Text <> String.Empty Then
                    dgCatalago.DataSource = _proveedores.FindAll(Function(p) p.Seleccionado = False)
                Else
                    dgCatalago.DataSource = _proveedores
                End If
            End If
        Else
            If _miCatalago = EnumCatalago.Catalogo.Proveedor Then
                dgCatalago.DataSource = _proveedores
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same pattern over _clientes. The single-selection branch binds only when the catalog is
    ''' Cliente.
    ''' </summary>
    Private Sub MostrarItemsCLiente()
        If _multiSeleccion Then
            If chkSoloSeleccionados.Checked Then
                dgCatalago.DataSource = _clientes.FindAll(Function(p) p.Seleccionado = True)
            Else
                If txtBuscar.Text <> String.Empty Then
                    dgCatalago.DataSource = _clientes.FindAll(Function(p) p.Seleccionado = False)
                Else
                    dgCatalago.DataSource = _clientes
                End If
            End If
        Else
            If _miCatalago = EnumCatalago.Catalogo.Cliente Then
                dgCatalago.DataSource = _clientes
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same pattern over _categorias. The filtered views are rebuilt by FindAll on every call.
    ''' </summary>
    Private Sub MostrarItemsCategoria()
        If _multiSeleccion Then
            If chkSoloSeleccionados.Checked Then
                dgCatalago.DataSource = _categorias.FindAll(Function(p) p.Seleccionado = True)
            Else
                If txtBuscar.Text <> String.Empty Then
                    dgCatalago.DataSource = _categorias.FindAll(Function(p) p.Seleccionado = False)
                Else
                    dgCatalago.DataSource = _categorias
                End If
            End If
        Else
            If _miCatalago = EnumCatalago.Catalogo.Categorias Then
                dgCatalago.DataSource = _categorias
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same pattern over _subCategorias. The single-selection binding requires _miCatalago to be
    ''' SubCategorias.
    ''' </summary>
    Private Sub MostrarItemsSubCategoria()
        If _multiSeleccion Then
            If chkSoloSeleccionados.Checked Then
                dgCatalago.DataSource = _subCategorias.FindAll(Function(p) p.Seleccionado = True)
            Else
                If txtBuscar.Text <> String.Empty Then
                    dgCatalago.DataSource = _subCategorias.FindAll(Function(p) p.Seleccionado = False)
                Else
                    dgCatalago.DataSource = _subCategorias
                End If
            End If
        Else
            If _miCatalago = EnumCatalago.Catalogo.SubCategorias Then
                dgCatalago.DataSource = _subCategorias
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same pattern over _fabricantes. Outside multi-selection, any catalog other than Fabricantes
    ''' leaves the grid as it was.
    ''' </summary>
    Private Sub MostrarItemsFabricante()
        If _multiSeleccion Then
            If chkSoloSeleccionados.Checked Then
                dgCatalago.DataSource = _fabricantes.FindAll(Function(p) p.Seleccionado = True)
            Else
                If txtBuscar.Text <> String.Empty Then
                    dgCatalago.DataSource = _fabricantes.FindAll(Function(p) p.Seleccionado = False)
                Else
                    dgCatalago.DataSource = _fabricantes
                End If
            End If
        Else
            If _miCatalago = EnumCatalago.Catalogo.Fabricantes Then
                dgCatalago.DataSource = _fabricantes
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same pattern over _tipoProductos. The single-selection branch binds only for TipoProductos.
    ''' </summary>
    Private Sub MostrarItemsTipoProducto()
        If _multiSeleccion Then
            If chkSoloSeleccionados.Checked Then
                dgCatalago.DataSource = _tipoProductos.FindAll(Function(p) p.Seleccionado = True)
            Else
                If txtBuscar.Text <> String.Empty Then
                    dgCatalago.DataSource = _tipoProductos.FindAll(Function(p) p.Seleccionado = False)
                Else
                    dgCatalago.DataSource = _tipoProductos
                End If
            End If
        Else
            If _miCatalago = EnumCatalago.Catalogo.TipoProductos Then
                dgCatalago.DataSource = _tipoProductos
            End If
        End If
    End Sub
    ''' <summary>
    ''' Shows _facturasCab for the FacturasCab kind. MostrarItemsTodaFacturaCab reads the same list.
    ''' </summary>
    Private Sub MostrarItemsFacturaCab()
        If _multiSeleccion Then
            If chkSoloSeleccionados.Checked Then
                dgCatalago.DataSource = _facturasCab.FindAll(Function(p) p.Seleccionado = True)
            Else
                If txtBuscar.Text <> String.Empty Then
                    dgCatalago.DataSource = _facturasCab.FindAll(Function(p) p.Seleccionado = False)
                Else
                    dgCatalago.DataSource = _facturasCab
                End If
            End If
        Else
            If _miCatalago = EnumCatalago.Catalogo.FacturasCab Then
                dgCatalago.DataSource = _facturasCab
            End If
        End If
    End Sub
    ''' <summary>
    ''' Identical to MostrarItemsFacturaCab except that the single-selection binding requires
    ''' TodasFacturasCab. Both kinds therefore display whatever _facturasCab currently holds.
    ''' </summary>
    Private Sub MostrarItemsTodaFacturaCab()
        If _multiSeleccion Then
            If chkSoloSeleccionados.Checked Then
                dgCatalago.DataSource = _facturasCab.FindAll(Function(p) p.Seleccionado = True)
            Else
                If txtBuscar.Text <> String.Empty Then
                    dgCatalago.DataSource = _facturasCab.FindAll(Function(p) p.Seleccionado = False)
                Else
                    dgCatalago.DataSource = _facturasCab
                End If
            End If
        Else
            If _miCatalago = EnumCatalago.Catalogo.TodasFacturasCab Then
                dgCatalago.DataSource = _facturasCab
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same pattern over _devolucionesCab. Single selection binds only for DevolucionesVenta.
    ''' </summary>
    Private Sub MostrarItemsDevolucionesCab()
        If _multiSeleccion Then
            If chkSoloSeleccionados.Checked Then
                dgCatalago.DataSource = _devolucionesCab.FindAll(Function(p) p.Seleccionado = True)
            Else
                If txtBuscar.Text <> String.Empty Then
                    dgCatalago.DataSource = _devolucionesCab.FindAll(Function(p) p.Seleccionado = False)
                Else
                    dgCatalago.DataSource = _devolucionesCab
                End If
            End If
        Else
            If _miCatalago = EnumCatalago.Catalogo.DevolucionesVenta Then
                dgCatalago.DataSource = _devolucionesCab
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same pattern over _ordenesCompra. Single selection binds only for OrdenCompra.
    ''' </summary>
    Private Sub MostrarItemsOrdenCompra()
        If _multiSeleccion Then
            If chkSoloSeleccionados.Checked Then
                dgCatalago.DataSource = _ordenesCompra.FindAll(Function(p) p.Seleccionado = True)
            Else
                If txtBuscar.Text <> String.Empty Then
                    dgCatalago.DataSource = _ordenesCompra.FindAll(Function(p) p.Seleccionado = False)
                Else
                    dgCatalago.DataSource = _ordenesCompra
                End If
            End If
        Else
            If _miCatalago = EnumCatalago.Catalogo.OrdenCompra Then
                dgCatalago.DataSource = _ordenesCompra
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same pattern over _comprasCab. The single-selection binding is tied to the Compra kind.
    ''' </summary>
    Private Sub MostrarItemsCompraCab()
        If _multiSeleccion Then
            If chkSoloSeleccionados.Checked Then
                dgCatalago.DataSource = _comprasCab.FindAll(Function(p) p.Seleccionado = True)
            Else
                If txtBuscar.Text <> String.Empty Then
                    dgCatalago.DataSource = _comprasCab.FindAll(Function(p) p.Seleccionado = False)
                Else
                    dgCatalago.DataSource = _comprasCab
                End If
            End If
        Else
            If _miCatalago = EnumCatalago.Catalogo.Compra Then
                dgCatalago.DataSource = _comprasCab
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same pattern over _devComprasCab. Single selection binds only for DevolucionCompraCab.
    ''' </summary>
    Private Sub MostrarItemsDevCompraCab()
        If _multiSeleccion Then
            If chkSoloSeleccionados.Checked Then
                dgCatalago.DataSource = _devComprasCab.FindAll(Function(p) p.Seleccionado = True)
            Else
                If txtBuscar.Text <> String.Empty Then
                    dgCatalago.DataSource = _devComprasCab.FindAll(Function(p) p.Seleccionado = False)
                Else
                    dgCatalago.DataSource = _devComprasCab
                End If
            End If
        Else
            If _miCatalago = EnumCatalago.Catalogo.DevolucionCompraCab Then
                dgCatalago.DataSource = _devComprasCab
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same pattern over _comprasDet. The single-selection branch needs _miCatalago to be
    ''' CompraDet.
    ''' </summary>
    Private Sub MostrarItemsCompraDet()
        If _multiSeleccion Then
            If chkSoloSeleccionados.Checked Then
                dgCatalago.DataSource = _comprasDet.FindAll(Function(p) p.Seleccionado = True)
            Else
                If txtBuscar.Text <> String.Empty Then
                    dgCatalago.DataSource = _comprasDet.FindAll(Function(p) p.Seleccionado = False)
                Else
                    dgCatalago.DataSource = _comprasDet
                End If
            End If
        Else
            If _miCatalago = EnumCatalago.Catalogo.CompraDet Then
                dgCatalago.DataSource = _comprasDet
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same pattern over _sociedades. The single-selection branch binds only when the catalog is
    ''' Sociedad.
    ''' </summary>
    Private Sub MostrarItemsSociedad()
        If _multiSeleccion Then
            If chkSoloSeleccionados.Checked Then
                dgCatalago.DataSource = _sociedades.FindAll(Function(p) p.Seleccionado = True)
            Else
                ' With search text present, marked companies are hidden so the grid lists only
                ' unmarked ones.
                If txtBuscar.Text <> String.Empty Then
                    dgCatalago.DataSource = _sociedades.FindAll(Function(p) p.Seleccionado = False)
                Else
                    dgCatalago.DataSource = _sociedades
                End If
            End If
        Else
            If _miCatalago = EnumCatalago.Catalogo.Sociedad Then
                dgCatalago.DataSource = _sociedades
            End If
        End If
    End Sub
#End Region


End Class
