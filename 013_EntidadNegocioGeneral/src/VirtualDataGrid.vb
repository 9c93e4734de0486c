''' <summary>
''' Runs a DataGridView in virtual mode: the cell values live in Filas, one array per row in the
''' order of the columns given, and the grid asks for them as it draws.
''' </summary>
Public Class VirtualDataGrid

    Private WithEvents _grid As DataGridView
    Private ReadOnly _columnas As VirtualDataColumn()

    Public ReadOnly Property Filas As New List(Of Object())

    Public Sub New(ByVal grid As DataGridView, ByVal columnas As VirtualDataColumn())
        _grid = grid
        _columnas = columnas
        For Each columna As VirtualDataColumn In columnas
            If columna IsNot Nothing Then _grid.Columns(columna.Index).HeaderText = columna.HeaderText
        Next
        _grid.VirtualMode = True
        _grid.RowCount = 0
    End Sub

    Private Sub _grid_CellValueNeeded(ByVal sender As Object, ByVal e As DataGridViewCellValueEventArgs) Handles _grid.CellValueNeeded
        If e.RowIndex < Filas.Count AndAlso e.ColumnIndex < Filas(e.RowIndex).Length Then
            e.Value = Filas(e.RowIndex)(e.ColumnIndex)
        End If
    End Sub

    Private Sub _grid_CellValuePushed(ByVal sender As Object, ByVal e As DataGridViewCellValueEventArgs) Handles _grid.CellValuePushed
        While Filas.Count <= e.RowIndex
            Filas.Add(New Object(_columnas.Length - 1) {})
        End While
        Filas(e.RowIndex)(e.ColumnIndex) = e.Value
    End Sub

End Class
