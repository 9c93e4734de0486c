' Runs the purchase-order screen. The product grid shows the detail lines of _orden.DetalleOrden,
' the supplier grid shows supplier offers for the selected line, and the discount grid shows the
' discounts of the selected offer. A selection change flows from products to suppliers to
' discounts and then to the info labels. An edit in the supplier grid recomputes net prices, adds
' the supplier quantities into the product line and re-totals the order. Adding products, asking
' for a suggestion and removing lines each change _orden.DetalleOrden first, then call
' MostrarDetalleOrden and TotalizarOrden, passing _miTipoOrden and both day counters when lines
' are built.
Imports Presentacion.Plantilla.MenuMaestro
Imports Presentacion.Plantilla

Partial Public Class frmOrdenCompra
    Inherits Presentacion.Plantilla.FrmPlantilla

#Region "Metodos Para Validar Descuentos"
    ''' <summary>
    ''' Binds the discount grid to the discounts of the current supplier row. The discount info
    ''' labels are cleared and the grid unbound first, so a supplier with a null or empty discount
    ''' list leaves the grid empty. Nothing is bound when the supplier grid has no current cell. An
    ''' exception at any step ends the method, and the grid keeps whatever was bound before it.
    ''' </summary>
    Private Sub MostrarDescuentos()
        Try
            dgDescuentos.AutoGenerateColumns = False
            InicializarInfoDescuentos()
            dgDescuentos.DataSource = Nothing

            If Not IsNothing(dgProveedores.CurrentCell) Then

                Dim InventarioProveedor As EntidadNegocio.MMS.InventarioProveedor
                InventarioProveedor = dgProveedores.CurrentRow.DataBoundItem
                If Not InventarioProveedor.Descuentos Is Nothing Then
                    If InventarioProveedor.Descuentos.Count > 0 Then
                        ' The detail line is chosen by the index of the current product row, so
                        ' this relies on the product grid rows being in the same order as
                        ' _orden.DetalleOrden.
                        If _orden.DetalleOrden(dgProductos.CurrentRow.Index).Producto.Regulado Then
                            dgDescuentos.DataSource = InventarioProveedor.Descuentos
                        Else
                            ' A product that is not regulated gets every discount except the one
                            ' whose Id is 24. ToList builds a new list, but it holds the same
                            ' discount objects, so edits made through the grid still reach the
                            ' supplier's discounts.
                            dgDescuentos.DataSource = InventarioProveedor.Descuentos.Where(Function(A) A.Id <> 24).Select(Function(A) A).ToList
                        End If
                        ' Binding makes a cell current. Clearing its selection leaves no discount
                        ' row highlighted.
                        dgDescuentos.CurrentCell.Selected = False
                    Else
                        dgDescuentos.DataSource = Nothing
                    End If
                End If
                InventarioProveedor = Nothing
            End If
        Catch ex As Exception

        End Try

    End Sub
#End Region

    ''' <summary>
    ''' Stores the order type in _miTipoOrden and marks it by painting its menu item green and the
    ''' other three light blue. The day controls follow the type: Fallas hides all four; Refuerzo
    ''' shows both counters under "Dias de Refuerzo"; Ventas shows only nudDias; Especial shows both
    ''' counters under the Ventas caption. Any other value, such as the 0 from InicializarPantalla,
    ''' sets the type to 0 and paints all items light blue, and it leaves the visibility of the day
    ''' controls as it was.
    ''' </summary>
    Private Sub EstablecerTipoOrden(_tipoOrden As EntidadNegocio.General.EnumTipos.TipoOrden)
        Select Case _tipoOrden
            Case EntidadNegocio.General.EnumTipos.TipoOrden.Fallas
                _miTipoOrden = EntidadNegocio.General.EnumTipos.TipoOrden.Fallas
                tsmFallas.BackColor = Color.Green
                tsmRefuerzo.BackColor = Color.FromArgb(175, 214, 239)
                tsmVentas.BackColor = Color.FromArgb(175, 214, 239)
                tsmEspecial.BackColor = Color.FromArgb(175, 214, 239)
                lblDiasDe.Visible = False
                lblDiasPromedioVentas.Visible = False
                nudDiasPromedio.Visible = False
                nudDias.Visible = False
            Case EntidadNegocio.General.EnumTipos.TipoOrden.Refuerzo
                _miTipoOrden = EntidadNegocio.General.EnumTipos.TipoOrden.Refuerzo
                tsmFallas.BackColor = Color.FromArgb(175, 214, 239)
                tsmRefuerzo.BackColor = Color.Green
                tsmVentas.BackColor = Color.FromArgb(175, 214, 239)
                tsmEspecial.BackColor = Color.FromArgb(175, 214, 239)
                lblDiasDe.Visible = True
                lblDiasDe.Text = "Dias de Refuerzo"
                lblDiasPromedioVentas.Visible = True
                nudDiasPromedio.Visible = True
                nudDias.Visible = True
            Case EntidadNegocio.General.EnumTipos.TipoOrden.Ventas
                _miTipoOrden = EntidadNegocio.General.EnumTipos.TipoOrden.Ventas
                tsmFallas.BackColor = Color.FromArgb(175, 214, 239)
                tsmRefuerzo.BackColor = Color.FromArgb(175, 214, 239)
                tsmVentas.BackColor = Color.Green
                tsmEspecial.BackColor = Color.FromArgb(175, 214, 239)
                lblDiasDe.Visible = True
                lblDiasDe.Text = "Dias de Ventas"
                lblDiasPromedioVentas.Visible = False
                nudDiasPromedio.Visible = False
                nudDias.Visible = True
            Case EntidadNegocio.General.EnumTipos.TipoOrden.Especial
                _miTipoOrden = EntidadNegocio.General.EnumTipos.TipoOrden.Especial
                tsmFallas.BackColor = Color.FromArgb(175, 214, 239)
                tsmRefuerzo.BackColor = Color.FromArgb(175, 214, 239)
                tsmVentas.BackColor = Color.FromArgb(175, 214, 239)
                tsmEspecial.BackColor = Color.Green
                lblDiasDe.Visible = True
                lblDiasDe.Text = "Dias de Ventas"
                lblDiasPromedioVentas.Visible = True
                nudDiasPromedio.Visible = True
                nudDias.Visible = True
            Case Else ' Predeterminado
                _miTipoOrden = 0
                tsmFallas.BackColor = Color.FromArgb(175, 214, 239)
                tsmRefuerzo.BackColor = Color.FromArgb(175, 214, 239)
                tsmVentas.BackColor = Color.FromArgb(175, 214, 239)
                tsmEspecial.BackColor = Color.FromArgb(175, 214, 239)
        End Select

    End Sub

    ''' <summary>
    ''' Blanks the caption and value of the supplier's product reference. MostrarInfoProveedor fills
    ''' them again.
    ''' </summary>
    Private Sub InicializarInfoProveedor()
        infoRefProducto.Text = String.Empty
        valorinfoRefProducto.Text = String.Empty

    End Sub

    ''' <summary>
    ''' Blanks the discount-type and packing-unit captions and values. MostrarDescuentos calls this
    ''' before it rebinds the discount grid.
    ''' </summary>
    Private Sub InicializarInfoDescuentos()
        InfoTipoDesc.Text = String.Empty
        valorInfoTipoDesc.Text = String.Empty

        infoUniEmpaque.Text = String.Empty
        valorinfoUniEmpaque.Text = String.Empty
    End Sub


    ''' <summary>
    ''' Blanks the product info labels. When no product row is current, they stay blank after
    ''' MostrarInfoProducto runs.
    ''' </summary>
    Private Sub InicializarInfoProducto()
        InfoTipoFalla.Text = String.Empty
        InfoTipoReposicion.Text = String.Empty
        valorInfoTipoFalla.Text = String.Empty
        valorInfoTipoReposicion.Text = String.Empty
        infoItems.Text = String.Empty
    End Sub
    '
    ' Title.......: Establecer el estatus de la orden en Blanco
    ' Description.: Permite eliminar todas las lienas de texto de los controles para iniciar 
    '               un estatus de orden Blanco
    '
    Private Sub InicializarPantalla()
        ' The screen is emptied and locked before the type and labels are reset, so it starts with
        ' no order data and with disabled controls until DesBloquearPantalla runs.
        LimpiarPantalla()
        BloquearPantalla()
        EstablecerTipoOrden(0)
        InicializarInfoProducto()
        InicializarInfoProveedor()
        InicializarInfoDescuentos()
        infoTransito.Text = "Productos : " & "0"

        ' Hides the second and third product tabs by taking them out of the tab control.
        TabProductos.TabPages.Remove(TabPage2)
        TabProductos.TabPages.Remove(TabPage3)

        ' The header is reset and the supplier grid set up last, once everything else has been
        ' cleared.
        InicializarCabeceraOrden()
        MostrarProveedores()
    End Sub

    Private Sub frmOrdenCompra_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Only a No answer cancels the close. This prompt also runs when MenuMaestro1_MenuSalir
        ' calls Close.
        If MessageBox.Show("¿Está Seguro de Cerrar la Ventana?", "Salir", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then e.Cancel = True
    End Sub

    Private Sub frmOrdenCompra_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' The form is maximised before the screen is initialised. Any initialisation error is
            ' shown in a message box instead of stopping the load.
            Me.WindowState = FormWindowState.Maximized
            InicializarPantalla()
            ' Ties the form to its help topic through the EnumForms value.
            Me.HelpTopicID = EnumForms.FrmOrdenCompra
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Sub

    ''' <summary>
    ''' Fills the product info from the detail line bound to the current product row: the item count
    ''' of the whole order and the fault and replenishment types of the product's inventory. Nothing
    ''' is filled when the grid is empty or the current cell holds no value.
    ''' </summary>
    Private Sub MostrarInfoProducto()
        Try
            InicializarInfoProducto()
            If dgProductos.RowCount > 0 Then
                If Not dgProductos.CurrentCell.Value Is Nothing Then
                    Dim Producto As EntidadNegocio.MMS.Producto = CType(dgProductos.CurrentRow.DataBoundItem, EntidadNegocio.MMS.OrdenCompraDet).Producto
                    infoItems.Text = "Productos: " & _orden.DetalleOrden.Count.ToString
                    InfoTipoFalla.Text = "TipoFalla: "
                    InfoTipoReposicion.Text = "TipoReposicion: "
                    valorInfoTipoFalla.Text = Producto.Inventario.TipoFalla.ToString
                    valorInfoTipoReposicion.Text = Producto.Inventario.TipoReposicion.ToString
                End If
            End If
        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' Supplier purchases are refreshed for the new product before its info labels. MenuInsert also
    ''' calls this handler directly with a Nothing argument, and neither argument is read.
    ''' </summary>
    Private Sub dgProductos_SelectionChanged(sender As Object, e As EventArgs) Handles dgProductos.SelectionChanged
        Try
            MostrarComprasProveedor()
            MostrarInfoProducto()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub MenuMaestro1_MenuSalir(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuMaestro1.MenuSalir
        Me.Close()
    End Sub

    Private Sub frmOrdenCompra_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        MenuMaestro1.TeclaPresionada(e.KeyCode)
        MenuInsertarSuprimir1.TeclaPresionada(e.KeyCode)

    End Sub

    Private Sub dgProveedores_CellBeginEdit(sender As Object, e As DataGridViewCellCancelEventArgs) Handles dgProveedores.CellBeginEdit
        Try
            ' Keeps the supplier row's requested quantity as it stood before the edit, in cantAnt.
            cantAnt = CType(dgProveedores.CurrentRow.DataBoundItem, EntidadNegocio.MMS.InventarioProveedor).CantidadSolicitada
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Sets the current detail line's requested quantity to the total of its supplier purchases, so
    ''' the product row shows the sum of what was entered for each supplier. It does nothing when
    ''' the product grid is empty.
    ''' </summary>
    Private Sub ActualizarCantidadSolicitada()
        Try
            If dgProductos.RowCount > 0 Then
                Dim OrdenDetalle As EntidadNegocio.MMS.OrdenCompraDet = dgProductos.CurrentRow.DataBoundItem
                OrdenDetalle.CantidadSolicitada = OrdenDetalle.ObtenerTotalCantidadDeComprasProveedor()
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub dgProveedores_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles dgProveedores.CellEndEdit
        ' Posted, so the grid finishes the key that ended the edit (Enter moves down a row) before
        ' the prices and totals are worked out and the supplier grid is bound again.
        BeginInvoke(New Action(Of DataGridViewCellEventArgs)(AddressOf ActualizarCompraProveedorEditada), e)
    End Sub

    ''' <summary>
    ''' Runs once the supplier edit is committed. Only column 4 recomputes the row's prices. The
    ''' packed net price is built from the freshly computed net price, so those two calls must keep
    ''' their order. After any column, quantities are added up into the product line, both grids are
    ''' repainted, the product row stays selected and the order is re-totalled.
    ''' </summary>
    Private Sub ActualizarCompraProveedorEditada(ByVal e As DataGridViewCellEventArgs)
        Try

            Dim ii As Integer = e.RowIndex
            If e.ColumnIndex = 2 Then
                Dim Neto As Decimal = CType(dgProveedores.CurrentRow.DataBoundItem, EntidadNegocio.MMS.InventarioProveedor).PrecioNeto
                If Neto >= 0 Then
                End If
            End If

            If dgProveedores.RowCount > 0 And e.ColumnIndex = 4 Then
                If Not dgProveedores.CurrentRow Is Nothing Then
                    Dim el As EntidadNegocio.MMS.InventarioProveedor = dgProveedores.CurrentRow.DataBoundItem
                    ' A blank detail object is created only to reach the price calculations. It is
                    ' never added to the order.
                    Dim OrdenSin As EntidadNegocio.MMS.OrdenCompraDet = New EntidadNegocio.MMS.OrdenCompraDet
                    el.PrecioNeto = OrdenSin.CalcularNetoSinEmpaque(el.InventarioPrecio, el.Descuentos, el.Producto.Regulado)
                    el.PrecioNetoEmpaque = OrdenSin.CalcularNetoConEmpaque(el.PrecioNeto, el.Descuentos, el.Producto.Regulado)
                    el = Nothing
                End If

            End If

            ActualizarCantidadSolicitada()
            dgProveedores.Refresh()
            dgProductos.Refresh()
            dgProductos.CurrentRow.Selected = True
            TotalizarOrden()

        Catch ex As Exception


        End Try
    End Sub

    Private Sub dgProductos_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgProductos.KeyDown
        Try
            ' Tab in the product grid jumps to the quantity column of the first supplier row
            ' instead of the next product cell. It then refreshes the discounts and supplier
            ' colours for that row.
            If e.KeyCode = Keys.Tab Then
                e.Handled = True
                dgProveedores.Focus()
                dgProveedores.CurrentCell = dgProveedores.Rows(0).Cells("colCantidadp")
                dgProveedores.CurrentCell.Selected = True

                MostrarDescuentos()
                EstablecerColorProveedores()
            End If
        Catch ex As Exception

        End Try

    End Sub


    Private Sub dgProveedores_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgProveedores.KeyDown
        Try
            ' Enter and Tab both return focus to the CantidadResumen cell of the current product
            ' row. The supplier selection is cleared first so no supplier row stays highlighted.
            If e.KeyCode = Keys.Return Or e.KeyCode = Keys.Enter Then
                e.Handled = True
                dgProveedores.ClearSelection()
                dgProveedores.CurrentCell.Selected = False

                dgProductos.Focus()
                dgProductos.CurrentCell = dgProductos.CurrentRow.Cells("CantidadResumen")
                dgProductos.CurrentCell.Selected = True
            End If
            If e.KeyCode = Keys.Tab Then
                e.Handled = True
                dgProveedores.ClearSelection()
                dgProveedores.CurrentCell.Selected = False

                dgProductos.Focus()
                dgProductos.CurrentCell = dgProductos.CurrentRow.Cells("CantidadResumen")
                dgProductos.CurrentCell.Selected = True
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub dgProveedores_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgProveedores.Leave
        Try
            ' Removes the supplier highlight when focus leaves the grid, but only if the grid has
            ' rows.
            If dgProveedores.Rows.Count > 0 Then
                dgProveedores.ClearSelection()
                dgProveedores.CurrentCell.Selected = False
            End If
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Shows the supplier's reference for the product from the current supplier row, then the
    ''' discount info. The reference is filled only when the grid has rows and the current cell has
    ''' a value. MostrarInfoDescuentos runs in every case that gets past the clear.
    ''' </summary>
    Private Sub MostrarInfoProveedor()
        Try
            InicializarInfoProveedor()
            If dgProveedores.RowCount > 0 Then
                If Not dgProveedores.CurrentCell.Value Is Nothing Then
                    Dim Proveedor As EntidadNegocio.MMS.InventarioProveedor
                    Proveedor = CType(dgProveedores.CurrentRow.DataBoundItem, EntidadNegocio.MMS.InventarioProveedor)
                    infoRefProducto.Text = "Ref. Producto:"
                    valorinfoRefProducto.Text = Proveedor.Proveedor.ProductoAsociadoReferencia
                    Proveedor = Nothing
                End If
            End If
            MostrarInfoDescuentos()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' On each supplier selection, the discount grid is rebound first, then the supplier colours,
    ''' the reference and the discount info are refreshed.
    ''' </summary>
    Private Sub dgProveedores_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgProveedores.SelectionChanged
        Try
            MostrarDescuentos()
            EstablecerColorProveedores()
            MostrarInfoProveedor()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub dgProveedores_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles dgProveedores.CellFormatting
        Try
            ' Colours are set again on every formatting pass, so they hold through repaints such
            ' as those caused by the Refresh calls after edits.
            EstablecerColorProveedores()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub dgDescuentos_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgDescuentos.Leave
        Try
            ' Removes the discount highlight when focus leaves the grid, but only if the grid has
            ' rows.
            If dgDescuentos.RowCount > 0 Then
                dgDescuentos.ClearSelection()
                dgDescuentos.CurrentCell.Selected = False
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Opens the product catalogue as a dialog and, on OK, adds each chosen product to the order.
    ''' Each product's attributes are loaded first. A new order (Id 0) passes only its detail list
    ''' to AgregarProductoAlDetalle, while a saved order passes itself. The current order type and
    ''' both day counters go along with it. An error on one product is shown, and the loop moves on
    ''' to the others.
    ''' </summary>
    Private Sub MenuInsertarSuprimir1_MenuInsert(sender As Object, e As EventArgs) Handles MenuInsertarSuprimir1.MenuInsert
        Try
            Dim form As New Plantilla.frmCatalagoPlus(EntidadNegocio.General.EnumCatalago.Catalogo.IngresoProductos, 2, False, Nothing, "Orden Compra", 0, Nothing)

            form.ShowDialog()

            If form.DialogResult = Windows.Forms.DialogResult.OK Then
                For Each Producto As EntidadNegocio.MMS.Producto In form.Productos
                    Try
                        If Producto.EnTransito Then
                            ' Any answer but Yes for an in-transit product skips only that
                            ' product; the rest of the selection is still processed.
                            If MessageBox.Show("El producto se encuentra en transito. Desea Incluir igualmente.", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> Windows.Forms.DialogResult.Yes Then Continue For
                        End If
                        Dim Ctrl As LogicaNegocio.MMS.CtrlProducto = New LogicaNegocio.MMS.CtrlProducto
                        Producto.Atributos = Ctrl.ObtenerAtributos(Producto.Id)
                        If _orden.Id = 0 Then
                            _ctrlOrden.AgregarProductoAlDetalle(Producto.Id, _miTipoOrden, nudDias.Value, nudDiasPromedio.Value, _orden.DetalleOrden)
                        Else
                            _ctrlOrden.AgregarProductoAlDetalle(Producto.Id, _miTipoOrden, nudDias.Value, nudDiasPromedio.Value, _orden)
                        End If
                    Catch ex As Exception
                        MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End Try
                Next
                ' The grid is rebuilt and the totals recomputed once, after the whole selection,
                ' not once per product.
                MostrarDetalleOrden()
                TotalizarOrden()
                ' This selects column 2 of the last row, where the newly added products are. The
                ' selection handler is then called directly so the supplier and info panels
                ' follow. Each grid's cell is set only when that grid has rows.
                If dgProductos.RowCount > 0 Then
                    dgProductos.CurrentCell = dgProductos(2, dgProductos.RowCount - 1)
                    dgProductos_SelectionChanged(dgProductos, Nothing)
                End If
                If dgProveedores.RowCount > 0 Then dgProveedores.CurrentCell = dgProveedores(2, 0)
                ' Focus moves to the supplier grid so a quantity can be typed right away.
                dgProveedores.Focus()

            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Removes from _orden.DetalleOrden the detail line behind each selected product row. The
    ''' changes go to the list rather than the grid rows. The product and discount grids are then
    ''' unbound, so MostrarDetalleOrden rebuilds them from the shortened list before the order is
    ''' re-totalled.
    ''' </summary>
    Private Sub MenuInsertarSuprimir1_MenuSuprimir(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuInsertarSuprimir1.MenuSuprimir
        Try
            For Each FilaSelec As DataGridViewRow In dgProductos.SelectedRows()
                _orden.DetalleOrden.Remove(FilaSelec.DataBoundItem)
            Next
            dgDescuentos.DataSource = Nothing
            dgProductos.DataSource = Nothing
            dgDescuentos.Refresh()
            dgProductos.Refresh()
            MostrarDetalleOrden()
            TotalizarOrden()
        Catch ex As Exception

        End Try

    End Sub

#Region "Controles Pantallas"
    ''' <summary>
    ''' Empties the product tabs, the three group panels and the supplier box. It also turns btnDias
    ''' back on, which btnDias_Click turns off once a suggestion returns lines.
    ''' </summary>
    Private Sub LimpiarPantalla()
        Plantilla.UtilidadPlantilla.LimpiarControles(TabProductos)
        Plantilla.UtilidadPlantilla.LimpiarControles(gpComprasProveedor)
        Plantilla.UtilidadPlantilla.LimpiarControles(gpDescuentos)
        Plantilla.UtilidadPlantilla.LimpiarControles(gpSugerir)
        TbxProveedor.Text = ""
        btnDias.Enabled = True
        ' The supplier grid was emptied above; adding a product reads its current row.
        MostrarProveedores()
    End Sub

    ''' <summary>
    ''' Disables the same four containers that LimpiarPantalla clears.
    ''' </summary>
    Private Sub BloquearPantalla()
        Plantilla.UtilidadPlantilla.DesHabilitarControles(TabProductos, True)
        Plantilla.UtilidadPlantilla.DesHabilitarControles(gpComprasProveedor, True)
        Plantilla.UtilidadPlantilla.DesHabilitarControles(gpDescuentos, True)
        Plantilla.UtilidadPlantilla.DesHabilitarControles(gpSugerir, True)

    End Sub
    ''' <summary>
    ''' Enables those four containers plus two layout panels, and shows Label3 as enabled with a
    ''' light green background.
    ''' </summary>
    Private Sub DesBloquearPantalla()
        Plantilla.UtilidadPlantilla.HabilitarControles(TabProductos, True)
        Plantilla.UtilidadPlantilla.HabilitarControles(gpComprasProveedor, True)
        Plantilla.UtilidadPlantilla.HabilitarControles(gpDescuentos, True)
        Plantilla.UtilidadPlantilla.HabilitarControles(gpSugerir, True)
        Plantilla.UtilidadPlantilla.HabilitarControles(TableLayoutPanel9, True)
        Plantilla.UtilidadPlantilla.HabilitarControles(TableLayoutPanel4, True)
        Label3.BackColor = Color.LightGreen
        Label3.Enabled = True

    End Sub

#End Region

    ''' <summary>
    ''' Replaces the order detail with a suggested list for the current order type and both day
    ''' counters. All three grids are unbound and the labels and header reset first. A new order (Id
    ''' 0) asks for the suggestion without the order; a saved order passes itself. An empty result
    ''' warns and leaves the button on. Any other result turns it off, so a suggestion is taken once
    ''' until LimpiarPantalla turns the button back on.
    ''' </summary>
    Private Sub btnDias_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDias.Click
        Try
            dgProductos.DataSource = Nothing
            dgProveedores.DataSource = Nothing
            dgDescuentos.DataSource = Nothing
            InicializarInfoProducto()
            InicializarInfoProveedor()
            InicializarInfoDescuentos()
            InicializarCabeceraOrden()


            ' An empty list is put in place first, so if ObtenerSugerido throws, the order keeps
            ' no lines instead of the old ones.
            _orden.DetalleOrden = New List(Of EntidadNegocio.MMS.OrdenCompraDet)

            If _orden.Id = 0 Then
                _orden.DetalleOrden = _ctrlOrden.ObtenerSugerido(_miTipoOrden, nudDias.Value, Me.nudDiasPromedio.Value)
            Else
                _orden.DetalleOrden = _ctrlOrden.ObtenerSugerido(_miTipoOrden, nudDias.Value, Me.nudDiasPromedio.Value, _orden)
            End If

            ' Totals are worked out from the new list before the grid is filled from it.
            TotalizarOrden()
            MostrarDetalleOrden()
            Me.dgProductos.Focus()
            If _orden.DetalleOrden.Count = 0 Then
                MessageBox.Show("No existen productos sugeridos", "Orden de Compra", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Else
                btnDias.Enabled = False
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Sub

    ''' <summary>
    ''' Paints each product row light green when its detail line is new, and white otherwise. Rows
    ''' are matched to lines by index, so the grid must hold the lines of _orden.DetalleOrden in the
    ''' same order and have at least as many rows.
    ''' </summary>
    Private Sub PintarGrid()
        If Not IsNothing(_orden.DetalleOrden) AndAlso _orden.DetalleOrden.Count > 0 Then
            For index = 0 To _orden.DetalleOrden.Count - 1
                If _orden.DetalleOrden(index).EsNuevo Then
                    dgProductos.Rows(index).DefaultCellStyle.BackColor = Color.LightGreen
                Else
                    dgProductos.Rows(index).DefaultCellStyle.BackColor = Color.White
                End If
            Next
        End If
    End Sub

    Private Sub txtNroOrden_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        ' Marks every key as handled, so no typed character reaches the box. The three handlers
        ' below do the same for their boxes.
        e.Handled = True
    End Sub

    Private Sub txtEstatus_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        e.Handled = True
    End Sub

    Private Sub txtFechaOrden_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        e.Handled = True
    End Sub

    Private Sub txtUnidades_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        e.Handled = True
    End Sub

    Private Sub dgProductos_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgProductos.DataError
        ' Handling DataError keeps the grid from showing its default error dialog for values it
        ' cannot take. Cancel is set on the event.
        e.Cancel = True
    End Sub

    ''' <summary>
    ''' Recomputes the edited detail line for the current order type, then repaints all three grids
    ''' and re-totals the order. An error is shown and the totals are left as they were.
    ''' </summary>
    Private Sub dgProductos_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles dgProductos.CellEndEdit

        Try
            ' A supplier Id of 0 on the selected branch-supplier row means the detail line is
            ' updated without a supplier, as does having no selected branch-supplier row.
            If dgProveedorSede.CurrentRow IsNot Nothing AndAlso CType(dgProveedorSede.CurrentRow.DataBoundItem, EntidadNegocio.MMS.InventarioProveedor).Proveedor.Id <> 0 Then
                _ctrlOrden.ActualizarDetalle(dgProductos.CurrentRow.DataBoundItem, _miTipoOrden, CType(dgProveedorSede.CurrentRow.DataBoundItem, EntidadNegocio.MMS.InventarioProveedor))
            Else
                _ctrlOrden.ActualizarDetalle(dgProductos.CurrentRow.DataBoundItem, _miTipoOrden)
            End If
            dgProductos.Refresh()
            dgProveedores.Refresh()
            dgDescuentos.Refresh()
            TotalizarOrden()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Drops the order and its detail, clears the screen and sets the type back to 0.
    ''' MostrarCabeceraOrden runs while _orden is Nothing. InicializarPantalla then clears and locks
    ''' the screen again and resets the header and the supplier grid.
    ''' </summary>
    Private Sub MenuMaestro1_MenuCancelar(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuMaestro1.MenuCancelar
        Try
            _orden.DetalleOrden = Nothing
            _orden = Nothing

            LimpiarPantalla()
            MostrarCabeceraOrden()
            EstablecerTipoOrden(CType(0, EntidadNegocio.General.EnumTipos.TipoOrden))
            InicializarPantalla()

            ' The menu is told about the cancel only after the reset has finished. An error in any
            ' earlier step skips this call.
            MenuMaestro1.ControlBotonesMenu(AccionMenu.Cancelar)
        Catch ex As Exception
        End Try
    End Sub

End Class
