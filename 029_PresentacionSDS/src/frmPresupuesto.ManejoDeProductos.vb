' Manages the product lines of a budget form. The user types a name or scans a barcode in the
' product cell of the grid's last row. CargarCatalogo searches the catalog and then either loads a
' single barcode hit at once or lists the hits in dgCatalogo to pick from. A pick copies the
' product into the grid row and into a FacturaDet, and writes that line to the register's open
' dispatch order. Later quantity changes and deletions go to the same order line, found by product
' id and price. The grid rows and _FacturaCab.FacturaDet are addressed by the same index,
' bolBuscar marks catalog browsing, and cellTextBox is the active cell editor.
Imports System.ComponentModel
Imports System.IO
Imports EntidadNegocio.CMS
Imports EntidadNegocio.FMS
Imports EntidadNegocio.General
Imports EntidadNegocio.MMS
Imports EntidadNegocio.SDS
Imports LogicaNegocio.FMS
Imports LogicaNegocio.MMS
Imports LogicaNegocio.SDS


Partial Public Class frmPresupuesto
    Inherits Presentacion.Plantilla.FrmPlantilla

    ''' <summary>
    ''' The last text typed in the product cell. It is saved when a search starts and put back in
    ''' the editor after a cancel, add or delete, so the user can refine or repeat the search.
    ''' CancelarOperacion resets it to empty.
    ''' </summary>
    Private strUltimoProducto As String = ""

#Region "Manejo de Productos"

#Region "Acciones"

    ''' <summary>
    ''' Blanks the current row back to an entry row (empty product, quantity "0", zero amounts) and
    ''' reopens its product cell with the last search text.
    ''' </summary>
    Private Sub CancelarAdicionFilaProducto()
        Try
            dgProductos.CurrentRow.Cells(0).Value = ""
            dgProductos.CurrentRow.Cells(1).Value = ""
            dgProductos.CurrentRow.Cells(2).Value = "0"
            dgProductos.CurrentRow.Cells(3).Value = "0.00"
            dgProductos.CurrentRow.Cells(4).Value = "0.00"
            dgProductos.CurrentRow.Cells(5).Value = "0.00"
            dgProductos.CurrentRow.Cells(6).Value = "0.00"
            dgProductos.CurrentRow.Cells(7).Value = "0.00"
            dgProductos.CurrentRow.Cells(8).Value = "0.00"
            dgProductos.CurrentRow.Cells(9).Value = "0.00"

            ' Quantity stays locked until a product is chosen for the row, so a quantity is never
            ' typed for an empty line.
            dgProductos.CurrentRow.Cells(2).ReadOnly = True
            dgProductos.CurrentRow.Cells(1).ReadOnly = False

            dgProductos.Focus()
            dgProductos.CurrentCell = dgProductos.CurrentRow.Cells(1)
            ' The editor is reloaded after CurrentCell moves, so the user sees the previous search
            ' rather than the emptied value.
            cellTextBox.Text = strUltimoProducto
            dgProductos.BeginEdit(True)

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the current product line. The budget line is marked Eliminado with quantity 0, and
    ''' that state is written to the matching dispatch order line before the row leaves the grid and
    ''' the list. Nothing happens when the entry row is current.
    ''' </summary>
    Private Sub EliminarFilaProducto()

        Try
            If dgProductos.CurrentRow.Index < dgProductos.RowCount - 1 Then '=>RowCount no es el total de filas tal como las declaré (la última es virtual)
                dgProductos.EndEdit()

                Dim ctrlorden As CtrlOrdenDespacho
                Dim ordendespacho As FacturaCab
                Dim ordendespachodet As FacturaDet

                'Removiendo el ítem de la orden de despacho
                _FacturaCab.FacturaDet(dgProductos.CurrentRow.Index).Estatus = EnumEstatus.Eliminado
                _FacturaCab.FacturaDet(dgProductos.CurrentRow.Index).Cantidad = 0

                'obtengo el registro de la orden de despacho de la caja que se esta cerrando
                ctrlorden = New CtrlOrdenDespacho
                ' Looks up this register's order that is still in the EnPedido state, which is the
                ' same order CargarSeleccionCatalogoEnProductos adds lines to.
                ordendespacho = ctrlorden.ObtenerItemCab(_caja.NumeroCaja, EnumEstatus.EstadoOrdenDespacho.EnPedido, EnumBuscarPor.OrdenDespacho.Estatus, True, True)
                ' The order line is matched by product id and gross price, so two lines of the
                ' same product at different prices resolve to different order lines.
                ordendespachodet = ctrlorden.ObtenerItemDet(ordendespacho.NumeroOrdendespacho, True,
                                                            _FacturaCab.FacturaDet(dgProductos.CurrentRow.Index).Producto.Id,
                                                            CType(_FacturaCab.FacturaDet(dgProductos.CurrentRow.Index).PrecioBruto, Double))

                ' Sends quantity 0 and status Eliminado for the line before it is removed, while
                ' the FacturaDet can still be reached by the current row index.
                ActualizarItemEnOrdenDespacho(_FacturaCab.FacturaDet(dgProductos.CurrentRow.Index),
                                              ordendespacho.NumeroOrdendespacho,
                                              ordendespachodet.NumeroOrdenDet)

                dgProductos.Rows.RemoveAt(dgProductos.CurrentRow.Index)
                _FacturaCab.FacturaDet.RemoveAt(dgProductos.CurrentRow.Index)

                ' After the removal the focus goes back to editing. If the last row's quantity is
                ' editable, the cursor goes to that quantity; otherwise the product cell is
                ' unlocked and opened with the previous search text fully selected, ready to be
                ' overwritten.
                If dgProductos.Rows(dgProductos.Rows.Count - 1).Cells(2).ReadOnly = False Then
                    dgProductos.CurrentCell = dgProductos.Rows(dgProductos.RowCount - 1).Cells(2)
                Else
                    dgProductos.Rows(dgProductos.RowCount - 1).Cells(1).ReadOnly = False
                    dgProductos.CurrentCell = dgProductos.Rows(dgProductos.RowCount - 1).Cells(1)

                    cellTextBox.SelectedText = strUltimoProducto
                    cellTextBox.SelectionStart = 0
                    cellTextBox.SelectionLength = cellTextBox.Text.Length
                    cellTextBox.Focus()
                End If

                dgProductos.BeginEdit(True)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Leaves catalog browsing without picking anything. Clearing dgCatalogo also empties the side
    ''' panels through dgCatalogo_DataSourceChanged, and the entry row gets back its last search
    ''' text, all selected.
    ''' </summary>
    Private Sub CancelarBusquedaCatalogo()
        Try
            dgCatalogo.DataSource = Nothing
            CancelarAdicionFilaProducto()
            cellTextBox.Text = strUltimoProducto
            cellTextBox.SelectionStart = 0
            cellTextBox.SelectionLength = cellTextBox.Text.Length
            cellTextBox.Focus()

            ' bolBuscar False stops dgCatalogo_CellDoubleClick from loading a product, and stops
            ' CargarDatosSeleccion from copying catalog names into the product cell.
            bolBuscar = False
            tlpMensaje.Visible = False
            sstRubros.Visible = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Runs the catalog search for the text in the product cell. Configuracion.UsaLectorBarra
    ''' decides whether the text is treated as a barcode or as a name.
    ''' </summary>
    Private Sub CargarCatalogo()
        Try
            strUltimoProducto = cellTextBox.Text 'guardamos el último producto en la primera clickeada de Enter

            ' In barcode mode a search can still return several priced entries, so a list is
            ' requested even here.
            If Configuracion.UsaLectorBarra = True Then
                'Cambié aquí: en lugar de pedir un item, pedimos una lista de items
                _listcatalogoproductos = _ctrlproducto.ObtenerItemsLightPorPrecio(cellTextBox.Text, EnumBuscarPor.Producto.Codigo_Barras, True)
            Else
                _listcatalogoproductos = _ctrlproducto.ObtenerItemsLightPorPrecio(cellTextBox.Text, EnumBuscarPor.Producto.Nombre, True)

            End If


            If _listcatalogoproductos.Count > 0 Then
                ' One barcode hit is loaded straight into the line, as if it had been picked.
                ' Several hits, or any name search, switch to browsing, where the user picks with
                ' Enter or a double click and cancels with Esc.
                If Configuracion.UsaLectorBarra = True And _listcatalogoproductos.Count = 1 Then
                    'Si usa lector de barra y sólo hay un producto, tomamos el primero y lo cargamos en los productos=> se usa el click del catálogo
                    dgCatalogo.DataSource = _listcatalogoproductos
                    CargarDatosSeleccion(0)
                    CargarSeleccionCatalogoEnProductos()
                    MostrarTotales()

                    dgProductos.BeginEdit(True)

                Else
                    ' Set before binding, so that CargarDatosSeleccion(0) already copies the first
                    ' hit's name into the product cell while the list is shown.
                    bolBuscar = True
                    dgCatalogo.DataSource = _listcatalogoproductos
                    CargarDatosSeleccion(0)
                    dgCatalogo.Focus()
                    lblMensaje.Text = "(↑:Subir ↓:Bajar)  -  (DoubleClick|Enter : Seleccionar)  -  (Esc : Cancelar)"
                    tlpMensaje.Visible = True
                    sstRubros.Visible = False
                End If

            Else
                ' With no hits, the typed text stays in the cell fully selected, so the next
                ' keystroke replaces it.
                cellTextBox.SelectionStart = 0
                cellTextBox.SelectionLength = cellTextBox.Text.Length

                dgProductos.BeginEdit(True)

                lblMensaje.Text = "NO HAY DATOS REGISTRADOS.!"
                tlpMensaje.Visible = True
                sstRubros.Visible = False
                ' tmrMensaje_Tick hides this notice on its next tick and restores the status
                ' strip.
                tmrMensaje.Enabled = True
                bolBuscar = False

            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Writes one budget line to this register's open dispatch order (a new line when
    ''' numeroordendespachodet is 0); the order is created when numeroordendespacho is 0.
    ''' </summary>
    Private Function ActualizarItemEnOrdenDespacho(facturadet As FacturaDet, numeroordendespacho As Integer, numeroordendespachodet As Integer) As Boolean
        ' Any exception becomes a False result after the message is shown. The callers undo on
        ' False: CargarSeleccionCatalogoEnProductos drops the new row, and
        ' dgProductos_CellValueChanged restores the old quantity.
        Try
            Return New CtrlOrdenDespacho().ActualizarItem(facturadet, _aperturacaja, True, numeroordendespacho, numeroordendespachodet, _FacturaCab.Cliente.Codigo)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Recomputes the current line from its quantity: net unit price (price less the unit
    ''' discount), line total and its tax at the line's rate.
    ''' </summary>
    Private Sub RecalcularPorCantidadEditada()
        With dgProductos.CurrentRow
            ' Works on CurrentRow, so callers must make the target row current first. Example:
            ' price 10.00, unit discount 0.50, quantity 3 and rate 16 give a net of 9.50, a line
            ' total of 28.50 and a tax of 4.56. The values are stored as formatted text, such as
            ' 1234.5 shown as "1,234.50" when comma is the group separator.
            Dim cantidad As Double = Convert.ToDouble(.Cells(2).Value)
            Dim neto As Double = Convert.ToDouble(.Cells(3).Value) - Convert.ToDouble(.Cells(9).Value)
            .Cells(5).Value = Format(neto, "###,###0.00")
            .Cells(7).Value = Format(neto * cantidad, "###,###0.00")
            .Cells(6).Value = Format(Math.Round(neto * cantidad * Convert.ToDouble(.Cells(8).Value) / 100, 2), "###,###0.00")
        End With
    End Sub

    ''' <summary>
    ''' Moves the selected catalog product into the current grid row and the budget, unless
    ''' ProductoEstaCargado has already handled it as a repeat. A new row is appended as the entry
    ''' row, a FacturaDet is appended in step with the grid, and the line is added to the open
    ''' dispatch order.
    ''' </summary>
    Private Sub CargarSeleccionCatalogoEnProductos()
        Try
            'Verificar si ya está cargado el producto.. Si están cargados, sólo se cambia la cantidad, se coloca en la última celda del datagrid
            If ProductoEstaCargado() = False Then
                dgProductos.EndEdit()

                'Pasar los datos del catálogo, a los productos 

                dgProductos.CurrentRow.Cells(0).Value = dgCatalogo.CurrentRow.Cells(0).Value
                dgProductos.CurrentRow.Cells(1).Value = dgCatalogo.CurrentRow.Cells(1).Value
                ' A new line always starts at quantity 1, and FacturaDet.Cantidad below starts at
                ' 1 to match.
                dgProductos.CurrentRow.Cells(2).Value = 1
                dgProductos.CurrentRow.Cells(3).Value = dgCatalogo.CurrentRow.Cells(3).Value
                dgProductos.CurrentRow.Cells(4).Value = dgCatalogo.CurrentRow.Cells(4).Value
                dgProductos.CurrentRow.Cells(5).Value = dgCatalogo.CurrentRow.Cells(5).Value
                dgProductos.CurrentRow.Cells(8).Value = dgCatalogo.CurrentRow.Cells(7).Value

                ' The unit discount is price times discount percent over 100, rounded to 2 places.
                ' For example, 20.00 at 15 percent stores 3.00 in column 9, which
                ' RecalcularPorCantidadEditada then subtracts from the price.
                Dim montodescuento As Double = CType(dgCatalogo.CurrentRow.Cells(3).Value * dgCatalogo.CurrentRow.Cells(4).Value, Double) / 100
                dgProductos.CurrentRow.Cells(9).Value = Math.Round(montodescuento, 2)

                RecalcularPorCantidadEditada()

                ' A fresh entry row takes the previous search text and gets its quantity locked
                ' until a product is chosen there.
                dgProductos.Rows.Add("", "", "0", "0.00", "0.00", "0.00", "0.00", "0.00", "0.00")
                dgProductos.EndEdit()
                dgProductos.Rows(dgProductos.Rows.Count - 1).Cells(1).Value = strUltimoProducto
                dgProductos.Rows(dgProductos.CurrentRow.Index + 1).Cells(2).ReadOnly = True
                dgProductos.Refresh()
                dgCatalogo.DataSource = Nothing

                ' Appended at the end of the list, so its index equals this grid row's index;
                ' every other method reaches FacturaDet through the grid row index.
                Dim facturadet As New FacturaDet
                facturadet.Producto = New Producto
                facturadet.Producto = _ctrlproducto.ObtenerItemFull(CType(dgProductos.CurrentRow.Cells(0).Value, Integer))
                facturadet.Cantidad = 1
                facturadet.PrecioBruto = CType(dgProductos.CurrentRow.Cells(3).Value, Decimal)
                facturadet.DescuentoFicha = CType(dgProductos.CurrentRow.Cells(4).Value, Decimal)
                facturadet.Alicuota = CType(dgProductos.CurrentRow.Cells(8).Value, Decimal)
                facturadet.Estatus = EnumEstatus.Registro.Activo
                _FacturaCab.FacturaDet.Add(facturadet)

                Dim ctrlorden As New CtrlOrdenDespacho
                Dim ordendespacho As FacturaCab
                Dim numeroordendespacho As Integer

                ordendespacho = ctrlorden.ObtenerItemCab(_caja.NumeroCaja, EnumEstatus.EstadoOrdenDespacho.EnPedido, EnumBuscarPor.OrdenDespacho.Estatus, True, True)
                ' When no order for this register is EnPedido, 0 is passed so that a new order is
                ' created. The detail number 0 asks for a new order line.
                If IsNothing(ordendespacho) Then
                    numeroordendespacho = 0
                Else
                    numeroordendespacho = CInt(ordendespacho.NumeroOrdendespacho)
                End If

                ' On success the line is frozen to its product and its quantity opens for editing.
                ' In barcode mode the cursor jumps to the new entry row for the next scan instead.
                ' On failure the row just added is taken out of the grid and the budget again.
                If ActualizarItemEnOrdenDespacho(facturadet, numeroordendespacho, 0) Then
                    If Configuracion.UsaLectorBarra = True Then
                        dgProductos.CurrentRow.Cells(1).ReadOnly = True
                        dgProductos.CurrentRow.Cells(2).ReadOnly = False
                        dgProductos.CurrentCell = dgProductos.Rows(dgProductos.Rows.Count - 1).Cells(1)
                    Else
                        dgProductos.CurrentRow.Cells(1).ReadOnly = True
                        dgProductos.CurrentRow.Cells(2).ReadOnly = False
                        dgProductos.CurrentCell = dgProductos.CurrentRow.Cells(2)
                    End If
                ElseIf Configuracion.UsaLectorBarra = True Then
                    dgProductos.Rows.RemoveAt(dgProductos.CurrentRow.Index)
                    _FacturaCab.FacturaDet.RemoveAt(dgProductos.CurrentRow.Index)
                Else
                    EliminarFilaProducto()
                End If

                dgProductos.BeginEdit(True)
                cellTextBox.Focus()
            End If

            ' Browsing ends in both branches, including when ProductoEstaCargado handled a repeat.
            bolBuscar = False
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the side panels for catalog row fila: equivalents, generics, active ingredient,
    ''' prescription and controlled flags, and image. fila indexes both dgCatalogo and
    ''' _listcatalogoproductos, so the grid must stay bound to that list in the same order.
    ''' </summary>
    Private Sub CargarDatosSeleccion(fila As Long)
        Try
            dgProductos.EndEdit()

            ' While browsing, the highlighted catalog name is previewed in the product cell.
            ' CancelarBusquedaCatalogo replaces it with the last search text if the user backs
            ' out.
            If bolBuscar = True Then
                dgProductos.CurrentRow.Cells(1).Value = dgCatalogo.CurrentRow.Cells(1).Value
            End If

            ' Both lists are looked up by the product id in the catalog row's first column.
            _listequivalencias = _ctrlproducto.ObtenerEquivalentesPorPrecio(CType(dgCatalogo.Rows(CInt(fila)).Cells(0).Value, Integer))
            dgEquivalencias.DataSource = Nothing
            dgEquivalencias.DataSource = _listequivalencias


            _listgenericos = _ctrlproducto.ObtenerGenericosPorPrecio(CType(dgCatalogo.Rows(CInt(fila)).Cells(0).Value, Integer))
            dgGenericos.DataSource = Nothing
            dgGenericos.DataSource = _listgenericos

            Dim ctrlorden As CtrlOrdenDespacho
            Dim ordendespacho As FacturaCab

            ctrlorden = New CtrlOrdenDespacho
            ordendespacho = ctrlorden.ObtenerItemCab(_caja.NumeroCaja, EnumEstatus.EstadoOrdenDespacho.EnPedido, EnumBuscarPor.OrdenDespacho.Estatus, True, True)

            Dim producto As New Producto
            ' The full product record supplies the flags and image name that the light catalog
            ' entries do not carry.
            producto = _ctrlproducto.ObtenerItemFull(_listcatalogoproductos(CInt(fila)).Id)
            txtPrincipioActivo.Text = producto.PrincipioActivo.Descripcion

            If producto.NecesitaRecipe = True Then
                lblRecipe.BackColor = Color.Lime
                lblRecipe.Visible = True
            Else
                lblRecipe.Visible = False
            End If
            If producto.Controlado = True Then
                lblPsicotropico.BackColor = Color.Lime
                lblPsicotropico.Visible = True
            Else
                lblPsicotropico.Visible = False
            End If

            MostrarImagenProducto(producto.NombreImagen)

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the image path as Configuracion.RutaImagen, a backslash and the file name. The
    ''' default picture is shown when that file does not exist.
    ''' </summary>
    Private Sub MostrarImagenProducto(_nombreimagen As String)
        If File.Exists(Configuracion.RutaImagen & "\" & _nombreimagen) Then
            btnCatalogoCliente.Load(Configuracion.RutaImagen & "\" & _nombreimagen)
        Else
            EstablecerImagenPorDefecto()
        End If
    End Sub

    Private Sub EstablecerImagenPorDefecto()
        btnCatalogoCliente.Image = picDefault.Image

    End Sub

    ''' <summary>
    ''' Returns True when the selected catalog product is already on the budget at the same price,
    ''' after acting on that existing line; the caller then adds nothing. A barcode repeat raises
    ''' the line's quantity by 1, and any other repeat moves the cursor to that line's quantity. An
    ''' exception also returns True, so no line is added.
    ''' </summary>
    Private Function ProductoEstaCargado() As Boolean
        Try
            ' A grid with one row holds only the entry row, so there is nothing to compare.
            If dgProductos.Rows.Count > 1 Then
                Dim f As Integer

                For f = 0 To dgProductos.Rows.Count - 1
                    ' A match needs both the same id and the same price. Id 15 at 12.50 matches a
                    ' row holding 15 and "12.50", but id 15 at 13.00 does not, and it becomes a
                    ' new line.
                    If Val(dgCatalogo.CurrentRow.Cells(0).Value) = Val(dgProductos.Rows(f).Cells(0).Value) And CType(dgCatalogo.CurrentRow.Cells(3).Value, Double) = CType(dgProductos.Rows(f).Cells(3).Value, Double) Then
                        If Configuracion.UsaLectorBarra = True Then
                            'Si usa lector de barra colocamos el valor 1:
                            ' The line is made current first, as the change handler updates the
                            ' order line and the amounts of the current row.
                            dgProductos.CurrentCell = dgProductos.Rows(f).Cells(2)
                            dgProductos.Rows(f).Cells(2).Value += 1
                            ' FacturaDet takes the grid's new quantity, so the two stay equal.
                            _FacturaCab.FacturaDet(f).Cantidad = dgProductos.Rows(f).Cells(2).Value
                            dgProductos.CurrentCell = dgProductos.Rows(dgProductos.Rows.Count - 1).Cells(1)
                            dgProductos.EndEdit()
                            cellTextBox.Text = strUltimoProducto
                            cellTextBox.SelectAll()
                            dgCatalogo.DataSource = Nothing

                            dgProductos.Rows(dgProductos.RowCount - 1).Cells(1).Value = strUltimoProducto 'Coloco el producto actual a la fila posterior al producto ya cargado
                            dgProductos.BeginEdit(True)
                            cellTextBox.Focus()
                        Else
                            ' The text typed for this search is parked on the entry row before the
                            ' focus moves to the existing line's quantity.
                            dgProductos.Rows(dgProductos.Rows.Count - 1).Cells(1).Value = strUltimoProducto 'Guardo el último producto colocado por el usuario
                            dgProductos.CurrentCell = dgProductos.Rows(f).Cells(2)
                            CargarSeleccionDeProductosEnCatalogo()
                            CargarDatosSeleccion(dgCatalogo.CurrentRow.Index)
                            dgProductos.EndEdit()
                            dgProductos.Rows(dgProductos.RowCount - 1).Cells(1).Value = strUltimoProducto

                            cellTextBox.Text = strUltimoProducto
                            cellTextBox.SelectAll()

                            dgProductos.BeginEdit(True)
                            cellTextBox.Focus()
                        End If

                        Return True
                    End If
                Next
            End If

            Return False
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return True
        End Try
    End Function

    ''' <summary>
    ''' Leaving an editable quantity cell commits it and forces a minimum of 1: "" becomes 1, 0
    ''' becomes 1, and 5 stays 5. The final value is copied into the matching FacturaDet.
    ''' </summary>
    Private Sub dgProductos_CellLeave(sender As Object, e As DataGridViewCellEventArgs) Handles dgProductos.CellLeave
        If e.ColumnIndex = 2 Then
            If dgProductos.Rows(e.RowIndex).Cells(2).ReadOnly = False Then
                dgProductos.EndEdit()

                If CType(dgProductos.Rows(e.RowIndex).Cells(2).Value, String) = "" Then
                    dgProductos.Rows(e.RowIndex).Cells(2).Value = 1
                End If

                If dgProductos.Rows(e.RowIndex).Cells(2).Value = 0 Then
                    dgProductos.Rows(e.RowIndex).Cells(2).Value = 1
                End If

                ' The budget line shares the row index, so the list and the grid agree on quantity
                ' even when the user leaves the cell without a change event.
                _FacturaCab.FacturaDet(e.RowIndex).Cantidad = dgProductos.Rows(e.RowIndex).Cells(2).Value

            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs each time a grid cell opens for editing. It records the editor as cellTextBox for the
    ''' other methods and sets the key filter for the column.
    ''' </summary>
    Private Sub dgProductos_EditingControlShowing(sender As Object,
                                                  e As DataGridViewEditingControlShowingEventArgs) _
        Handles dgProductos.EditingControlShowing

        ' cellTextBox is the same editor that CargarCatalogo reads and the cancel and delete
        ' methods refill, so it always refers to the cell being edited.
        cellTextBox = TryCast(e.Control, DataGridViewTextBoxEditingControl)

        Dim textbox As TextBox = TryCast(e.Control, TextBox)
        ' The grid hands the same editor to every cell, so the key filter of the last cell edited
        ' is taken off before this cell's is put on.
        RemoveHandler textbox.KeyPress, AddressOf TodosLosCaracteres
        RemoveHandler textbox.KeyPress, AddressOf OnlyNumbers_KeyPress
        RemoveHandler textbox.KeyPress, AddressOf OnlyDecimal_KeyPress

        ' Product columns 0 and 1 take any text in upper case. Quantity column 2 takes digits
        ' only, and columns 3 to 6 take numeric characters. Higher columns keep no filter after
        ' the removal above.
        Select Case dgProductos.CurrentCell.ColumnIndex
            Case 0
                AddHandler textbox.KeyPress, AddressOf TodosLosCaracteres
                CType(e.Control, TextBox).CharacterCasing = CharacterCasing.Upper

                ' Starting to edit a product cell closes any open catalog list and refills the
                ' editor with the last search text.
                dgCatalogo.DataSource = Nothing
                tlpMensaje.Visible = False
                sstRubros.Visible = True
                dgProductos.EndEdit()
                cellTextBox.Text = strUltimoProducto
                dgProductos.BeginEdit(True)

            Case 1
                AddHandler textbox.KeyPress, AddressOf TodosLosCaracteres
                CType(e.Control, TextBox).CharacterCasing = CharacterCasing.Upper

                dgCatalogo.DataSource = Nothing
                tlpMensaje.Visible = False
                sstRubros.Visible = True
                cellTextBox.Text = strUltimoProducto
                dgProductos.BeginEdit(True)

            Case 2
                AddHandler textbox.KeyPress, AddressOf OnlyNumbers_KeyPress

            Case 3
                AddHandler textbox.KeyPress, AddressOf OnlyDecimal_KeyPress

            Case 4
                AddHandler textbox.KeyPress, AddressOf OnlyDecimal_KeyPress

            Case 5
                AddHandler textbox.KeyPress, AddressOf OnlyDecimal_KeyPress

            Case 6
                AddHandler textbox.KeyPress, AddressOf OnlyDecimal_KeyPress
        End Select
    End Sub

#Region "Eventos Asociados"

    ''' <summary>
    ''' Leaves every key through. It exists as a named handler so that
    ''' dgProductos_EditingControlShowing can detach it like the filters.
    ''' </summary>
    Private Sub TodosLosCaracteres(ByVal sender As Object, e As KeyPressEventArgs)
        e.Handled = False
    End Sub

    ''' <summary>
    ''' Rejects every key except decimal digits and backspace.
    ''' </summary>
    Private Sub OnlyNumbers_KeyPress(ByVal sender As Object, e As KeyPressEventArgs)
        If Not Char.IsDigit(e.KeyChar) AndAlso e.KeyChar <> ChrW(Keys.Back) Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Rejects every key except characters that Char.IsNumber accepts and backspace.
    ''' </summary>
    Private Sub OnlyDecimal_KeyPress(ByVal sender As Object, e As KeyPressEventArgs)
        If Not Char.IsNumber(e.KeyChar) AndAlso e.KeyChar <> ChrW(Keys.Back) Then
            e.Handled = True
        End If
    End Sub

#End Region

#End Region

    ''' <summary>
    ''' Discards the whole budget in the form: grid rows, lines and customer. It leaves one entry
    ''' row with its product cell current and its quantity locked, then puts the focus on the
    ''' customer ID box.
    ''' </summary>
    Private Sub CancelarOperacion()
        Try
            dgProductos.Rows.Clear()
            strUltimoProducto = ""
            dgProductos.DataSource = Nothing
            dgCatalogo.DataSource = Nothing
            ' The old header is replaced by a new one whose Cliente and FacturaDet are set at
            ' once, because the other methods use both without checking for Nothing.
            _FacturaCab.FacturaDet.Clear()
            _FacturaCab = Nothing
            _FacturaCab = New FacturaCab
            _FacturaCab.Cliente = New Cliente
            _FacturaCab.FacturaDet = New List(Of FacturaDet)
            ' This rebuilds the single entry row that EliminarFilaProducto keeps at the end of the
            ' grid and never deletes.
            dgProductos.Rows.Add("", "", "0", "0.00", "0.00", "0.00", "0.00", "0.00", "0.00", "0.00")
            dgProductos.CurrentCell = dgProductos.Rows(0).Cells(1)
            dgProductos.CurrentRow.Cells(2).ReadOnly = True
            bolBuscar = False

            txtCedulaRif.Text = ""

            MostrarTotales()
            dgProductos.BeginEdit(True)
            txtCedulaRif.Focus()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


#End Region

    ''' <summary>
    ''' One-shot timer: it switches itself off on the first tick, so each notice is hidden once.
    ''' </summary>
    Private Sub tmrMensaje_Tick(sender As Object, e As EventArgs) Handles tmrMensaje.Tick
        tmrMensaje.Enabled = False
        tlpMensaje.Visible = False
        sstRubros.Visible = True
    End Sub

    ''' <summary>
    ''' Creates the budget header, the lists and the controllers up front, so the handlers can add
    ''' to and index them without checking for Nothing.
    ''' </summary>
    Public Sub New()
        ' La llamada a InitializeComponent() es necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        _FacturaCab = New FacturaCab
        _FacturaCab.FacturaDet = New List(Of FacturaDet)
        _FacturaCab.Cliente = New Cliente

        _listequivalencias = New List(Of ProductoDet)
        _listgenericos = New List(Of ProductoDet)
        _listcatalogoproductos = New List(Of ProductoDet)

        _ctrlproducto = New CtrlProducto

        _caja = New Caja
        _ctrlaperturacaja = New CtrlAperturaCaja
        _aperturacaja = New AperturaCaja
        _ctrlcaja = New CtrlCaja
        _cliente = New Cliente
        _ctrlcliente = New CtrlCliente

    End Sub

    Private Sub dgCatalogo_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgCatalogo.CellClick
    End Sub

    Private Sub dgCatalogo_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) _
        Handles dgCatalogo.CellDoubleClick
        Try
            ' Ignores double clicks on the header row (index -1), and any clicks outside catalog
            ' browsing.
            If e.RowIndex >= 0 And bolBuscar = True Then
                CargarSeleccionCatalogoEnProductos()
                MostrarTotales()
                tlpMensaje.Visible = False
                sstRubros.Visible = True
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Whenever the catalog list is cleared, the product detail panels, the flags and the image are
    ''' reset too. Every method that sets DataSource to Nothing relies on this handler.
    ''' </summary>
    Private Sub dgCatalogo_DataSourceChanged(sender As Object, e As EventArgs) Handles dgCatalogo.DataSourceChanged
        Try
            If IsNothing(dgCatalogo.DataSource) = True Then
                dgEquivalencias.DataSource = Nothing
                dgGenericos.DataSource = Nothing
                dgSucursales.DataSource = Nothing
                txtPrincipioActivo.Text = ""

                lblPsicotropico.Visible = False
                lblRecipe.Visible = False

                EstablecerImagenPorDefecto()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub dgCatalogo_SelectionChanged(sender As Object, e As EventArgs) Handles dgCatalogo.SelectionChanged
    End Sub

    ''' <summary>
    ''' Keeps a quantity change in step with the budget line and the dispatch order line, then
    ''' refreshes the row amounts and the totals. Errors are dropped without a message.
    ''' </summary>
    Private Sub dgProductos_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) _
        Handles dgProductos.CellValueChanged
        Try
            If e.ColumnIndex = 2 Then
                ' Before the first product has its FacturaDet there is nothing to sync, so only
                ' the amounts are recalculated.
                If _FacturaCab.FacturaDet.Count > 0 Then
                    Dim cantidadanterior As Integer

                    ' The old quantity is kept so that a failed order update can be undone.
                    cantidadanterior = _FacturaCab.FacturaDet(e.RowIndex).Cantidad
                    _FacturaCab.FacturaDet(e.RowIndex).Cantidad = CType(dgProductos.Rows(e.RowIndex).Cells(2).Value, Integer)

                    Dim ctrlorden As CtrlOrdenDespacho
                    Dim ordendespacho As FacturaCab
                    Dim ordendespachodet As FacturaDet

                    ctrlorden = New CtrlOrdenDespacho
                    ordendespacho = ctrlorden.ObtenerItemCab(_caja.NumeroCaja, EnumEstatus.EstadoOrdenDespacho.EnPedido, EnumBuscarPor.OrdenDespacho.Estatus, True, True)
                    ' The order line is located through the current row's product and price, so
                    ' the changed row has to be current. This is why ProductoEstaCargado sets
                    ' CurrentCell before it raises the quantity.
                    ordendespachodet = ctrlorden.ObtenerItemDet(ordendespacho.NumeroOrdendespacho, True, _FacturaCab.FacturaDet(dgProductos.CurrentRow.Index).Producto.Id,
                                                            CType(_FacturaCab.FacturaDet(dgProductos.CurrentRow.Index).PrecioBruto, Double))

                    ' If the order update fails, the old quantity is restored in both places.
                    ' Writing it back to the cell raises this handler again with the old value.
                    If ActualizarItemEnOrdenDespacho(_FacturaCab.FacturaDet(e.RowIndex), ordendespacho.NumeroOrdendespacho, ordendespachodet.NumeroOrdenDet) = False Then
                        dgProductos.EndEdit()

                        _FacturaCab.FacturaDet(e.RowIndex).Cantidad = cantidadanterior
                        dgProductos.Rows(e.RowIndex).Cells(2).Value = cantidadanterior
                        dgProductos.CurrentCell = dgProductos.Rows(e.RowIndex).Cells(2)
                    End If

                    ordendespacho = Nothing
                    ordendespachodet = Nothing

                End If

                ' Runs whether or not the sync succeeded, so the row's amounts follow whatever
                ' quantity the cell now holds.
                RecalcularPorCantidadEditada()
                MostrarTotales()
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' A single entry point for refreshing totals, used after every add, quantity change and reset.
    ''' </summary>
    Private Sub MostrarTotales()
        TotalBixolon()
    End Sub


End Class
