' Context-menu, keyboard and mouse handlers for the purchase-order form's product grid
' (dgProductos) and supplier grid (dgProveedores). Right-button presses and clicks on a product
' row store its product and supplier ids in _producto and _proveedor, and the menu handlers then
' read those ids to open record cards, move a line to other suppliers or print. Checking or
' unchecking suppliers updates both _listaProveedores and _ctrlOrden.Proveedores. When lines are
' disabled, every change ends with the same sequence: reload the detail, redraw the grid,
' recompute totals and refresh the header.
Imports EntidadNegocio.MMS
Imports LogicaNegocio.MMS
Imports EntidadNegocio.General

Partial Public Class frmOrdenCompra2
    Inherits Plantilla.FrmPlantilla

#Region "Variables"
#End Region

#Region "Menú Productos contextual"
    ''' <summary>
    ''' The grid has already moved the current cell on key-down, so this handler sees the new column
    ''' and moves on to the nearest editable one: column 0 (quantity), 4 (purchase price) or 10
    ''' (sale price). For example, Right from column 4 lands on 5, which jumps to 10; Right from 10
    ''' lands on 11, which jumps to column 0 of the next row.
    ''' </summary>
    Private Sub dgProductos_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles dgProductos.KeyUp
        Try
            If e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Or e.KeyCode = Keys.Tab Then
                e.Handled = False
                ' Any exception here, such as a missing CurrentRow or a row index outside the
                ' grid, is absorbed by the empty Catch, and the cell stays where the grid put it.
                If CType(dgProductos.CurrentRow.DataBoundItem, OrdenCompraDet2) IsNot Nothing Then
                    If e.KeyCode = Keys.Right Or e.KeyCode = Keys.Tab Then
                        'precio compra
                        If dgProductos.CurrentCell.ColumnIndex >= 0 And dgProductos.CurrentCell.ColumnIndex <= 4 Then
                            dgProductos.CurrentCell = dgProductos.Rows(dgProductos.CurrentRow.Index).Cells(4)
                            'precio venta
                        ElseIf dgProductos.CurrentCell.ColumnIndex > 4 And dgProductos.CurrentCell.ColumnIndex <= 10 Then
                            dgProductos.CurrentCell = dgProductos.Rows(dgProductos.CurrentRow.Index).Cells(10)
                            'cantidad
                        ElseIf dgProductos.CurrentCell.ColumnIndex > 10 Then
                            dgProductos.CurrentCell = dgProductos.Rows(dgProductos.CurrentRow.Index + 1).Cells(0)
                        End If
                    Else
                        'cantidad pasar a precio compra
                        If dgProductos.CurrentCell.ColumnIndex = 0 Then
                            ' Left on column 0 cannot move any further inside the row, so it goes
                            ' to the previous row's sale-price column.
                            dgProductos.CurrentCell = dgProductos.Rows(dgProductos.CurrentRow.Index - 1).Cells(10)
                            'precio compra
                        ElseIf dgProductos.CurrentCell.ColumnIndex > 0 And dgProductos.CurrentCell.ColumnIndex <= 4 Then
                            dgProductos.CurrentCell = dgProductos.Rows(dgProductos.CurrentRow.Index).Cells(0)
                            'precio venta
                        ElseIf dgProductos.CurrentCell.ColumnIndex > 4 And dgProductos.CurrentCell.ColumnIndex <= 10 Then
                            dgProductos.CurrentCell = dgProductos.Rows(dgProductos.CurrentRow.Index).Cells(4)
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub MarcarTodosToolStripMenuProveedorItem_Click(sender As Object, e As EventArgs) Handles MarcarTodosToolStripMenuProveedorItem.Click
        MarcarListaProveedores(True, 0)
    End Sub

    ''' <summary>
    ''' Unchecking first clears every flag, then offers to disable the order lines whose suppliers
    ''' are now unchecked.
    ''' </summary>
    Private Sub DesmarcarTodosToolStripMenuProveedorItem_Click(sender As Object, e As EventArgs) Handles DesmarcarTodosToolStripMenuProveedorItem.Click
        Try
            MarcarListaProveedores(False, 0)
            EliminarProductoProveedores()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' With idproveedor 0, every catalog entry is set; otherwise only the entries for that
    ''' supplier. The matching entries in _ctrlOrden.Proveedores get the same value, so both lists
    ''' agree.
    ''' </summary>
    Private Sub MarcarListaProveedores(valor As Boolean, Optional idproveedor As Integer = 0)
        Try
            For Each producto As CatalogoProductosProveedor In IIf(idproveedor = 0, _listaProveedores, _listaProveedores.Where(Function(p) p.ProveedorId = idproveedor))
                producto.Seleccionado = valor
                For Each proveedor As Proveedor In _ctrlOrden.Proveedores.Where(Function(p) p.Id = producto.ProveedorId)
                    proveedor.Seleccionado = valor
                Next
            Next
            dgProveedores.Refresh()
            dgProveedores.EndEdit()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ComprarAToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ComprarAToolStripMenuItem.Click
        Try
            dgProveedores.EndEdit()
            ' At least two suppliers must be checked, because the current row's own supplier is
            ' excluded from the candidates.
            If _listaProveedores.Where(Function(b) b.Seleccionado).Count > 1 Then
                Dim catproveedores As New List(Of CatalogoProductosProveedor)
                Dim listaproveedores = From cs In _listaProveedores _
                                 Where cs.Seleccionado And cs.Proveedor.Id <> CType(dgProductos.CurrentRow.DataBoundItem, OrdenCompraDet2).Proveedor.Id Select cs
                Dim listaproveedoresProducto = From cs In _ctrlOrden.CatalogoProveedores _
                 Where cs.Producto.Id = CType(dgProductos.CurrentRow.DataBoundItem, OrdenCompraDet2).Producto.Id And cs.Provee = True Select cs

                ' The join takes the product's price, quantity, pack price and date from the
                ' catalog, and the supplier from the checked list. A supplier whose description
                ' contains the fixed name gets 0 in the last argument and the others get 1, so
                ' ordering by Ordenar puts it first, with the rest sorted by description.
                Dim listafinal = (From p In listaproveedores
                                  Join c In listaproveedoresProducto On p.ProveedorId Equals c.ProveedorId
                                  Select New CatalogoProductosProveedor(c.Producto, p.Proveedor, True, c.Fecha, c.Cantidad, c.Precio, c.PrecioEmpaque, p.Seleccionado,
                                                                        IIf(p.ProveedorDescripcion.ToUpper.Contains("Distribuidora Modelo S.A.".ToUpper), 0, 1))) _
                    .OrderBy(Function(o) o.Ordenar).ThenBy(Function(t) t.ProveedorDescripcion).ToList

                ' New copies go to the dialog with the selection flag set to False, so it starts
                ' with nothing chosen.
                For Each producto As CatalogoProductosProveedor In listafinal
                    catproveedores.Add(New CatalogoProductosProveedor(producto.Producto, producto.Proveedor, producto.Provee, producto.Fecha, producto.Cantidad,
                                                                      producto.Precio, producto.PrecioEmpaque, False, 1))
                Next

                _producto = CType(dgProductos.CurrentRow.DataBoundItem, OrdenCompraDet2).Producto.Id
                ' Suppliers that already have a line for this product are dropped here, before the
                ' empty check, so the dialog never opens with an empty list.
                For Each fila In _orden.Detalle.FindAll(Function(x) x.Producto.Id = _producto)
                    ' Example: suppliers B and C both qualify, but the order already has a line
                    ' for this product from C, so only B is offered. If both already have one, the
                    ' message below is shown instead.
                    catproveedores.RemoveAll(Function(x) x.ProveedorId = fila.Proveedor.Id)
                Next

                If catproveedores.Count < 1 Then
                    MessageBox.Show("Operación invalida, no hay otros proveedores tildados que suministren el producto", "Operación invalida", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If
                Dim frm As Form = New frmComprarA(catproveedores)
                frm.ShowDialog()
                If frm.DialogResult = DialogResult.Yes Then
                    ' Only the entries the user marked as ComprarA in the dialog are passed to
                    ' CambiarProveedor. The grid and totals are then rebuilt from the changed
                    ' order.
                    catproveedores = catproveedores.Where(Function(b) b.ComprarA).ToList
                    If catproveedores.Count > 0 Then
                        If CType(dgProductos.CurrentRow.DataBoundItem, OrdenCompraDet2) IsNot Nothing Then
                            _producto = CType(dgProductos.CurrentRow.DataBoundItem, OrdenCompraDet2).Producto.Id
                            _ctrlOrden.CambiarProveedor(_orden, catproveedores, _producto)
                            MostrarDetalleOrden(False, True)
                            TotalizarOrden()
                        End If
                    End If
                End If
            Else
                MessageBox.Show("Existen datos o registros con información incompleta, debe tildar al menos dos proveedores ",
                                "Existen datos o registros con información incompleta", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

#Region "Click derecho"
    ''' <summary>
    ''' Header cells report index -1, so the bounds check limits this to data cells. Making the
    ''' clicked cell current lets the menu act on the row under the pointer.
    ''' </summary>
    Private Sub dgProductos_CellMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgProductos.CellMouseClick
        Try
            If e.Button = MouseButtons.Right AndAlso (e.ColumnIndex >= 0 And e.RowIndex >= 0) Then
                dgProductos.ClearSelection()
                dgProductos.CurrentCell = dgProductos.Item(e.ColumnIndex, e.RowIndex)
                _producto = CType(dgProductos.CurrentRow.DataBoundItem, OrdenCompraDet2).Producto.Id
            End If
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Runs on the button press, before the context menu reads _producto or _proveedor, and also
    ''' records the row's supplier for the supplier card.
    ''' </summary>
    Private Sub dgProductos_CellMouseDown(sender As Object, e As DataGridViewCellMouseEventArgs) Handles dgProductos.CellMouseDown
        Try
            If e.Button = MouseButtons.Right AndAlso (e.ColumnIndex >= 0 And e.RowIndex >= 0) Then
                dgProductos.ClearSelection()
                dgProductos.CurrentCell = dgProductos.Item(e.ColumnIndex, e.RowIndex)
                _producto = CType(dgProductos.CurrentRow.DataBoundItem, OrdenCompraDet2).Producto.Id
                _proveedor = CType(dgProductos.CurrentRow.DataBoundItem, OrdenCompraDet2).Proveedor.Id
            End If
        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region "Fichas"
    Private Sub FichaProductoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FichaProductoToolStripMenuItem.Click
        Try
            ' With an empty grid, the product card opens with id 0 instead of a stale id left over
            ' from an earlier row.
            If dgProductos.RowCount = 0 Then _producto = 0
            Dim frm As New FrmFichaProducto(_producto)
            frm.ShowDialog()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub FichaProveedorToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FichaProveedorToolStripMenuItem.Click
        MostrarVentanaFichaProveedor(_proveedor)
    End Sub


    ''' <summary>
    ''' The parameter is untyped, so any value is passed to frmProveedor as is. After the card
    ''' closes, the whole supplier catalog is reloaded with zero filters, so later purchase-from
    ''' lookups use any edits made in the card.
    ''' </summary>
    Private Sub MostrarVentanaFichaProveedor(_proveedorMostrar)
        Try
            'Generar ficha
            Dim frm As New frmProveedor(_proveedorMostrar)
            frm.ShowDialog()
            _ctrlOrden.CatalogoProveedores = _ctrlOrden.ObtenerCatalogoProveedor(0, 0, 0)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub FichaProveedorToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles FichaProveedorToolStripMenuItem1.Click
        Try
            'Generar ficha
            MostrarVentanaFichaProveedor(_proveedor)
        Catch ex As Exception
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' The inner Exit For only leaves the supplier loop, but the flag stays True once any row
    ''' matches. The user is therefore asked once, and only if some product line belongs to an
    ''' unchecked supplier.
    ''' </summary>
    Private Sub EliminarProductoProveedores()
        Try
            dgProveedores.EndEdit()
            dgProductos.EndEdit()
            Dim proveedorRef As Boolean = False
            For Each fila As DataGridViewRow In dgProductos.Rows
                For Each proveedor As CatalogoProductosProveedor In _listaProveedores.FindAll(Function(x) x.Seleccionado = False)
                    If CType(fila.DataBoundItem, OrdenCompraDet2).Proveedor.Id = proveedor.ProveedorId Then
                        proveedorRef = True
                        Exit For
                    End If
                Next
            Next
            If proveedorRef AndAlso MessageBox.Show("Desea eliminar los productos asociados a los proveedores ",
                                   "¿Está seguro de eliminar la información?",
                                   MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then

                For Each proveedor As CatalogoProductosProveedor In _listaProveedores.FindAll(Function(x) x.Seleccionado = False)
                    For Each det As OrdenCompraDet2 In _orden.Detalle.Where(Function(b) b.Proveedor.Id = proveedor.ProveedorId)
                        ' Lines are marked as disabled and saved one by one rather than removed
                        ' from the list. The reload that follows rebuilds _orden.Detalle from the
                        ' stored data.
                        det.Estatus = EntidadNegocio.General.EnumEstatus.Registro.Inhabilitado
                        _ctrlOrden.ActualizarDetalle(det)
                    Next
                Next

                ' The order is needed: reload the detail, show it, recompute the stored total,
                ' then refresh the header that shows that total.
                _ctrlOrden.ObtenerDetalle(_orden)
                MostrarDetalleOrden(False, False)
                _ctrlOrden.ActualizarTotalOrden(_orden)
                InicializarCabeceraOrden()
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Whether the user answers Yes or No, the supplier ends up unchecked in
    ''' _ctrlOrden.Proveedores. First throws if the id is missing there, and the empty Catch then
    ''' skips the refresh below.
    ''' </summary>
    Private Sub EliminarProductoProveedor(idProveedor As Integer)
        Try
            dgProveedores.EndEdit()
            dgProductos.EndEdit()
            If dgProductos.RowCount > 0 Then

                Dim proveedorRef As Boolean = False
                For Each fila As DataGridViewRow In dgProductos.Rows
                    If CType(fila.DataBoundItem, OrdenCompraDet2).Proveedor.Id = idProveedor Then
                        proveedorRef = True
                        Exit For
                    End If
                Next
                If proveedorRef Then
                    If MessageBox.Show("Desea eliminar los productos asociados al proveedor",
                                       "¿Está seguro de eliminar la información?",
                                       MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then

                        For Each det As OrdenCompraDet2 In _orden.Detalle.Where(Function(b) b.Proveedor.Id = idProveedor)
                            det.Estatus = EntidadNegocio.General.EnumEstatus.Registro.Inhabilitado
                            _ctrlOrden.ActualizarDetalle(det)
                        Next
                        _ctrlOrden.Proveedores.Where(Function(x) x.Id = idProveedor).First.Seleccionado = False

                    Else
                        _ctrlOrden.Proveedores.Where(Function(x) x.Id = idProveedor).First.Seleccionado = False
                    End If
                End If
            End If

            ' The reload and refresh run even when the grid is empty or no line belongs to the
            ' supplier.
            _ctrlOrden.ObtenerDetalle(_orden)
            MostrarDetalleOrden(False, False)
            _ctrlOrden.ActualizarTotalOrden(_orden)
            InicializarCabeceraOrden()

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Blank purchase-price and sale-price cells are set to 0 when focus leaves the grid. A cell
    ''' whose Value is Nothing makes ToString throw, which ends the loop at that row. Refresh sits
    ''' outside the Try, so the grid is always redrawn.
    ''' </summary>
    Private Sub dgProductos_Leave(sender As Object, e As EventArgs) Handles dgProductos.Leave
        Try
            For Each Row As DataGridViewRow In dgProductos.Rows
                If Row.Cells(4).Value.ToString.Length = 0 Then
                    Row.Cells(4).Value = 0
                End If
                If Row.Cells(10).Value.ToString.Length = 0 Then
                    Row.Cells(10).Value = 0
                End If
            Next
        Catch ex As Exception
        End Try
        dgProductos.Refresh()
    End Sub

    Private Sub ImprimirToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ImprimirToolStripMenuItem.Click
        Dim fr As New frmReporte
        With fr
            ' The report file is looked up in the folder held in _parametro.Valor, and the only
            ' parameter is the order id. The viewer opens non-modally.
            .PathSource = _parametro.Valor & "\RptOrdenCompra.rpt"
            .DisplayGroupTree = False
            .Parametros.Add(.AddParametrosInt("@ORDEN", _orden.Id))
        End With
        fr.Show()
    End Sub


End Class
