' Catalogue searches fill dgCatalogo by one of three criteria or with a product's equivalents, and
' a chosen row (double-click, Insert, or a lone bar-code match) becomes a sale line. Adding,
' removing, requantifying or discounting a line first goes through ActualizarItemEnOrdenDespacho,
' and the in-memory line keeps the change only when that call returns True; otherwise the old
' value is put back. bolBuscar marks a search as showing and gates adding, while strUltimoProducto
' keeps the searched text so cancelling can restore it. Totals are rebuilt from the lines after
' each change, with dollar figures only when the exchange rate is above zero. In price-check mode
' adding only shows the price, and quantity and discount edits are refused.
Imports EntidadNegocio.FMS
Imports EntidadNegocio.General
Imports EntidadNegocio.MMS
Imports EntidadNegocio.SDS
Imports LogicaNegocio.SDS

''' <summary>
''' The catalogue (dgCatalogo: what the search finds) and the sale lines (dgProductos, bound to
''' _FacturaCab.FacturaDet). Every line written is written at once to this register's dispatch
''' order, so a sale survives the window being closed.
''' </summary>
Partial Class frmPuntoVentaNew
    Inherits Presentacion.Plantilla.FrmPlantilla

#Region "Catálogo"
    ''' <summary>
    ''' Searches the text of the search box: consolidated (description, bar code or active
    ''' ingredient), description or active ingredient. With a bar code reader a single match goes
    ''' straight into the sale.
    ''' </summary>
    Private Sub BuscarProducto(ByVal criterio As EnumBuscarPor.Producto)
        ' The criterion is stored before the empty-text check, so a later Enter in the search box
        ' reuses it even when this call searched nothing.
        Dim texto As String = MenuInsertarSuprimir1.txtBuscar.Text.Trim
        _criterioBusqueda = criterio
        _equivalentes = False
        If texto = "" Then Exit Sub
        ' Kept so CancelarBusquedaCatalogo can put this text back into the search box.
        strUltimoProducto = texto
        MostrarCatalogo(_ctrlproducto.ObtenerItemsLightPorPrecio(texto, criterio, _permitirConsultarProductosEnCero))
        ' MostrarCatalogo has already replaced _listcatalogoproductos, so Count is of the new
        ' results; one match with a bar code reader configured adds quantity 1 with no further
        ' key.
        If _listcatalogoproductos.Count = 1 AndAlso EntidadNegocio.CMS.Configuracion.UsaLectorBarra Then
            AgregarProductoSeleccionado()
        End If
    End Sub

    ''' <summary>
    ''' The equivalents of the product chosen in the catalogue, or else of the current sale line.
    ''' </summary>
    Private Sub BuscarEquivalentes()
        ' Stays 0 when neither grid has a current row, and then no search runs.
        Dim idproducto As Integer = 0
        If dgCatalogo.CurrentRow IsNot Nothing Then
            idproducto = CType(dgCatalogo.CurrentRow.DataBoundItem, ProductoDet).Id
        ElseIf dgProductos.CurrentRow IsNot Nothing Then
            idproducto = CType(dgProductos.CurrentRow.DataBoundItem, FacturaDet).Producto.Id
        End If
        If idproducto = 0 Then Exit Sub
        ' The shown results are kept in _listcatalogoproductosRespaldo before the equivalents
        ' replace them.
        _listcatalogoproductosRespaldo = _listcatalogoproductos
        MostrarCatalogo(_ctrlproducto.ObtenerEquivalentesPorPrecio(idproducto))
        ' Set even when no equivalents were found and bolBuscar was turned off.
        _equivalentes = True
    End Sub

    Private Sub MostrarCatalogo(ByVal lista As List(Of ProductoDet))
        _listcatalogoproductos = lista
        For Each _item As ProductoDet In _listcatalogoproductos
            ' Dollar price is PVF over the rate, two decimals with halves away from zero: PVF 100
            ' at rate 36 gives 2.777… and so 2.78. With a rate of 0 or less PrecioDolares stays as
            ' loaded.
            If _tasaCambioDolar > 0 Then _item.PrecioDolares = Decimal.Round(_item.PVF / _tasaCambioDolar, 2, MidpointRounding.AwayFromZero)
        Next
        ' Setting Nothing first forces a full rebind to the new list.
        dgCatalogo.DataSource = Nothing
        dgCatalogo.DataSource = _listcatalogoproductos
        If _listcatalogoproductos.Count > 0 Then
            ' Only a non-empty result counts as an active search, which double-click and Insert
            ' require before adding.
            bolBuscar = True
            dgCatalogo.Focus()
            MostrarPrecioSeleccionado()
        Else
            bolBuscar = False
            ' An empty result leaves the search text selected so the next keystrokes replace it.
            MostrarMensaje("NO HAY DATOS REGISTRADOS.!")
            MenuInsertarSuprimir1.txtBuscar.SelectAll()
            MenuInsertarSuprimir1.txtBuscar.Focus()
        End If
    End Sub

    Private Sub CancelarBusquedaCatalogo()
        dgCatalogo.DataSource = Nothing
        ' An empty list rather than Nothing, so later Count checks see 0.
        _listcatalogoproductos = New List(Of ProductoDet)
        bolBuscar = False
        _equivalentes = False
        tlpMensaje.Visible = False
        MenuInsertarSuprimir1.txtBuscar.Text = strUltimoProducto
        MenuInsertarSuprimir1.txtBuscar.SelectAll()
        MenuInsertarSuprimir1.txtBuscar.Focus()
    End Sub

    ''' <summary>
    ''' The price of the product chosen in the catalogue, in Bs and in dollars, on the message line.
    ''' In price-check mode that is the window's whole answer.
    ''' </summary>
    Private Sub MostrarPrecioSeleccionado()
        If dgCatalogo.CurrentRow Is Nothing Then Exit Sub
        Dim _item As ProductoDet = CType(dgCatalogo.CurrentRow.DataBoundItem, ProductoDet)
        ' The Bs figure is PVF and the stock shown is the catalogue row's Cantidad.
        lblMensaje.Text = _item.Descripcion & "  -  P.V.F. Bs " & Format(_item.PVF, "###,###0.00") &
                          "  -  $ " & Format(_item.PrecioDolares, "###,###0.00") & "  -  Exist: " & _item.Cantidad
        ' The timer is switched off so this price line stays; MostrarMensaje switches it on
        ' instead.
        tmrMensaje.Enabled = False
        tlpMensaje.Visible = True
    End Sub

    Private Sub MostrarMensaje(ByVal mensaje As String)
        lblMensaje.Text = mensaje
        tlpMensaje.Visible = True
        tmrMensaje.Enabled = True
    End Sub

    Private Sub dgCatalogo_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgCatalogo.CellDoubleClick
        Try
            ' Row index -1 is the header, and adding also needs a search in progress.
            If e.RowIndex >= 0 AndAlso bolBuscar Then AgregarProductoSeleccionado()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub dgCatalogo_Enter(sender As Object, e As EventArgs) Handles dgCatalogo.Enter
        ' The three flags record which of catalogue, sale grid and search box was entered last;
        ' each Enter handler sets its own and clears the other two.
        dgCatalogoEdit = True
        dgProductosEdit = False
        txtBuscarEdit = False
    End Sub

    Private Sub dgCatalogo_SelectionChanged(sender As Object, e As EventArgs) Handles dgCatalogo.SelectionChanged
        Try
            If bolBuscar Then MostrarPrecioSeleccionado()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub MenuInsertarSuprimir1_Enter(sender As Object, e As EventArgs) Handles MenuInsertarSuprimir1.Enter
        txtBuscarEdit = True
        dgCatalogoEdit = False
        dgProductosEdit = False
        ' Selecting everything lets the next typed text replace the old search.
        MenuInsertarSuprimir1.txtBuscar.SelectAll()
    End Sub

    Private Sub MenuInsertarSuprimir1_MenuTextKeyPress(sender As Object, e As KeyPressEventArgs) Handles MenuInsertarSuprimir1.MenuTextKeyPress
        Try
            If e.KeyChar = ChrW(Keys.Enter) Then
                ' Marking Enter handled keeps the key from reaching the text box.
                e.Handled = True
                ' Enter repeats the criterion last picked from the menu, not a fixed one.
                BuscarProducto(_criterioBusqueda)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub MenuInsertarSuprimir1_MenuInsert(sender As Object, e As EventArgs) Handles MenuInsertarSuprimir1.MenuInsert
        Try
            ' Insert adds only while search results are showing.
            If bolBuscar Then AgregarProductoSeleccionado()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub MenuInsertarSuprimir1_MenuSuprimir(sender As Object, e As EventArgs) Handles MenuInsertarSuprimir1.MenuSuprimir
        Try
            ' Deleting works on the current sale line whether or not a search is showing.
            EliminarProducto()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub ConsolidadoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ConsolidadoToolStripMenuItem.Click
        BuscarProducto(EnumBuscarPor.Producto.Todo)
    End Sub

    Private Sub DescripcionToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DescripcionToolStripMenuItem.Click
        BuscarProducto(EnumBuscarPor.Producto.Descripcion)
    End Sub

    Private Sub PrincipioActivoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PrincipioActivoToolStripMenuItem.Click
        BuscarProducto(EnumBuscarPor.Producto.PrincipioActivo)
    End Sub
#End Region

#Region "Detalle de la venta"
    ''' <summary>
    ''' The catalogue's product joins the sale with quantity 1 at its price and discount; taken
    ''' again at the same price it adds one to its line. Price check only shows it.
    ''' </summary>
    Private Sub AgregarProductoSeleccionado()
        If dgCatalogo.CurrentRow Is Nothing Then Exit Sub
        If _modoModulo = EnumTipos.TipoModoPuntodeVenta.ConsultaDePrecio Then
            MostrarPrecioSeleccionado()
            Exit Sub
        End If
        Dim _item As ProductoDet = CType(dgCatalogo.CurrentRow.DataBoundItem, ProductoDet)
        ' A line matches on product Id and unit price PVP, so product 7 taken twice at 10.00 gives
        ' one line of 2, while 10.00 and 12.00 give two lines.
        Dim _det As FacturaDet = _FacturaCab.FacturaDet.Find(Function(d) d.Producto.Id = _item.Id AndAlso d.PrecioBruto = _item.PVP)
        Dim _nuevo As Boolean = _det Is Nothing
        If _nuevo Then
            _det = New FacturaDet
            _det.Producto = _item.Producto
            ' The line's gross price is PVP, while the catalogue message shows PVF.
            _det.PrecioBruto = _item.PVP
            _det.DescuentoFicha = _item.Dcto
            _det.Alicuota = _item.Alicuota
            _det.PrecioDolares = _item.PrecioDolares
            _det.Estatus = EnumEstatus.Registro.Activo
            _det.Cantidad = 1
        Else
            _det.Cantidad += 1
        End If
        ' The line is written to the order before it joins the list; a new line is added only
        ' after the write succeeds.
        If ActualizarItemEnOrdenDespacho(_det) Then
            If _nuevo Then _FacturaCab.FacturaDet.Add(_det)
            ' CancelarBusquedaCatalogo writes the old search text back, so the box is emptied
            ' after it.
            CancelarBusquedaCatalogo()
            MenuInsertarSuprimir1.txtBuscar.Text = ""
            MostrarDetalle()
            ' IndexOf finds the line in the rebound grid so its quantity cell becomes current.
            SeleccionarLinea(_FacturaCab.FacturaDet.IndexOf(_det))
        ElseIf Not _nuevo Then
            ' A failed write on a repeated take undoes the +1; a failed new line is simply
            ' dropped.
            _det.Cantidad -= 1
        End If
    End Sub

    ''' <summary>
    ''' Removes the current line: it is written to the order as inactive with quantity 0 first.
    ''' </summary>
    Private Sub EliminarProducto()
        If dgProductos.CurrentRow Is Nothing Then Exit Sub
        Dim _det As FacturaDet = CType(dgProductos.CurrentRow.DataBoundItem, FacturaDet)
        ' The old quantity is kept so a refused removal can restore it.
        Dim _cantidad As Integer = _det.Cantidad
        _det.Estatus = EnumEstatus.Registro.Inactivo
        _det.Cantidad = 0
        If ActualizarItemEnOrdenDespacho(_det) Then
            _FacturaCab.FacturaDet.Remove(_det)
            MostrarDetalle()
        Else
            _det.Estatus = EnumEstatus.Registro.Activo
            _det.Cantidad = _cantidad
        End If
    End Sub

    ''' <summary>
    ''' Writes a line to this register's open order (sale or budget); the first line creates the
    ''' order, whose number the document keeps.
    ''' </summary>
    Private Function ActualizarItemEnOrdenDespacho(ByVal _det As FacturaDet) As Boolean
        Try
            ' The document's order number goes through a local and is copied back after the call,
            ' whatever the result.
            Dim _numeroorden As Integer = CInt(_FacturaCab.NumeroOrdendespacho)
            ' The budget flag is True only in Presupuesto mode, and the client code travels with
            ' every line; a document with no client object raises an exception caught below.
            Dim _resultado As Boolean = New CtrlOrdenDespacho().ActualizarItem(_det, _aperturacaja,
                _modoModulo = EnumTipos.TipoModoPuntodeVenta.Presupuesto, _numeroorden, _det.NumeroOrdenDet, _FacturaCab.Cliente.Codigo)
            _FacturaCab.NumeroOrdendespacho = _numeroorden
            Return _resultado
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

    Private Sub MostrarDetalle()
        ' Clearing the source first makes the grid rebind to the same list object.
        dgProductos.DataSource = Nothing
        dgProductos.DataSource = _FacturaCab.FacturaDet
        MostrarTotales()
    End Sub

    Private Sub SeleccionarLinea(ByVal fila As Integer)
        ' An index of -1 from IndexOf, or one past the last row, is ignored.
        If fila < 0 OrElse fila >= dgProductos.RowCount Then Exit Sub
        dgProductos.CurrentCell = dgProductos.Rows(fila).Cells("Cantidad")
    End Sub

    ''' <summary>
    ''' Totals as the invoice will store them: each line's net and tax rounded on its own.
    ''' </summary>
    Private Function TotalVenta() As Decimal
        ' Each line's stored MontoNeto and Impuesto are summed as they are, with no rounding here.
        Return _FacturaCab.FacturaDet.Sum(Function(d) d.MontoNeto + d.Impuesto)
    End Function

    Private Sub MostrarTotales()
        ' Subtotal, discount and tax are sums of the lines' own amounts, not of grid cells.
        Dim subtotal As Decimal = _FacturaCab.FacturaDet.Sum(Function(d) d.MontoBruto)
        Dim descuento As Decimal = _FacturaCab.FacturaDet.Sum(Function(d) d.MontoDescuento)
        Dim impuesto As Decimal = _FacturaCab.FacturaDet.Sum(Function(d) d.Impuesto)
        Dim total As Decimal = TotalVenta()
        lblSubTotal.Text = Format(subtotal, "###,###0.00")
        lblDescuento.Text = Format(descuento, "###,###0.00")
        lblImpuesto.Text = Format(impuesto, "###,###0.00")
        lblTotalAPagar.Text = Format(total, "###,###0.00")
        ' Dollar labels are recomputed only with a rate above zero, e.g. total 360.00 at 36 shows
        ' 10.00; otherwise they keep their previous text.
        If _tasaCambioDolar > 0 Then
            lblSubTotalDolares.Text = Format(subtotal / _tasaCambioDolar, "###,###0.00")
            lblDescuentoDolares.Text = Format(descuento / _tasaCambioDolar, "###,###0.00")
            lblImpuestoDolares.Text = Format(impuesto / _tasaCambioDolar, "###,###0.00")
            lblTotalAPagarDolares.Text = Format(total / _tasaCambioDolar, "###,###0.00")
        End If
    End Sub

    ''' <summary>
    ''' Only the quantity is typed in; a sale line is read-only in price check.
    ''' </summary>
    Private Sub dgProductos_CellBeginEdit(sender As Object, e As DataGridViewCellCancelEventArgs) Handles dgProductos.CellBeginEdit
        ' Editing any column other than Cantidad, or any cell in price check, is cancelled.
        If dgProductos.Columns(e.ColumnIndex).Name <> "Cantidad" OrElse _modoModulo = EnumTipos.TipoModoPuntodeVenta.ConsultaDePrecio Then
            e.Cancel = True
            Exit Sub
        End If
        ' The quantity before the edit is kept so CellValueChanged can restore it if the order
        ' refuses the new one.
        _cantidadInicial = CType(dgProductos.Rows(e.RowIndex).DataBoundItem, FacturaDet).Cantidad
    End Sub

    Private Sub dgProductos_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs) Handles dgProductos.EditingControlShowing
        ' The grid reuses its editing control, so the handler is removed before being attached
        ' again; otherwise each edit would add another copy.
        If cellTextBox IsNot Nothing Then RemoveHandler cellTextBox.KeyPress, AddressOf SoloNumeros_KeyPress
        ' TryCast leaves cellTextBox Nothing when the editor is not a text box, and then no
        ' handler is attached.
        cellTextBox = TryCast(e.Control, DataGridViewTextBoxEditingControl)
        If cellTextBox IsNot Nothing Then AddHandler cellTextBox.KeyPress, AddressOf SoloNumeros_KeyPress
    End Sub

    Private Sub SoloNumeros_KeyPress(ByVal sender As Object, e As KeyPressEventArgs)
        ' Only digits and Backspace pass, so no sign or decimal separator can be typed.
        If Not Char.IsDigit(e.KeyChar) AndAlso e.KeyChar <> ChrW(Keys.Back) Then e.Handled = True
    End Sub

    ''' <summary>
    ''' A quantity must be a whole number of at least 1.
    ''' </summary>
    Private Sub dgProductos_CellValidating(sender As Object, e As DataGridViewCellValidatingEventArgs) Handles dgProductos.CellValidating
        ' Only a quantity cell being edited is checked.
        If dgProductos.Columns(e.ColumnIndex).Name <> "Cantidad" OrElse Not dgProductos.IsCurrentCellInEditMode Then Exit Sub
        Dim cantidad As Integer
        ' Empty text fails TryParse and 0 fails the bound; Cancel keeps the cell in edit mode.
        If Not Integer.TryParse(CStr(e.FormattedValue), cantidad) OrElse cantidad < 1 Then
            MostrarMensaje("LA CANTIDAD DEBE SER MAYOR QUE CERO.!")
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' A new quantity is written to the order; if the order refuses it the line keeps the old one.
    ''' </summary>
    Private Sub dgProductos_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles dgProductos.CellValueChanged
        Try
            If e.RowIndex < 0 OrElse dgProductos.Columns(e.ColumnIndex).Name <> "Cantidad" Then Exit Sub
            Dim _det As FacturaDet = CType(dgProductos.Rows(e.RowIndex).DataBoundItem, FacturaDet)
            ' An unchanged quantity is not written again.
            If _det.Cantidad = _cantidadInicial Then Exit Sub
            If Not ActualizarItemEnOrdenDespacho(_det) Then _det.Cantidad = _cantidadInicial
            ' The baseline moves to the accepted value, so a later change event compares against
            ' it.
            _cantidadInicial = _det.Cantidad
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub dgProductos_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles dgProductos.CellEndEdit
        ' Repainting the row refreshes its computed amounts after the new quantity.
        dgProductos.InvalidateRow(e.RowIndex)
        MostrarTotales()
    End Sub

    Private Sub dgProductos_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles dgProductos.DataError
        ' A value the bound property cannot take is dropped with no error dialog.
        e.ThrowException = False
        e.Cancel = True
    End Sub

    Private Sub dgProductos_Enter(sender As Object, e As EventArgs) Handles dgProductos.Enter
        dgProductosEdit = True
        dgCatalogoEdit = False
        txtBuscarEdit = False
        ' Moving into the sale lines ends any search in progress.
        If bolBuscar Then CancelarBusquedaCatalogo()
    End Sub
#End Region

#Region "Menús contextuales"
    Private Sub cstpMenu_Opening(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles cstpMenu.Opening
        ' No menu opens without a current sale line.
        e.Cancel = dgProductos.CurrentRow Is Nothing
        CambiarDescuentoToolStripMenuItem.Enabled = _modoModulo <> EnumTipos.TipoModoPuntodeVenta.ConsultaDePrecio
    End Sub

    ''' <summary>
    ''' Sets the discount percentage (0 to 100) of the current line, written to the order like a
    ''' quantity.
    ''' </summary>
    Private Sub CambiarDescuentoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CambiarDescuentoToolStripMenuItem.Click
        Try
            If dgProductos.CurrentRow Is Nothing Then Exit Sub
            Dim _det As FacturaDet = CType(dgProductos.CurrentRow.DataBoundItem, FacturaDet)
            ' The prompt is prefilled with the current percentage; Cancel returns "", which leaves
            ' the line unchanged.
            Dim texto As String = InputBox("Ingrese el Porcentaje de Descuento", "Cambiar Descuento", Format(_det.DescuentoFicha, "0.00"))
            If texto = "" Then Exit Sub
            Dim descuento As Decimal
            ' The text is parsed with the current culture; bounds are inclusive, so 100 is
            ' accepted and 100.5 is refused.
            If Not Decimal.TryParse(texto, descuento) OrElse descuento < 0 OrElse descuento > 100 Then
                MessageBox.Show("El Descuento debe estar entre 0 y 100.!", "Cambiar Descuento", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
            Dim anterior As Decimal = _det.DescuentoFicha
            _det.DescuentoFicha = descuento
            ' A refused write puts the previous percentage back.
            If Not ActualizarItemEnOrdenDespacho(_det) Then _det.DescuentoFicha = anterior
            ' Repainting shows the line's recalculated amounts before the totals are rebuilt.
            dgProductos.Refresh()
            MostrarTotales()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub UbicaciónToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UbicaciónToolStripMenuItem.Click
        If dgProductos.CurrentRow Is Nothing Then Exit Sub
        ' This item reads the product of the current sale line; the unaccented item below reads
        ' the catalogue row.
        MostrarUbicacion(CType(dgProductos.CurrentRow.DataBoundItem, FacturaDet).Producto.Id)
    End Sub

    Private Sub UbicacionToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UbicacionToolStripMenuItem.Click
        If dgCatalogo.CurrentRow Is Nothing Then Exit Sub
        MostrarUbicacion(CType(dgCatalogo.CurrentRow.DataBoundItem, ProductoDet).Id)
    End Sub

    Private Sub MostrarUbicacion(ByVal idproducto As Integer)
        Try
            ' Using disposes the dialog once it closes.
            Using frm As New frmUbicacionProducto(idproducto)
                frm.ShowDialog(Me)
            End Using
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub FichaDelProductoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FichaDelProductoToolStripMenuItem.Click
        Try
            If dgCatalogo.CurrentRow Is Nothing Then Exit Sub
            Using frm As New Global.Presentacion.MMS.FrmFichaProducto(CType(dgCatalogo.CurrentRow.DataBoundItem, ProductoDet).Id)
                frm.ShowDialog(Me)
            End Using
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub ParametrosToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ParametrosToolStripMenuItem.Click
        Try
            ' The parameters window opens with its two arguments exactly as given.
            Using frm As New Global.Presentacion.RALBETO.frmParametro("", "PUNTOVENTA")
                frm.ShowDialog(Me)
            End Using
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

End Class
