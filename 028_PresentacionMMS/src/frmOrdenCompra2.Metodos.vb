' Drives the purchase order screen, keeping the current order in _orden, the supplier list bound
' to dgProveedores in _listaProveedores, and order detail rows bound to dgProductos. The New and
' Search menu handlers load an order header through _ctrlOrden, then load that order's suppliers
' and the full supplier catalogue, so later product selections can look up per-supplier prices.
' Edits to cost or quantity in the product grid are validated, recalculated by the controller, and
' followed by a new order total and a redrawn header. Most methods end in an empty Catch, so a
' failure silently leaves the screen as it was; only ActualizarPreciosProveedores and the menu
' handlers show the error.
Imports LogicaNegocio.MMS
Imports EntidadNegocio.MMS
Imports EntidadNegocio
Imports Presentacion.Plantilla.MenuMaestro
Imports Presentacion.Plantilla.UtilidadPlantilla
Imports LogicaNegocio
Imports Utilidad
Imports Presentacion.Plantilla

Partial Public Class frmOrdenCompra2
    Inherits Plantilla.FrmPlantilla
#Region "Atributos de la clase"
#End Region

#Region "Controles"
#End Region

#Region "Metodos Plantilla"
#Region "Limpiar"
  ''' <summary>
  ''' Puts both day text boxes back to 1 (the Integer becomes the text "1") and the stock and
  ''' shortage labels back to WhiteSmoke.
  ''' </summary>
  Private Sub LimpiarToolStrip()
    Try
      ' Visualizacion de rotacion en Compra
      Me.TSTBxPromdioDias.Text = 1
      Me.TSTBxDiasSugerido.Text = 1
      Me.TSLblFallas.BackColor = Color.WhiteSmoke
      Me.TSLblExistencias.BackColor = Color.WhiteSmoke
    Catch ex As Exception
    End Try

  End Sub
#End Region

#Region "Mostrar"
  ''' <summary>
  ''' With no order loaded, the header shows zeros and blanks. Otherwise it shows the id, the short
  ''' date, the status, the number of distinct product ids among detail lines with Cantidad &gt; 0,
  ''' and the total to 2 decimals. For example, lines for product 7 (qty 2), product 7 (qty 1) and
  ''' product 9 (qty 0) give a count of "1".
  ''' </summary>
  Private Sub MostrarCabeceraOrden(Optional generar As Boolean = False) 'Forma el encabezado de la Orden
    Try
      If _orden Is Nothing Then
        LlenarCabecera("0", "", "", "0", 0)
        If generar Then
          Dim idOrden As String = _orden.Id.ToString
          Dim fec As String = (FormatDateTime(_orden.Fecha, DateFormat.ShortDate))
          Dim estat As String = _orden.Estatus.ToString
          Dim tot As String = (FormatNumber(_orden.Total, 2))
          LlenarCabecera(idOrden, fec, estat, (From _d In _orden.Detalle Where _d.Cantidad > 0 Select _d.Producto.Id Distinct).Count.ToString, FormatNumber(_orden.Total, 2))
        End If
      Else
        Dim idOrden As String = _orden.Id.ToString
        Dim fec As String = (FormatDateTime(_orden.Fecha, DateFormat.ShortDate))
        Dim estat As String = _orden.Estatus.ToString
        Dim tot As String = (FormatNumber(_orden.Total, 2))
        LlenarCabecera(idOrden, fec, estat, (From _d In _orden.Detalle Where _d.Cantidad > 0 Select _d.Producto.Id Distinct).Count.ToString, FormatNumber(_orden.Total, 2))
      End If
    Catch ex As Exception
    End Try
  End Sub

  Private Sub TotalizarOrden()
    Try
    Catch ex As Exception
    End Try
  End Sub

  ''' <summary>
  ''' Only resets the product info panel through InicializarInfoProducto(True, "").
  ''' </summary>
  Private Sub MostrarDetalleOrden(Optional proveedoresAsociados As Boolean = False, Optional InicializarProveedor As Boolean = True)
    Try
      InicializarInfoProducto(True, "")

    Catch ex As Exception
    End Try
  End Sub

  Private Sub MostrarInfoProducto()
    Try
    Catch ex As Exception
    End Try
  End Sub

  ''' <summary>
  ''' Paints the current supplier row LightBlue and every other row White. Because it runs from
  ''' CellFormatting, it repeats on every cell paint. With no current row, the Index access throws
  ''' and the Catch leaves the colours unchanged.
  ''' </summary>
  Private Sub EstablecerColorProveedores()
    Try
      For Each proveedor As DataGridViewRow In dgProveedores.Rows
        If proveedor.Index = dgProveedores.CurrentRow.Index Then
          proveedor.DefaultCellStyle.BackColor = Color.LightBlue
        Else : proveedor.DefaultCellStyle.BackColor = Color.White
        End If
      Next
    Catch ex As Exception
    End Try
  End Sub

  Private Sub MostrarComprasProveedor()

    Try
    Catch ex As Exception
    End Try
  End Sub

  Private Sub MostrarDescuentos()

    Try
    Catch ex As Exception
    End Try
  End Sub

#End Region

#Region "Pintar"

  ''' <summary>
  ''' Assumes grid row i shows _orden.Detalle(i), so the grid must hold at least as many rows as
  ''' Detalle, in the same order. Otherwise the row index throws and the rest of the painting is
  ''' skipped. New lines are painted LightGreen.
  ''' </summary>
  Private Sub PintarGrid()
    Try
      If Not IsNothing(_orden.Detalle) AndAlso _orden.Detalle.Count > 0 Then
        For i As Integer = 0 To _orden.Detalle.Count - 1
          If _orden.Detalle(i).EsNuevo Then
            dgProductos.Rows(i).DefaultCellStyle.BackColor = Color.LightGreen
          Else
            dgProductos.Rows(i).DefaultCellStyle.BackColor = Color.White
          End If
        Next
      End If
    Catch ex As Exception
    End Try
  End Sub

  Private Sub MostrarProveedores(Optional Mostrar As Boolean = False)
    Try
    Catch ex As Exception
    End Try
  End Sub

  Private Sub MostrarInfoProveedor()
    Try
      ' Clears the supplier info panel before the current supplier cell is read.
      InicializarInfoProveedor(False, False)

      If dgProveedores.RowCount > 0 Then
        Dim i As Object = dgProveedores.CurrentCell.Value
      End If
    Catch ex As Exception
    End Try
  End Sub


#End Region
#End Region

#Region "Manejo del menu"


#Region "MarcarTodos"

  ''' <summary>
  ''' Sets Seleccionado on every product line through MarcarLista.
  ''' </summary>
  Private Sub MarcarTodosToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles MarcarTodosToolStripMenuItem.Click
    Try

      MarcarLista(True)
    Catch ex As Exception

    End Try
  End Sub

  ''' <summary>
  ''' Writes the flag straight into each row's bound OrdenCompraDet2, then refreshes the grid so the
  ''' check column repaints. If a row has no bound item, the property set throws, the loop stops,
  ''' and earlier rows keep the new value.
  ''' </summary>
  Private Sub MarcarLista(ByVal valor As Boolean)
    Try

      For Each _fila As DataGridViewRow In dgProductos.Rows
        ' Marcar o desmarcar la fila en el grid
        DirectCast(_fila.DataBoundItem, OrdenCompraDet2).Seleccionado = valor
      Next
      dgProductos.Refresh()
    Catch ex As Exception

    End Try
  End Sub

#End Region

#Region "DesmarcarTodos"

  Private Sub DesmarcarTodosToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles DesmarcarTodosToolStripMenuItem.Click
    Try

      MarcarLista(False)
    Catch ex As Exception

    End Try
  End Sub

#End Region
#End Region

#Region "Otros Metodos"

  ''' <summary>
  ''' Rebuilds the supplier grid for the product in the current product row. Every supplier's Precio
  ''' and Cantidad are zeroed. Then Precio, Cantidad, CostoBruto and Dcto are copied from the
  ''' catalogue entries that match both the product and that supplier. For example, with product 15,
  ''' a supplier whose entry has Precio 12.5 shows 12.5, while a supplier with no entry shows 0.
  ''' CostoBruto and Dcto are not zeroed, so they keep their old values when nothing matches.
  ''' </summary>
  Private Sub ActualizarPreciosProveedores()
    Try

      dgProveedores.AutoGenerateColumns = False
      ' Detaches the grid before the list values change; the grid is bound again at the end.
      dgProveedores.DataSource = Nothing


      For Each prov As CatalogoProductosProveedor In _listaProveedores
        prov.Precio = 0
        prov.Cantidad = 0
      Next

      'Carga los precios del proveedor
      If dgProductos.Rows.Count > 0 Then
        For Each prov As CatalogoProductosProveedor In _listaProveedores
          prov.Precio = 0
          prov.Cantidad = 0
          Dim idProducto As Integer
          ' If there is no current row, idProducto stays 0 and this supplier keeps a zero price
          ' and quantity.
          Try
            idProducto = DirectCast(dgProductos.CurrentRow.DataBoundItem, OrdenCompraDet2).Producto.Id
          Catch ex As Exception

          End Try

          If idProducto > 0 Then
            ' When several catalogue entries match, the last one's values remain.
            For Each prove As CatalogoProductosProveedor In _ctrlOrden.CatalogoProveedores.FindAll(Function(_c) _c.IdProduc = idProducto And _c.IdProve = prov.IdProve)
              prov.Precio = prove.Precio
              prov.Cantidad = prove.Cantidad
              prov.CostoBruto = prove.CostoBruto
              prov.Dcto = prove.Dcto
              prov.Cantidad = prove.Cantidad
            Next
          End If
        Next

      End If

      dgProveedores.AutoGenerateColumns = False
      dgProveedores.DataSource = Nothing
      ' An empty supplier list leaves the grid unbound.
      If _listaProveedores.Count > 0 Then
        dgProveedores.DataSource = _listaProveedores
      End If

    Catch ex As Exception
      MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Try

  End Sub
#End Region

#Region "Eventos"

#Region "dgProductos"

  ''' <summary>
  ''' Every change of product selection, including changes raised while the grid is being rebound,
  ''' reloads the supplier prices for the newly current product.
  ''' </summary>
  Private Sub dgProductos_SelectionChanged(sender As Object, e As System.EventArgs) Handles dgProductos.SelectionChanged
    'Cargar los proveedores en el DATAGRID
    ActualizarPreciosProveedores()
  End Sub

  ''' <summary>
  ''' Handling the event keeps the grid from showing its default error dialog for values that cannot
  ''' be converted.
  ''' </summary>
  Private Sub dgProductos_DataError(sender As Object, e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgProductos.DataError
  End Sub

  ''' <summary>
  ''' Column 4 holds the cost and column 10 the quantity. A blank edit restores the value held in
  ''' montoAnt or cantAnt. A cost of 0 or less is rejected and restored. A quantity of 0 or less is
  ''' rejected unless Eliminandoproducto is set. After validation, the line is recalculated by the
  ''' controller, and the order total and header are rebuilt.
  ''' </summary>
  Private Sub dgProductos_CellEndEdit(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgProductos.CellEndEdit
    Try
      If DirectCast(dgProductos.CurrentRow.DataBoundItem, OrdenCompraDet2) IsNot Nothing Then

        If e.ColumnIndex = 4 Then 'Unidad
          If dgProductos.CurrentRow.Cells(4).Value.ToString.Length = 0 Then
            DirectCast(dgProductos.CurrentRow.DataBoundItem, OrdenCompraDet2).Costo = 0
          End If

          If dgProductos.CurrentCell.EditedFormattedValue.ToString = "" Then
            dgProductos.CurrentCell.Value = montoAnt
            DirectCast(dgProductos.CurrentRow.DataBoundItem, OrdenCompraDet2).Costo = montoAnt
          End If

          ' A cost of 0 or less is refused with a message and set back to montoAnt, but the line
          ' is still recalculated below.
          If DirectCast(dgProductos.CurrentRow.DataBoundItem, OrdenCompraDet2).Costo <= 0 Then

            MessageBox.Show("Dato invalido, el costo debe ser mayor que 0", "Dato invalido", MessageBoxButtons.OK, MessageBoxIcon.Error)
            DirectCast(dgProductos.CurrentRow.DataBoundItem, OrdenCompraDet2).Costo = montoAnt
          End If

        ElseIf e.ColumnIndex = 10 Then

          If dgProductos.CurrentRow.Cells(10).Value.ToString.Length = 0 Then
            DirectCast(dgProductos.CurrentRow.DataBoundItem, OrdenCompraDet2).Cantidad = 0
          End If

          If dgProductos.CurrentCell.EditedFormattedValue.ToString = "" Then
            dgProductos.CurrentCell.Value = cantAnt
            DirectCast(dgProductos.CurrentRow.DataBoundItem, OrdenCompraDet2).Cantidad = cantAnt
          End If

          If Not Eliminandoproducto Then
            ' For example, changing a quantity from 5 to 0 shows the message, sets Cantidad back
            ' to 5, and Exit Sub skips both the line recalculation and the total update.
            If DirectCast(dgProductos.CurrentRow.DataBoundItem, OrdenCompraDet2).Cantidad <= 0 Then
              MessageBox.Show("Dato invalido, la cantidad debe ser mayor que 0", "Dato invalido", MessageBoxButtons.OK, MessageBoxIcon.Error)
              DirectCast(dgProductos.CurrentRow.DataBoundItem, OrdenCompraDet2).Cantidad = cantAnt
              Exit Sub
            End If
          End If

        End If



        Dim det As OrdenCompraDet2 = New OrdenCompraDet2
        det = DirectCast(dgProductos.CurrentRow.DataBoundItem, OrdenCompraDet2)
        ' ActualizarDetalle works on det. Its MontoNeto and CantidadTransito are then written onto
        ' the bound row item, so the grid shows the recalculated values.
        _ctrlOrden.ActualizarDetalle(det)
        DirectCast(dgProductos.CurrentRow.DataBoundItem, OrdenCompraDet2).MontoNeto = det.MontoNeto
        DirectCast(dgProductos.CurrentRow.DataBoundItem, OrdenCompraDet2).CantidadTransito = det.CantidadTransito
        det = Nothing
      End If
      ' Runs even when the current row has no bound item, so the header always reflects the
      ' controller's total for _orden.
      _ctrlOrden.ActualizarTotalOrden(_orden)
      InicializarCabeceraOrden()

    Catch ex As Exception
    End Try
  End Sub

  ''' <summary>
  ''' Attaches input formatting to the cell editor for the same two columns that CellEndEdit
  ''' validates: quantity format for column 10 and decimal format for column 4.
  ''' </summary>
  Private Sub dgProductos_EditingControlShowing(sender As Object, e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgProductos.EditingControlShowing
    Try
      If dgProductos.RowCount > 0 Then
        If dgProductos.CurrentCell.ColumnIndex = 10 Then
          'buscar la posicion del decimal y la cantidad de decimales que hay
          FormatoCeldaGrid(dgProductos, e, 10, UtilidadPlantilla.TipoFormato.Cantidad)
        ElseIf dgProductos.CurrentCell.ColumnIndex = 4 Then
          FormatoCeldaGrid(dgProductos, e, 4, UtilidadPlantilla.TipoFormato.Decimales)
        End If
      End If
    Catch ex As Exception
    End Try
  End Sub

#End Region

#Region "dgProveedores"
#Region "Eventos"

  ''' <summary>
  ''' After an edit in column 4, the current supplier's net prices are recalculated; after any edit,
  ''' the order total and header are refreshed. The product row is then selected again so it stays
  ''' highlighted.
  ''' </summary>
  Private Sub dgProveedores_CellEndEdit(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgProveedores.CellEndEdit
    Try
      Dim row As Integer = e.RowIndex
      If dgProveedores.RowCount > 0 Then

        Dim col As Integer = e.ColumnIndex

        If e.ColumnIndex = 4 Then
          If Not dgProveedores.CurrentRow Is Nothing Then
            Dim prov As InventarioProveedor = DirectCast(dgProveedores.CurrentRow.DataBoundItem, InventarioProveedor)

            'CALCULANDO EL BRUTO DESDE Descuentos Y COSTO UNITARIO
            Dim det As New OrdenCompraDet
            ' The unpackaged net must be computed first, because the packaged net is derived from
            ' it together with the same discounts and the Regulado flag.
            prov.PrecioNeto = det.CalcularNetoSinEmpaque(prov.InventarioPrecio, prov.Descuentos, prov.Producto.Regulado)
            prov.PrecioNetoEmpaque = det.CalcularNetoConEmpaque(prov.PrecioNeto, prov.Descuentos, prov.Producto.Regulado)
            prov = Nothing
          End If
        End If
        _ctrlOrden.ActualizarTotalOrden(_orden)
        InicializarCabeceraOrden()
      End If

      dgProveedores.Refresh()
      dgProductos.Refresh()
      ' With no current product row, this throws and the Catch swallows it after the refreshes
      ' have already run.
      dgProductos.CurrentRow.Selected = True

    Catch ex As Exception

    End Try
  End Sub

  ''' <summary>
  ''' Enter and Tab both send focus back to the product grid. Setting Handled stops the supplier
  ''' grid from moving to its next cell.
  ''' </summary>
  Private Sub dgProveedores_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles dgProveedores.KeyDown
    Try
      If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Enter Then

        e.Handled = True
        CambiarFocoProveedoraProducto()
      End If

      If e.KeyCode = Keys.Tab Then
        e.Handled = True
        CambiarFocoProveedoraProducto()
      End If
    Catch ex As Exception

    End Try
  End Sub

  ''' <summary>
  ''' Moves editing to the CantidadResumen cell of the current product row. The product grid needs a
  ''' column with that name, or the lookup throws and focus stays on the product grid with no cell
  ''' change.
  ''' </summary>
  Private Sub CambiarFocoProveedoraProducto()
    Try
      dgProveedores.ClearSelection()
      dgProveedores.CurrentCell.Selected = False

      dgProductos.Focus()
      dgProductos.CurrentCell = dgProductos.CurrentRow.Cells("CantidadResumen")
      dgProductos.CurrentCell.Selected = True

    Catch ex As Exception

    End Try
  End Sub

  ''' <summary>
  ''' Clears the supplier selection so the grid shows no selected cell once focus leaves it.
  ''' </summary>
  Private Sub dgProveedores_Leave(sender As Object, e As System.EventArgs) Handles dgProveedores.Leave
    Try
      If dgProveedores.Rows.Count > 0 Then
        dgProveedores.ClearSelection()
        dgProveedores.CurrentCell.Selected = False
      End If
    Catch ex As Exception

    End Try
  End Sub

  Private Sub dgProveedores_SelectionChanged(sender As Object, e As System.EventArgs)
  End Sub

  ''' <summary>
  ''' CellFormatting fires for each painted cell, so the row colours are recomputed on every
  ''' repaint.
  ''' </summary>
  Private Sub dgProveedores_CellFormatting(sender As Object, e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles dgProveedores.CellFormatting
    Try
      EstablecerColorProveedores()
    Catch ex As Exception

    End Try
  End Sub

  Private Sub dgProveedores_DataError(sender As Object, e As System.Windows.Forms.DataGridViewDataErrorEventArgs)
    e.Cancel = True
  End Sub

  Private Sub dgProveedores_EditingControlShowing(sender As Object, e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgProveedores.EditingControlShowing
    Try
    Catch ex As Exception

    End Try
  End Sub

#End Region
#End Region

#Region "Eventos del Menu"

#Region "Nuevo"

  ''' <summary>
  ''' Starts a new order. The header, the supplier list and the controller's Proveedores all come
  ''' from the order returned by ObtenerOrdenCab(0, 0). The full catalogue is loaded before the
  ''' supplier grid is bound, so ActualizarPreciosProveedores can filter it by product and supplier.
  ''' </summary>
  Private Sub MenuMaestro1_MenuNuevo(sender As Object, e As System.EventArgs) Handles MenuMaestro1.MenuNuevo
    Try
      ' inhabilitar botones
      _orden = New OrdenCompraCab2
      _orden.Fecha = DateTime.Now
      _orden.Estatus = EntidadNegocio.General.EnumEstatus.EstadoOrdenCompra.Creado
      _orden.Detalle = New List(Of OrdenCompraDet2)
      LimpiarPantalla()
      DesBloquearPantalla(AccionMenu.Nuevo)
      ToolStripSplitButton1.Enabled = True
      ImprimirToolStripMenuItem.Enabled = False
      _orden = _ctrlOrden.ObtenerOrdenCab(0, 0)
      HabilitarTextboxDias(False)

      MostrarCabeceraOrden(True)
      _listaProveedores = Nothing
      _listaProveedores = _ctrlOrden.ObtenerProveedoresOrden(_orden.Id)
      ' The controller suggests for its own supplier list and prices from its catalogue.
      _ctrlOrden.Proveedores = _listaProveedores.Select(Function(p) p.Proveedor).ToList()
      ' Passing 0 for all three arguments loads the whole catalogue, which is later filtered in
      ' memory.
      _ctrlOrden.CatalogoProveedores = _ctrlOrden.ObtenerCatalogoProveedor(0, 0, 0)
      dgProveedores.AutoGenerateColumns = False
      dgProveedores.DataSource = Nothing
      dgProveedores.DataSource = _listaProveedores

      ' Sets the menu buttons for a new order, keeps Modificar disabled, and shows the
      ' product-line menu items.
      MenuMaestro1.ControlBotonesMenu(AccionMenu.Nuevo)
      MenuMaestro1.mstpItemModificar.Enabled = False
      MarcarTodosToolStripMenuItem.Visible = True
      DesmarcarTodosToolStripMenuItem.Visible = True
      ComprarAToolStripMenuItem.Visible = True
      FichaProductoToolStripMenuItem.Visible = True
      FichaProveedorToolStripMenuItem.Visible = True

    Catch ex As Exception
      System.Windows.Forms.MessageBox.Show(ex.Message, "Error", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
    End Try
  End Sub

#End Region

#Region "Buscar"

  ''' <summary>
  ''' Opens the catalogue of order headers and, on OK, loads the first selected order. A Creado
  ''' order shows the line menu items and unlocks editing in Modificar mode. Any other status hides
  ''' those items and stays in Buscar mode. If the dialog is cancelled, nothing on the screen
  ''' changes.
  ''' </summary>
  Private Sub MenuMaestro1_MenuBuscar(sender As Object, e As System.EventArgs) Handles MenuMaestro1.MenuBuscar
    Try
      Dim Resultado As frmCatalagoPlus
      _accion = AccionMenu.Buscar

      Resultado = New frmCatalagoPlus(EntidadNegocio.General.EnumCatalago.Catalogo.OrdenCompraCab, 3, False, New Integer() {2, 5}, Nothing, 0, Nothing)

      Resultado.ShowDialog()
      If Resultado.DialogResult = Windows.Forms.DialogResult.OK Then
        _orden = New OrdenCompraCab2
        ' If the dialog returns no orders, Item(0) throws and the error message is shown.
        _orden = _ctrlOrden.ObtenerOrdenCab(Resultado.OrdenesCompra.Item(0).Id, 0)
        ToolStripSplitButton1.Enabled = True
        ImprimirToolStripMenuItem.Enabled = True

        If _orden.Estatus = EntidadNegocio.General.EnumEstatus.EstadoOrdenCompra.Creado Then
          MarcarTodosToolStripMenuItem.Visible = True
          DesmarcarTodosToolStripMenuItem.Visible = True
          ComprarAToolStripMenuItem.Visible = True
          FichaProductoToolStripMenuItem.Visible = True
          FichaProveedorToolStripMenuItem.Visible = True
        Else
          MarcarTodosToolStripMenuItem.Visible = False
          DesmarcarTodosToolStripMenuItem.Visible = False
          ComprarAToolStripMenuItem.Visible = False
          FichaProductoToolStripMenuItem.Visible = False
          FichaProveedorToolStripMenuItem.Visible = False
        End If

        ' The screen is cleared and locked before the detail is shown; editing is unlocked only
        ' further down, according to status.
        Me.LimpiarPantalla()
        BloquearPantalla()
        MostrarDetalleOrden(True, True)

        TotalizarOrden()
        _listaProveedores = Nothing
        ' Suppliers and the catalogue are reloaded for the found order, in the same order of steps
        ' as for a new order.
        _listaProveedores = _ctrlOrden.ObtenerProveedoresOrden(_orden.Id)
      ' The controller suggests for its own supplier list and prices from its catalogue.
      _ctrlOrden.Proveedores = _listaProveedores.Select(Function(p) p.Proveedor).ToList()
      _ctrlOrden.CatalogoProveedores = _ctrlOrden.ObtenerCatalogoProveedor(0, 0, 0)
        dgProveedores.AutoGenerateColumns = False
        dgProveedores.DataSource = Nothing
        dgProveedores.DataSource = _listaProveedores
        dgProveedores.Refresh()
        ' Edicion y eliminacion de productos
        ' inhabilitar botones
        If _orden.Estatus = EntidadNegocio.General.EnumEstatus.EstadoOrdenCompra.Creado Then
          DesBloquearPantalla(AccionMenu.Modificar)
          MenuMaestro1.ControlBotonesMenu(AccionMenu.Modificar)
        Else
          DesBloquearPantalla(AccionMenu.Buscar)
          MenuMaestro1.ControlBotonesMenu(AccionMenu.Buscar)
        End If
        MenuMaestro1.mstpItemModificar.Enabled = False
      End If
    Catch ex As Exception
      System.Windows.Forms.MessageBox.Show(ex.Message, "Error", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
    End Try
  End Sub

#End Region

#Region "Modificar"

  Private Sub MenuMaestro1_MenuModificar(sender As Object, e As System.EventArgs) Handles MenuMaestro1.MenuModificar


  End Sub

#End Region

#End Region
#End Region
End Class
