' Handles grid events and parameter loading for the purchase order form, using fields shared with
' the form's other partial files. Provider checkbox clicks update _listaProveedores, rebind the
' provider grid, and drop that provider's products when it is unchecked. Product grid edits are
' checked for numeric input before they are committed.
Imports System.Windows.Forms
Imports EntidadNegocio.MMS
Imports LogicaNegocio.MMS
Imports LogicaNegocio.RALBETO
Imports EntidadNegocio.RALBETO
Imports Presentacion.Plantilla

Partial Public Class frmOrdenCompra2
    Inherits Presentacion.Plantilla.FrmPlantilla

    ''' <summary>
    ''' An empty filter loads the parameter list, and the RUTA_REPORTE entry's value goes into
    ''' _parametro. If that code is missing, Find returns Nothing and reading Valor throws, which
    ''' shows up as the warning box.
    ''' </summary>
    Private Sub ObtenerParametros()
        Try
            _listaParametro = _ctrlParametro.ObtenerParametros("")


            _parametro.Valor = _listaParametro.Find(Function(x) x.Codigo = "RUTA_REPORTE").Valor

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Atención", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub
    Private Sub dgProductos_CellLeave(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgProductos.CellLeave

    End Sub

    Private Sub dgProveedores_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgProveedores.CellContentClick
        Try
            ' Only column 0, the checkbox, reacts. RowIndex -1 is the header row.
            ' EditedFormattedValue gives the checkbox state before the edit is committed.
            If e.ColumnIndex = 0 AndAlso e.RowIndex >= 0 Then
                Dim x As New CatalogoProductosProveedor
                x = CType(dgProveedores.Rows(e.RowIndex).DataBoundItem, CatalogoProductosProveedor)

                MarcarListaProveedores(CBool(dgProveedores.Rows(e.RowIndex).Cells(0).EditedFormattedValue), x.ProveedorId)

                ' Clearing DataSource before rebinding makes the grid rebuild its rows from the
                ' updated list.
                dgProveedores.DataSource = Nothing
                dgProveedores.DataSource = _listaProveedores

                If dgProveedores.Rows(e.RowIndex).Cells(0).EditedFormattedValue = False Then

                    EliminarProductoProveedor(x.ProveedorId)

                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Atención", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try

    End Sub

    Private Sub dgProveedores_DataError_1(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgProveedores.DataError
        ' Cancelling the error suppresses the grid's default error dialog for bad cell values.
        e.Cancel = True
    End Sub

    Private Sub frmOrdenCompra2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        Try

            ' `And` evaluates both sides. Any exception is swallowed, so a key release never shows
            ' an error.
            If _orden.Detalle.Count = 0 And dgProductos.RowCount = 1 Then
                dgProductos.DataSource = Nothing
                dgProductos.Rows.Clear()
                dgProductos.Refresh()

            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub dgProductos_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles dgProductos.CellValidating
        Try

            ' Column 4 must parse as Decimal and column 10 as Integer, both in the current
            ' culture. For example, "2.5" in column 10 fails, and e.Cancel keeps focus in the
            ' cell. Empty text sets the cell to 0 instead.
            If e.ColumnIndex = 4 Then
                If (e.FormattedValue.ToString.Length > 0) Then
                    Dim valor As Decimal
                    If Not Decimal.TryParse(e.FormattedValue.ToString(), valor) Then e.Cancel = True
                Else
                    dgProductos.CurrentCell.Value = 0

                End If
            End If

            If e.ColumnIndex = 10 Then
                If (e.FormattedValue.ToString.Length > 0) Then
                    Dim valor As Integer
                    If Not Integer.TryParse(e.FormattedValue.ToString(), valor) Then e.Cancel = True
                Else
                    dgProductos.CurrentCell.Value = 0

                End If
            End If
        Catch ex As Exception

        End Try



    End Sub
End Class
