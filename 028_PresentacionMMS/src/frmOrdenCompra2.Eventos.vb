' Handles the purchase order form's events: saving, cancelling and deleting an order, adding
' products picked from a catalog, removing detail lines and requesting suggested quantities. The
' handlers work on the shared `_orden` object. They pass status, detail, suggestion and total
' changes to `_ctrlOrden`, then redraw the screen with `LimpiarPantalla`, `InicializarPantalla`,
' `InicializarInfoProducto` and `InicializarCabeceraOrden`. Before each suggestion request, the
' supplier ticks in `_listaProveedores` are copied into `_ctrlOrden.Proveedores`, so the
' controller works from the current selection. Most handlers show exception messages, but several
' empty Catch blocks swallow them silently.
Imports EntidadNegocio.General.EnumEstatus
Partial Public Class frmOrdenCompra2
    Inherits Presentacion.Plantilla.FrmPlantilla

#Region "CAMPOS PRIVADOS"
#End Region

#Region "EVENTOS"
    ''' <summary>
    ''' Checks the detail lines in this order: count, quantity, cost, subtotal. The first rule that
    ''' fails shows its message and stops the save. The only persistence call here is
    ''' `ActualizarEstatusOrden`, and only when the user answers Yes to sending.
    ''' </summary>
    Private Sub MenuMaestro1_MenuGuardar(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuMaestro1.MenuGuardar
        Try
            If _orden.Detalle.Count = 0 Then
                MessageBox.Show("Se produjo un error al guardar la información, debe tener al menos un articulo en la orden", "Guardar información", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            ' Zero and negative values both fail. For example, a line with `Cantidad` 0 stops the
            ' save before any cost is checked.
            If _orden.Detalle.Exists(Function(d) d.Cantidad <= 0) Then
                MessageBox.Show("Se produjo un error al guardar la información, todos los productos deben tener cantidad", "Guardar información", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            If _orden.Detalle.Exists(Function(d) d.Costo <= 0) Then
                MessageBox.Show("Se produjo un error al guardar la información, todos los productos deben tener costo", "Guardar información", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            ' Unlike the quantity and cost checks, this one rejects only an exact zero, so a
            ' negative `MontoNeto` passes.
            If _orden.Detalle.Exists(Function(d) d.MontoNeto = 0) Then
                MessageBox.Show("Se produjo un error al guardar la información, todos los productos deben tener subtotal", "Guardar información", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            ' Answering No skips the status change, but the rest of the handler still runs and
            ' reports the information as saved.
            If MessageBox.Show("Desea enviar la orden al (los) proveedor(es).", "Guardar información", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                _orden.Estatus = EntidadNegocio.General.EnumEstatus.EstadoOrdenCompra.Enviado
                _ctrlOrden.ActualizarEstatusOrden(_orden.Id, _orden.Estatus)
            End If

            Me._accion = Plantilla.MenuMaestro.AccionMenu.GUARDAR
            MessageBox.Show("Información guardada con exito", "Guardar información", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' `Detalle` is cleared while `_orden` still exists; if the order were cleared first,
            ' this access would fail on Nothing.
            _orden.Detalle = Nothing
            Me._orden = Nothing

            'Continuas
            LimpiarPantalla()
            ' Hides the order header, reinitialises the screen and sets the menu buttons to their
            ' after-save state, with Modificar disabled.
            MostrarCabeceraOrden(False)
            InicializarPantalla()
            MenuMaestro1.ControlBotonesMenu(Plantilla.MenuMaestro.AccionMenu.GUARDAR)
            MenuMaestro1.mstpItemModificar.Enabled = False
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Deleting does not remove the order; it moves the order to `Cancelada` through `_ctrlOrden`.
    ''' </summary>
    Private Sub MenuMaestro1_MenuEliminar(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuMaestro1.MenuEliminar
        Try
            Me._accion = Plantilla.MenuMaestro.AccionMenu.ELIMINAR

            ' An `Enviado` order with an empty `ProveedorDescripcion` is refused; the message
            ' calls this an "orden madre".
            If _orden.Estatus = EntidadNegocio.General.EnumEstatus.EstadoOrdenCompra.Enviado AndAlso _orden.ProveedorDescripcion = "" Then
                MessageBox.Show("Operacion Invalida, No se permite eliminar orden madre", "Guardar información", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            ' Only `Enviado` or `Creada` orders can become `Cancelada`; any other status gets the
            ' invalid-status message.
            If _orden.Estatus = EntidadNegocio.General.EnumEstatus.EstadoOrdenCompra.Enviado Or _orden.Estatus = EntidadNegocio.General.EnumEstatus.EstadoOrdenCompra.Creada Then
                _orden.Estatus = EntidadNegocio.General.EnumEstatus.EstadoOrdenCompra.Cancelada
                _ctrlOrden.ActualizarEstatusOrden(_orden.Id, _orden.Estatus)
                MessageBox.Show("Información guardada con exito", "Guardar información", MessageBoxButtons.OK, MessageBoxIcon.Information)

                _orden.Detalle = Nothing
                Me._orden = Nothing

                'Continuas
                LimpiarPantalla()
                MostrarCabeceraOrden(False)
                InicializarPantalla()
                ' The buttons are set with the GUARDAR action, so after a cancellation the menu
                ' looks the same as after a save.
                MenuMaestro1.ControlBotonesMenu(Plantilla.MenuMaestro.AccionMenu.GUARDAR)
                MenuMaestro1.mstpItemModificar.Enabled = False
            Else
                MessageBox.Show("Operación invalida. Estatus del Documento no Valido para la operación", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            ' Runs in both branches, so Modificar ends up disabled whether or not the order was
            ' cancelled.
            MenuMaestro1.mstpItemModificar.Enabled = False
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Discards the in-memory order without telling `_ctrlOrden`; any exception is swallowed by the
    ''' empty Catch.
    ''' </summary>
    Private Sub MenuMaestro1_MenuCancelar(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuMaestro1.MenuCancelar
        Try
            Me._accion = Plantilla.MenuMaestro.AccionMenu.CANCELAR
            _orden.Detalle = Nothing
            Me._orden = Nothing
            InicializarPantalla()
            MenuMaestro1.ControlBotonesMenu(Plantilla.MenuMaestro.AccionMenu.CANCELAR)
            MenuMaestro1.mstpItemModificar.Enabled = False
        Catch ex As Exception
        End Try
    End Sub

    Private Sub MenuMaestro1_MenuSalir(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuMaestro1.MenuSalir
        Me.Close()
    End Sub

    ''' <summary>
    ''' Copies the toolbar settings into `_orden` and syncs the supplier ticks. It then opens a
    ''' product catalog limited to the ticked suppliers and requests a suggestion for each product
    ''' chosen.
    ''' </summary>
    Private Sub MenuInsertarSuprimir1_MenuInsert(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuInsertarSuprimir1.MenuInsert
        Try

            ' `CInt` throws on non-numeric text, which the outer Catch reports. An empty
            ' suggested-days box becomes 0 here, whereas `TSBtnSugerir_Click` uses 1.
            _orden.Diaspromedioventas = CInt(TSTBxPromdioDias.Text)
            If TSTBxDiasSugerido.Text = "" Then
                _orden.Dias = 0
            Else
                _orden.Dias = CInt(TSTBxDiasSugerido.Text)
            End If
            ' The Existencias and Fallas toggles are stored only as label colours: LightGreen
            ' means on.
            _orden.Existencia = IIf(TSLblExistencias.BackColor = Color.LightGreen, True, False)
            _orden.Falla = IIf(TSLblFallas.BackColor = Color.LightGreen, True, False)

            ' Commits a checkbox edit still pending in the supplier grid, so each
            ' `prov.Seleccionado` reflects the user's last click.
            Me.dgProveedores.EndEdit()

            For Each prov In _listaProveedores
                ' `First` throws if the controller has no supplier whose `Id` matches
                ' `ProveedorId`, which aborts the whole insert.
                _ctrlOrden.Proveedores.Where(Function(a) a.Id = prov.ProveedorId).First.Seleccionado = prov.Seleccionado
            Next

            'Buscar proveedor seleccionado
            If Not _listaProveedores.Exists(Function(w) w.Seleccionado) Then
                MessageBox.Show("Existen datos o registros con información incompleta, debe tildar al menos un proveedor ", "Existen datos o registros con información incompleta", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            Dim listaCatalogoProductosProveedores As New List(Of EntidadNegocio.MMS.CatalogoProductosProveedor)
            For Each Lista In _listaProveedores.Where(Function(w) w.Seleccionado)
                ' Each ticked supplier entry becomes a catalog record with status `ENPREPARACION`,
                ' so the catalog can show that supplier's product data.
                listaCatalogoProductosProveedores.Add(New EntidadNegocio.MMS.CatalogoProductosProveedor(Lista.Producto, Lista.Proveedor, Lista.Provee, Lista.Fecha, Lista.Cantidad, Lista.Precio, Lista.PrecioEmpaque, False, CByte(EntidadNegocio.General.EnumEstatus.EstadoCatalogoProductoProveedor.ENPREPARACION)))
            Next

            Dim catalogo As New Plantilla.frmCatalagoPlus(EntidadNegocio.General.EnumCatalago.Catalogo.Producto, 3, False, {6}, "Orden Compra", 0, listaCatalogoProductosProveedores)
            catalogo.ShowDialog()

            ' Only OK processes the chosen products; closing the catalog any other way leaves the
            ' order as it was.
            If catalogo.DialogResult = Windows.Forms.DialogResult.OK Then
                For Each producto In catalogo.Productos
                    Try
                        ' Declining the in-transit prompt exits the whole handler, so products
                        ' after this one in the selection are not processed.
                        If producto.EnTransito Then
                            If MessageBox.Show("El producto se encuentra en transito. Desea Incluir igualmente.", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> Windows.Forms.DialogResult.Yes Then Exit Sub
                        End If

                        ' A product already in the order also ends the loop, after an error naming
                        ' that product.
                        If _orden.Detalle.Exists(Function(w) w.Producto.Id = producto.Id) Then
                            MessageBox.Show("El producto " & producto.Descripcion & " que esta intentando incluir ya esta en la orden.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Exit Sub
                        End If
                        ' When `ObtenerSugerido` returns True and the order has lines, the product
                        ' grid and totals are refreshed. The current cell then moves to column 2
                        ' of the last row.
                        If _ctrlOrden.ObtenerSugerido(_orden, producto.Id) Then
                            If _orden.Detalle.Count > 0 Then
                                InicializarInfoProducto(True, "")
                                TotalizarOrden()
                                dgProductos.CurrentCell = dgProductos.Rows(dgProductos.RowCount - 1).Cells(2)
                            Else
                                MessageBox.Show("No existe informacion para mostrar", "No existe informacion para mostrar", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            End If
                        Else
                            MessageBox.Show("No existe informacion para mostrar para el producto " & producto.Descripcion, "No existe informacion para mostrar", MessageBoxButtons.OK, MessageBoxIcon.Error)

                        End If
                    Catch ex As Exception
                        ' The inner Try reports a failure for one product and lets the loop
                        ' continue with the next.
                        MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End Try
                Next
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub MenuInsertarSuprimir1_MenuSuprimir(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuInsertarSuprimir1.MenuSuprimir
        Me.EliminarProducto()
    End Sub

    ''' <summary>
    ''' Marks detail lines `Inhabilitado` instead of removing them, and sends each through
    ''' `ActualizarDetalle`. It then rebuilds the detail grid, supplier prices, order total and
    ''' header. `Eliminandoproducto` is True while this runs; because the Catch is empty, an
    ''' exception skips resetting it to False.
    ''' </summary>
    Private Sub EliminarProducto()
        Try
            ' With a single row the pending edit is discarded; otherwise it is committed.
            ' `CancelEdit` below then runs in both cases.
            If dgProductos.RowCount = 1 Then
                dgProductos.CancelEdit()

            Else
                dgProductos.EndEdit()
            End If
            Me.Eliminandoproducto = True
            dgProductos.CancelEdit()

            If dgProductos.RowCount > 0 Then
                ' The return value is not used; the `Exists` check below decides which lines are
                ' affected.
                Verificarchecks()
                If _orden.Detalle.Exists(Function(x) x.Seleccionado = True) Then
                    For Each d In _orden.Detalle.FindAll(Function(x) x.Seleccionado = True)
                        d.Estatus = EntidadNegocio.General.EnumEstatus.Registro.Inhabilitado
                        _ctrlOrden.ActualizarDetalle(d)
                    Next
                Else
                    ' If no line is ticked, only the grid's current row is disabled. For example,
                    ' with rows A and B unticked and B current, only B changes.
                    CType(dgProductos.CurrentRow.DataBoundItem, EntidadNegocio.MMS.OrdenCompraDet2).Estatus = EntidadNegocio.General.EnumEstatus.Registro.Inhabilitado
                    _ctrlOrden.ActualizarDetalle(dgProductos.CurrentRow.DataBoundItem)
                End If

            End If
            ' The grid is redrawn before totals are recalculated, so the header shows the total
            ' without the disabled lines.
            MostrarDetalleOrden(True, False)
            ActualizarPreciosProveedores()

            _ctrlOrden.ActualizarTotalOrden(_orden)
            InicializarCabeceraOrden()

            Me.Eliminandoproducto = False
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' With `opcion` 0, returns True if any row's item is ticked. With 1, returns True if any row's
    ''' supplier `Id` equals `_proveedor`. Any other value returns False. The loop checks every row
    ''' without stopping early, and an error returns False.
    ''' </summary>
    Private Function Verificarchecks(Optional ByVal opcion As Byte = 0) As Boolean
        Try
            Dim _id As Boolean = False
            For Each r As DataGridViewRow In dgProductos.Rows
                If opcion = 0 Then
                    If CType(r.DataBoundItem, EntidadNegocio.MMS.OrdenCompraDet2).Seleccionado Then
                        _id = True
                    End If
                ElseIf opcion = 1 Then 'Por proveedor
                    If CType(r.DataBoundItem, EntidadNegocio.MMS.OrdenCompraDet2).Proveedor.Id = _proveedor Then
                        _id = True
                    End If
                End If
            Next
            Return _id
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Each change of the search text refilters the product information, using that text.
    ''' </summary>
    Private Sub MenuInsertarSuprimir1_MenuTextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuInsertarSuprimir1.MenuTextChanged
        InicializarInfoProducto(True, MenuInsertarSuprimir1.txtBuscar.Text)
    End Sub

    ''' <summary>
    ''' Requires at least one ticked supplier. It opens `frmOrdenCompraSugerir` with the current
    ''' days and toggles, and on OK copies the dialog's values back to the toolbar and `_orden`. It
    ''' then asks for suggestions across all products.
    ''' </summary>
    Private Sub TSBtnSugerir_Click(sender As Object, e As EventArgs) Handles TSBtnSugerir.Click
        Try

            If Not _listaProveedores.Exists(Function(w) w.Seleccionado) Then
                MessageBox.Show("Existen datos o registros con información incompleta, debe tildar al menos un proveedor ", "Existen datos o registros con información incompleta", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            ' The text is converted implicitly to Integer, so non-numeric input throws into the
            ' empty Catch. An empty suggested-days box is sent to the dialog as 1.
            Dim dias As Integer = TSTBxPromdioDias.Text
            Dim diasSugerido As Integer
            If TSTBxDiasSugerido.Text = "" Then
                diasSugerido = 1
            Else
                diasSugerido = TSTBxDiasSugerido.Text
            End If

            Dim catalogoSugerido As New frmOrdenCompraSugerir(dias, diasSugerido, IIf(TSLblFallas.BackColor = Color.LightGreen, True, False), IIf(TSLblExistencias.BackColor = Color.LightGreen, True, False))
            catalogoSugerido.ShowDialog()

            If catalogoSugerido.DialogResult = Windows.Forms.DialogResult.OK Then
                TSTBxPromdioDias.Text = catalogoSugerido.txtPromdioDias.Text
                TSTBxDiasSugerido.Text = catalogoSugerido.txtDiasSugerido.Text
                TSLblExistencias.BackColor = catalogoSugerido.BtnExistencias.BackColor
                TSLblFallas.BackColor = catalogoSugerido.BtnFallas.BackColor

                _orden.Diaspromedioventas = CInt(TSTBxPromdioDias.Text)
                ' Reads the value the dialog just wrote back; empty or non-numeric text throws,
                ' and the empty Catch hides the error.
                _orden.Dias = CInt(TSTBxDiasSugerido.Text)
                _orden.Existencia = IIf(catalogoSugerido.BtnExistencias.BackColor = Color.LightGreen, True, False)
                _orden.Falla = IIf(catalogoSugerido.BtnFallas.BackColor = Color.LightGreen, True, False)

                Me.dgProveedores.EndEdit()

                For Each prov In _listaProveedores
                    ' Same supplier sync as on insert, repeated so the suggestion uses the ticks
                    ' as they are now.
                    _ctrlOrden.Proveedores.Where(Function(a) a.Id = prov.ProveedorId).First.Seleccionado = prov.Seleccionado
                Next


                ' Product id 0 is passed here, while the insert handler passes the id of a chosen
                ' product.
                If _ctrlOrden.ObtenerSugerido(_orden, 0) Then
                    If _orden.Detalle.Count > 0 Then
                        InicializarInfoProducto(True, "")
                        _ctrlOrden.ActualizarTotalOrden(_orden)
                        InicializarCabeceraOrden()
                    Else
                        MessageBox.Show("No existe informacion para mostrar", "No existe informacion para mostrar", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If

                End If

                ' With Existencias on, the suggested-days box is cleared after the suggestion.
                ' `TSTBxDiasSugerido_TextChanged` is empty, so `_orden.Dias` keeps its value.
                If TSLblExistencias.BackColor = Color.LightGreen Then
                    TSTBxDiasSugerido.Text = ""
                End If
            End If


        Catch ex As Exception

        End Try
    End Sub

    Private Sub TSBtnExistencias_Click(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' When `habilitar` is False, both of the order's day values are reset to 1 before being
    ''' displayed; True shows the current values unchanged. With no order, both boxes show 1.
    ''' </summary>
    Private Sub HabilitarTextboxDias(Optional ByVal habilitar As Boolean = False)
        Try
            If _orden IsNot Nothing Then
                If habilitar = False Then
                    _orden.Diaspromedioventas = 1
                    _orden.Dias = 1
                End If
                TSTBxPromdioDias.Text = _orden.Diaspromedioventas.ToString()
                TSTBxDiasSugerido.Text = _orden.Dias.ToString()
            Else
                TSTBxPromdioDias.Text = 1
                TSTBxDiasSugerido.Text = 1
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub TSBtnFallas_Click(sender As Object, e As EventArgs)
    End Sub

    Private Sub TSTBxPromdioDias_TextChanged(sender As Object, e As EventArgs) Handles TSTBxPromdioDias.TextChanged
        Try
            ' The box is kept between 1 and 180. For example, "" becomes "1", "0" becomes "1" and
            ' "250" becomes "180". Each reassignment raises this event again, which then finds the
            ' value in range.
            If TSTBxPromdioDias.Text = String.Empty Then
                TSTBxPromdioDias.Text = 1
            End If
            ' These comparisons convert the text implicitly; non-numeric text throws into the
            ' empty Catch, leaving `_orden` not updated.
            If TSTBxPromdioDias.Text < 1 Then
                TSTBxPromdioDias.Text = 1
            ElseIf TSTBxPromdioDias.Text > 180 Then
                TSTBxPromdioDias.Text = 180
            End If

            If _orden IsNot Nothing Then
                _orden.Diaspromedioventas = CInt(TSTBxPromdioDias.Text)
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub TSTBxDiasSugerido_TextChanged(sender As Object, e As EventArgs) Handles TSTBxDiasSugerido.TextChanged

    End Sub

    ''' <summary>
    ''' Edits are cancelled unless the action is `AGREGAR_REGISTRO` or `CARGAR_REGISTRO`, or the
    ''' order is `Creada`.
    ''' </summary>
    Private Sub dgProductos_CellBeginEdit(sender As Object, e As DataGridViewCellCancelEventArgs) Handles dgProductos.CellBeginEdit
        Try
            If CType(Me.dgProductos.CurrentRow.DataBoundItem, EntidadNegocio.MMS.OrdenCompraDet2) IsNot Nothing Then
                If _accion = Plantilla.MenuMaestro.AccionMenu.AGREGAR_REGISTRO Or _accion = Plantilla.MenuMaestro.AccionMenu.CARGAR_REGISTRO Or _
                               _orden.Estatus = EntidadNegocio.General.EnumEstatus.EstadoOrdenCompra.Creada Then
                    ' Before an edit in column 4 the current `Costo` is stored in `montoAnt`;
                    ' before an edit in column 10 the current `Cantidad` is stored in `cantAnt`.
                    ' This keeps the values from before the edit.
                    If e.ColumnIndex = 4 Then
                        Me.montoAnt = CType(Me.dgProductos.CurrentRow.DataBoundItem, EntidadNegocio.MMS.OrdenCompraDet2).Costo
                    ElseIf e.ColumnIndex = 10 Then
                        Me.cantAnt = CType(Me.dgProductos.CurrentRow.DataBoundItem, EntidadNegocio.MMS.OrdenCompraDet2).Cantidad
                    ElseIf e.ColumnIndex = 0 Then

                    End If
                Else
                    e.Cancel = True
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub


#End Region


End Class

#Region "FUNCIONES COMPARTIDAS"

#End Region

#Region "ENUMERACION"

#End Region

#Region "PUBLICO"

#End Region
