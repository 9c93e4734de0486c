' Handles the selection side of the catalogue picker: marking or clearing every item in the
' current catalogue, and confirming a pick from the grid. _miCatalago decides which entity list is
' touched. The marks live in each entity's Seleccionado flag, so they stay on the objects when
' MostrarItems redraws the grid. Both bulk handlers set chkSoloSeleccionados first, then change
' the flags, then redraw. Double-click and Enter call Aceptar only in single-selection mode and
' only when the grid has rows. Picking a search field moves focus to the search box.
Imports EntidadNegocio.General
Imports EntidadNegocio.MMS
Imports LogicaNegocio.General
Imports EntidadNegocio.CMS
Imports EntidadNegocio.FMS
Imports EntidadNegocio.SDS


Partial Public Class frmCatalagoPlus
    Inherits FrmPlantilla

    ''' <summary>
    ''' Sets Seleccionado on every entity in the list behind the current catalogue. The Ifs are
    ''' separate rather than ElseIf, but _miCatalago holds one value, so at most one loop runs. A
    ''' catalogue with no block here marks nothing, yet the filter is still turned on and the grid
    ''' is redrawn.
    ''' </summary>
    Private Sub btnMarcarTodo_Click(sender As Object, e As EventArgs) Handles btnMarcarTodo.Click
        Try
            ' Marking everything also turns on the selected-only filter, so the grid then lists
            ' every item as marked.
            Me.chkSoloSeleccionados.Checked = True

            ' The three product catalogues share the single _productos list.
            If Me._miCatalago = EnumCatalago.Catalogo.Productos Or Me._miCatalago = EnumCatalago.Catalogo.ProductosActivos Or Me._miCatalago = EnumCatalago.Catalogo.ProductosPorSociedad Then
                ' If the list for the current catalogue is Nothing, For Each throws, the Catch
                ' reports it and MostrarItems is skipped, so the grid keeps its old state.
                For Each p As Producto In _productos
                    p.Seleccionado = True
                Next
            End If
            If Me._miCatalago = EnumCatalago.Catalogo.Proveedores Then
                For Each p As Proveedor In _proveedores
                    p.Seleccionado = True
                Next
            End If
            If Me._miCatalago = EnumCatalago.Catalogo.Clientes Then
                For Each p As Cliente In _clientes
                    p.Seleccionado = True
                Next
            End If
            If Me._miCatalago = EnumCatalago.Catalogo.Categorias Then
                For Each p As Categoria In _categorias
                    p.Seleccionado = True
                Next
            End If
            If Me._miCatalago = EnumCatalago.Catalogo.SubCategorias Then
                ' SubCategorias uses the Categoria type but its own _subCategorias list, so
                ' marking subcategories leaves _categorias unchanged.
                For Each p As Categoria In _subCategorias
                    p.Seleccionado = True
                Next
            End If
            If Me._miCatalago = EnumCatalago.Catalogo.Fabricantes Then
                For Each p As Fabricante In _fabricantes
                    p.Seleccionado = True
                Next
            End If
            If Me._miCatalago = EnumCatalago.Catalogo.Tipos Then
                For Each p As TipoProducto In _tipoProductos
                    p.Seleccionado = True
                Next
            End If
            If Me._miCatalago = EnumCatalago.Catalogo.Facturas Then
                For Each p As FacturaCab In _facturasCab
                    p.Seleccionado = True
                Next
            End If
            ' Devoluciones marks the same _facturasCab list as Facturas. DevolucionesCompra below
            ' uses _devolucionesCab, and both are read as FacturaCab.
            If Me._miCatalago = EnumCatalago.Catalogo.Devoluciones Then
                For Each p As FacturaCab In _facturasCab
                    p.Seleccionado = True
                Next
            End If
            If Me._miCatalago = EnumCatalago.Catalogo.DevolucionesCompra Then
                For Each p As FacturaCab In _devolucionesCab
                    p.Seleccionado = True
                Next
            End If
            If Me._miCatalago = EnumCatalago.Catalogo.OrdenesCompra Then
                For Each p As OrdenCompraCab2 In _ordenesCompra
                    p.Seleccionado = True
                Next
            End If
            If Me._miCatalago = EnumCatalago.Catalogo.ComprasCab Then
                ' ComprasCab and DevComprasCab share the OrdenCompraCab type but keep separate
                ' lists, so marking one never marks the other.
                For Each p As OrdenCompraCab In _comprasCab
                    p.Seleccionado = True
                Next
            End If
            If Me._miCatalago = EnumCatalago.Catalogo.DevComprasCab Then
                For Each p As OrdenCompraCab In _devComprasCab
                    p.Seleccionado = True
                Next
            End If
            If Me._miCatalago = EnumCatalago.Catalogo.ComprasDet Then
                For Each p As OrdenCompraDet In _comprasDet
                    p.Seleccionado = True
                Next
            End If
            If Me._miCatalago = EnumCatalago.Catalogo.Sociedad Then
                For Each p As Sociedad In _sociedades
                    p.Seleccionado = True
                Next
            End If
            ' Redraw only after every flag is set, so the grid reflects the whole change at once.
            MostrarItems()
        Catch ex As Exception
            ' The loops change the entities in place. If a failure stops a loop partway, the items
            ' already marked stay marked, but the grid is not redrawn to show them.
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Mirror of btnMarcarTodo_Click: clears every flag in the current catalogue and turns the
    ''' selected-only filter off.
    ''' </summary>
    Private Sub btnDesmarcarTodo_Click(sender As Object, e As EventArgs) Handles btnDesmarcarTodo.Click
        Try
            Me.chkSoloSeleccionados.Checked = False

            ' Uses the same dispatch as btnMarcarTodo_Click. A catalogue added to one handler
            ' needs a matching block in the other, or its flags can be set but never cleared.
            If Me._miCatalago = EnumCatalago.Catalogo.Productos Or Me._miCatalago = EnumCatalago.Catalogo.ProductosActivos Or Me._miCatalago = EnumCatalago.Catalogo.ProductosPorSociedad Then
                For Each p As Producto In _productos
                    p.Seleccionado = False
                Next
            End If
            If Me._miCatalago = EnumCatalago.Catalogo.Proveedores Then
                For Each p As Proveedor In _proveedores
                    p.Seleccionado = False
                Next
            End If
            If Me._miCatalago = EnumCatalago.Catalogo.Clientes Then
                For Each p As Cliente In _clientes
                    p.Seleccionado = False
                Next
            End If
            If Me._miCatalago = EnumCatalago.Catalogo.Categorias Then
                For Each p As Categoria In _categorias
                    p.Seleccionado = False
                Next
            End If
            If Me._miCatalago = EnumCatalago.Catalogo.SubCategorias Then
                For Each p As Categoria In _subCategorias
                    p.Seleccionado = False
                Next
            End If
            If Me._miCatalago = EnumCatalago.Catalogo.Fabricantes Then
                For Each p As Fabricante In _fabricantes
                    p.Seleccionado = False
                Next
            End If
            If Me._miCatalago = EnumCatalago.Catalogo.Tipos Then
                For Each p As TipoProducto In _tipoProductos
                    p.Seleccionado = False
                Next
            End If
            If Me._miCatalago = EnumCatalago.Catalogo.Facturas Then
                For Each p As FacturaCab In _facturasCab
                    p.Seleccionado = False
                Next
            End If
            If Me._miCatalago = EnumCatalago.Catalogo.Devoluciones Then
                For Each p As FacturaCab In _facturasCab
                    p.Seleccionado = False
                Next
            End If
            If Me._miCatalago = EnumCatalago.Catalogo.DevolucionesCompra Then
                For Each p As FacturaCab In _devolucionesCab
                    p.Seleccionado = False
                Next
            End If
            If Me._miCatalago = EnumCatalago.Catalogo.OrdenesCompra Then
                For Each p As OrdenCompraCab2 In _ordenesCompra
                    p.Seleccionado = False
                Next
            End If
            If Me._miCatalago = EnumCatalago.Catalogo.ComprasCab Then
                For Each p As OrdenCompraCab In _comprasCab
                    p.Seleccionado = False
                Next
            End If
            If Me._miCatalago = EnumCatalago.Catalogo.DevComprasCab Then
                For Each p As OrdenCompraCab In _devComprasCab
                    p.Seleccionado = False
                Next
            End If
            If Me._miCatalago = EnumCatalago.Catalogo.ComprasDet Then
                For Each p As OrdenCompraDet In _comprasDet
                    p.Seleccionado = False
                Next
            End If
            If Me._miCatalago = EnumCatalago.Catalogo.Sociedad Then
                For Each p As Sociedad In _sociedades
                    p.Seleccionado = False
                Next
            End If
            ' Redraw after clearing, or the grid would still show the old marks.
            MostrarItems()
        Catch ex As Exception
            ' After a failure partway through, some flags are already cleared while the grid still
            ' shows the old marks, because MostrarItems was skipped.
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Double-click confirms only in single-selection mode and only when the grid has at least one
    ''' row; otherwise it does nothing.
    ''' </summary>
    Private Sub dgCatalago_DoubleClick(sender As Object, e As EventArgs) Handles dgCatalago.DoubleClick
        If Not Me._multiSeleccion Then
            ' The control-level DoubleClick fires anywhere on the grid, headers included. So with
            ' at least one row, Aceptar runs even if the double-click did not land on a row.
            If Me.dgCatalago.Rows.Count > 0 Then
                Aceptar()
            Else
                Return
            End If
        End If
    End Sub

    Private Sub dgCatalago_KeyDown(sender As Object, e As KeyEventArgs) Handles dgCatalago.KeyDown
        Try
            ' Keys.Enter and Keys.Return are the same key code, so either test matches the Enter
            ' key.
            If (e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Return) Then
                ' In multi-selection mode Enter is ignored here, matching the double-click rule.
                If Not Me._multiSeleccion Then
                    ' An empty grid has no row to confirm, so Aceptar is not called.
                    If Me.dgCatalago.Rows.Count > 0 Then
                        ' Unlike the double-click handler, this path is inside Try, so an
                        ' exception from Aceptar is reported in a message box rather than
                        ' propagating.
                        Aceptar()
                    Else
                        Return
                    End If
                Else
                    Return
                End If
            End If
        Catch ex As Exception
            ' The message box uses the form's own title, the same as the bulk mark and clear
            ' handlers.
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub cboBuscarPor_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboBuscarPor.SelectedIndexChanged
        ' A failure to move focus is swallowed with no message, unlike the other handlers in this
        ' class.
        Try

            ' Moving focus to the search box lets the user type straight after picking the search
            ' field.
            Me.txtBuscar.Focus()

        Catch ex As Exception
        End Try
    End Sub

End Class
