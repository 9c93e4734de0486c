' Lets the user break products down into their retail product (ProductoDetal): each grid row pairs
' a product held at a location with its ProductoDetal, and the user enters how much to take out, a
' destination location and a reason. The rows live in _ajuste.Ajustes, which is bound to
' dgInventario and rebound through CargarGrid whenever rows are added from the product catalog or
' removed. An amount typed in column 6 is checked against the available quantity in ProcessCmdKey,
' which CellLeave also drives, and the derived retail quantity is stored in column 8. On Aceptar
' the rows are validated, expanded by CargarDatosAjuste into paired outgoing and incoming
' adjustment lines, and passed to CtrlAjusteInventario.Incluir.
Imports LogicaNegocio.MMS
Imports EntidadNegocio.MMS
Imports EntidadNegocio.General
Imports Presentacion.Plantilla

Public Class frmAjusteDetalleProducto
    ''' <summary>
    ''' Destination locations for the celUbicacionD combo column, loaded on Load and narrowed to
    ''' BODEGA locations when the form is opened from a purchase.
    ''' </summary>
    Private _ubicaciones As New List(Of Ubicacion)
    ''' <summary>
    ''' Rows the user edits, bound directly to dgInventario, so grid edits land in these objects.
    ''' </summary>
    Private _ajuste As AjusteInventarioCab
    ''' <summary>
    ''' Built fresh by CargarDatosAjuste just before saving; it holds two lines for every row in
    ''' _ajuste.
    ''' </summary>
    Private _ajusteFinal As AjusteInventarioCab
    ''' <summary>
    ''' Editing text box captured in EditingControlShowing; ProcessCmdKey reads the typed amount
    ''' from it and rewrites it when the amount is refused.
    ''' </summary>
    Private cellTextBox As DataGridViewTextBoxEditingControl
    ''' <summary>
    ''' Set only by the purchase constructor; it decides centering on Load, the BODEGA filter,
    ''' whether empty rows are dropped on Aceptar and whether the form closes after saving.
    ''' </summary>
    Private _desdeCompra As Boolean = False
    Private _ctrlAjuste As New LogicaNegocio.MMS.CtrlAjusteInventario

    ''' <summary>
    ''' Purchase entry point: turns each purchase line into a row that copies lot, location, price,
    ''' quantity and the die-cut flag for the product and its ProductoDetal, with the reason preset,
    ''' and binds the grid at once.
    ''' </summary>
    Public Sub New(ByVal _idCompra As Integer)

        ' This call is required by the designer.
        InitializeComponent()

        Me._desdeCompra = True
        Me._ajuste = New AjusteInventarioCab(EnumTipos.OrigenAjuste.CompraManual)
        Me._ajuste.Ajustes = New List(Of AjusteInventarioDet)

        Dim _ctrlCompra As New CtrlCompra
        Dim _listadoProdCompra As List(Of CompraDet)

        Dim _objAjuste As AjusteInventarioDet

        _listadoProdCompra = New List(Of CompraDet)


        For Each item In _listadoProdCompra
            _objAjuste = New AjusteInventarioDet

            _objAjuste.Producto = item.Producto
            _objAjuste.Lote = item.Producto.Inventario.Lote
            _objAjuste.Ubicacion = item.Producto.Inventario.Ubicacion
            _objAjuste.Precio = item.Producto.Precio
            _objAjuste.Cantidad = item.Producto.Cantidad
            _objAjuste.ProductoTroquelado = item.Troquelado

            _objAjuste.Producto.ProductoDetal = item.Producto.ProductoDetal

            _objAjuste.Producto.ProductoDetal.Inventario.Lote = item.Producto.ProductoDetal.Inventario.Lote
            _objAjuste.UbicacionDestino = item.Producto.ProductoDetal.Inventario.Ubicacion

            _objAjuste.Producto.ProductoDetal.Troquelado = item.Producto.ProductoDetal.Troquelado

            _objAjuste.Motivo = New EntidadNegocio.General.Atributo
            _objAjuste.MotivoID = 90

            Me._ajuste.Ajustes.Add(_objAjuste)

        Next

        Me.CargarGrid()


    End Sub

    ''' <summary>
    ''' Starts with no rows; rows are added through MenuInsert, which also binds the grid.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        Me._ajuste = New AjusteInventarioCab(EnumTipos.OrigenAjuste.CompraManual)
        Me._ajuste.Ajustes = New List(Of AjusteInventarioDet)

    End Sub

    Private Sub CargarGrid()
        ' Only the designer's columns are shown, which the code addresses by index (4, 6, 7, 8)
        ' and by name.
        dgInventario.AutoGenerateColumns = False
        ' A List(Of T) raises no change notifications, so the source is cleared before being set
        ' again so that the grid rereads the list after rows were added or removed.
        dgInventario.DataSource = Nothing
        dgInventario.DataSource = Me._ajuste.Ajustes

    End Sub

    Private Sub frmAjusteDetalleProducto_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Forwards the key to both menu controls so their keyboard shortcuts work from anywhere on
        ' the form.
        MenuAceptarCancelar1.TeclaPresionada(e.KeyCode)
        MenuInsertarSuprimir1.TeclaPresionada(e.KeyCode)
    End Sub

    Private Sub frmAjusteDetalleProducto_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Presentacion.Plantilla.CeldaComboValor.Aplicar(dgInventario)

        If Me._desdeCompra Then
            ' Centers the form in the working area with integer division; for example, a width of
            ' 1366 and a form 800 wide give x = 283.
            Dim x As Integer = (My.Computer.Screen.WorkingArea.Width - Me.Width) \ 2
            Dim y As Integer = (My.Computer.Screen.WorkingArea.Height - Me.Height) \ 2
            Me.Location = New System.Drawing.Point(x, y)
        End If

        ' The combo columns get their lists here so that the bound Id values display as
        ' descriptions.
        CargarUbicacionesDestino()
        CargarMotivosEngridInventario()
    End Sub

    ''' <summary>
    ''' Expands each row into two lines: one takes CantASacar of the product out of its origin
    ''' location, the other puts CantidadDetallado of the ProductoDetal into the chosen destination.
    ''' For example, 3 rows yield 6 lines in _ajusteFinal.
    ''' </summary>
    Private Sub CargarDatosAjuste()
        Dim objAjuste As AjusteInventarioDet

        _ajusteFinal = New AjusteInventarioCab(EnumTipos.OrigenAjuste.CompraManual)
        _ajusteFinal.Ajustes = New List(Of AjusteInventarioDet)

        For Each item In _ajuste.Ajustes
            objAjuste = New AjusteInventarioDet
            objAjuste.Producto = New Producto
            objAjuste.Producto = item.Producto
            objAjuste.Ubicacion = New Ubicacion
            objAjuste.Ubicacion = item.Ubicacion
            objAjuste.UbicacionDestino = New Ubicacion
            ' The outgoing line has no destination, marked by id 0.
            objAjuste.UbicacionDestinoId = 0
            objAjuste.Lote = item.Lote
            objAjuste.Precio = item.Precio
            objAjuste.Cantidad = item.CantASacar
            objAjuste.MotivoID = item.MotivoID
            objAjuste.ProductoTroquelado = item.ProductoTroquelado
            _ajusteFinal.Ajustes.Add(objAjuste)

            objAjuste = New AjusteInventarioDet
            objAjuste.Producto = New Producto
            objAjuste.Producto = item.Producto.ProductoDetal
            objAjuste.Lote = item.Producto.ProductoDetal.Inventario.Lote
            objAjuste.UbicacionDestino = New Ubicacion
            objAjuste.UbicacionDestino = item.UbicacionDestino
            objAjuste.Ubicacion = New Ubicacion
            ' The incoming line has no origin, marked by id 0.
            objAjuste.UbicacionOrigenId = 0
            objAjuste.Cantidad = item.CantidadDetallado
            objAjuste.MotivoID = item.MotivoID
            objAjuste.ProductoTroquelado = item.Producto.ProductoDetal.Troquelado
            _ajusteFinal.Ajustes.Add(objAjuste)

        Next

    End Sub

    ''' <summary>
    ''' Returns False, after telling the user, when any row lacks an amount to take out, a
    ''' destination or a reason.
    ''' </summary>
    Private Function ValidarDatosAjuste()
        Dim valido As Boolean = True


        ' Or evaluates all three tests; any single zero is enough to reject the whole set.
        If _ajuste.Ajustes.Where(Function(p) p.CantASacar = 0 Or p.UbicacionDestinoId = 0 Or p.MotivoID = 0).Select(Function(p) p).Count > 0 Then
            MessageBox.Show("Existen datos o registros con información incompleta", "Guardar información", MessageBoxButtons.OK, MessageBoxIcon.Information)
            valido = False
        End If

        Return valido
    End Function

    Private Sub MenuAceptarCancelar1_MenuAceptar(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuAceptarCancelar1.MenuAceptar
        Try
            ' Moving the current cell to column 8 ends any edit in progress. With no rows,
            ' CurrentRow is Nothing and there is nothing to save.
            If dgInventario.CurrentRow Is Nothing Then Exit Sub
            dgInventario.CurrentCell = dgInventario(8, dgInventario.CurrentRow.Index)
            If Not Me._desdeCompra Then
                ' Outside the purchase flow, rows the user left at zero are dropped so they do not
                ' fail validation; purchase rows are all kept, so an incomplete one blocks saving.
                _ajuste.Ajustes = _ajuste.Ajustes.Where(Function(p) p.CantASacar > 0).Select(Function(p) p).ToList
            End If

            If ValidarDatosAjuste() Then
                If MessageBox.Show("¿Está seguro de guardar la información?", "Guardar información", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

                    dgInventario.EndEdit()

                    ' Must follow EndEdit so that the last typed values are in the bound objects
                    ' before they are copied.
                    CargarDatosAjuste()
                    ' When Incluir returns False nothing is cleared and the rows stay for another
                    ' try.
                    If _ctrlAjuste.Incluir(_ajusteFinal.Ajustes, _ajusteFinal.Origen) Then
                        MessageBox.Show("Información guardada con exito", "Guardar información", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        UtilidadPlantilla.DesHabilitarControles(Me.dgInventario, True)
                        UtilidadPlantilla.LimpiarControles(Me.dgInventario)

                        If Me._desdeCompra Then Me.Close()
                    End If
                End If
            End If


        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub MenuAceptarCancelar1_MenuCancelar(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuAceptarCancelar1.MenuCancelar
        Try
            ' Any exception while clearing the grid is ignored.
            UtilidadPlantilla.DesHabilitarControles(Me.dgInventario, True)
            UtilidadPlantilla.LimpiarControles(Me.dgInventario)

        Catch ex As Exception
        End Try
    End Sub

    Private Sub MenuAceptarCancelar1_MenuSalir(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuAceptarCancelar1.MenuSalir
        If MessageBox.Show("¿Está Seguro de Cerrar la Ventana?", "Salir", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            Me.Close()
        End If
    End Sub

    Private Sub CargarMotivosEngridInventario()
        Try
            Dim _motivos As New List(Of Atributo)
            ' Reasons come from the adjustment controller; the combo stores the Id, which the grid
            ' writes to MotivoID.
            _motivos = Me._ctrlAjuste.ObtenerMotivos()

            Dim _celMotivo As DataGridViewComboBoxColumn = CType(dgInventario.Columns("celMotivo"), DataGridViewComboBoxColumn)
            _celMotivo.DataSource = _motivos
            _celMotivo.DisplayMember = "Descripcion"
            _celMotivo.ValueMember = "Id"

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub CargarUbicacionesDestino()
        Try
            Dim _ctrlUbicaciones As New LogicaNegocio.MMS.CtrlUbicacion
            ' An empty search text is passed to request the location list.
            Me._ubicaciones = _ctrlUbicaciones.ObtenerItems(String.Empty, EntidadNegocio.General.EnumBuscarPor.Ubicacion.Detalle)

            If Me._desdeCompra Then
                Me._ubicaciones = Me._ubicaciones.Where(Function(U) U.TipoAlmacen = EnumTipos.TipoAlmacen.BODEGA).Select(Function(U) U).ToList
            End If

            Dim _celUbicacionD As DataGridViewComboBoxColumn = CType(dgInventario.Columns("celUbicacionD"), DataGridViewComboBoxColumn)
            ' Binds a sorted copy, so _ubicaciones keeps its original order.
            _celUbicacionD.DataSource = Me._ubicaciones.OrderBy(Function(u) u.Descripcion).ToList
            _celUbicacionD.DisplayMember = "Descripcion"
            _celUbicacionD.ValueMember = "Id"
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub dgInventario_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgInventario.DataError
        ' Cancels the grid's default error dialog, for example for a cell value missing from a
        ' combo list.
        e.Cancel = True
    End Sub

    Private Sub dgInventario_CellLeave(sender As Object, e As DataGridViewCellEventArgs) Handles dgInventario.CellLeave
        ' Leaving column 6 while the grid has focus goes through the same Enter handling as
        ' ProcessCmdKey. Mono's grid has already ended the edit when it raises CellLeave (.NET
        ' ends it after), so the cell is put back in edit mode, with the amount typed, first.
        ' An amount refused there is left in edit mode with the available quantity, which is then
        ' stored as Enter stores it, and the cell is taken back in edit mode once the grid has
        ' moved on, as after a refused Enter, so the amount typed next is the one stored.
        If (e.ColumnIndex = 6 And dgInventario.Focused) Then
            dgInventario.BeginEdit(False)
            Me.ProcessCmdKey(New Message, Keys.Enter)

            If dgInventario.IsCurrentCellInEditMode Then
                Me.ProcessCmdKey(New Message, Keys.Enter)
                Dim celda As DataGridViewCell = dgInventario.CurrentCell
                BeginInvoke(Sub()
                                ' Unless the rows were cleared meanwhile (Cancelar).
                                If celda.DataGridView Is dgInventario Then
                                    dgInventario.CurrentCell = celda
                                    dgInventario.BeginEdit(True)
                                    cellTextBox.Focus()
                                End If
                            End Sub)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Intercepts Enter and Tab while the amount-to-break-down cell (column 6) is being edited, so
    ''' the amount is checked before the grid moves on.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If (keyData = Keys.Enter Or keyData = Keys.Tab) _
         AndAlso dgInventario.IsCurrentCellInEditMode _
         AndAlso dgInventario.CurrentRow.Cells(6).Selected Then


            ' The base call below then gets an empty message instead of the key's own.
            msg = New Message
            ' Val reads the leading number of the text, and empty text gives 0, which always
            ' passes. For example, with 5 available (column 4), typing 7 is refused.
            If Val(cellTextBox.Text) <= dgInventario.CurrentRow.Cells(4).Value Then
                ' Column 8 (CantidadDetallado) = amount to break down (column 6) × handling unit
                ' (column 7). For example, 3 × 12 gives 36 retail units. The product is made a whole
                ' number, the type of the bound CantidadDetallado (Mono's grid does not convert it).
                dgInventario.CurrentRow.Cells(8).Value = CInt(Val(cellTextBox.Text) * dgInventario.CurrentRow.Cells(7).Value)
                Me.dgInventario.EndEdit()

                dgInventario.Refresh()
            Else
                MessageBox.Show("Cantidad a Detallar Excede la Cantidad Disponible", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                cellTextBox.Focus()
                ' Resets the entry to the available quantity, selected so the next keystroke
                ' replaces it.
                cellTextBox.Text = dgInventario.CurrentRow.Cells(4).Value
                cellTextBox.SelectAll()

                ' Returning True consumes the key, so the cell stays in edit mode.
                Return True
            End If


        End If

        ' Accepted amounts and every other key continue through normal handling, such as Enter
        ' moving to the next row.
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    Private Sub dgInventario_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgInventario.EditingControlShowing
        cellTextBox = TryCast(e.Control, DataGridViewTextBoxEditingControl)
        ' The grid reuses its editing control across cells, so the filter is removed first;
        ' otherwise it would pile up or stay on in other columns.
        If cellTextBox IsNot Nothing Then RemoveHandler cellTextBox.KeyPress, AddressOf OnlyNumbers_KeyPress

        Select Case dgInventario.CurrentCell.ColumnIndex
            Case 6
                AddHandler cellTextBox.KeyPress, AddressOf OnlyNumbers_KeyPress
        End Select
    End Sub

    Private Sub OnlyNumbers_KeyPress(sender As Object, e As KeyPressEventArgs)
        ' Only digits and Backspace get through, so column 6 takes whole, non-negative numbers
        ' from the keyboard.
        If Not Char.IsDigit(e.KeyChar) AndAlso e.KeyChar <> ControlChars.Back Then
            e.Handled = True
        End If
    End Sub

    Private Sub MenuInsertarSuprimir1_MenuInsert(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuInsertarSuprimir1.MenuInsert
        Try
            Dim frmBuscarPro As New frmCatalagoPlus(EntidadNegocio.General.EnumCatalago.Catalogo.ProductoDetallado, 3, False, Nothing, Nothing, 0, Nothing)
            Dim _idProducto As Integer

            frmBuscarPro.ShowDialog()
            If frmBuscarPro.DialogResult = Windows.Forms.DialogResult.OK Then
                ' Only the first selected product is used.
                _idProducto = frmBuscarPro.Productos(0).Id

                ' A product already in the grid is ignored, so picking it twice adds no rows.
                If Not _ajuste.Ajustes.Exists(Function(i) i.Producto.Id = _idProducto) Then

                    Dim _ctrProducto As New CtrlProducto
                    Dim _listadoProdDet As New List(Of Producto)
                    Dim _objAjuste As AjusteInventarioDet

                    ' Every inventory record returned for the product becomes its own row, with
                    ' the destination defaulting to where its ProductoDetal is stocked.
                    _listadoProdDet = _ctrProducto.ObtenerItemProductoDetalladoInventario(_idProducto, EnumBuscarPor.ProductoDetallado.Inventario)

                    For Each item In _listadoProdDet
                        _objAjuste = New AjusteInventarioDet

                        _objAjuste.Producto = item
                        _objAjuste.Lote = item.Inventario.Lote
                        _objAjuste.Ubicacion = item.Inventario.Ubicacion
                        _objAjuste.Precio = item.Precio
                        _objAjuste.Cantidad = item.Cantidad
                        _objAjuste.ProductoTroquelado = item.Troquelado

                        _objAjuste.Producto.ProductoDetal = item.ProductoDetal
                        _objAjuste.UbicacionDestino = item.ProductoDetal.Inventario.Ubicacion
                        _objAjuste.Producto.ProductoDetal.Inventario.Lote = item.ProductoDetal.Inventario.Lote
                        _objAjuste.Producto.ProductoDetal.Troquelado = item.ProductoDetal.Troquelado

                        Me._ajuste.Ajustes.Add(_objAjuste)

                    Next

                    Me.CargarGrid()
                End If
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Sub

    Private Sub MenuInsertarSuprimir1_MenuSuprimir(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuInsertarSuprimir1.MenuSuprimir
        Try
            If dgInventario.Rows.Count > 0 Then
                ' Removes the object bound to the current row from the list, and the grid is then
                ' rebound to show the change.
                _ajuste.Ajustes.Remove(dgInventario.CurrentRow.DataBoundItem)
                Me.CargarGrid()
                dgInventario.Focus()
            End If

        Catch ex As Exception

        End Try
    End Sub

End Class
