' Lets the user pick products from the order's supplier inventory and add them, with quantities,
' to an existing purchase order. On load the supplier inventory is fetched once into _inventario.
' Each filter pass restarts from that list and narrows it by search text, then by the checked
' offer radio button, then by manufacturer, and binds the result to the grid. The filtered lists
' hold the same item objects as _inventario, so quantities typed in column 10 survive refiltering.
' The insert command sends each item with a positive quantity to the controller, resets all
' quantities and recounts the order's distinct products.
Imports System.Windows.Forms
Imports EntidadNegocio.MMS
Imports EntidadNegocio.General
Imports LogicaNegocio.MMS
Imports Utilidad.Excepcion
Imports System.Drawing.Text
Public Class frmAgregarProductoOC
    Inherits Plantilla.FrmPlantilla

    Private _ctrlOrdenCompra As New CtrlOrdenCompra3
    ''' <summary>
    ''' Full supplier inventory, loaded on Load. Filtering never replaces it, and insert reads from
    ''' it.
    ''' </summary>
    Private _inventario As New List(Of InventarioProveedor2)
    ''' <summary>
    ''' Subset currently shown. The filter routines replace it with new lists from FindAll rather
    ''' than changing it in place.
    ''' </summary>
    Private _inventarioFiltrado As New List(Of InventarioProveedor2)
    Private _orden As OrdenCompraCab3
    Private _laboratorios As New List(Of EntidadNegocio.MMS.Fabricante)
    ''' <summary>
    ''' Set while the manufacturer combo is rebuilt, so cmbFabricante_TextChanged does not run a
    ''' filter pass for each intermediate text change.
    ''' </summary>
    Private _cargandoLaboratorios As Boolean = False

    Public Sub New(ByVal _miOrden As OrdenCompraCab3)
        InitializeComponent()
        _orden = _miOrden
    End Sub

    Private Sub CargarLaboratorios(_inventarioFiltrado As List(Of InventarioProveedor2))
        Try
            _cargandoLaboratorios = True
            cmbFabricante.Items.Clear()
            cmbFabricante.Text = ""

            cmbFabricante.Items.Add("(TODOS)")

            For Each lab As String In (From item In _inventarioFiltrado.OrderBy(Function(x) x.Fabricante).ToList _
            Select item.Fabricante).Distinct.ToList
                cmbFabricante.Items.Add(lab)
            Next

            cmbFabricante.Text = "(TODOS)"
            _cargandoLaboratorios = False

        Catch ex As Exception
            _cargandoLaboratorios = False
        End Try
    End Sub

    Private Sub frmAgregarProductoOC_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            _inventario = _ctrlOrdenCompra.ObtenerInventarioProveedor(_orden.Proveedor.Id, "")
            TotalizarProductosOrden()
            MenuInsertarSuprimir1.txtBuscar.Focus()
            ' Calling the radio handler directly runs the first filter pass with the default
            ' filters and fills the manufacturer list.
            rbtnTodos_CheckedChanged(Nothing, Nothing)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Sub 'LOAD

    ''' <summary>
    ''' Unbinds the grid and resets the detail labels and the search text. It does not touch
    ''' _inventario.
    ''' </summary>
    Private Sub limpiar()
        dgProductos.AutoGenerateColumns = False
        dgProductos.DataSource = Nothing

        lblUmf.Text = "Umf: "
        lblOriginal.Text = "Original: "
        lblFiltrados.Text = "Filtrados: "

        MenuInsertarSuprimir1.txtBuscar.Text = ""
        MenuInsertarSuprimir1.txtBuscar.Focus()
    End Sub

    Private Sub TotalizarProductosOrden()
        Try
            Dim _orden2 As New OrdenCompraCab3
            Dim _detalleOrden As List(Of OrdenCompraDet3)
            ' A throwaway header only carries the detail fetched for the order id. The count is of
            ' distinct ProductoId, so detail lines for products 5, 5 and 8 show "Agregados: 2". On
            ' error the title and label stay unchanged.
            _orden2.Detalle = _ctrlOrdenCompra.ObtenerDetalle(_orden.Id)
            _detalleOrden = _orden2.Detalle
            Dim cantidadDistinctProductos As Integer = (From x In _detalleOrden Select x.ProductoId).Distinct.Count
            Me.Text = "Inventario Proveedor: " + _orden.Proveedor.Descripcion
            lblAgregados.Text = "Agregados: " + cantidadDistinctProductos.ToString
        Catch ex As Exception
        End Try
    End Sub

    Private Sub MostrarDatos()
        Try
            If _inventarioFiltrado.Count > 0 Then
                dgProductos.AutoGenerateColumns = False
                dgProductos.DataSource = _inventarioFiltrado
                dgProductos.Focus()
                ' Column 10 is the order quantity column used by the edit handlers below, so the
                ' user can type a quantity at once.
                dgProductos.CurrentCell = dgProductos.Rows(0).Cells(10)
            Else
                dgProductos.AutoGenerateColumns = False
                dgProductos.DataSource = Nothing
                MenuInsertarSuprimir1.txtBuscar.Focus()
            End If

            'COLOREAR LAS FILAS    
            For Each row As DataGridViewRow In dgProductos.Rows
                For Each c As DataGridViewCell In row.Cells
                    ' Shades rows with even index (0, 2, 4...) for alternating row colors.
                    If row.Index Mod 2 = 0 Then
                        c.Style.BackColor = Color.WhiteSmoke
                    End If
                Next
            Next

            lblFiltrados.Text = "Filtrados: " + _inventarioFiltrado.Count.ToString

        Catch ex As Exception

        End Try
    End Sub

    Private Sub MenuInsertarSuprimir1_MenuTextKeyPress(sender As Object, e As KeyPressEventArgs) Handles MenuInsertarSuprimir1.MenuTextKeyPress
        Try
            ' Enter (character 13) reruns the filter chain without rebuilding the manufacturer
            ' list, so the chosen manufacturer stays applied.
            If e.KeyChar = ChrW(13) Then
                ' The new list is discarded at once. The field ends up referring to _inventario
                ' itself, and the filters then replace it with FindAll results rather than
                ' modifying it.
                _inventarioFiltrado = New List(Of InventarioProveedor2)
                _inventarioFiltrado = _inventario
                FiltrarProductos(_inventarioFiltrado)
                FiltrarOfertas(_inventarioFiltrado)
                FiltrarLaboratorios(_inventarioFiltrado)
                MostrarDatos()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub MenuInsertarSuprimir1_MenuInsert(sender As Object, e As EventArgs) Handles MenuInsertarSuprimir1.MenuInsert
        Try
            If _inventario.Count > 0 Then
                'AGREGANDO PRODUCTOS A LIST

                Me.dgProductos.EndEdit()

                ' EndEdit above commits a quantity still being edited, so it is included. The
                ' check scans all of _inventario, not just the visible rows, so quantities typed
                ' under earlier filters are sent too. Nothing happens when no quantity is
                ' positive.
                If _inventario.Exists(Function(x) x.Pedido > 0) Then
                    _ctrlOrdenCompra.AgregarProductos(_orden.Id, _inventario.FindAll(Function(x) x.Pedido > 0))
                    ' Quantities are reset only after AgregarProductos returns. If it throws, they
                    ' stay set and the error is shown.
                    _inventario.ForEach(Sub(x) x.Pedido = 0)

                    MessageBox.Show("Productos Agregados", "Actualizar Información", MessageBoxButtons.OK, MessageBoxIcon.Information)

                    TotalizarProductosOrden()
                    limpiar()
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub frmAgregarProductoOC_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Forwards each key code to the menu control's own key handling.
        MenuInsertarSuprimir1.TeclaPresionada(e.KeyCode)
    End Sub

    ''' <summary>
    ''' Returning False lets each key continue to normal processing after these actions. Escape
    ''' first clears a populated grid. When the grid is already empty, it sets DialogResult to OK,
    ''' which closes the form when it is shown as a dialog.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        Try
            Select Case keyData
                Case Keys.Enter
                    If dgProductos.Focused Then
                        MenuInsertarSuprimir1.txtBuscar.Select()
                        MenuInsertarSuprimir1.txtBuscar.Focus()
                    End If
                Case Keys.Escape
                    If dgProductos.RowCount > 0 Then
                        limpiar()
                    Else
                        DialogResult = System.Windows.Forms.DialogResult.OK
                    End If
            End Select

            Return False
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

    Private Sub FiltrarProductos(ByRef _inventarioFiltrado As List(Of InventarioProveedor2))
        ' Always restarts from _inventario and ignores the list passed in, so it must run first in
        ' the chain. The text is uppercased, but Contains is case-sensitive, so it matches only
        ' stored text containing that uppercase form.
        If MenuInsertarSuprimir1.txtBuscar.Text <> "" Then
            _inventarioFiltrado = _inventario.FindAll _
            (Function(x) x.PrincipioActivo.Contains(MenuInsertarSuprimir1.txtBuscar.Text.ToUpper) Or _
             x.ProductoDescripcion.Contains(MenuInsertarSuprimir1.txtBuscar.Text.ToUpper))
        End If
    End Sub 'txtBuscar.text

    Private Sub FiltrarOfertas(ByRef _inventarioFiltrado As List(Of InventarioProveedor2))
        ' Each checked button keeps only items where one field is positive; rbtnUfi tests DctoAdi.
        ' With rbtnTodos checked, no condition applies and the list passes through.
        If rbtnDctoUfi.Checked Then _inventarioFiltrado = _inventarioFiltrado.FindAll(Function(x) x.DctoUfi > 0)
        If rbtnDctoCom.Checked Then _inventarioFiltrado = _inventarioFiltrado.FindAll(Function(x) x.DctoCom > 0)
        If rbtnUfi.Checked Then _inventarioFiltrado = _inventarioFiltrado.FindAll(Function(x) x.DctoAdi > 0)
        If rbtnEmp.Checked Then _inventarioFiltrado = _inventarioFiltrado.FindAll(Function(x) x.CantidadEmp > 0)
        If rbtnDiasProm.Checked Then _inventarioFiltrado = _inventarioFiltrado.FindAll(Function(x) x.DiasCred > 0)
    End Sub 'ofertas

    Private Sub FiltrarLaboratorios(ByRef _inventarioFiltrado As List(Of InventarioProveedor2))
        If cmbFabricante.Text <> "(TODOS)" Then
            _inventarioFiltrado = _inventarioFiltrado.FindAll(Function(x) x.Fabricante = cmbFabricante.Text)
        End If
    End Sub 'fabricante

    Private Sub rbtnTodos_CheckedChanged(sender As Object, e As EventArgs) Handles rbtnEmp.CheckedChanged, rbtnDiasProm.CheckedChanged, rbtnTodos.CheckedChanged, rbtnUfi.CheckedChanged, rbtnDctoUfi.CheckedChanged, rbtnDctoCom.CheckedChanged
        Try
            limpiar()
            _inventarioFiltrado = New List(Of InventarioProveedor2)
            _inventarioFiltrado = _inventario

            FiltrarProductos(_inventarioFiltrado)
            FiltrarOfertas(_inventarioFiltrado)
            CargarLaboratorios(_inventarioFiltrado)
            FiltrarLaboratorios(_inventarioFiltrado)
            MostrarDatos()

            MenuInsertarSuprimir1.txtBuscar.Select()
            MenuInsertarSuprimir1.txtBuscar.Focus()

        Catch ex As Exception
        End Try
    End Sub 'lblRadioChecked

    Private Sub dgProductos_SelectionChanged(sender As Object, e As EventArgs) Handles dgProductos.SelectionChanged
        Try
            ' When no row is current, as after the grid is unbound, the exception is ignored and
            ' the labels keep their previous text.
            lblCodigoBarra.Text = "C.B: " + (CType(dgProductos.CurrentRow.DataBoundItem, InventarioProveedor2)).CodBarraPro.ToString
            lblPrincipoActivo.Text = "P.A: " + (CType(dgProductos.CurrentRow.DataBoundItem, InventarioProveedor2)).PrincipioActivo.ToString
            lblUmf.Text = "Umf: " + (CType(dgProductos.CurrentRow.DataBoundItem, InventarioProveedor2)).Umf.ToString
            lblOriginal.Text = "Original: " + (CType(dgProductos.CurrentRow.DataBoundItem, InventarioProveedor2)).Original.ToString

            Dim idDiasProm As Integer = (CType(dgProductos.CurrentRow.DataBoundItem, InventarioProveedor2)).CodigoDiasProm
            ' Accumulates over the whole inventory for the row's CodigoDiasProm. The result is
            ' stored on the item before the pending value is read for display.
            Dim acumuladoPorDiasProm As Integer = (CType(dgProductos.CurrentRow.DataBoundItem, InventarioProveedor2)).ObtenerAcumuladoPorPromocion(idDiasProm, _inventario)
            lblAcumDiasProm.Text = "A. DiasCred: " + acumuladoPorDiasProm.ToString

            CType(dgProductos.CurrentRow.DataBoundItem, InventarioProveedor2).AcumDiasProm = acumuladoPorDiasProm

            lblPendienteDiasProm.Text = "P. DiasCred: " + (CType(dgProductos.CurrentRow.DataBoundItem, InventarioProveedor2)).PendienteDiasProm.ToString

        Catch ex As Exception
        End Try
    End Sub 'celdaSelect

    Private Sub cmbFabricante_TextChanged(sender As Object, e As EventArgs) Handles cmbFabricante.TextChanged
        Try
            If _cargandoLaboratorios = False Then
                limpiar()
                _inventarioFiltrado = New List(Of InventarioProveedor2)
                _inventarioFiltrado = _inventario

                FiltrarProductos(_inventarioFiltrado)
                FiltrarOfertas(_inventarioFiltrado)
                FiltrarLaboratorios(_inventarioFiltrado)
                MostrarDatos()
                MenuInsertarSuprimir1.txtBuscar.Select()
                MenuInsertarSuprimir1.txtBuscar.Focus()
            End If
        Catch ex As Exception
        End Try
    End Sub 'fabricante

    Private Sub cmbFabricante_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbFabricante.KeyPress
        ' Blocks typing, so a manufacturer can only be chosen from the list.
        e.Handled = True
    End Sub

#Region "DATA GRID"

    'EVENTOS DATA GRID
    Private Sub dgProductos_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles dgProductos.CellEndEdit
        Try
            ' An emptied quantity cell sets the bound item's Pedido back to 0. The check runs on
            ' both the stored value and the text in the editor.
            If e.ColumnIndex = 10 Then
                If dgProductos.CurrentRow.Cells(10).Value.ToString.Length = 0 Then
                    CType(dgProductos.CurrentRow.DataBoundItem, InventarioProveedor2).Pedido = 0
                End If

                If dgProductos.CurrentCell.EditedFormattedValue.ToString = "" Then
                    CType(dgProductos.CurrentRow.DataBoundItem, InventarioProveedor2).Pedido = 0
                End If


            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub dgProductos_CellValidating(sender As Object, e As DataGridViewCellValidatingEventArgs) Handles dgProductos.CellValidating
        Try
            ' An empty or non-integer entry becomes 0 in both the cell and the item: "abc" or ""
            ' become 0, while "12" passes. A negative value such as "-3" passes here, but the
            ' Pedido > 0 check on insert leaves it out.
            If e.ColumnIndex = 10 Then

                If e.FormattedValue.ToString.Length > 0 Then
                    Dim validatePedido As Integer
                    If Integer.TryParse(e.FormattedValue.ToString, validatePedido) = False Then
                        dgProductos.CurrentCell.Value = 0
                        CType(dgProductos.CurrentRow.DataBoundItem, InventarioProveedor2).Pedido = 0
                        dgProductos.Refresh()
                    End If
                Else
                    dgProductos.CurrentCell.Value = 0
                    CType(dgProductos.CurrentRow.DataBoundItem, InventarioProveedor2).Pedido = 0
                    dgProductos.Refresh()
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub 'cellValidating

    Private Sub dgProductos_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs) Handles dgProductos.EditingControlShowing
        ' Applies the shared integer format to the editing control, but only for the quantity
        ' column.
        Try
            'VERIFICAR COLUMNA PEDIDO
            If dgProductos.CurrentCell.ColumnIndex = 10 Then
                'Aplicamos formato.
                Plantilla.UtilidadPlantilla.FormatoCeldaGrid(dgProductos, e, dgProductos.CurrentCell.ColumnIndex, Plantilla.UtilidadPlantilla.TipoFormato.Entero)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The empty handler stops the grid from showing its default error dialog when a value cannot
    ''' be converted for the bound property.
    ''' </summary>
    Private Sub dgProductos_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles dgProductos.DataError
    End Sub
#End Region

End Class
