' Handles the purchase-order screen's menu actions (new, search, modify, annul, save) and the grid
' events that reprice supplier rows and fill the in-transit, supplier-site and per-site order
' grids. The shared _orden field carries the order through them: MenuNuevo and MenuBuscar create
' it, MenuModificar and MenuEliminar act only when its status is Generada, and MenuGuardar
' validates it, passes it to _ctrlOrden and then sets it to Nothing. Discount edits flow from
' dgDescuentos through TotalizarPorDescuentos into the bound InventarioProveedor row and then into
' TotalizarOrden. The _ctrlOrden wait events open and close the shared _frmMensaje, so
' _inicioEspera has to fire before _finEspera.
Imports EntidadNegocio.MMS
Imports EntidadNegocio.General
Imports LogicaNegocio.MMS
Imports EntidadNegocio.CMS
Imports Presentacion.Plantilla
Imports EntidadNegocio.SDS
Imports Utilidad.EstructuraJSON

Partial Public Class frmOrdenCompra
    Inherits FrmPlantilla

#Region "Atributos"
#End Region

#Region "Eventos de la orden "
    ''' <summary>
    ''' Each finished edit in the discounts grid reprices the current supplier row; any exception is
    ''' swallowed, so a failed recalculation shows no dialog.
    ''' </summary>
    Private Sub dgDescuentos_CellEndEdit(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgDescuentos.CellEndEdit
        Try
            TotalizarPorDescuentos()

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Sets the net price of the supplier row selected in dgProveedores from its inventory price
    ''' and Descuentos, then the packaged net price from that net, so PrecioNeto must be written
    ''' before CalcularNetoConEmpaque reads it. With no rows or no current row, no price changes,
    ''' but the grids are still repainted and TotalizarOrden still runs.
    ''' </summary>
    Private Sub TotalizarPorDescuentos()
        If dgProveedores.RowCount > 0 Then
            If Not dgProveedores.CurrentRow Is Nothing Then
                Dim InventarioProveedor As EntidadNegocio.MMS.InventarioProveedor
                ' DataBoundItem is the bound object itself, so the assignments below change the
                ' item in the grid's data source rather than a copy.
                InventarioProveedor = dgProveedores.CurrentRow.DataBoundItem
                ' This OrdenCompraDet is only a carrier for the calculation methods and is never
                ' added to the order's detail.
                Dim Detalle As New OrdenCompraDet
                InventarioProveedor.PrecioNeto = Detalle.CalcularNetoSinEmpaque(InventarioProveedor.InventarioPrecio, InventarioProveedor.Descuentos, InventarioProveedor.Producto.Regulado)
                InventarioProveedor.PrecioNetoEmpaque = Detalle.CalcularNetoConEmpaque(InventarioProveedor.PrecioNeto, InventarioProveedor.Descuentos, InventarioProveedor.Producto.Regulado)
                InventarioProveedor = Nothing
            End If
        End If
        ' Both grids are repainted so the recalculated prices appear before the order totals are
        ' recomputed.
        dgProveedores.Refresh()
        dgProductos.Refresh()

        TotalizarOrden()
    End Sub

    ''' <summary>
    ''' Loads the in-transit order headers into _OrdenEntransito and rebinds dgTransitoCab; setting
    ''' DataSource to Nothing first forces the grid to drop the previous binding.
    ''' </summary>
    Private Sub MostrarOrdenesEnTransito()
        Try
            Dim Ctrl As New CtrlOrdenCompra
            _OrdenEntransito = Ctrl.ObtenerOrdenesTransito()
            dgTransitoCab.AutoGenerateColumns = False
            dgTransitoCab.DataSource = Nothing
            dgTransitoCab.DataSource = _OrdenEntransito
            dgTransitoCab.Refresh()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' The grid receives a copy sorted by product description, while _productosEntransito keeps the
    ''' list as returned, and that list is what dgTransito_SelectionChanged counts.
    ''' </summary>
    Private Sub MostrarProductosEntransito(ByVal NumeroOrden As Integer)
        Try
            Dim Ctrl As New CtrlProducto
            _productosEntransito = Ctrl.ObtenerProductosEnTransito(NumeroOrden)
            dgTransito.AutoGenerateColumns = False
            dgTransito.DataSource = Nothing

            dgTransito.DataSource = (From p In _productosEntransito
                             Order By p.ProductoDescripcion).ToList()
            dgTransito.Refresh()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub MostrarProveedores()
        Try
            Dim ctrlProveedor As New LogicaNegocio.MMS.CtrlProveedor
            Dim sedeVacia As New EntidadNegocio.MMS.InventarioProveedor
            sedeVacia.Proveedor = New EntidadNegocio.MMS.Proveedor
            sedeVacia.Proveedor.Id = 0
            sedeVacia.Proveedor.Descripcion = "Todos los Proveedores"
            ' The nested product, reference and site objects are created with empty descriptions
            ' so none of these nested properties is Nothing when the entry is sorted and
            ' displayed.
            sedeVacia.Proveedor.ProductoAsociado = New Producto
            sedeVacia.Proveedor.ProductoAsociado.Referencia = New Referencia
            sedeVacia.Proveedor.ProductoAsociado.Referencia.Descripcion = ""
            sedeVacia.Sede = New Sucursal
            sedeVacia.Sede.Id = 0
            sedeVacia.Sede.Descripcion = ""

            _proveedoresSedes = ctrlProveedor.ObtenerSedes()
            _proveedoresSedes.Add(sedeVacia)

            dgProveedorSede.AutoGenerateColumns = False
            dgProveedorSede.DataSource = Nothing
            ' Sorting by Proveedor.Id first places the Id 0 entry ahead of every supplier whose Id
            ' is positive.
            dgProveedorSede.DataSource = (From p In _proveedoresSedes
                                        Order By p.Proveedor.Id, p.ProveedorDescripcion, p.SedeDescripcion).ToList()
            dgProveedorSede.Refresh()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Saving runs in order: non-zero total, user confirmation, no zero requested quantities, then
    ''' create or modify through _ctrlOrden; any thrown exception ends in the message box of the
    ''' Catch.
    ''' </summary>
    Private Sub MenuMaestro1_MenuGuardar(sender As Object, e As EventArgs) Handles MenuMaestro1.MenuGuardar
        Try
            ' A zero total is rejected before the user is even asked to confirm.
            If _orden.Total = 0 Then
                MessageBox.Show("Existen datos o registros con información incompleta: Total Monto", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            If (MessageBox.Show("¿Está seguro de guardar la información?", "Guardar información", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes) Then


                ' Flattens each detail line with each of its supplier purchases; for example, two
                ' lines with three and one purchases give four pairs.
                Dim combinaciones = (From _d In _orden.DetalleOrden
                        From _i In _d.ComprasProveedor
                        Select New With {_d, _i})

                Dim sinCantidad = (From _n In combinaciones
                         Where _n._i.CantidadSolicitada = 0)

                ' Collects the distinct supplier ids among pairs with CantidadSolicitada 0; one
                ' such pair is enough to make the list non-empty.
                Dim proveedoresSinCantidad = (From grupo In sinCantidad
                         Select grupo._i.Proveedor.Id).Distinct.ToList()


                If proveedoresSinCantidad.Count > 0 Then
                    ' Throwing here skips the save entirely, and the Catch below shows this text
                    ' to the user.
                    Throw New Exception("Hay productos con cantidades en cero.")
                End If

                Dim lstOrdenes As New List(Of EntidadNegocio.MMS.OrdenCompraCab)

                ' The quantity check above ran over the detail held before this assignment; the
                ' list passed to the controller is _lstordenfiltrada.
                _orden.DetalleOrden = _lstordenfiltrada


                ' Id 0 marks an order not yet stored, which goes to GenerarOrdenes; a stored order
                ' goes to ModificarOrden, and both return a list of orders.
                If _orden.Id = 0 Then
                    lstOrdenes = _ctrlOrden.GenerarOrdenes(_orden)

                Else
                    lstOrdenes = _ctrlOrden.ModificarOrden(_orden)

                End If


                ' An empty returned list counts as a failed save and exits early.
                If lstOrdenes.Count > 0 Then
                    MessageBox.Show("Información guardada con exito", "Guardar información", MessageBoxButtons.OK, MessageBoxIcon.Information)

                    ' The resulting orders are shown modally; only after that dialog closes are
                    ' the detail cleared, Id reset to 0 and the screen reinitialised.
                    Dim f As New frmListaOrdenes(lstOrdenes)
                    f.ShowDialog()
                    _orden.DetalleOrden = Nothing
                    _orden.Id = 0

                    InicializarPantalla()
                    MenuMaestro1.ControlBotonesMenu(Plantilla.MenuMaestro.AccionMenu.Listar)

                Else
                    MessageBox.Show("Se produjo un error al guardar la información", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If

                ' This runs only after orders came back; a failed save keeps the order being
                ' edited on screen.
                _orden.DetalleOrden = Nothing
                ' From here until MenuNuevo or MenuBuscar runs again, _orden is Nothing.
                _orden = Nothing
                LimpiarPantalla()
                MostrarCabeceraOrden()

            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Starts a new order dated now with an empty DetalleOrden list rather than Nothing, unlocks
    ''' the screen, sets the Normal order type and loads the in-transit orders.
    ''' </summary>
    Private Sub MenuMaestro1_MenuNuevo(sender As Object, e As EventArgs) Handles MenuMaestro1.MenuNuevo
        Try
            TabProductos.TabPages.Insert(1, TabPage2)

            _orden = New OrdenCompraCab
            _orden.Fecha = DateTime.Now
            _orden.DetalleOrden = New List(Of OrdenCompraDet)

            LimpiarPantalla()
            DesBloquearPantalla()
            MostrarCabeceraOrden()
            EstablecerTipoOrden(EnumTipos.TipoOrden.Normal)
            MostrarOrdenesEnTransito()
            MenuMaestro1.ControlBotonesMenu(Plantilla.MenuMaestro.AccionMenu.Nuevo)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try



    End Sub

    ''' <summary>
    ''' On OK, reloads the first order picked in the catalog from the controller, header first and
    ''' then its detail by the header's Id, and shows it locked until MenuModificar is used.
    ''' </summary>
    Private Sub MenuMaestro1_MenuBuscar(sender As Object, e As EventArgs) Handles MenuMaestro1.MenuBuscar
        Try
            Dim f As New Plantilla.frmCatalagoPlus(EnumCatalago.Catalogo.Documento, 1, False, New Integer() {2, 4}, Nothing, 0, Nothing)
            f.ShowDialog()
            If f.DialogResult = Windows.Forms.DialogResult.OK Then
                _orden = New OrdenCompraCab
                ' If the catalog returns no order, indexing at 0 throws and the Catch shows the
                ' error.
                _orden = _ctrlOrden.ObtenerMaestro(f.OrdenesCompra(0).Id)
                _orden.DetalleOrden = _ctrlOrden.ObtenerDetalle(_orden.Id)
                LimpiarPantalla()

                BloquearPantalla()
                MostrarDetalleOrden()
                TotalizarOrden()
                EstablecerTipoOrden(EnumTipos.TipoOrden.Normal)
                MenuMaestro1.ControlBotonesMenu(Plantilla.MenuMaestro.AccionMenu.Buscar)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Only an order in Generada status can be unlocked for editing; any other status shows an
    ''' error and leaves the screen locked.
    ''' </summary>
    Private Sub MenuMaestro1_MenuModificar(sender As Object, e As EventArgs) Handles MenuMaestro1.MenuModificar
        Try
            If _orden.EstatusOrden = EnumEstatus.EstadoOrdenCompra.Generada Then
                Me.DesBloquearPantalla()
                MenuMaestro1.ControlBotonesMenu(Plantilla.MenuMaestro.AccionMenu.Modificar)
            Else
                MessageBox.Show("Operación invalida. Estatus del Documento no Valido para la operación", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Annuls the order rather than deleting it: only a Generada order is marked Anulada, the new
    ''' status is stored by order Id, and the screen then resets to the list state.
    ''' </summary>
    Private Sub MenuMaestro1_MenuEliminar(sender As Object, e As EventArgs) Handles MenuMaestro1.MenuEliminar
        Try
            If _orden.EstatusOrden = EnumEstatus.EstadoOrdenCompra.Generada Then
                _orden.EstatusOrden = EnumEstatus.EstadoOrdenCompra.Anulada
                _ctrlOrden.ActualizarEstatusOrden(_orden.Id, _orden.EstatusOrden)
                MessageBox.Show("Información guardada con exito", "Guardar información", MessageBoxButtons.OK, MessageBoxIcon.Information)
                _orden.DetalleOrden = Nothing
                _orden = Nothing
                LimpiarPantalla()
                MostrarCabeceraOrden()
                InicializarPantalla()
                MenuMaestro1.ControlBotonesMenu(Plantilla.MenuMaestro.AccionMenu.Listar)
            Else
                MessageBox.Show("Operación invalida. Estatus del Documento no Valido para la operación", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Every data error raised by the supplier grid is cancelled here and never reported to the
    ''' user.
    ''' </summary>
    Private Sub dgProveedores_DataError(sender As Object, e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgProveedores.DataError
        e.Cancel = True
    End Sub

    ''' <summary>
    ''' Data errors in the discounts grid are cancelled in the same way.
    ''' </summary>
    Private Sub dgDescuentos_DataError(sender As Object, e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgDescuentos.DataError
        e.Cancel = True
    End Sub

    ''' <summary>
    ''' When a cell goes into edit mode, column 2 gets the decimal-amount format and column 4 the
    ''' quantity format; cells in other columns are edited unformatted.
    ''' </summary>
    Private Sub dgProveedores_EditingControlShowing(sender As Object, e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgProveedores.EditingControlShowing
        Try
            If Me.dgProveedores.RowCount > 0 Then
                If Me.dgProveedores.CurrentCell.ColumnIndex = 2 Then
                    Plantilla.UtilidadPlantilla.FormatoCeldaGrid(Me.dgProveedores, e, 2, Plantilla.UtilidadPlantilla.TipoFormato.MontoDeciamles)
                End If
                If Me.dgProveedores.CurrentCell.ColumnIndex = 4 Then
                    Plantilla.UtilidadPlantilla.FormatoCeldaGrid(Me.dgProveedores, e, 4, Plantilla.UtilidadPlantilla.TipoFormato.Cantidad)
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Only column 1 of the discounts grid gets an input format, the quantity format.
    ''' </summary>
    Private Sub dgDescuentos_EditingControlShowing(sender As Object, e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgDescuentos.EditingControlShowing
        Try
            If Me.dgDescuentos.RowCount > 0 Then
                If Me.dgDescuentos.CurrentCell.ColumnIndex = 1 Then
                    Plantilla.UtilidadPlantilla.FormatoCeldaGrid(Me.dgDescuentos, e, 1, Plantilla.UtilidadPlantilla.TipoFormato.Cantidad)
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Only column 1 of the products grid gets an input format, the decimal-amount format.
    ''' </summary>
    Private Sub dgProductos_EditingControlShowing(sender As Object, e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgProductos.EditingControlShowing

        Try
            If Me.dgProductos.RowCount > 0 Then
                If Me.dgProductos.CurrentCell.ColumnIndex = 1 Then
                    Plantilla.UtilidadPlantilla.FormatoCeldaGrid(Me.dgProductos, e, 1, Plantilla.UtilidadPlantilla.TipoFormato.MontoDeciamles)
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' The info labels are reset first, so with no rows or an empty current cell they stay blank;
    ''' otherwise they show the discount type, "Lineal" when EsLineal is true and "Cascada"
    ''' otherwise, and the packaging unit.
    ''' </summary>
    Private Sub MostrarInfoDescuentos()
        Try

            InicializarInfoDescuentos()

            If Me.dgDescuentos.RowCount > 0 Then
                If Not Me.dgDescuentos.CurrentCell.Value Is Nothing Then
                    Dim Descuento As DescuentoProveedor
                    Descuento = Me.dgDescuentos.CurrentRow.DataBoundItem
                    InfoTipoDesc.Text = "Tipo:"
                    valorInfoTipoDesc.Text = IIf(Descuento.EsLineal, "Lineal", "Cascada")

                    infoUniEmpaque.Text = "Unid:"
                    valorinfoUniEmpaque.Text = Descuento.UnidadEmpaque
                    Descuento = Nothing

                End If
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Every change of the selected discount updates the info labels.
    ''' </summary>
    Private Sub dgDescuentos_SelectionChanged(sender As Object, e As System.EventArgs) Handles dgDescuentos.SelectionChanged
        Try
            MostrarInfoDescuentos()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Closes and releases the wait window opened by _inicioEspera; it relies on _frmMensaje having
    ''' been created by that event.
    ''' </summary>
    Private Sub _ctrlOrden__finEspera() Handles _ctrlOrden._finEspera
        _frmMensaje.Close()
        _frmMensaje = Nothing
    End Sub

    ''' <summary>
    ''' Opens the wait window modelessly, owned by this form, so the form's code keeps running while
    ''' the controller works.
    ''' </summary>
    Private Sub _ctrlOrden__inicioEspera(titulo As String, mensaje As String) Handles _ctrlOrden._inicioEspera
        _frmMensaje = New frmMensaje(titulo, mensaje, frmMensaje.TipoMensaje.Informacion, True)
        _frmMensaje.Show(Me)
    End Sub

    ''' <summary>
    ''' Marking every key press as handled discards all typed characters.
    ''' </summary>
    Private Sub txtrenglones_KeyPress(sender As Object, e As KeyPressEventArgs)
        e.Handled = True
    End Sub

    Private Sub dgTransito_SelectionChanged(sender As Object, e As EventArgs) Handles dgTransito.SelectionChanged
        Try
            ' The count is the whole in-transit list of the last loaded order, so it shows the
            ' same number whichever row is selected.
            infoTransito.Text = "Productos : " & _productosEntransito.Count.ToString
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Shows the orders in _ordenesPorSede that match the supplier and site of the selected row in
    ''' dgOrdenes; dgDetalleOrden is cleared on each selection change and is not rebound here.
    ''' </summary>
    Private Sub dgOrdenes_SelectionChanged(sender As Object, e As EventArgs) Handles dgOrdenes.SelectionChanged
        Try
            dgDetalleOrden.AutoGenerateColumns = False
            dgDetalleOrden.DataSource = Nothing
            Dim lstSelect As New List(Of OrdenCompraDet)
            If dgOrdenes.Rows.Count > 0 Then
                Dim proveedor As Integer = CType(dgOrdenes.CurrentRow.DataBoundItem, OrdenCompraCab).ProveedorID
                Dim sede As Integer = CType(dgOrdenes.CurrentRow.DataBoundItem, OrdenCompraCab).SedeId


                dgOrdenesProv.AutoGenerateColumns = False
                dgOrdenesProv.DataSource = Nothing
                dgOrdenesProv.DataSource = (From p In _ordenesPorSede
                                            Where p.ProveedorID = proveedor AndAlso p.SedeId = sede).ToList()
                dgOrdenesProv.Refresh()

            End If

            dgDetalleOrden.Refresh()

        Catch

        End Try

    End Sub
#End Region

End Class
