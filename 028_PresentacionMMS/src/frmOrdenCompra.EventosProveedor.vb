' Event handlers for the purchase-order form that keep its supplier, in-transit and discount grids
' in step with the detail lines held in _orden. Selecting a supplier order row rebuilds the detail
' grid from the lines requested from that supplier and site, and writes their totals back into the
' row. Other handlers release selected in-transit products and reload the in-transit grids, set
' the order type, copy batch discounts from a dialog onto the matching supplier discounts, and
' filter the supplier-site list by name prefix. Choosing a supplier-site pushes it into the
' current product line and retotals the order.
Imports LogicaNegocio
Imports LogicaNegocio.MMS
Imports EntidadNegocio
Imports EntidadNegocio.MMS
Imports EntidadNegocio.General
Imports Presentacion.Plantilla.Reporte
Imports Utilidad.Excepcion
Imports LogicaNegocio.General
Imports EntidadNegocio.SDS
Imports System.Drawing.Drawing2D
Partial Public Class frmOrdenCompra
    Inherits Presentacion.Plantilla.FrmPlantilla

    Private Sub dgOrdenesProv_SelectionChanged(sender As Object, e As EventArgs) Handles dgOrdenesProv.SelectionChanged
        Try
            ' The detail grid is cleared first, so it ends up empty when there are no supplier
            ' rows or no matching lines.
            dgDetalleOrden.AutoGenerateColumns = False
            dgDetalleOrden.DataSource = Nothing

            Dim _odetalles As New List(Of OrdenCompraDet)

            If Me.dgOrdenesProv.Rows.Count > 0 Then

                ' The supplier and site of the selected row form the key used to pick the detail
                ' lines below.
                Dim _proveedor = CType(dgOrdenesProv.CurrentRow.DataBoundItem, OrdenCompraCab).ProveedorID
                Dim _sede = CType(dgOrdenesProv.CurrentRow.DataBoundItem, OrdenCompraCab).SedeId

                ' Each detail line is paired with each of its supplier purchases, and the pairs
                ' with a positive requested quantity for this supplier and site are kept. Each
                ' kept pair becomes a new OrdenCompraDet whose quantity and total come from the
                ' per-site calculations of the parent line.
                _odetalles = _orden.DetalleOrden.SelectMany(Function(_d) _d.ComprasProveedor,
                                                            Function(_d, _i) New With {_d, _i}).Where(
                                                                Function(_d) _d._i.CantidadSolicitada > 0 And
                                                                             _d._i.Proveedor.Id = _proveedor And
                                                                             _d._i.Sede.Id = _sede).Select(
                                                                Function(n) New OrdenCompraDet With {
                                                                    .Producto = n._d.Producto,
                                                                    .CantidadSolicitada = n._d.CalcularCantidadSolicitadaRenglonPorSede(_proveedor, _sede),
                                                                    .TotalNeto = n._d.CalcularTotalSolicitadoRenglonPorSede(_proveedor, _sede)}).ToList()

                ' Cells 3 and 4 of the supplier row receive the summed quantity and net total. For
                ' example, lines of 10 and 5 units give 15. With no matching lines, both sums are
                ' 0.
                dgOrdenesProv.CurrentRow.Cells.Item(3).Value = _odetalles.Sum(Function(d) d.CantidadSolicitada)
                dgOrdenesProv.CurrentRow.Cells.Item(4).Value = _odetalles.Sum(Function(d) d.TotalNeto)

                dgOrdenesProv.Refresh()
                dgOrdenes.Refresh()

                ' The data source is left as Nothing when the list is empty.
                If _odetalles.Count > 0 Then
                    dgDetalleOrden.DataSource = _odetalles
                End If
            End If

            dgDetalleOrden.Refresh()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Detalle Orden", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs) Handles LiberarTransitoToolStripButton.Click
        Try
            If Me.dgTransito.Rows.Count > 0 Then
                If MessageBox.Show("Desea liberar los productos seleccionados.?", "Liberar Transito", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    Dim _ctrlPrd As New CtrlProducto
                    Dim _prds As New List(Of Producto)

                    ' Only the selected rows are released, and each bound item is cast to
                    ' Producto.
                    For Each productos As DataGridViewRow In Me.dgTransito.SelectedRows
                        _prds.Add(CType(productos.DataBoundItem, Producto))
                    Next

                    _ctrlPrd.LiberarProductoEnTransito(_prds)

                    ' The products are reloaded for the id in the first cell of the current
                    ' transit header. When none remain, the header list is reloaded as well.
                    MostrarProductosEntransito(CInt(dgTransitoCab.CurrentRow.Cells(0).Value))

                    If dgTransito.Rows.Count = 0 Then
                        MostrarOrdenesEnTransito()
                    End If

                End If

            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Liberar Transito", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub dgTransitoCab_SelectionChanged(sender As Object, e As EventArgs) Handles dgTransitoCab.SelectionChanged
        ' The first cell of the header row holds the id that selects which in-transit products are
        ' shown.
        MostrarProductosEntransito(CInt(dgTransitoCab.CurrentRow.Cells(0).Value))
    End Sub

    Private Sub tsmRefuerzo_Click(sender As Object, e As EventArgs) Handles tsmRefuerzo.Click
        ' Each order-type menu item passes its single type to EstablecerTipoOrden.
        EstablecerTipoOrden(EnumTipos.TipoOrden.Refuerzo)
    End Sub

    Private Sub tsmVentas_Click(sender As Object, e As EventArgs) Handles tsmVentas.Click
        EstablecerTipoOrden(EnumTipos.TipoOrden.Ventas)
    End Sub

    Private Sub tsmFallas_Click(sender As Object, e As EventArgs) Handles tsmFallas.Click
        EstablecerTipoOrden(EnumTipos.TipoOrden.Fallas)
    End Sub

    Private Sub tsmEspecia_Click(sender As Object, e As EventArgs) Handles tsmEspecial.Click
        EstablecerTipoOrden(EnumTipos.TipoOrden.Especial)
    End Sub

    Private Sub dgDescuentosGlobal_DataError(sender As Object, e As DataGridViewDataErrorEventArgs)
        ' Setting Cancel asks the grid to abandon the value that failed.
        e.Cancel = True
    End Sub

    Private Sub btnDctoLote_Click(sender As Object, e As EventArgs) Handles btnDctoLote.Click

        Dim _ctrlProveedor As New CtrlProveedor
        ' The discounts are read for the supplier of the current supplier row, and the dialog
        ' opens only when a list is returned.
        _lstDescuentosProv = _ctrlProveedor.ObtenerDescuentos(CType(Me.dgProveedores.CurrentRow.DataBoundItem, InventarioProveedor).Proveedor.Id)

        If Not IsNothing(_lstDescuentosProv) Then

            Dim _formAsignarDctoLote As New frmAsignarDctoLote(_lstDescuentosProv, CType(Me.dgProveedores.CurrentRow.DataBoundItem, InventarioProveedor).Proveedor)
            _formAsignarDctoLote.StartPosition = FormStartPosition.CenterParent
            _formAsignarDctoLote.ShowDialog()

            If _formAsignarDctoLote.DialogResult = Windows.Forms.DialogResult.OK Then

                Dim _odetalles As New List(Of OrdenCompraDet)

                ' With AplicarRegulado true, every line of the chosen product type is taken. With
                ' it false, only the lines of that type whose Regulado is False are taken. For
                ' example, a regulated type-2 line is skipped unless AplicarRegulado is set.
                If _formAsignarDctoLote.AplicarRegulado Then
                    _odetalles = _orden.DetalleOrden.Where(Function(d) d.Producto.Tipo.Id = _formAsignarDctoLote.TipoProducto).ToList
                Else
                    _odetalles = _orden.DetalleOrden.Where(Function(d) d.Producto.Tipo.Id = _formAsignarDctoLote.TipoProducto And d.Producto.Regulado = _formAsignarDctoLote.AplicarRegulado).ToList
                End If

                For Each _det As OrdenCompraDet In _odetalles

                    ' Only the purchase entries of the current supplier are touched.
                    For Each _cp As InventarioProveedor In _det.ComprasProveedor
                        If _cp.Proveedor.Id = CType(Me.dgProveedores.CurrentRow.DataBoundItem, InventarioProveedor).Proveedor.Id Then
                            ' Each dialog discount overwrites the Valor of every discount on the
                            ' entry with the same Id. Discounts with no match keep their value,
                            ' and if an Id repeats in the dialog, the last one wins.
                            For Each _ndcto As DescuentoProveedor In _formAsignarDctoLote.Descuentos

                                For Each _ocDcto As DescuentoProveedor In _cp.Descuentos
                                    If _ocDcto.Id = _ndcto.Id Then
                                        _ocDcto.Valor = _ndcto.Valor
                                    End If
                                Next

                            Next
                        End If
                    Next
                Next

                Me.dgDescuentos.Refresh()

                ' The totals are recomputed after the discount values change.
                TotalizarPorDescuentos()

            End If
        End If

    End Sub

    Private Sub dgOrdenesProv_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles dgOrdenesProv.DataError
        e.Cancel = True
    End Sub

    Private Sub TbxProveedor_TextChanged(sender As Object, e As EventArgs) Handles TbxProveedor.TextChanged
        dgProveedorSede.AutoGenerateColumns = False
        dgProveedorSede.DataSource = Nothing

        ' An empty box shows every supplier-site. Otherwise, entries are kept when their
        ' description starts with the typed text, compared in upper case. Both lists are sorted by
        ' supplier id, then supplier description, then site description.
        If TbxProveedor.Text = "" Then
            dgProveedorSede.DataSource = _proveedoresSedes.OrderBy(Function(p) p.Proveedor.Id).ThenBy(
                Function(p) p.ProveedorDescripcion).ThenBy(Function(p) p.SedeDescripcion).ToList
        Else
            dgProveedorSede.DataSource = _proveedoresSedes.FindAll(Function(p) p.ProveedorDescripcion.ToUpper.StartsWith(TbxProveedor.Text.ToUpper)).OrderBy(
                 Function(p) p.Proveedor.Id).ThenBy(Function(p) p.ProveedorDescripcion).ThenBy(Function(p) p.SedeDescripcion).ToList

        End If

        dgProveedorSede.Refresh()
    End Sub

    Private Sub dgProveedorSede_SelectionChanged(sender As Object, e As EventArgs) Handles dgProveedorSede.SelectionChanged

        ' The grid unbound by the supplier filter, or left without rows by it, has no current row.
        If Me.dgProveedorSede.CurrentRow Is Nothing Then Exit Sub

        ' FiltrarProveedor runs before the product line is updated.
        FiltrarProveedor()

        If Me.dgProductos.RowCount > 0 AndAlso Me.dgProveedorSede.CurrentRow IsNot Nothing Then

            ' A row whose supplier Id is 0 is passed to ActualizarDetalle as Nothing, not as the
            ' row itself.
            If CType(Me.dgProveedorSede.CurrentRow.DataBoundItem, InventarioProveedor).Proveedor.Id <> 0 Then
                _ctrlOrden.ActualizarDetalle(CType(Me.dgProductos.CurrentRow.DataBoundItem, OrdenCompraDet), _miTipoOrden, CType(Me.dgProveedorSede.CurrentRow.DataBoundItem, InventarioProveedor))
            Else
                _ctrlOrden.ActualizarDetalle(CType(Me.dgProductos.CurrentRow.DataBoundItem, OrdenCompraDet), _miTipoOrden, Nothing)
            End If

            ' Both grids are repainted so the updated line and its discounts show.
            Me.dgProductos.Refresh()
            Me.dgDescuentos.Refresh()

        End If

        ' The order is retotaled on each selection change that has a current row, even when there
        ' are no product rows.
        TotalizarOrden()

    End Sub

End Class
