' Drives a catalog picker's search-and-accept flow, where the value of _miCatalago decides which
' entity list is fetched, shown in dgCatalago and finally trimmed to the user's choice. Pressing
' Enter in txtBuscar fetches items through ObtenerItems and then redraws the grid through
' MostrarItems, which hands off to one display routine per catalog. On acceptance, Aceptar hands
' off to one Aceptar routine that removes every entry the user did not pick from the matching list
' field, in place, then sets DialogResult to OK if anything remains and Cancel if not. Cancelling
' instead sets every list field to Nothing.
Imports Utilidades.Log
Imports LogicaNegocio.MMS
Imports LogicaNegocio.FMS
Imports EntidadNegocio.MMS
Imports EntidadNegocio.FMS
Imports Utilidades.Cryptografia
Imports Utilidades
Imports Utilidades.General
Imports Utilidades.MensajesUsuario
Imports Presentacion.General
Imports EntidadNegocio.General
Imports LogicaNegocio.SDS
Imports EntidadNegocio.SDS

Partial Public Class frmCatalagoPlus
    Inherits Presentacion.Plantilla.FrmPlantilla

#Region "Declaraciones "
#End Region

#Region "Metodos para obtener los items del catalago mediante un campo"

    ''' <summary>
    ''' Redraws the grid for the current catalog by handing off to its display routine. The checks
    ''' are separate Ifs, not ElseIf, but _miCatalago holds one value, so one branch runs at most. A
    ''' catalog with no branch leaves the grid empty.
    ''' </summary>
    Private Sub MostrarItems()

        ' Unbinding first means the grid never keeps rows from an earlier search or catalog, even
        ' when no branch below rebinds it.
        dgCatalago.DataSource = Nothing

        ' The movements listing and the packs sold by the unit reuse the product list and its display.
        If _miCatalago = EnumCatalago.Catalogo.Catalogoproducto Or _miCatalago = EnumCatalago.Catalogo.ListadoInfMovimientos _
            Or _miCatalago = EnumCatalago.Catalogo.ProductoDetallado Then
            ' The display routine reads the product list that ObtenerItems filled, so that list
            ' must be loaded before this runs.
            MostrarItemsProducto()
        End If
        If _miCatalago = EnumCatalago.Catalogo.Catalogoproveedor Then
            MostrarItemsProveedor()
        End If
        If _miCatalago = EnumCatalago.Catalogo.Catalogocliente Then
            MostrarItemsCLiente()
        End If

        If _miCatalago = EnumCatalago.Catalogo.TipoCategoria Then
            MostrarItemsCategoria()
        End If

        If _miCatalago = EnumCatalago.Catalogo.TipoSubCategoria Then
            MostrarItemsSubCategoria()
        End If

        If _miCatalago = EnumCatalago.Catalogo.Fabricante Then
            MostrarItemsFabricante()
        End If
        If _miCatalago = EnumCatalago.Catalogo.TipoProducto Then
            MostrarItemsTipoProducto()
        End If
        If _miCatalago = EnumCatalago.Catalogo.FacturaCab Then
            MostrarItemsFacturaCab()
        End If
        If _miCatalago = EnumCatalago.Catalogo.TodaFacturaCab Then
            MostrarItemsTodaFacturaCab()
        End If
        If _miCatalago = EnumCatalago.Catalogo.DevolucionCab Then
            MostrarItemsDevolucionesCab()
        End If
        If _miCatalago = EnumCatalago.Catalogo.OrdenCompra Then
            MostrarItemsOrdenCompra()
        End If
        If _miCatalago = EnumCatalago.Catalogo.CompraCab Then
            MostrarItemsCompraCab()
        End If
        If _miCatalago = EnumCatalago.Catalogo.DevolucionCompraCab Then
            MostrarItemsDevCompraCab()
        End If
        If _miCatalago = EnumCatalago.Catalogo.CompraDet Then
            MostrarItemsCompraDet()
        End If

        ' The receivables listing also shows the product display, so here it matches the accept
        ' side, which routes this catalog to AceptarProducto.
        If _miCatalago = EnumCatalago.Catalogo.ListadoCtasPorCobrar Then
            MostrarItemsProducto()
        End If

        If _miCatalago = EnumCatalago.Catalogo.Sociedad Then
            MostrarItemsSociedad()
        End If

    End Sub
#End Region

#Region "Buscar Items"
    ''' <summary>
    ''' Only the Enter key (character 13) starts a search. Other keys type into the box as normal.
    ''' </summary>
    Private Sub txtBuscar_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtBuscar.KeyPress
        Try
            If e.KeyChar = Convert.ToChar(13) Or e.KeyChar = Convert.ToChar(13) Then
                ' Items are fetched first so that MostrarItems below has fresh lists to bind.
                ObtenerItems()
                ' Clearing the box shows the full result instead of only checked rows. If the box
                ' was checked, this also raises CheckedChanged, which redraws the grid once before
                ' the explicit MostrarItems call.
                chkSoloSeleccionados.Checked = False
                MostrarItems()

                ' With results, focus moves to the grid so the user can pick a row. With none, the
                ' search text is selected so the next keystrokes replace it.
                If dgCatalago.Rows.Count > 0 Then
                    dgCatalago.Focus()
                Else
                    MessageBox.Show("No hay resultados que concuerden con la búsqueda.", "Catalogo", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    txtBuscar.SelectAll()
                    txtBuscar.Focus()
                End If
            End If
        Catch ex As Exception
            ' Failures in fetching or binding are shown to the user, and the form stays open.
            MessageBox.Show(ex.Message, "Catalogo", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Marking every KeyPress as handled stops typed characters from reaching the combo, so the
    ''' search field can only be chosen from its list. Arrow keys raise KeyDown rather than KeyPress
    ''' and still work.
    ''' </summary>
    Private Sub cboBuscarPor_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cboBuscarPor.KeyPress
        e.Handled = True
    End Sub

    ''' <summary>
    ''' Redraws as soon as the box changes. Any exception here is caught and no message is shown.
    ''' </summary>
    Private Sub chkSoloSeleccionados_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSoloSeleccionados.CheckedChanged
        Try
            MostrarItems()
        Catch ex As Exception

        End Try

    End Sub
#End Region

#Region "Metodos Para aceptar"

    ''' <summary>
    ''' Trims _productos to the user's choice and closes with OK if any product remains. In
    ''' multi-select mode it keeps flagged rows, for example 5 loaded with 2 flagged leaves 2 and
    ''' OK. In single mode it keeps only the product whose Id matches the grid's selected row.
    ''' Setting DialogResult closes a form shown modally, and the list left in the field is the
    ''' result.
    ''' </summary>
    Private Sub AceptarProducto()

        If _multiSeleccion Then
            ' The list is changed in place, so after acceptance the loaded items that were not
            ' chosen are gone from _productos.
            _productos.RemoveAll(Function(p) p.Seleccionado = False)

            If _productos.Count > 0 Then
                Me.DialogResult = Windows.Forms.DialogResult.OK

            Else
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End If

        Else
            If dgCatalago.SelectedRows.Count > 0 Then
                ' This keeps every entry with the selected row's Id, so duplicates of that Id all
                ' stay. If the grid's bound item is not a Producto, the cast throws, and Aceptar
                ' turns that into Cancel.
                _productos.RemoveAll(Function(p) p.Id <> CType(dgCatalago.SelectedRows(0).DataBoundItem, Producto).Id)

                ' An empty list after filtering means the selected Id was not in _productos (for
                ' example, Id 7 selected but absent), so the dialog cancels rather than return
                ' nothing with OK.
                If _productos.Count > 0 Then
                    Me.DialogResult = Windows.Forms.DialogResult.OK

                Else
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel

                End If
            Else
                ' With no selected row there is nothing to accept, and the list is left as it was.
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End If

        End If
    End Sub
    ''' <summary>
    ''' Same trimming as AceptarProducto, applied to _proveedores and matched on Id.
    ''' </summary>
    Private Sub AceptarProveedor()

        If _multiSeleccion Then
            _proveedores.RemoveAll(Function(p) p.Seleccionado = False)

            If _proveedores.Count > 0 Then
                Me.DialogResult = Windows.Forms.DialogResult.OK

            Else
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End If

        Else
            If dgCatalago.SelectedRows.Count > 0 Then
                _proveedores.RemoveAll(Function(p) p.Id <> CType(dgCatalago.SelectedRows(0).DataBoundItem, Proveedor).Id)

                If _proveedores.Count > 0 Then
                    Me.DialogResult = Windows.Forms.DialogResult.OK

                Else
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel

                End If
            Else
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End If

        End If
    End Sub
    ''' <summary>
    ''' Same trimming applied to _clientes, but single mode matches on Codigo instead of Id.
    ''' </summary>
    Private Sub AceptarCliente()
        If _multiSeleccion Then
            _clientes.RemoveAll(Function(p) p.Seleccionado = False)

            If _clientes.Count > 0 Then
                Me.DialogResult = Windows.Forms.DialogResult.OK

            Else
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End If

        Else
            If dgCatalago.SelectedRows.Count > 0 Then
                ' Clients are identified here by Codigo, so two clients sharing a code would both
                ' stay.
                _clientes.RemoveAll(Function(p) p.Codigo <> CType(dgCatalago.SelectedRows(0).DataBoundItem, Cliente).Codigo)

                If _clientes.Count > 0 Then
                    Me.DialogResult = Windows.Forms.DialogResult.OK

                Else
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel

                End If
            Else
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End If

        End If

    End Sub
    ''' <summary>
    ''' Same trimming applied to _categorias, matched on Id.
    ''' </summary>
    Private Sub AceptarCategoria()

        If _multiSeleccion Then
            _categorias.RemoveAll(Function(p) p.Seleccionado = False)

            If _categorias.Count > 0 Then
                Me.DialogResult = Windows.Forms.DialogResult.OK

            Else
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End If

        Else
            If dgCatalago.SelectedRows.Count > 0 Then
                _categorias.RemoveAll(Function(p) p.Id <> CType(dgCatalago.SelectedRows(0).DataBoundItem, Categoria).Id)

                If _categorias.Count > 0 Then
                    Me.DialogResult = Windows.Forms.DialogResult.OK

                Else
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel

                End If
            Else
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End If

        End If
    End Sub
    ''' <summary>
    ''' Same trimming applied to _subCategorias, matched on Id, with the selected row read as a
    ''' Categoria.
    ''' </summary>
    Private Sub AceptarSubCategoria()

        If _multiSeleccion Then
            _subCategorias.RemoveAll(Function(p) p.Seleccionado = False)

            If _subCategorias.Count > 0 Then
                Me.DialogResult = Windows.Forms.DialogResult.OK

            Else
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End If

        Else
            If dgCatalago.SelectedRows.Count > 0 Then
                _subCategorias.RemoveAll(Function(p) p.Id <> CType(dgCatalago.SelectedRows(0).DataBoundItem, Categoria).Id)

                If _subCategorias.Count > 0 Then
                    Me.DialogResult = Windows.Forms.DialogResult.OK

                Else
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel

                End If
            Else
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End If

        End If
    End Sub
    ''' <summary>
    ''' Same trimming applied to _fabricantes, with single mode matching on Codigo.
    ''' </summary>
    Private Sub AceptarFabricante()

        If _multiSeleccion Then
            _fabricantes.RemoveAll(Function(p) p.Seleccionado = False)

            If _fabricantes.Count > 0 Then
                Me.DialogResult = Windows.Forms.DialogResult.OK

            Else
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End If

        Else
            If dgCatalago.SelectedRows.Count > 0 Then
                _fabricantes.RemoveAll(Function(p) p.Codigo <> CType(dgCatalago.SelectedRows(0).DataBoundItem, Fabricante).Codigo)

                If _fabricantes.Count > 0 Then
                    Me.DialogResult = Windows.Forms.DialogResult.OK

                Else
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel

                End If
            Else
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End If

        End If
    End Sub
    ''' <summary>
    ''' Same trimming applied to _tipoProductos, with single mode matching on Codigo.
    ''' </summary>
    Private Sub AceptarTipoProducto()

        If _multiSeleccion Then
            _tipoProductos.RemoveAll(Function(p) p.Seleccionado = False)

            If _tipoProductos.Count > 0 Then
                Me.DialogResult = Windows.Forms.DialogResult.OK

            Else
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End If

        Else
            If dgCatalago.SelectedRows.Count > 0 Then
                _tipoProductos.RemoveAll(Function(p) p.Codigo <> CType(dgCatalago.SelectedRows(0).DataBoundItem, TipoProducto).Codigo)

                If _tipoProductos.Count > 0 Then
                    Me.DialogResult = Windows.Forms.DialogResult.OK

                Else
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel

                End If
            Else
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End If

        End If
    End Sub
    ''' <summary>
    ''' Trims _facturasCab, matching on IdFactura in single mode. It serves both the FacturaCab
    ''' catalog and the TodaFacturaCab catalog.
    ''' </summary>
    Private Sub AceptarFacturaCab()

        If _multiSeleccion Then
            _facturasCab.RemoveAll(Function(p) p.Seleccionado = False)

            If _facturasCab.Count > 0 Then
                Me.DialogResult = Windows.Forms.DialogResult.OK

            Else
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End If

        Else
            If dgCatalago.SelectedRows.Count > 0 Then
                _facturasCab.RemoveAll(Function(p) p.IdFactura <> CType(dgCatalago.SelectedRows(0).DataBoundItem, FacturaCab).IdFactura)

                If _facturasCab.Count > 0 Then
                    Me.DialogResult = Windows.Forms.DialogResult.OK

                Else
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel

                End If
            Else
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End If

        End If
    End Sub
    ''' <summary>
    ''' Trims _devolucionesCab, with single mode matching on NumeroNota read from the selected row
    ''' as a FacturaCab.
    ''' </summary>
    Private Sub AceptarDevolucionCab()

        If _multiSeleccion Then
            _devolucionesCab.RemoveAll(Function(p) p.Seleccionado = False)

            If _devolucionesCab.Count > 0 Then
                Me.DialogResult = Windows.Forms.DialogResult.OK

            Else
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End If

        Else
            If dgCatalago.SelectedRows.Count > 0 Then
                _devolucionesCab.RemoveAll(Function(p) p.NumeroNota <> CType(dgCatalago.SelectedRows(0).DataBoundItem, FacturaCab).NumeroNota)

                If _devolucionesCab.Count > 0 Then
                    Me.DialogResult = Windows.Forms.DialogResult.OK

                Else
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel

                End If
            Else
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End If

        End If
    End Sub
    ''' <summary>
    ''' Trims _ordenesCompra, with the selected row read as OrdenCompraCab2 and matched on Id.
    ''' </summary>
    Private Sub AceptarOrdenCompra()

        If _multiSeleccion Then
            _ordenesCompra.RemoveAll(Function(p) p.Seleccionado = False)

            If _ordenesCompra.Count > 0 Then
                Me.DialogResult = Windows.Forms.DialogResult.OK

            Else
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End If

        Else
            If dgCatalago.SelectedRows.Count > 0 Then
                _ordenesCompra.RemoveAll(Function(p) p.Id <> CType(dgCatalago.SelectedRows(0).DataBoundItem, OrdenCompraCab2).Id)

                If _ordenesCompra.Count > 0 Then
                    Me.DialogResult = Windows.Forms.DialogResult.OK

                Else
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel

                End If
            Else
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End If

        End If
    End Sub
    ''' <summary>
    ''' Same trimming applied to _comprasCab, matched on Id.
    ''' </summary>
    Private Sub AceptarCompraCab()

        If _multiSeleccion Then
            _comprasCab.RemoveAll(Function(p) p.Seleccionado = False)

            If _comprasCab.Count > 0 Then
                Me.DialogResult = Windows.Forms.DialogResult.OK

            Else
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End If

        Else
            If dgCatalago.SelectedRows.Count > 0 Then
                _comprasCab.RemoveAll(Function(p) p.Id <> CType(dgCatalago.SelectedRows(0).DataBoundItem, CompraCab).Id)

                If _comprasCab.Count > 0 Then
                    Me.DialogResult = Windows.Forms.DialogResult.OK

                Else
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel

                End If
            Else
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End If

        End If
    End Sub
    ''' <summary>
    ''' Trims _devComprasCab, with single mode matching on NumeroDevolucion.
    ''' </summary>
    Private Sub AceptarDevCompraCab()

        If _multiSeleccion Then
            _devComprasCab.RemoveAll(Function(p) p.Seleccionado = False)

            If _devComprasCab.Count > 0 Then
                Me.DialogResult = Windows.Forms.DialogResult.OK

            Else
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End If

        Else
            If dgCatalago.SelectedRows.Count > 0 Then
                _devComprasCab.RemoveAll(Function(p) p.NumeroDevolucion <> CType(dgCatalago.SelectedRows(0).DataBoundItem, DevolucionCompraCab).NumeroDevolucion)

                If _devComprasCab.Count > 0 Then
                    Me.DialogResult = Windows.Forms.DialogResult.OK

                Else
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel

                End If
            Else
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End If

        End If
    End Sub
    ''' <summary>
    ''' Same trimming applied to _comprasDet, matched on Id.
    ''' </summary>
    Private Sub AceptarCompraDet()

        If _multiSeleccion Then
            _comprasDet.RemoveAll(Function(p) p.Seleccionado = False)

            If _comprasDet.Count > 0 Then
                Me.DialogResult = Windows.Forms.DialogResult.OK

            Else
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End If

        Else
            If dgCatalago.SelectedRows.Count > 0 Then
                _comprasDet.RemoveAll(Function(p) p.Id <> CType(dgCatalago.SelectedRows(0).DataBoundItem, CompraDet).Id)

                If _comprasDet.Count > 0 Then
                    Me.DialogResult = Windows.Forms.DialogResult.OK

                Else
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel

                End If
            Else
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End If

        End If
    End Sub
    ''' <summary>
    ''' Trims _sociedades, with the selected row read as EntidadNegocio.CMS.Sociedad and matched on
    ''' IdSociedad.
    ''' </summary>
    Private Sub AceptarSociedad()

        If _multiSeleccion Then
            _sociedades.RemoveAll(Function(p) p.Seleccionado = False)

            If _sociedades.Count > 0 Then
                Me.DialogResult = Windows.Forms.DialogResult.OK

            Else
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End If

        Else
            If dgCatalago.SelectedRows.Count > 0 Then
                _sociedades.RemoveAll(Function(p) p.IdSociedad <> CType(dgCatalago.SelectedRows(0).DataBoundItem, EntidadNegocio.CMS.Sociedad).IdSociedad)

                If _sociedades.Count > 0 Then
                    Me.DialogResult = Windows.Forms.DialogResult.OK

                Else
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel

                End If
            Else
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End If

        End If
    End Sub

    ''' <summary>
    ''' Hands off to the accept routine for the current catalog. Each routine sets DialogResult
    ''' itself. If no branch matches, DialogResult is left unchanged here.
    ''' </summary>
    Private Sub Aceptar()

        Try
            ' Products, receivables listing and movements listing all accept through the product
            ' list, because their grids show products.
            If _miCatalago = EnumCatalago.Catalogo.Catalogoproducto Or _miCatalago = EnumCatalago.Catalogo.ListadoCtasPorCobrar Or _miCatalago = EnumCatalago.Catalogo.ListadoInfMovimientos Then
                AceptarProducto()
            End If

            If _miCatalago = EnumCatalago.Catalogo.Catalogoproveedor Then
                AceptarProveedor()
            End If
            If _miCatalago = EnumCatalago.Catalogo.Catalogocliente Then
                AceptarCliente()
            End If
            If _miCatalago = EnumCatalago.Catalogo.TipoCategoria Then
                AceptarCategoria()
            End If
            If _miCatalago = EnumCatalago.Catalogo.TipoSubCategoria Then
                AceptarSubCategoria()
            End If
            If _miCatalago = EnumCatalago.Catalogo.Fabricante Then
                AceptarFabricante()
            End If

            If _miCatalago = EnumCatalago.Catalogo.TipoProducto Then
                AceptarTipoProducto()
            End If
            If _miCatalago = EnumCatalago.Catalogo.FacturaCab Then
                AceptarFacturaCab()
            End If
            ' The all-invoices catalog reuses the invoice accept, so both read the selected row as
            ' FacturaCab.
            If _miCatalago = EnumCatalago.Catalogo.TodaFacturaCab Then
                AceptarFacturaCab()
            End If
            If _miCatalago = EnumCatalago.Catalogo.DevolucionCab Then
                AceptarDevolucionCab()
            End If
            If _miCatalago = EnumCatalago.Catalogo.OrdenCompra Then
                AceptarOrdenCompra()
            End If
            If _miCatalago = EnumCatalago.Catalogo.CompraCab Then
                AceptarCompraCab()
            End If
            If _miCatalago = EnumCatalago.Catalogo.DevolucionCompraCab Then
                AceptarDevCompraCab()
            End If
            If _miCatalago = EnumCatalago.Catalogo.CompraDet Then
                AceptarCompraDet()
            End If

            If _miCatalago = EnumCatalago.Catalogo.Sociedad Then
                AceptarSociedad()
            End If

        Catch ex As Exception
            ' Any failure, such as a bound item of an unexpected type or a list field already set
            ' to Nothing by Cancel, closes with Cancel instead of surfacing an error.
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        End Try

    End Sub

    ''' <summary>
    ''' The Accept button only delegates, so accept logic lives in one place.
    ''' </summary>
    Private Sub btnAceptar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        Aceptar()
    End Sub

    ''' <summary>
    ''' Clears every result list before closing, so nothing picked or loaded can be read as a
    ''' selection after a cancel.
    ''' </summary>
    Private Sub btnCancelar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancelar.Click

        _productos = Nothing
        _proveedores = Nothing
        _clientes = Nothing
        _categorias = Nothing
        _subCategorias = Nothing

        _fabricantes = Nothing

        _tipoProductos = Nothing
        _facturasCab = Nothing
        _devolucionesCab = Nothing
        _ordenesCompra = Nothing
        _comprasCab = Nothing
        _devComprasCab = Nothing
        _comprasDet = Nothing

        _sociedades = Nothing

        ' Cancel is set last, after the lists are cleared, because setting it closes a modal form.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub
#End Region

End Class
