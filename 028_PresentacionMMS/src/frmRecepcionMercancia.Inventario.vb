' Drives goods receipt against a purchase order, an existing invoice or a manual entry. The header
' is validated and copied into the shared _compra, then each product line is checked against its
' inventory breakdown. Selecting a product line rebinds the discount and inventory grids to that
' line's CompraDet. Editing a cell in any grid pushes the change through the same chain: the
' detailed quantity, then the received quantity, then the line total, then the invoice total and
' its display. Most handlers swallow exceptions, so a failing step ends its handler quietly.
Imports LogicaNegocio.CMS
Imports LogicaNegocio.RALBETO
Imports LogicaNegocio.MMS
Imports EntidadNegocio.MMS
Imports EntidadNegocio.General
Imports Utilidad.Excepcion
Imports Logica.General
Imports Logica
Imports EntidadNegocio.CMS
Imports Entidad
Imports Entidad.General
Imports System.ComponentModel
Partial Public Class frmRecepcionMercancia
    Inherits Presentacion.Plantilla.FrmPlantilla
    ''' <summary>
    ''' A non-empty order number makes it load the order through CargarOrdenCompra. Any exception,
    ''' including the one for a blank number, is rethrown to the caller, which here is
    ''' DocumentoValido.
    ''' </summary>
    Private Function OrdenCompraValido() As Boolean
        Try
            If txtOrden.Text <> String.Empty Then
                CargarOrdenCompra()
            Else
                Throw New Exception("Existen datos o registros con información incompleta. Orden Compra")
            End If

            Return True
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Checks document type, invoice number and control number in that order and moves focus to the
    ''' first empty one. In order mode it also loads the purchase order. Every failure is shown in a
    ''' message box and returned as False rather than thrown.
    ''' </summary>
    Private Function DocumentoValido() As Boolean
        Try

            If cmbTipoDocumento.Text = String.Empty Then
                cmbTipoDocumento.Focus()
                Throw New Exception("Existen datos o registros con información incompleta. Tipo Documento")
            End If

            If txtFactura.Text = String.Empty Then
                txtFactura.Focus()
                Throw New Exception("Existen datos o registros con información incompleta. Nro Factura")
            End If

            If txtNroControl.Text = String.Empty Then
                txtNroControl.Focus()
                Throw New Exception("Existen datos o registros con información incompleta. Nro Control")

            End If
            ' An error from OrdenCompraValido lands in the catch below, so a failed order load
            ' also makes this return False.
            If rbtnOrden.Checked Then
                OrdenCompraValido()
            End If
            Return True
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try

    End Function
    ''' <summary>
    ''' Once the header is valid, puts the controls in load mode and enables line insert and delete.
    ''' It copies the header into _compra for the selected source, recolors every product row and
    ''' refreshes the totals.
    ''' </summary>
    Private Sub btnAceptarDocumento_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptarDocumento.Click
        Try

            If DocumentoValido() Then
                InicializarControles(Accion.Carga)
                MenuInsertarSuprimir1.mstpItemInsert.Enabled = True
                MenuInsertarSuprimir1.mstpItemSupr.Enabled = True

                If rbtnOrden.Checked Then
                    _compra.FechaFactura = dtpFecha.Value
                    _compra.NumeroFactura = txtFactura.Text
                    _compra.TipoDocumento = cmbTipoDocumento.Text
                    _compra.NumeroControl = txtNroControl.Text
                    _compra.Fecha = dtpFechaIng.Value

                End If
                ' In invoice mode the working purchase is replaced by _compraSeleccionada before
                ' the header is copied. Insert and delete are then turned off, overriding the
                ' enabling done above.
                If rbtnFactura.Checked Then
                    _compra = _compraSeleccionada

                    _compra.FechaFactura = dtpFecha.Value
                    _compra.NumeroFactura = txtFactura.Text
                    _compra.TipoDocumento = cmbTipoDocumento.Text
                    _compra.NumeroControl = txtNroControl.Text
                    _compra.Fecha = dtpFechaIng.Value
                    MenuInsertarSuprimir1.mstpItemInsert.Enabled = False
                    MenuInsertarSuprimir1.mstpItemSupr.Enabled = False
                End If
                ' Only manual entry also takes the branch from cmbSede.
                If rbtnManual.Checked Then
                    _compra.FechaFactura = dtpFecha.Value
                    _compra.NumeroFactura = txtFactura.Text
                    _compra.TipoDocumento = cmbTipoDocumento.Text
                    _compra.NumeroControl = txtNroControl.Text
                    _compra.Fecha = dtpFechaIng.Value
                    _compra.Sede = cmbSede.SelectedItem
                End If

                ' Each row's bound CompraDet goes through ValidarInventario, which also resets and
                ' recomputes the Errado flags on that line's inventory entries.
                For Each fila In dgProductos.Rows

                    Dim itemCompra As CompraDet = fila.DataBoundItem

                    If ValidarInventario(itemCompra) = False Then
                        fila.DefaultCellStyle.BackColor = Color.IndianRed
                    Else
                        fila.DefaultCellStyle.BackColor = Color.White
                    End If
                Next
                dgProductos.Refresh()
                dgProductos.Focus()

                ' TotalizarFactura runs before MostrarTotalesFactura, the same pairing used in
                ' every cell-edit handler below.
                MostrarDetalleFactura()
                TotalizarFactura()
                MostrarTotalesFactura()


            End If


        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Closing needs confirmation, and answering No cancels the close.
    ''' </summary>
    Private Sub frmRecepcionMercancia_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If MessageBox.Show("¿Está Seguro de Cerrar la Ventana?", "Salir", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
            e.Cancel = True

        End If
    End Sub

    ''' <summary>
    ''' Applies CeldaComboValor to dgInventario before the try block. Any exception during the rest
    ''' of the setup is swallowed, so the form opens with whatever was set up before the failure.
    ''' </summary>
    Private Sub frmRecepcionMercancia_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Presentacion.Plantilla.CeldaComboValor.Aplicar(dgInventario)

        Try
            Me.WindowState = Windows.Forms.FormWindowState.Maximized

            InicializarControles(Accion.Inicial)
            CargarUbicacionesEngridInventario()
            CargarProveedores()
            ' With lot validation off, the lot code and expiry columns are hidden. The same flag
            ' decides below whether those fields are required on inventory entries.
            If Not EntidadNegocio.CMS.Configuracion.ValidaLote Then

                Me.dgInventario.Columns("celLote").Visible = False
                Me.dgInventario.Columns("celFecha").Visible = False
            End If
            Me.MenuMaestro1.mstpItemBuscar.Visible = False
            Me.MenuMaestro1.mstpItemModificar.Visible = False
            Me.MenuMaestro1.mstpItemEliminar.Visible = False

            Me.HelpTopicID = 53

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Rebinds dgDescuentos to the discounts of the current product line, with a new list built by
    ''' ToList on each call. The discount with Id 24 is listed only when the line's product is
    ''' regulated.
    ''' </summary>
    Private Sub MostrarDescuentos()

        Try
            If _compra.DetalleCompra.Count > 0 Then
                If dgProductos.CurrentCell.Value IsNot Nothing Then
                    Me.dgDescuentos.AutoGenerateColumns = False
                    Me.dgDescuentos.DataSource = Nothing
                    ' Reads the line from DetalleCompra by the grid row index and casts it to
                    ' OrdenCompraDet. This relies on the grid rows being in the same order as the
                    ' list.
                    If CType(_compra.DetalleCompra.Item(Me.dgProductos.CurrentRow.Index), OrdenCompraDet).Producto.Regulado Then
                        Me.dgDescuentos.DataSource = CType(Me.dgProductos.CurrentRow.DataBoundItem, CompraDet).Descuentos.Select(Function(d) d).ToList

                    Else
                        Me.dgDescuentos.DataSource = CType(Me.dgProductos.CurrentRow.DataBoundItem, CompraDet).Descuentos.Where(Function(d) d.Id <> 24).Select(Function(d) d).ToList
                    End If

                End If
            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Binds dgInventario to the current line's Inventarios and fills blank first-column values
    ''' from a product attribute. It then recomputes the detailed quantity of the current inventory
    ''' row.
    ''' </summary>
    Private Sub MostrarInventarios()

        Try

            If _compra.DetalleCompra.Count > 0 Then
                If dgProductos.CurrentCell.Value IsNot Nothing Then

                    Me.dgInventario.AutoGenerateColumns = False
                    Me.dgInventario.DataSource = Nothing
                    Me.dgInventario.DataSource = CType(Me.dgProductos.CurrentRow.DataBoundItem, CompraDet).Inventarios

                    Dim ctrlProducto As New LogicaNegocio.MMS.CtrlProducto
                    ' A zero in the first cell is replaced by the Valor of the first product
                    ' attribute whose name contains "I_1", converted with CInt. If no attribute
                    ' matches, indexing (0) throws and the silent catch skips
                    ' ActualizarCantidadDetalladaInventario.
                    If Me.dgInventario(0, 0).Value = 0 Then
                        Me.dgInventario(0, 0).Value = CInt(ctrlProducto.ObtenerAtributos(CType(CType(Me.dgProductos.CurrentRow.DataBoundItem, CompraDet), OrdenCompraDet).Producto.Id).FindAll(Function(a) a.Atributo.Contains("I_1"))(0).Valor)
                    End If
                    ' In invoice mode the same fill is applied to every inventory row whose fourth
                    ' cell is above zero, not only the first row.
                    If rbtnFactura.Checked Then

                        For Each row In dgInventario.Rows.Cast(Of Object).Select(Function(p) CType(p, DataGridViewRow)).Where(Function(p) p.Cells(3).Value > 0).Select(Function(p) p).ToList
                            If Me.dgInventario(0, row.Index).Value = 0 Then
                                Me.dgInventario(0, row.Index).Value = CInt(ctrlProducto.ObtenerAtributos(CType(CType(Me.dgProductos.CurrentRow.DataBoundItem, CompraDet), OrdenCompraDet).Producto.Id).FindAll(Function(a) a.Atributo.Contains("I_1"))(0).Valor)
                            End If
                        Next

                    End If

                    ActualizarCantidadDetalladaInventario()


                End If

            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Blanks the three discount-info labels before new values are shown.
    ''' </summary>
    Private Sub InicializarInfoDescuentos()
        InfoTipoDesc.Text = String.Empty
        valorInfoTipoDesc.Text = String.Empty
        infoUniEmpaque.Text = String.Empty
    End Sub


    ''' <summary>
    ''' Describes the selected discount. The label combines linearity and scope: EsLineal False with
    ''' EsGlobal True gives "Cascada - Global".
    ''' </summary>
    Private Sub MostrarInfoDescuentos()

        Try
            InicializarInfoDescuentos()
            txtUnidades.Visible = False
            If _compra.DetalleCompra.Count > 0 AndAlso dgDescuentos.RowCount > 0 Then
                If dgDescuentos.CurrentCell.Value IsNot Nothing Then

                    Dim InfoDescuento As DescuentoProveedor = CType(dgDescuentos.CurrentRow.DataBoundItem, DescuentoProveedor)

                    ' For the discount with Id 23, the units box and the row's second cell become
                    ' editable, except in invoice mode, where both are locked.
                    If InfoDescuento.Id = 23 Then
                        infoUniEmpaque.Text = "Unid:"
                        infoUniEmpaque.Visible = True
                        txtUnidades.Visible = True

                        If rbtnFactura.Checked Then
                            txtUnidades.Enabled = False
                            dgDescuentos.CurrentRow.Cells(1).ReadOnly = True
                        Else
                            dgDescuentos.CurrentRow.Cells(1).ReadOnly = False
                            txtUnidades.Enabled = True

                        End If

                    Else
                        infoUniEmpaque.Text = "Unid:"
                        infoUniEmpaque.Visible = False
                        txtUnidades.Visible = False
                    End If
                    InfoTipoDesc.Text = "Tipo:"
                    valorInfoTipoDesc.Text = IIf(InfoDescuento.EsLineal, "Lineal", "Cascada") & IIf(InfoDescuento.EsGlobal, " - Global", " - Producto")
                    txtUnidades.Text = CStr(InfoDescuento.UnidadEmpaque)
                    InfoDescuento = Nothing
                End If
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Order matters here. Discounts are bound first so that MostrarInfoDescuentos reads the
    ''' freshly bound dgDescuentos, and inventories come last.
    ''' </summary>
    Private Sub dgProductos_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dgProductos.SelectionChanged
        Try

            MostrarDescuentos()
            MostrarInfoDescuentos()
            MostrarInventarios()
            ' txtOrden shows the line's order id. An empty cell sets it to 0, which VB converts to
            ' the text "0".
            If dgProductos.CurrentCell.Value IsNot Nothing Then
                txtOrden.Text = CType(CType(dgProductos.CurrentRow.DataBoundItem, OrdenCompraDet), CompraDet).OrdenCompra.Id
            Else
                txtOrden.Text = 0
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Conversion errors in the inventory grid are cancelled, so the grid shows no default error
    ''' dialog.
    ''' </summary>
    Private Sub dgInventario_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgInventario.DataError
        e.Cancel = True
    End Sub

    ''' <summary>
    ''' EndEdit commits the pending inventory cell into the bound Inventario before the sum is
    ''' taken. Without it, the value being typed would be left out. The line's CantidadRecibida is
    ''' then recomputed from all its Inventarios.
    ''' </summary>
    Private Sub ActualizarCantidadRecibidaEnProducto()
        Try

            If Me.dgProductos.CurrentCell IsNot Nothing Then
                dgInventario.EndEdit()
                dgInventario.RefreshEdit()

                With CType(Me.dgProductos.CurrentRow.DataBoundItem, CompraDet)
                    .CantidadRecibida = .CalcularCantidadRecibidaEnInventario(.Inventarios)
                End With
                dgProductos.Refresh()
            End If


        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Acts only on the current inventory row. For a detailed product of type Detallado,
    ''' CantidadDetallado is Cantidad times UnidadManejo, so 3 units with a UnidadManejo of 12 gives
    ''' 36. Any other product gets 0.
    ''' </summary>
    Private Sub ActualizarCantidadDetalladaInventario()

        Try

            If Me.dgProductos.CurrentCell IsNot Nothing Then

                With CType(Me.dgInventario.CurrentRow.DataBoundItem, Inventario)
                    If CType(Me.dgProductos.CurrentRow.DataBoundItem, CompraDet).Producto.ProductoDetallado And CType(Me.dgProductos.CurrentRow.DataBoundItem, CompraDet).Producto.TipoProdDetallado = EntidadNegocio.General.EnumTipos.TipoDetallado.Detallado Then
                        .CantidadDetallado = .Cantidad * CType(Me.dgProductos.CurrentRow.DataBoundItem, CompraDet).Producto.UnidadManejo
                    Else
                        .CantidadDetallado = 0
                    End If
                End With
                dgInventario.RefreshEdit()

            End If


        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Zeroes Cantidad and CantidadDetallado on every inventory entry of the current line that had
    ''' a positive quantity. It is called when the received quantity is edited directly on the
    ''' product line, and that discards the breakdown entered in dgInventario.
    ''' </summary>
    Private Sub BorrarCantidadRecibidaEnInventario()

        Try

            If Me.dgProductos.CurrentCell IsNot Nothing Then

                With CType(Me.dgProductos.CurrentRow.DataBoundItem, CompraDet)

                    For Each item In .Inventarios
                        If item.Cantidad > 0 Then
                            item.Cantidad = 0
                            item.CantidadDetallado = 0
                        End If
                    Next
                End With
                dgInventario.Refresh()

            End If


        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Only a change to the quantity column starts the recompute chain. The detailed quantity must
    ''' be set before the received quantity is summed, and the line total must be ready before the
    ''' invoice total. The error flags are recomputed after an edit to any column.
    ''' </summary>
    Private Sub dgInventario_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgInventario.CellEndEdit

        Try
            Dim nomColumna As String = Me.dgInventario.Columns(Me.dgInventario.CurrentCell.ColumnIndex).Name

            If nomColumna = "celCantidad" Then


                ActualizarCantidadDetalladaInventario()
                ActualizarCantidadRecibidaEnProducto()
                If Me.dgProductos.CurrentCell IsNot Nothing Then
                    Dim _detalle As CompraDet = CType(Me.dgProductos.CurrentRow.DataBoundItem, CompraDet)

                    TotalizarRenglon(_detalle)

                End If

                TotalizarFactura()
                MostrarTotalesFactura()
            End If


            With CType(Me.dgProductos.CurrentRow.DataBoundItem, CompraDet)
                For Each inv In .Inventarios
                    inv.Errado = False
                Next
                ' Checks only entries with a positive quantity. A missing location flags the
                ' entry, and so does a missing lot code or expiry when lot validation is on. The
                ' loop then stops, so at most one entry is flagged per pass.
                For Each inv In .Inventarios.FindAll(Function(i) i.Cantidad > 0)
                    inv.Errado = False
                    If inv.UbicacionId = 0 Then
                        inv.Errado = True
                        Exit For
                    End If

                    If EntidadNegocio.CMS.Configuracion.ValidaLote Then

                        If String.IsNullOrEmpty(inv.LoteCodigo) Then
                            inv.Errado = True
                            Exit For

                        End If

                        If String.IsNullOrEmpty(inv.LoteFechaExpiracion) Then
                            inv.Errado = True
                            Exit For

                        End If
                    End If

                Next

            End With
            Dim detalle As CompraDet = CType(Me.dgProductos.CurrentRow.DataBoundItem, CompraDet)
            ValidarInventario(detalle)

            dgInventario.Refresh()
        Catch ex As Exception

        End Try

    End Sub


    ''' <summary>
    ''' Resets and flags Errado with the same rules as the edit handler above. It then colors the
    ''' grid's current row by comparing billed with received: 10 billed and 8 received gives yellow,
    ''' 8 billed and 10 received gives orange, and equal amounts give white. Each branch sets
    ''' InventarioValido to True and returns True.
    ''' </summary>
    Private Function ValidarInventario(ByRef _detalle As CompraDet) As Boolean

        Dim Detalle As CompraDet = _detalle

        For Each inv In Detalle.Inventarios
            inv.Errado = False
        Next
        For Each inv In Detalle.Inventarios.FindAll(Function(i) i.Cantidad > 0)
            inv.Errado = False
            If inv.UbicacionId = 0 Then
                inv.Errado = True
                Exit For
            End If

            If EntidadNegocio.CMS.Configuracion.ValidaLote Then

                If String.IsNullOrEmpty(inv.LoteCodigo) Then
                    inv.Errado = True
                    Exit For

                End If

                If String.IsNullOrEmpty(inv.LoteFechaExpiracion) Then
                    inv.Errado = True
                    Exit For


                End If
            End If


        Next
        If (Detalle.CantidadFacturada > Detalle.CantidadRecibida) Then
            Me.dgProductos.CurrentRow.DefaultCellStyle.BackColor = Color.Yellow
            Detalle.InventarioValido = True
            Return True
        ElseIf (Detalle.CantidadRecibida > Detalle.CantidadFacturada) Then
            Me.dgProductos.CurrentRow.DefaultCellStyle.BackColor = Color.Orange
            Detalle.InventarioValido = True
            Return True
        Else
            Me.dgProductos.CurrentRow.DefaultCellStyle.BackColor = Color.White
            Detalle.InventarioValido = True
            Return True
        End If

    End Function

    ''' <summary>
    ''' Recomputes the edited product line's total. If the received quantity column was edited, the
    ''' inventory breakdown is cleared. Then comes the invoice total, the row coloring and the
    ''' totals display.
    ''' </summary>
    Private Sub dgProductos_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgProductos.CellEndEdit
        Try
            If _compra.DetalleCompra.Count > 0 Then


                If Me.dgProductos.CurrentCell.Value IsNot Nothing Then
                    Dim _detalle As CompraDet = CType(Me.dgProductos.CurrentRow.DataBoundItem, CompraDet)

                    TotalizarRenglon(_detalle)


                End If

                Dim nomColumna As String = Me.dgProductos.Columns(Me.dgProductos.CurrentCell.ColumnIndex).Name

                If nomColumna = "celCantidadRecibida" Then
                    BorrarCantidadRecibidaEnInventario()
                End If

                TotalizarFactura()
                Dim detalle As CompraDet = CType(Me.dgProductos.CurrentRow.DataBoundItem, CompraDet)
                ValidarInventario(detalle)
                MostrarTotalesFactura()
            End If
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Marks the discounts as modified in dctoModificado. It then recomputes the current line's
    ''' total before the invoice total, since the invoice total is built after the line.
    ''' </summary>
    Private Sub dgDescuentos_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgDescuentos.CellEndEdit
        Try
            If Me.dgProductos.CurrentCell IsNot Nothing Then
                dctoModificado = True
                Dim detalle As CompraDet = CType(Me.dgProductos.CurrentRow.DataBoundItem, CompraDet)
                TotalizarRenglon(detalle)
            End If

            TotalizarFactura()

            MostrarTotalesFactura()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Follows dgDescuentos_CellEndEdit step for step: it sets dctoModificado and recomputes the
    ''' current line, then the invoice total and the display.
    ''' </summary>
    Private Sub dgDescuentosGlobal_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

        Try

            If Me.dgProductos.CurrentCell IsNot Nothing Then
                dctoModificado = True
                Dim detalle As CompraDet = CType(Me.dgProductos.CurrentRow.DataBoundItem, CompraDet)
                TotalizarRenglon(detalle)
            End If

            TotalizarFactura()

            MostrarTotalesFactura()
        Catch ex As Exception

        End Try
    End Sub


End Class
