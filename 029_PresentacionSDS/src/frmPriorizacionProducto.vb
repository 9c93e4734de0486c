' Windows form for reviewing and saving product priorities. It loads the list from the controller
' into _lstPriorizacion and binds it to the grid. The user can edit single cells, check or uncheck
' rows, bulk-assign a priority to checked items, or filter by description, and then save or
' reload. Every path reads or replaces that one list, so data must be fetched before it is shown.
' Most handlers call EndEdit first so that an uncommitted cell value reaches the bound item before
' it is read.
Imports LogicaNegocio.SDS

Public Class frmPriorizacionProducto

#Region "Atributos"
    Private _ctrlPriorizacion As New CtrlPriorizacionProducto
    ''' <summary>
    ''' Holds the full, unfiltered set that is sent on save. Each successful fetch replaces it; a
    ''' failed fetch leaves the previous contents in place.
    ''' </summary>
    Private _lstPriorizacion As New List(Of EntidadNegocio.General.PriorizacionProducto)
#End Region
    ''' <summary>
    ''' obtiene las priorizaciones de productos
    ''' </summary>
    Public Sub ObtenerPriorizacionProductos()
        Try
            ' If the controller throws, a message is shown and the grid keeps showing the earlier
            ' list.
            _lstPriorizacion = _ctrlPriorizacion.ObtenerPriorizacionProductos
        Catch ex As Exception
            MessageBox.Show("No se pudieron obtener las priorizaciones: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Sub

    ''' <summary>
    ''' muestra la lista de priorizaciones
    ''' </summary>
    Public Sub MostrarPriorizacionProductos()
        Try
            dgPriorizacionProducto.AutoGenerateColumns = False
            ' Clearing the source before rebinding makes the grid rebuild its rows even when the
            ' same list instance is assigned again. Turning off AutoGenerateColumns keeps only the
            ' designer columns.
            dgPriorizacionProducto.DataSource = Nothing
            dgPriorizacionProducto.DataSource = _lstPriorizacion
        Catch ex As Exception

        End Try
    End Sub

    Private Sub frmPriorizacionProducto_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Data has to be fetched before binding, and the row count is read from the fetched
            ' list, so the calls keep this order.
            ObtenerPriorizacionProductos()
            MostrarPriorizacionProductos()
            txtBuscar.Select()
            txtBuscar.Focus()
            MostrarCantidadFilas()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub MarcarTodosToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MarcarTodosToolStripMenuItem.Click
        MarcarLista(True)
    End Sub

    Private Sub DesmarcarTodosToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DesmarcarTodosToolStripMenuItem.Click
        MarcarLista(False)
    End Sub

    ''' <summary>
    ''' Works on grid rows, so when a filter is active only the visible items are checked or
    ''' unchecked. The final Refresh redraws the grid after the items were changed directly rather
    ''' than through cell edits.
    ''' </summary>
    Private Sub MarcarLista(valor As Boolean)
        dgPriorizacionProducto.EndEdit()
        For Each Fila As DataGridViewRow In dgPriorizacionProducto.Rows
            CType(Fila.DataBoundItem, EntidadNegocio.General.PriorizacionProducto).Seleccionado = valor
        Next
        dgPriorizacionProducto.Refresh()
    End Sub

    Private Sub tstPrioridad_KeyPress(sender As Object, e As KeyPressEventArgs) Handles tstPrioridad.KeyPress
        Try
            dgPriorizacionProducto.EndEdit()
            If e.KeyChar = ChrW(Keys.Enter) And tstPrioridad.Text <> "" AndAlso IsNothing(_lstPriorizacion) = False Then
                ' A non-numeric value, or one outside 1 to 5, is rejected. For example, "0", "6"
                ' and "abc" all warn, while "4.7" passes the range check and CInt stores 5.
                If Not IsNumeric(tstPrioridad.Text) OrElse CDbl(tstPrioridad.Text) < 1 OrElse CDbl(tstPrioridad.Text) > 5 Then
                    MessageBox.Show("La prioridad debe tener un valor entre 1 y 5", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Else
                    ' Selects from the full list rather than from grid rows, so checked items
                    ' hidden by the current filter also receive the new priority.
                    For Each Valor In _lstPriorizacion.Where(Function(s) s.Seleccionado).ToList
                        Valor.Seleccionado = True
                        Valor.Prioridad = CInt(tstPrioridad.Text)
                    Next
                End If
                dgPriorizacionProducto.Refresh()

                ' Runs after both valid and rejected input, clearing the box and closing the
                ' context menu either way.
                tstPrioridad.Text = ""
                ContextMenuStrip1.Visible = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub dgPriorizacionProducto_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs) Handles dgPriorizacionProducto.EditingControlShowing
        Try
            Dim columna As Integer = dgPriorizacionProducto.CurrentCell.ColumnIndex
            ' Only the priority column's editor gets integer formatting; other columns are edited
            ' unchanged.
            If dgPriorizacionProducto.Columns(columna).Name.ToString = "colPrioridad" Then
                Plantilla.UtilidadPlantilla.FormatoCeldaGrid(Me.dgPriorizacionProducto, e, columna, Plantilla.UtilidadPlantilla.TipoFormato.FormatoEnteros)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub MenuAceptarCancelar1_MenuAceptar(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuAceptar
        Try
            dgPriorizacionProducto.EndEdit()
            ' On success the list is reloaded so the grid shows stored values. Clearing the search
            ' text raises TextChanged, which reapplies an empty filter. A False result does
            ' nothing.
            If _ctrlPriorizacion.ActualizarPriorizacionProducto(_lstPriorizacion) = True Then
                ObtenerPriorizacionProductos()
                MostrarPriorizacionProductos()
                txtBuscar.Text = ""
                MessageBox.Show("Información guardada con exito", "Guardar información", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            MessageBox.Show("No se pudo guardar la información: " & ex.Message, "Guardar información", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub MenuAceptarCancelar1_MenuCancelar(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuCancelar
        ' Discards unsaved edits by fetching and rebinding the list again.
        ObtenerPriorizacionProductos()
        MostrarPriorizacionProductos()
        MostrarCantidadFilas()
        txtBuscar.Text = ""
    End Sub

    Private Sub MenuAceptarCancelar1_MenuSalir(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuSalir
        Me.Close()
    End Sub

    Private Sub dgPriorizacionProducto_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles dgPriorizacionProducto.CellEndEdit
        Try
            dgPriorizacionProducto.EndEdit()
            For Each Fila As DataGridViewRow In dgPriorizacionProducto.Rows
                Dim Prioridad As Integer = CType(Fila.DataBoundItem, EntidadNegocio.General.PriorizacionProducto).Prioridad

                ' Checks every row after any single edit, with one warning per offending row. A
                ' priority of 0 or 6, for example, is reset to 5.
                If Prioridad = 0 Or Prioridad > 5 Then
                    MessageBox.Show("La prioridad debe tener un valor entre 1 y 5", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    CType(Fila.DataBoundItem, EntidadNegocio.General.PriorizacionProducto).Prioridad = 5
                End If
            Next
            dgPriorizacionProducto.Refresh()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtBuscar_TextChanged(sender As Object, e As EventArgs) Handles txtBuscar.TextChanged
        Buscar()
    End Sub


    ''' <summary>
    ''' permite buscar descripciones en la grilla
    ''' </summary>
    Public Sub Buscar()
        Try
            dgPriorizacionProducto.AutoGenerateColumns = False
            dgPriorizacionProducto.DataSource = Nothing
            ' Match is a case-insensitive substring test, so empty search text shows every item.
            dgPriorizacionProducto.DataSource = (From a In _lstPriorizacion
                                                 Where a.Descripcion.ToUpper.Contains(txtBuscar.Text.ToUpper)
                                                 Select a).ToList
        Catch ex As Exception
        End Try

    End Sub

    Private Sub frmPriorizacionProducto_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try
            ' Passes the key to the menu control, which decides whether it maps to one of its
            ' actions.
            MenuAceptarCancelar1.TeclaPresionada(e.KeyCode)
        Catch ex As Exception

        End Try
    End Sub

    Public Sub MostrarCantidadFilas()
        Try
            ' Counts the full list, not the filtered rows, and shows the number as the first
            ' column's header text.
            Dim cantidadFilas As String = _lstPriorizacion.Count
            dgPriorizacionProducto.Columns(0).HeaderText = cantidadFilas
        Catch ex As Exception

        End Try
    End Sub
End Class
