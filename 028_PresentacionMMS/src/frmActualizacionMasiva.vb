' A Windows Forms screen for bulk-editing products. It loads one product list into
' `_listaProducto`, shows it in `dgActualizacionMasiva` and lets the user narrow the grid by
' description text, product type or manufacturer. Each bulk action (priority, discount, discount
' days, sales block, sensitive, dollarized, inventory flags and quantities) changes every product
' whose `Seleccionado` is true and sets `Editable` on it. On accept, only the `Editable` items are
' sent to `CtrlProducto.ActualizarProductoMasivo`, and the list is then reloaded. Most handlers
' catch exceptions and do nothing with them, so a failed step leaves the grid as it was.
Imports Presentacion.Plantilla

Public Class frmActualizacionMasiva

#Region "Atributos"
    ''' <summary>
    ''' Active product types sorted by description, with a final "TODAS" entry of Id 0 that means no
    ''' type filter.
    ''' </summary>
    Dim _tipos As New List(Of EntidadNegocio.MMS.TipoProducto)
    Dim _fabricantes As New List(Of EntidadNegocio.MMS.Fabricante)
    ''' <summary>
    ''' The one shared product list. Every filter binds the grid to a subset of these same objects,
    ''' so edits made in any view land here and are what gets saved.
    ''' </summary>
    Dim _listaProducto As New List(Of EntidadNegocio.General.ProductoLight)
    Dim _ctrlProducto As New LogicaNegocio.MMS.CtrlProducto
    ''' <summary>
    ''' The type and manufacturer ids from the last combo selection. Both start at 0 and are also
    ''' passed to the list query whenever the products are reloaded.
    ''' </summary>
    Private _idtipo As Integer
    Private _idFabricante As Integer
#End Region

#Region "Menu"
    Private Sub MarcarTodosToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MarcarTodosToolStripMenuItem.Click
        MarcarLista(True)
    End Sub

    Private Sub DesmarcarTodosToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DesmarcarTodosToolStripMenuItem.Click
        MarcarLista(False)
    End Sub

    ''' <summary>
    ''' Walks the grid rows, not `_listaProducto`, so only products shown under the current filter
    ''' are checked or unchecked. `EndEdit` first commits any cell still being edited so it is not
    ''' lost.
    ''' </summary>
    Private Sub MarcarLista(ByVal valor As Boolean)
        dgActualizacionMasiva.EndEdit()

        For Each row As DataGridViewRow In dgActualizacionMasiva.Rows
            CType(row.DataBoundItem, EntidadNegocio.General.ProductoLight).Seleccionado = valor
        Next
        dgActualizacionMasiva.Refresh()
    End Sub

#End Region

#Region "Prioridad"
    Private Sub tstPrioridad_KeyPress(sender As Object, e As KeyPressEventArgs) Handles tstPrioridad.KeyPress
        Try

            dgActualizacionMasiva.EndEdit()
            ' Chr(13) is Enter. The batch runs only on Enter with some text, so typing digits does
            ' nothing until then.
            If e.KeyChar = Chr(13) And Not tstPrioridad.Text = "" Then


                If Not IsNothing(_listaProducto) Then
                    ' Text that is not a number from 1 to 5 gets the warning. After it the box is
                    ' still cleared and the menu closed.
                    If Not IsNumeric(tstPrioridad.Text) OrElse tstPrioridad.Text < 1 OrElse tstPrioridad.Text > 5 Then
                        MessageBox.Show("La prioridad debe tener un valor entre 1 y 5", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Else
                        ' The selection comes from the whole list, not the grid, so selected
                        ' products hidden by the current filter also change. `Editable` marks each
                        ' one for saving on accept.
                        For Each Laboratorio As EntidadNegocio.General.ProductoLight In _listaProducto.Where(Function(s) s.Seleccionado).ToList
                            Laboratorio.Seleccionado = True
                            Laboratorio.Editable = True
                            Laboratorio.Prioridad = tstPrioridad.Text
                        Next
                    End If
                    dgActualizacionMasiva.Refresh()
                    tstPrioridad.Text = ""
                    ContextMenuStrip1.Visible = False
                End If
            End If

        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region "Buscar"
    Private Sub txtBuscar_TextChanged(sender As Object, e As EventArgs) Handles txtBuscar.TextChanged
        Buscar()
    End Sub
    Sub Buscar()
        Try
            dgActualizacionMasiva.AutoGenerateColumns = False
            dgActualizacionMasiva.DataSource = Nothing
            ' Always filters the full list by description, case-insensitive, ignoring the type and
            ' manufacturer combos. For example, "ibu" matches "IBUPROFENO". A null description
            ' throws, and the catch leaves the previous grid contents.
            dgActualizacionMasiva.DataSource = (From a In _listaProducto Where a.Descripcion.ToUpper.Contains(txtBuscar.Text.ToUpper) Select a).ToList
        Catch ex As Exception
        End Try
    End Sub

    Sub MostrarCantidadFilas()
        Try
            ' Shows the size of the full list in the first column's header, for example 250
            ' products gives "250". Filtering does not change it.
            Dim CantidadFilas As String = _listaProducto.Count
            dgActualizacionMasiva.Columns(0).HeaderText = CantidadFilas
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "TipoProducto"
    Sub ObtenerTipoProducto()
        Try
            Dim ctrl As New LogicaNegocio.MMS.CtrlTipoProducto

            ' Only records with status `Activo` are kept, ordered by description.
            _tipos = (From f As EntidadNegocio.MMS.TipoProducto In ctrl.ObtenerItems().FindAll(Function(f) f.Estatus = EntidadNegocio.General.EnumEstatus.Registro.Activo)
                      Order By f.Descripcion).ToList()

            Dim fila As New EntidadNegocio.MMS.TipoProducto
            fila.Id = 0
            fila.Descripcion = "TODAS"
            ' Added after sorting, so "TODAS" is always the last item. Its Id 0 is the value
            ' `BuscarProductos` treats as "no filter".
            _tipos.Add(fila)
        Catch ex As Exception
        End Try
    End Sub

    Sub MostrarTipoProducto()
        Try
            Me.cmbTipoProducto.ValueMember = "Id"
            Me.cmbTipoProducto.DisplayMember = "Descripcion"
            Me.cmbTipoProducto.DataSource = _tipos
            ' Clears the selection the data binding makes, so no type counts as chosen until the
            ' load sets the text to "TODAS".
            cmbTipoProducto.SelectedItem = Nothing
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "Fabricante"
    Sub ObtenerFabricante()
        Try
            Dim ctrl As New LogicaNegocio.MMS.CtrlFabricante

            _fabricantes = (From f As EntidadNegocio.MMS.Fabricante In ctrl.ObtenerItems().FindAll(Function(f) f.Estatus = EntidadNegocio.General.EnumEstatus.Registro.Activo)
                            Order By f.Descripcion).ToList()

            Dim fila As New EntidadNegocio.MMS.Fabricante
            fila.Id = 0
            fila.Descripcion = "TODAS"
            _fabricantes.Add(fila)

        Catch ex As Exception
        End Try
    End Sub

    Sub MostrarFabricante()
        Try
            Me.cmbFabricante.ValueMember = "Id"
            Me.cmbFabricante.DisplayMember = "Descripcion"
            Me.cmbFabricante.DataSource = _fabricantes
            cmbFabricante.SelectedItem = Nothing
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmbFabricante_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbFabricante.KeyPress
        ' Swallows every keystroke so the combo can only be changed by picking from its list,
        ' never by typed text.
        e.Handled = True
    End Sub

    Private Sub cmbTipoProducto_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbTipoProducto.KeyPress
        e.Handled = True
    End Sub
#End Region

#Region "Funciones"
    Private Sub BuscarProductos()
        ' A null selection leaves the stored id unchanged, so the previous filter value stays in
        ' effect.
        If Not IsNothing(cmbTipoProducto.SelectedItem) Then _idtipo = CType(cmbTipoProducto.SelectedItem, EntidadNegocio.MMS.TipoProducto).Id
        If Not IsNothing(cmbFabricante.SelectedItem) Then _idFabricante = CType(cmbFabricante.SelectedItem, EntidadNegocio.MMS.Fabricante).Id

        ' A type of 6 with manufacturer 0 shows only type 6. With both non-zero, the manufacturer
        ' query runs second and replaces the data source, so the grid shows every product of that
        ' manufacturer. Both at 0 rebinds the full list.
        If _idtipo <> 0 Or _idFabricante <> 0 Then
            If _idtipo <> 0 Then
                dgActualizacionMasiva.AutoGenerateColumns = False
                dgActualizacionMasiva.DataSource = Nothing
                dgActualizacionMasiva.DataSource = (From x In _listaProducto Where x.IdTipoProducto = _idtipo Select x).ToList
            End If

            If _idFabricante <> 0 Then
                dgActualizacionMasiva.AutoGenerateColumns = False
                dgActualizacionMasiva.DataSource = Nothing
                dgActualizacionMasiva.DataSource = (From x In _listaProducto Where x.IdFabricante = _idFabricante Select x).ToList
            End If
        Else
            dgActualizacionMasiva.AutoGenerateColumns = False
            dgActualizacionMasiva.DataSource = Nothing
            dgActualizacionMasiva.DataSource = _listaProducto
        End If

        dgActualizacionMasiva.Refresh()

    End Sub
#End Region

#Region "Buscar Productos"
    ''' <summary>
    ''' Order matters: the product list must be loaded before it is bound and counted, and the
    ''' combos must be filled before their text is set. Setting the text to "TODAS" selects the Id 0
    ''' entry.
    ''' </summary>
    Private Sub frmActualizacionMasiva_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            txtBuscar.Select()
            txtBuscar.Focus()
            ObtenerListaProductos()
            MostarListaProductos()
            MostrarCantidadFilas()
            ObtenerTipoProducto()
            MostrarTipoProducto()
            ObtenerFabricante()
            MostrarFabricante()
            cmbTipoProducto.Text = "TODAS"
            cmbFabricante.Text = "TODAS"

        Catch ex As Exception
        End Try

    End Sub
    Private Sub ObtenerListaProductos()
        Try
            ' The ids are 0 on first load. On later reloads they hold whatever `BuscarProductos`
            ' last stored.
            _listaProducto = _ctrlProducto.ObtenerListaProductosMasiva(_idtipo, _idFabricante)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Public Sub MostarListaProductos()
        Try
            dgActualizacionMasiva.AutoGenerateColumns = False
            dgActualizacionMasiva.DataSource = Nothing
            dgActualizacionMasiva.DataSource = _listaProducto
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub frmActualizacionMasiva_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try
            ' Passes key presses on the form to the accept/cancel menu control, which decides what
            ' each key does.
            MenuAceptarCancelar1.TeclaPresionada(e.KeyCode)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub dgActualizacionMasiva_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs) Handles dgActualizacionMasiva.EditingControlShowing
        Try


            ' The four integer columns get the `Entero` formatting from the shared template
            ' utility. Other columns keep the grid's default editor.
            Dim colIndice As Integer = dgActualizacionMasiva.CurrentCell.ColumnIndex
            Dim colNombre As String = dgActualizacionMasiva.Columns(colIndice).Name.ToString()

            If colNombre = "colPrioridad" Then
                UtilidadPlantilla.FormatoCeldaGrid(dgActualizacionMasiva, e, colIndice, UtilidadPlantilla.TipoFormato.Entero)
            End If

            If colNombre = "colDescuento" Then
                UtilidadPlantilla.FormatoCeldaGrid(dgActualizacionMasiva, e, colIndice, UtilidadPlantilla.TipoFormato.Entero)
            End If
            If colNombre = "ColumInvFar" Then
                UtilidadPlantilla.FormatoCeldaGrid(dgActualizacionMasiva, e, colIndice, UtilidadPlantilla.TipoFormato.Entero)
            End If

            If colNombre = "ColumInvProv" Then
                UtilidadPlantilla.FormatoCeldaGrid(dgActualizacionMasiva, e, colIndice, UtilidadPlantilla.TipoFormato.Entero)
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub dgActualizacionMasiva_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles dgActualizacionMasiva.CellEndEdit
        Try
            dgActualizacionMasiva.EndEdit()

            ' Column 3 is priority. A value of 0 or above 5 raises the warning and is reset to 5,
            ' so entering 7 leaves 5.
            If e.ColumnIndex = 3 Then
                Dim prioridad = CType(dgActualizacionMasiva.CurrentRow.DataBoundItem, EntidadNegocio.General.ProductoLight).Prioridad
                If prioridad = 0 Or prioridad > 5 Then
                    MessageBox.Show("La prioridad debe tener un valor entre 1 y 5", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    CType(dgActualizacionMasiva.CurrentRow.DataBoundItem, EntidadNegocio.General.ProductoLight).Prioridad = 5
                End If
            End If

            If e.ColumnIndex = 4 Then
                ' Column 4 is discount. The value is turned into a whole number and written back
                ' with two decimals, so 15 becomes "15.00".
                Dim porcentaje As Integer = Convert.ToInt32(CType(dgActualizacionMasiva.CurrentRow.DataBoundItem, EntidadNegocio.General.ProductoLight).Descuento)
                CType(dgActualizacionMasiva.CurrentRow.DataBoundItem, EntidadNegocio.General.ProductoLight).Descuento = Format(porcentaje, "##,##0.00")
            End If

            ' Any finished cell edit marks the row's product for saving, even if the value did not
            ' change.
            CType(dgActualizacionMasiva.CurrentRow.DataBoundItem, EntidadNegocio.General.ProductoLight).Editable = True
            dgActualizacionMasiva.Refresh()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub tstPorcentaje_KeyPress(sender As Object, e As KeyPressEventArgs) Handles tstPorcentaje.KeyPress
        Try

            dgActualizacionMasiva.EndEdit()
            If e.KeyChar = Chr(13) And Not tstPorcentaje.Text = "" Then

                'Actualiza la grid
                If Not IsNothing(_listaProducto) Then
                    ' Unlike priority, the discount text is assigned without a range check, to
                    ' every selected product in the full list.
                    For Each Laboratorio As EntidadNegocio.General.ProductoLight In _listaProducto.Where(Function(s) s.Seleccionado).ToList
                        Laboratorio.Seleccionado = True
                        Laboratorio.Editable = True
                        Laboratorio.Descuento = tstPorcentaje.Text
                    Next
                End If

                dgActualizacionMasiva.Refresh()
                tstPorcentaje.Text = ""
                ContextMenuStrip1.Visible = False
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub tstDias_KeyPress(sender As Object, e As KeyPressEventArgs) Handles tstDias.KeyPress
        Try

            dgActualizacionMasiva.EndEdit()
            If e.KeyChar = Chr(13) And Not tstDias.Text = "" Then

                'Actualiza la grid
                If Not IsNothing(_listaProducto) Then
                    For Each Laboratorio As EntidadNegocio.General.ProductoLight In _listaProducto.Where(Function(s) s.Seleccionado).ToList
                        Laboratorio.Seleccionado = True
                        Laboratorio.Editable = True
                        Dim fecha = Date.Today
                        ' Turns a number of days into a date counted from today, stored as a
                        ' "yyyy-MM-dd" string. Entering 30 stores the date 30 days ahead.
                        ' Non-numeric text throws, and the catch leaves the box filled and the
                        ' menu open.
                        fecha = fecha.AddDays(tstDias.Text)

                        Laboratorio.FechaDescueno = fecha.ToString("yyyy-MM-dd")
                    Next
                End If

                dgActualizacionMasiva.Refresh()
                tstDias.Text = ""
                ContextMenuStrip1.Visible = False
            End If

        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "Bloqueo Ventas"
    Private Sub MarcarToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MarcarToolStripMenuItem.Click
        dgActualizacionMasiva.EndEdit()
        If Not IsNothing(_listaProducto) Then
            ' Sets the sales block on every selected product in the full list and marks it for
            ' saving. The unmark handler below does the reverse the same way.
            For Each laboratorio As EntidadNegocio.General.ProductoLight In _listaProducto.Where(Function(s) s.Seleccionado).ToList
                laboratorio.BloqVentas = True
                laboratorio.Editable = True
            Next
        End If
        dgActualizacionMasiva.Refresh()
    End Sub

    Private Sub DesmarcarToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DesmarcarToolStripMenuItem.Click
        dgActualizacionMasiva.EndEdit()
        If Not IsNothing(_listaProducto) Then
            For Each laboratorio As EntidadNegocio.General.ProductoLight In _listaProducto.Where(Function(s) s.Seleccionado).ToList
                laboratorio.BloqVentas = False
                laboratorio.Editable = True
            Next
        End If
        dgActualizacionMasiva.Refresh()
    End Sub
#End Region

#Region "Sensibles"
    Private Sub MarcarToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles MarcarToolStripMenuItem1.Click
        dgActualizacionMasiva.EndEdit()
        If Not IsNothing(_listaProducto) Then
            ' Same pattern as the sales block, applied to the `Sensible` flag.
            For Each laboratorio As EntidadNegocio.General.ProductoLight In _listaProducto.Where(Function(s) s.Seleccionado).ToList
                laboratorio.Sensible = True
                laboratorio.Editable = True
            Next
        End If
        dgActualizacionMasiva.Refresh()
    End Sub

    Private Sub DesmarcarToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles DesmarcarToolStripMenuItem1.Click
        dgActualizacionMasiva.EndEdit()
        If Not IsNothing(_listaProducto) Then
            For Each laboratorio As EntidadNegocio.General.ProductoLight In _listaProducto.Where(Function(s) s.Seleccionado).ToList
                laboratorio.Sensible = False
                laboratorio.Editable = True
            Next
        End If
        dgActualizacionMasiva.Refresh()
    End Sub

#End Region

#Region "Dolarizado"
    Private Sub MarcarToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles MarcarToolStripMenuItem2.Click
        dgActualizacionMasiva.EndEdit()
        If Not IsNothing(_listaProducto) Then
            ' Same pattern again, applied to the `Dolarizado` flag.
            For Each laboratorio As EntidadNegocio.General.ProductoLight In _listaProducto.Where(Function(s) s.Seleccionado).ToList
                laboratorio.Dolarizado = True
                laboratorio.Editable = True
            Next
        End If
        dgActualizacionMasiva.Refresh()
    End Sub

    Private Sub DesmarcarToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles DesmarcarToolStripMenuItem2.Click
        dgActualizacionMasiva.EndEdit()
        If Not IsNothing(_listaProducto) Then
            For Each laboratorio As EntidadNegocio.General.ProductoLight In _listaProducto.Where(Function(s) s.Seleccionado).ToList
                laboratorio.Dolarizado = False
                laboratorio.Editable = True
            Next
        End If
        dgActualizacionMasiva.Refresh()
    End Sub
#End Region

#Region "MenuAceptarCancelar"
    Private Sub MenuAceptarCancelar1_MenuAceptar(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuAceptar
        Try
            ' The pending cell edit is committed before validating, so a discount typed but not
            ' yet left still counts.
            dgActualizacionMasiva.EndEdit()
            If ValidarFechaDescuento() Then
                ' Only products marked `Editable` are sent. If the controller returns false,
                ' filters, search text and edits all stay as they are.
                If _ctrlProducto.ActualizarProductoMasivo(_listaProducto.FindAll(Function(x) x.Editable)) Then
                    txtBuscar.Text = ""
                    cmbTipoProducto.Text = "TODAS"
                    cmbFabricante.Text = "TODAS"
                    ' Reloading builds a new list without `Editable` marks, so the next accept
                    ' sends nothing until more edits are made.
                    ObtenerListaProductos()
                    MostarListaProductos()
                    MessageBox.Show("Información guardada con exito", "Guardar información", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
        Catch ex As Exception
        End Try

    End Sub

    Private Sub MenuAceptarCancelar1_MenuCancelar(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuCancelar
        cmbTipoProducto.Text = "TODAS"
        cmbFabricante.Text = "TODAS"
        txtBuscar.Text = ""

        ' Throws away all unsaved edits by reading the products again. The search text is cleared
        ' first, so the reloaded list is shown unfiltered.
        ObtenerListaProductos()
        MostarListaProductos()
        MostrarCantidadFilas()
    End Sub

    Private Function ValidarFechaDescuento() As Boolean
        Dim Validar As Boolean = True
        ' Checks only the rows in the grid, so products hidden by the current filter are not
        ' checked. For example, a discount of 10 with an empty date cell fails. The message is
        ' shown once, however many rows fail.
        For Each row As DataGridViewRow In dgActualizacionMasiva.Rows
            If row.Cells("colDescuento").Value <> 0 And row.Cells("colFechaEnvio").Value = "" Then
                Validar = False
            End If
        Next
        If Validar = False Then
            MessageBox.Show("Debe asignar una fecha de descuento a los productos seleccionados", "", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If

        Return Validar
    End Function

    Private Sub MenuAceptarCancelar1_MenuSalir(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuSalir
        Me.Close()
    End Sub
#End Region


    Private Sub cmbTipoProducto_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbTipoProducto.SelectedIndexChanged
        Try
            ' Clearing the search fires `Buscar`, which rebinds the whole list. `BuscarProductos`
            ' then runs last, so the combo filter is what stays on screen.
            txtBuscar.Text = ""
            BuscarProductos()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmbFabricante_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbFabricante.SelectedIndexChanged
        Try
            txtBuscar.Text = ""
            BuscarProductos()
        Catch ex As Exception
        End Try
    End Sub

#Region "Innvetario Farmacia"
    Private Sub MarcarToolStripMenuItem3_Click(sender As Object, e As EventArgs) Handles MarcarToolStripMenuItem3.Click
        dgActualizacionMasiva.EndEdit()
        If Not IsNothing(_listaProducto) Then
            ' Pharmacy and supplier inventory are kept exclusive: marking pharmacy clears the
            ' supplier flag and zeroes the supplier quantity.
            For Each laboratorio As EntidadNegocio.General.ProductoLight In _listaProducto.Where(Function(s) s.Seleccionado).ToList
                laboratorio.BInvFar = True
                laboratorio.Editable = True
                laboratorio.BInvProv = Not (True)
                laboratorio.InvProv = 0
            Next
        End If
        dgActualizacionMasiva.Refresh()
    End Sub

    Private Sub DesmarcarToolStripMenuItem3_Click(sender As Object, e As EventArgs) Handles DesmarcarToolStripMenuItem3.Click
        dgActualizacionMasiva.EndEdit()
        If Not IsNothing(_listaProducto) Then
            For Each laboratorio As EntidadNegocio.General.ProductoLight In _listaProducto.Where(Function(s) s.Seleccionado).ToList
                ' Unmarking pharmacy inventory also resets its quantity to 0 and leaves the
                ' supplier flag as it is.
                laboratorio.BInvFar = Not (True)
                laboratorio.Editable = True
                laboratorio.InvFar = 0
            Next
        End If
        dgActualizacionMasiva.Refresh()
    End Sub
#End Region

#Region "Inventario Proveedor"
    Private Sub MarcarToolStripMenuItem4_Click(sender As Object, e As EventArgs) Handles MarcarToolStripMenuItem4.Click
        dgActualizacionMasiva.EndEdit()
        If Not IsNothing(_listaProducto) Then
            For Each laboratorio As EntidadNegocio.General.ProductoLight In _listaProducto.Where(Function(s) s.Seleccionado).ToList
                ' The mirror of the pharmacy case: marking the supplier flag clears the pharmacy
                ' flag and its quantity.
                laboratorio.BInvProv = True
                laboratorio.Editable = True
                laboratorio.BInvFar = Not (True)
                laboratorio.InvFar = 0
            Next
        End If
        dgActualizacionMasiva.Refresh()
    End Sub

    Private Sub DesmarcarToolStripMenuItem4_Click(sender As Object, e As EventArgs) Handles DesmarcarToolStripMenuItem4.Click
        dgActualizacionMasiva.EndEdit()
        If Not IsNothing(_listaProducto) Then
            For Each laboratorio As EntidadNegocio.General.ProductoLight In _listaProducto.Where(Function(s) s.Seleccionado).ToList
                laboratorio.BInvProv = Not (True)
                laboratorio.Editable = True
                laboratorio.InvProv = 0
            Next
        End If
        dgActualizacionMasiva.Refresh()
    End Sub
#End Region

    Private Sub tstCantidadInvFar_KeyPress(sender As Object, e As KeyPressEventArgs) Handles tstCantidadInvFar.KeyPress
        dgActualizacionMasiva.EndEdit()
        If e.KeyChar = Chr(13) And Not tstCantidadInvFar.Text = "" Then

            'Actualiza la grid
            If Not IsNothing(_listaProducto) Then
                ' The quantity goes only to products that are both selected and flagged for
                ' pharmacy inventory. Selected products without the flag are skipped.
                For Each Producto As EntidadNegocio.General.ProductoLight In _listaProducto.Where(Function(s) s.Seleccionado And s.BInvFar).ToList
                    Producto.Seleccionado = True
                    Producto.Editable = True
                    Producto.InvFar = tstCantidadInvFar.Text
                Next
            End If

            dgActualizacionMasiva.Refresh()
            tstCantidadInvFar.Text = ""
            ContextMenuStrip1.Visible = False
        End If
    End Sub

    Private Sub tstCantidadInvProv_KeyPress(sender As Object, e As KeyPressEventArgs) Handles tstCantidadInvProv.KeyPress
        dgActualizacionMasiva.EndEdit()
        If e.KeyChar = Chr(13) And Not tstCantidadInvProv.Text = "" Then

            'Actualiza la grid
            If Not IsNothing(_listaProducto) Then
                ' As above, but only for products flagged for supplier inventory.
                For Each Producto As EntidadNegocio.General.ProductoLight In _listaProducto.Where(Function(s) s.Seleccionado And s.BInvProv).ToList
                    Producto.Seleccionado = True
                    Producto.Editable = True
                    Producto.InvProv = tstCantidadInvProv.Text
                Next
            End If

            dgActualizacionMasiva.Refresh()
            tstCantidadInvProv.Text = ""
            ContextMenuStrip1.Visible = False
        End If
    End Sub

    Private Sub dgActualizacionMasiva_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgActualizacionMasiva.CellContentClick
        Try
            ' Commits the clicked checkbox first so the flags below read its new value.
            dgActualizacionMasiva.EndEdit()
            ' Pharmacy is tested first, so if both flags end up true, pharmacy is kept and the
            ' supplier flag and quantity are cleared.
            If CType(dgActualizacionMasiva.CurrentRow.DataBoundItem, EntidadNegocio.General.ProductoLight).BInvFar Then
                CType(dgActualizacionMasiva.CurrentRow.DataBoundItem, EntidadNegocio.General.ProductoLight).BInvProv = False
                CType(dgActualizacionMasiva.CurrentRow.DataBoundItem, EntidadNegocio.General.ProductoLight).InvProv = 0
            End If
            If CType(dgActualizacionMasiva.CurrentRow.DataBoundItem, EntidadNegocio.General.ProductoLight).BInvProv Then
                CType(dgActualizacionMasiva.CurrentRow.DataBoundItem, EntidadNegocio.General.ProductoLight).BInvFar = False
                CType(dgActualizacionMasiva.CurrentRow.DataBoundItem, EntidadNegocio.General.ProductoLight).InvFar = 0
            End If
            dgActualizacionMasiva.Refresh()
        Catch ex As Exception
        End Try
    End Sub


End Class
