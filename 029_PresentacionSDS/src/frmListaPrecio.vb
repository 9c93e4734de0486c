' Loads the price list for the chosen filters into a grid, lets the user edit a row's cost,
' profitability or price, and saves the changed rows. The three filter combos are filled first so
' their values exist when the list is read. Each cell edit marks its row and has CtrlListaPrecio
' recompute it. Guardar sends only the marked rows and then reads the list again. Cancelar and
' Buscar both reread the list, so unsaved edits exist only in the list bound to the grid.
Imports EntidadNegocio.General
Imports EntidadNegocio.MMS
Imports LogicaNegocio.MMS
Imports LogicaNegocio.SDS

''' <summary>
''' Price list: the products of a product type, manufacturer and category (each may be "TODOS")
''' with their cost, profitability and price (CtrlListaPrecio, USP_CONLISTAPRECIO). Editing the
''' profitability or the cost recomputes the price, editing the price recomputes the
''' profitability (USP_CALCULARPRECIOLISTA); Guardar stores the edited rows (USP_ACT_LISTAPRECIOXML).
''' </summary>
Public Class frmListaPrecio

#Region "Atributos"
    Private _ctrlListaPrecio As New CtrlListaPrecio
    ''' <summary>
    ''' The list bound to the grid. Edits are marked on its items, and Guardar picks the marked
    ''' items from here.
    ''' </summary>
    Private _listPrecios As New List(Of ListaPrecio)
#End Region

#Region "Constructor"
    Public Sub New()
        InitializeComponent()
        ' Columns come from the designer. Without this line the grid would add one column per
        ' property of ListaPrecio.
        dgListaPrecio.AutoGenerateColumns = False
    End Sub
#End Region

#Region "Procedimientos"
    Private Sub CargarFiltros()
        Dim _tipos As New List(Of TipoProducto) From {New TipoProducto With {.Id = 0, .Descripcion = "TODOS"}}
        _tipos.AddRange(New CtrlTipoProducto().ObtenerItems())
        cmbTipo.DataSource = _tipos
        cmbTipo.DisplayMember = "Descripcion"
        cmbTipo.ValueMember = "Id"
        Dim _fabricantes As New List(Of Fabricante) From {New Fabricante With {.Id = 0, .Descripcion = "TODOS"}}
        _fabricantes.AddRange(New CtrlFabricante().ObtenerItems())
        cmbFabricante.DataSource = _fabricantes
        cmbFabricante.DisplayMember = "Descripcion"
        cmbFabricante.ValueMember = "Id"
        Dim _categorias As New List(Of Categoria) From {New Categoria With {.Id = 0, .Descripcion = "TODOS"}}
        _categorias.AddRange(New CtrlCategoria().ObtenerItems())
        cmbCategoria.DataSource = _categorias
        cmbCategoria.DisplayMember = "Descripcion"
        cmbCategoria.ValueMember = "Id"
    End Sub

    Public Sub ObtenerListaPrecio()
        Try
            _listPrecios = _ctrlListaPrecio.ObtenerListaPrecio(CInt(cmbTipo.SelectedValue), CInt(cmbFabricante.SelectedValue), CInt(cmbCategoria.SelectedValue))
            ' Clearing the source first makes the grid rebind to the new list and rebuild its
            ' rows.
            dgListaPrecio.DataSource = Nothing
            dgListaPrecio.DataSource = _listPrecios
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
#End Region

#Region "Eventos"
    Private Sub frmListaPrecio_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            CargarFiltros()
            ObtenerListaPrecio()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub frmListaPrecio_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        MenuGuardarCancelar1.TeclaPresionada(e.KeyCode)
    End Sub

    Private Sub btnBuscar_Click(sender As Object, e As EventArgs) Handles btnBuscar.Click
        ObtenerListaPrecio()
    End Sub

    ''' <summary>
    ''' The edited row is marked for saving and recomputed: "P" when its price was typed, "R"
    ''' (price from cost and profitability) otherwise.
    ''' </summary>
    Private Sub dgListaPrecio_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles dgListaPrecio.CellEndEdit
        Try
            Dim _item As ListaPrecio = CType(dgListaPrecio.Rows(e.RowIndex).DataBoundItem, ListaPrecio)
            _item.Editable = EnumEstatus.Edicion.Editado
            ' Only the price column sends P. Editing the cost or the profitability column sends R.
            Dim _campo As String = If(dgListaPrecio.Columns(e.ColumnIndex).Name = "colPrecio", "P", "R")
            ' The item is passed as a one-item list, the shape the calculation takes.
            _ctrlListaPrecio.CalcularPrecioLista(_campo, New List(Of ListaPrecio) From {_item})
            ' Repaints the row so the values the calculation wrote into the item are drawn.
            dgListaPrecio.InvalidateRow(e.RowIndex)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub dgListaPrecio_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles dgListaPrecio.DataError
        ' A value the cell can't convert is dropped instead of raising the grid's error dialog.
        e.Cancel = True
    End Sub

    Private Sub MenuGuardarCancelar1_MenuGuardar(sender As Object, e As EventArgs) Handles MenuGuardarCancelar1.MenuGuardar
        Try
            ' Commits any cell still in edit, so its CellEndEdit marks and recomputes the row
            ' before the filter below runs.
            dgListaPrecio.EndEdit()
            Dim _editados As List(Of ListaPrecio) = _listPrecios.Where(Function(x) x.Editable = EnumEstatus.Edicion.Editado).ToList()
            If _editados.Count = 0 Then
                MessageBox.Show("No hay precios modificados", "Lista de Precios", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            If _ctrlListaPrecio.ActualizarListaPrecio(_editados) Then
                MessageBox.Show("Lista de Precios Actualizada", "Lista de Precios", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' Reading again replaces the list, so the marks on the saved items are discarded
                ' with the old list.
                ObtenerListaPrecio()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub MenuGuardarCancelar1_MenuCancelar(sender As Object, e As EventArgs) Handles MenuGuardarCancelar1.MenuCancelar
        ' Discards unsaved edits by reading the list again with the current filters.
        ObtenerListaPrecio()
    End Sub

    Private Sub MenuGuardarCancelar1_MenuSalir(sender As Object, e As EventArgs) Handles MenuGuardarCancelar1.MenuSalir
        Me.Close()
    End Sub
#End Region

End Class
