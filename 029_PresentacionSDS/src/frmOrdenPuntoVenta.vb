' Lets the user reorder point-of-sale order entries shown in a grid and save the new order. The
' list field is both the grid's data source and what is sent for saving, so every swap edits it in
' place. Loading and cancelling replace it with a fresh list from the controller, and accepting
' passes the whole list to ActualizarOrdenPV.
Imports EntidadNegocio.SDS
Imports LogicaNegocio.SDS

Public Class frmOrdenPuntoVenta

    Private _listaOrdenPuntoVenta As List(Of OrdenPuntoVenta) = New List(Of OrdenPuntoVenta)
    Private _ctrlOrdenPuntoVenta As CtrlOrdenPuntoVenta = New CtrlOrdenPuntoVenta
    Private _ordenPV As OrdenPuntoVenta = New OrdenPuntoVenta

    Private Sub frmOrdenPuntoVenta_Load(sender As Object, e As EventArgs) Handles Me.Load
        ObtenerOrdenPuntoVenta()
        MostrarOrdenPuntoVenta()
    End Sub

    Private Sub ObtenerOrdenPuntoVenta()
        Try
            _listaOrdenPuntoVenta = _ctrlOrdenPuntoVenta.ObtenerItems()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub MostrarOrdenPuntoVenta()
        Try
            ' Only the columns defined on the grid are shown.
            dgOrdenPuntoVenta.AutoGenerateColumns = False
            ' A plain List raises no change events, so the source is cleared first to make the
            ' grid rebuild its rows.
            dgOrdenPuntoVenta.DataSource = Nothing
            dgOrdenPuntoVenta.DataSource = _listaOrdenPuntoVenta
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btnSubir_Click(sender As Object, e As EventArgs) Handles btnSubir.Click
        Try
            ' Commits any pending cell edit into the bound item before the values are swapped.
            dgOrdenPuntoVenta.EndEdit()
            ' Row 0 cannot move up. Example: with current index 2, rows 2 and 1 swap and the
            ' selection moves to 1. If there is no current row, the exception is caught and the
            ' click does nothing.
            If dgOrdenPuntoVenta.CurrentRow.Index > 0 Then
                IntercambiarOrden(dgOrdenPuntoVenta.CurrentRow.Index, dgOrdenPuntoVenta.CurrentRow.Index - 1)
                dgOrdenPuntoVenta.Refresh()
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub btnBajar_Click(sender As Object, e As EventArgs) Handles btnBajar.Click
        Try
            dgOrdenPuntoVenta.EndEdit()
            ' The last row (index RowCount - 1) cannot move down.
            If dgOrdenPuntoVenta.CurrentRow.Index < dgOrdenPuntoVenta.RowCount - 1 Then
                IntercambiarOrden(dgOrdenPuntoVenta.CurrentRow.Index, dgOrdenPuntoVenta.CurrentRow.Index + 1)
                dgOrdenPuntoVenta.Refresh()
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Only Descripcion and Referencia trade places between the two items. Any other properties
    ''' stay with their list position. A temporary object holds the origin's values while the
    ''' destination's are copied over.
    ''' </summary>
    Private Sub IntercambiarOrden(_origen As Integer, _destino As Integer)
        Try
            Dim ordenPuntoVentaTemp As OrdenPuntoVenta = New OrdenPuntoVenta
            ordenPuntoVentaTemp.Descripcion = _listaOrdenPuntoVenta.ElementAt(_origen).Descripcion
            ordenPuntoVentaTemp.Referencia = _listaOrdenPuntoVenta.ElementAt(_origen).Referencia
            _listaOrdenPuntoVenta.ElementAt(_origen).Descripcion = _listaOrdenPuntoVenta.ElementAt(_destino).Descripcion
            _listaOrdenPuntoVenta.ElementAt(_origen).Referencia = _listaOrdenPuntoVenta.ElementAt(_destino).Referencia
            _listaOrdenPuntoVenta.ElementAt(_destino).Descripcion = ordenPuntoVentaTemp.Descripcion
            _listaOrdenPuntoVenta.ElementAt(_destino).Referencia = ordenPuntoVentaTemp.Referencia
            dgOrdenPuntoVenta.DataSource = Nothing
            dgOrdenPuntoVenta.DataSource = _listaOrdenPuntoVenta
            dgOrdenPuntoVenta.BeginEdit(True)
            ' Moves the current cell to the destination row so the current row follows the moved
            ' entry, which lets repeated clicks keep moving it.
            dgOrdenPuntoVenta.CurrentCell = dgOrdenPuntoVenta.Item(0, _destino)
            dgOrdenPuntoVenta.Rows.Item(_origen).Selected = False
            dgOrdenPuntoVenta.Rows.Item(_destino).Selected = True
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub MenuAceptarCancelar1_MenuAceptar(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuAceptar
        Try
            dgOrdenPuntoVenta.EndEdit()
            ' The list is reloaded and the success message shown only when the controller reports
            ' True.
            If (_ctrlOrdenPuntoVenta.ActualizarOrdenPV(_listaOrdenPuntoVenta)) Then
                ObtenerOrdenPuntoVenta()
                MostrarOrdenPuntoVenta()
                MessageBox.Show("Información guardada con exito", "Guardar información", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub MenuAceptarCancelar1_MenuCancelar(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuCancelar
        Try
            ' Throws away unsaved swaps by reloading the list from the controller.
            ObtenerOrdenPuntoVenta()
            MostrarOrdenPuntoVenta()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub MenuAceptarCancelar1_MenuSalir(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuSalir
        Me.Close()
    End Sub

    Private Sub frmOrdenPuntoVenta_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Passes each key press on to the menu control.
        MenuAceptarCancelar1.TeclaPresionada(e.KeyCode)
    End Sub
End Class
