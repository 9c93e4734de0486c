' Maintains the list of warehouses in an editable grid, holding every change in memory until the
' user saves. On load, cancel and after a successful save, the full list is fetched from the
' controller into _lstAlmacenes. The grid is bound to a filtered copy that shows only active,
' editable entries. Rows are tagged as inserted or updated, and deletions set the status to Baja,
' so the controller can persist the whole list in one call. A description snapshot taken when a
' cell edit begins lets a duplicate description be rolled back when the edit ends.
Imports LogicaNegocio.MMS
Imports EntidadNegocio.MMS
Imports EntidadNegocio.General
Public Class frmAlmacen
    ''' <summary>
    ''' Persistence and duplicate checks go through this controller; the form only decides which
    ''' rows changed.
    ''' </summary>
    Private _ctrlAlmacen As New CtrlAlmacen
    ''' <summary>
    ''' Master list, including rows set to Baja and non-editable rows that the grid never shows;
    ''' saving sends this list, not the grid's filtered copy.
    ''' </summary>
    Private _lstAlmacenes As New List(Of Almacen)
    Private _estatusRegistro As New List(Of EstatusRegistro)
    ''' <summary>
    ''' Snapshot taken in CellBeginEdit: the upper-cased description and row index before the edit,
    ''' used to restore a duplicate value.
    ''' </summary>
    Private _descripcion As String
    Private _index As Integer
    ''' <summary>
    ''' One-shot flag set after a duplicate is rejected, so the next SelectionChanged moves the
    ''' cursor back to row _index.
    ''' </summary>
    Private _regresar As Boolean = False

    Private Sub CargarAlmacenes()
        Try
            ' Replaces the whole list, so any unsaved flags or removals are dropped.
            _lstAlmacenes = _ctrlAlmacen.ObtenerItems()
        Catch ex As Exception
            MessageBox.Show("Se produjo un error al cargar la información", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub MostrarAlmacenes()
        Try
            dgAlmacenes.AutoGenerateColumns = False
            dgAlmacenes.DataSource = Nothing
            ' ToList makes a separate list for binding, so code that removes items from
            ' _lstAlmacenes while looping over grid rows does not change the collection being
            ' looped over.
            dgAlmacenes.DataSource = (From Almacen In _lstAlmacenes Where Almacen.Estatus = EnumEstatus.Registro.Alta And Almacen.Editable Select Almacen).ToList

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub LlenarComboGridEstatus()
        Try
            Dim col As DataGridViewComboBoxColumn = CType(dgAlmacenes.Columns("colEstatus"), DataGridViewComboBoxColumn)
            Dim estatus As New List(Of EstatusRegistro)
            Dim registroEstatus As EstatusRegistro

            ' Makes one name/value pair for each enum member, so the combo cell shows the member
            ' name and stores its value.
            For Each item As Integer In [Enum].GetValues(GetType(EnumEstatus.Registro))
                registroEstatus = New EstatusRegistro()
                registroEstatus.Descripcion = [Enum].GetName(GetType(EnumEstatus.Registro), item)
                registroEstatus.Estatus = item
                estatus.Add(registroEstatus)
            Next

            col.DataSource = estatus
            col.DisplayMember = "Descripcion"
            col.ValueMember = "Estatus"

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub LlenarComboTipoAlmacen()
        Try
            Dim setTipoAlmacen As New List(Of TipoAlmacen)
            Dim tipo As TipoAlmacen

            tipo = New TipoAlmacen("Venta", EnumTipos.TipoAlmacen.Venta)
            setTipoAlmacen.Add(tipo)
            tipo = Nothing
            tipo = New TipoAlmacen("Devolución en Venta", EnumTipos.TipoAlmacen.DevolucionEnVenta)
            setTipoAlmacen.Add(tipo)
            tipo = Nothing
            tipo = New TipoAlmacen("Devolución en Compra", EnumTipos.TipoAlmacen.DevolucionEnCompra)
            setTipoAlmacen.Add(tipo)

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub LlenarComboTipoInventario()
        Try
            Dim col As DataGridViewComboBoxColumn = CType(dgAlmacenes.Columns("colTipoInventario"), DataGridViewComboBoxColumn)
            Dim estatus As New List(Of EstatusRegistro)
            Dim registroEstatus As EstatusRegistro

            ' Same pattern as the status column, applied to the inventory type enum.
            For Each item As Integer In [Enum].GetValues(GetType(EnumTipos.TipoInventario))
                registroEstatus = New EstatusRegistro()
                registroEstatus.Descripcion = [Enum].GetName(GetType(EnumTipos.TipoInventario), item)
                registroEstatus.Estatus = item
                estatus.Add(registroEstatus)
            Next

            col.DataSource = estatus
            col.DisplayMember = "Descripcion"
            col.ValueMember = "Estatus"

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Function FindNodoAlmacen(ByVal Nodo As Almacen) As Boolean
        ' Predicate for List.FindAll: matches warehouses of type DevolucionEnCompra.
        Return Nodo.TipoAlmacen = EnumTipos.TipoAlmacen.DevolucionEnCompra
    End Function

    Private Sub AñadirAlmacen()
        Try

            ' Clears the search first so the new blank row is not hidden by an active filter.
            MenuInsertarSuprimir1.txtBuscar.Text = ""
            dgAlmacenes.Focus()

            Dim nuevoAlmacen = New Almacen

            nuevoAlmacen.Codigo = 0
            nuevoAlmacen.Descripcion = String.Empty
            nuevoAlmacen.Estatus = EnumEstatus.Registro.Alta
            nuevoAlmacen.Edicion = EnumEstatus.Edicion.Insertado
            nuevoAlmacen.Editable = True
            nuevoAlmacen.Ventas = False
            nuevoAlmacen.Consignacion = False
            ' An empty list is replaced by a new one before the blank warehouse is appended.
            If _lstAlmacenes.Count = 0 Then
                _lstAlmacenes = New List(Of Almacen)
            End If
            _lstAlmacenes.Add(nuevoAlmacen)
            MostrarAlmacenes()
            MostrarCantidadFilas()
            ' The new item is active and editable, and the filter keeps list order, so it is the
            ' last grid row; the cursor goes to its description cell.
            dgAlmacenes.CurrentCell = dgAlmacenes.Rows(dgAlmacenes.Rows.Count - 1).Cells(1)

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub EliminarAlmacen()
        Try
            ' Commits a pending checkbox edit so Seleccionado is current before the rows are
            ' inspected.
            dgAlmacenes.EndEdit()

            If dgAlmacenes.RowCount > 0 Then


                If Me.Verificarchecks() Then

                    For Each reg As DataGridViewRow In dgAlmacenes.Rows()

                        If CType(reg.DataBoundItem, Almacen).Seleccionado Then
                            CType(reg.DataBoundItem, Almacen).Estatus = EnumEstatus.Registro.Baja
                            ' A row already stored stays in the list flagged Actualizado, so
                            ' saving writes its Baja status; a row only inserted here has never
                            ' been saved and is simply dropped from the list.
                            If CType(reg.DataBoundItem, Almacen).Edicion <> EnumEstatus.Edicion.Insertado Then
                                CType(reg.DataBoundItem, Almacen).Edicion = EnumEstatus.Edicion.Actualizado
                            Else
                                _lstAlmacenes.Remove(CType(reg.DataBoundItem, Almacen))
                            End If
                        End If

                    Next

                Else
                    ' With no rows checked, only the current row is deleted, by the same rule as
                    ' above.
                    CType(dgAlmacenes.CurrentRow.DataBoundItem, Almacen).Estatus = EnumEstatus.Registro.Baja
                    If CType(dgAlmacenes.CurrentRow.DataBoundItem, Almacen).Edicion <> EnumEstatus.Edicion.Insertado Then
                        CType(dgAlmacenes.CurrentRow.DataBoundItem, Almacen).Edicion = EnumEstatus.Edicion.Actualizado
                    Else
                        _lstAlmacenes.Remove(CType(dgAlmacenes.CurrentRow.DataBoundItem, Almacen))
                    End If
                End If


            End If

            ' Redisplaying hides the rows now marked Baja and updates the count in the header.
            MostrarAlmacenes()
            MostrarCantidadFilas()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    ''' <summary>
    ''' True when at least one bound row is checked; it scans every row without stopping early.
    ''' </summary>
    Private Function Verificarchecks() As Boolean
        Dim Valor As Boolean = False

        For Each reg As DataGridViewRow In dgAlmacenes.Rows()
            If CType(reg.DataBoundItem, Almacen).Seleccionado Then
                Valor = True
            End If
        Next

        Return Valor
    End Function



    Private Sub GuardarAlmacenes()
        Try

            Dim nodos As List(Of Almacen)

            ' Commits the cell being edited to its bound object, so validation and saving see the
            ' typed value.
            dgAlmacenes.EndEdit()
            nodos = _lstAlmacenes.FindAll(AddressOf FindNodoAlmacen)

            ' Case-insensitive check against the reserved description, applied only to active
            ' rows. A deleted row may still carry that text, but "no definido" on an active row
            ' stops the save.
            If _lstAlmacenes.Exists(Function(x) x.Descripcion.ToUpper = "NO DEFINIDO" And x.Estatus = EnumEstatus.Registro.Alta) Then

                Dim mensaje = "Dato Invalido. La Descipcion NO DEFINIDO esta reservada por el sistema "
                MessageBox.Show(mensaje, "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                dgAlmacenes.Focus()

                Exit Sub
            End If
            ' The list is reloaded only when the controller reports success, so a failed save
            ' leaves the user's pending edits in place.
            If _ctrlAlmacen.GuardarListaAlmacenes(_lstAlmacenes) Then
                CargarAlmacenes()
                MostrarAlmacenes()
                LimpiarCamposBuscar()
                MostrarCantidadFilas()

                MessageBox.Show("Información guardada con exito", "Guardar información", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            dgAlmacenes.EndEdit()

        Catch ex As Exception
            ' Exceptions from the controller are shown as a warning with their own message, and
            ' the in-memory list is left unchanged.
            MessageBox.Show(ex.Message, "Operación invalida", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub
    Private Sub frmAlmacen_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Runs for every close, including the Salir menu, and cancels the close unless the user
        ' confirms.
        If MessageBox.Show("¿Está Seguro de Cerrar la Ventana?", "Salir", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
            e.Cancel = True
        End If
    End Sub

    Public Sub MostrarCantidadFilas()
        Try
            ' The count uses the same filter as MostrarAlmacenes, e.g. 3 active editable rows plus
            ' 1 Baja row gives "3", which is written into the first column's header; any error is
            ' ignored.
            Dim cant As String = (From Almacen In _lstAlmacenes Where Almacen.Estatus = EnumEstatus.Registro.Alta And Almacen.Editable Select Almacen).ToList.Count
            dgAlmacenes.Columns(0).HeaderText = cant

        Catch ex As Exception

        End Try
    End Sub

    Private Sub frmAlmacen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Load, then bind, then count: each step reads the list the previous one set.
            CargarAlmacenes()
            MostrarAlmacenes()
            MostrarCantidadFilas()
            Me.HelpTopicID = 47
            MenuInsertarSuprimir1.txtBuscar.Select()
            MenuInsertarSuprimir1.txtBuscar.Focus()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Handling this event, even with an empty body, stops the grid from showing its default
    ''' data-error dialog.
    ''' </summary>
    Private Sub dgAlmacenes_DataError(ByVal sender As Object, ByVal e As DataGridViewDataErrorEventArgs) Handles dgAlmacenes.DataError

    End Sub

    Private Sub dgAlmacenes_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgAlmacenes.CellEndEdit

        Try
            If e.ColumnIndex = 1 Then
                ' Descriptions are stored upper-case, so the duplicate check and the reserved-word
                ' check compare them in one casing.
                CType(dgAlmacenes.CurrentRow.DataBoundItem, Almacen).Descripcion = CType(dgAlmacenes.CurrentRow.DataBoundItem, Almacen).Descripcion.ToUpper

                If _ctrlAlmacen.DatoDuplicado(_lstAlmacenes, CType(dgAlmacenes.CurrentRow.DataBoundItem, Almacen).Descripcion) Then
                    MessageBox.Show("Existen registros con datos repetidos", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    ' Rolls back to the snapshot both on the object and in the cell, so the grid
                    ' shows the restored text at once.
                    CType(dgAlmacenes.CurrentRow.DataBoundItem, Almacen).Descripcion = _descripcion
                    dgAlmacenes.CurrentRow.Cells(1).Value = _descripcion
                    Dim fila As Integer = _index
                    ' Moving the current cell from inside CellEndEdit is reentrant, so the refocus
                    ' and re-edit are posted to run after the grid finishes this event; the row
                    ' index is copied into a local for the lambda.
                    Me.BeginInvoke(New MethodInvoker(Sub()
                                                         dgAlmacenes.CurrentCell = dgAlmacenes.Rows(fila).Cells(1)
                                                         dgAlmacenes.BeginEdit(True)
                                                     End Sub))
                    ' Covers the case where the user left the row by clicking elsewhere;
                    ' SelectionChanged then moves the cursor back.
                    _regresar = True
                End If
            End If

            ' Any edited column marks a stored row Actualizado, even when a duplicate was rolled
            ' back; inserted rows keep the Insertado flag.
            If CType(dgAlmacenes.CurrentRow.DataBoundItem, Almacen).Edicion <> EnumEstatus.Edicion.Insertado Then
                CType(dgAlmacenes.CurrentRow.DataBoundItem, Almacen).Edicion = EnumEstatus.Edicion.Actualizado
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub frmAlmacen_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        ' Each key goes to both menu controls, which decide whether it is one of their shortcuts.
        MenuGuardarCancelar1.TeclaPresionada(e.KeyCode)
        MenuInsertarSuprimir1.TeclaPresionada(e.KeyCode)
    End Sub

    Private Sub dgAlmacenes_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgAlmacenes.EditingControlShowing

    End Sub

    Private Sub Buscar()
        dgAlmacenes.AutoGenerateColumns = False
        dgAlmacenes.DataSource = Nothing
        ' Case-insensitive substring filter over active editable rows; empty search text matches
        ' every row, because Contains("") is true.
        dgAlmacenes.DataSource = (From Almacen In _lstAlmacenes Where Almacen.Descripcion.ToUpper.Contains(MenuInsertarSuprimir1.txtBuscar.Text.ToUpper) And Almacen.Editable And Almacen.Estatus = EnumEstatus.Registro.Alta Select Almacen).ToList
    End Sub

    Private Sub MenuGuardarCancelar1_MenuSalir(ByVal sender As Object, ByVal e As EventArgs) Handles MenuGuardarCancelar1.MenuSalir
        Me.Close()
    End Sub

    ''' <summary>
    ''' Throws away unsaved edits by reloading from the controller and clearing the search.
    ''' </summary>
    Private Sub MenuGuardarCancelar1_MenuCancelar(ByVal sender As Object, ByVal e As EventArgs) Handles MenuGuardarCancelar1.MenuCancelar
        LimpiarCamposBuscar()
        CargarAlmacenes()
        MostrarAlmacenes()
        MostrarCantidadFilas()
        MenuInsertarSuprimir1.txtBuscar.Text = String.Empty
        MenuInsertarSuprimir1.txtBuscar.Focus()
    End Sub

    Private Sub MenuGuardarCancelar1_MenuGuardar(ByVal sender As Object, ByVal e As EventArgs) Handles MenuGuardarCancelar1.MenuGuardar
        GuardarAlmacenes()
        MostrarCantidadFilas()
    End Sub

    Private Sub MenuInsertarSuprimir1_MenuInsert(ByVal sender As Object, ByVal e As EventArgs) Handles MenuInsertarSuprimir1.MenuInsert
        AñadirAlmacen()
        MostrarCantidadFilas()
    End Sub

    Private Sub MenuInsertarSuprimir1_MenuSuprimir(ByVal sender As Object, ByVal e As EventArgs) Handles MenuInsertarSuprimir1.MenuSuprimir
        EliminarAlmacen()
        MostrarCantidadFilas()
    End Sub

    Private Sub LimpiarCamposBuscar()
        MenuInsertarSuprimir1.txtBuscar.Text = ""
        MenuInsertarSuprimir1.txtBuscar.Focus()
    End Sub

    Private Sub txtBuscar_TextChanged(sender As Object, e As EventArgs)
        Buscar()
    End Sub

    Private Sub MenuInsertarSuprimir1_MenuTextChanged(sender As Object, e As EventArgs) Handles MenuInsertarSuprimir1.MenuTextChanged
        Buscar()
    End Sub

    Private Sub MarcarTodosToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MarcarTodosToolStripMenuItem.Click
        MarcarLista(True)
    End Sub

    ''' <summary>
    ''' Sets the flag on every row in the grid, so with a search active only the rows shown are
    ''' checked or unchecked; EndEdit first keeps a half-edited checkbox from overwriting the new
    ''' value.
    ''' </summary>
    Private Sub MarcarLista(valor As Boolean)
        dgAlmacenes.EndEdit()
        For Each dgv As DataGridViewRow In dgAlmacenes.Rows
            CType(dgv.DataBoundItem, Almacen).Seleccionado = valor
        Next
        ' Repaints so the checkboxes show the values set directly on the bound objects.
        dgAlmacenes.Refresh()
    End Sub

    Private Sub DesmarcarTodosToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DesmarcarTodosToolStripMenuItem.Click
        MarcarLista(False)
    End Sub

    Private Sub dgAlmacenes_CellBeginEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles dgAlmacenes.CellBeginEdit
        ' A new row may have no description, so an empty string is saved instead and can still be
        ' restored.
        If CType(dgAlmacenes.CurrentRow.DataBoundItem, Almacen).Descripcion IsNot Nothing Then
            _descripcion = CType(dgAlmacenes.CurrentRow.DataBoundItem, Almacen).Descripcion.ToUpper
        Else
            _descripcion = String.Empty
        End If
        _index = dgAlmacenes.CurrentRow.Index
    End Sub

    Private Sub dgAlmacenes_SelectionChanged(sender As Object, e As EventArgs) Handles dgAlmacenes.SelectionChanged
        ' Clears the flag before moving the cell, because setting CurrentCell raises
        ' SelectionChanged again.
        If _regresar Then
            _regresar = False
            dgAlmacenes.CurrentCell = dgAlmacenes.Rows(_index).Cells(1)
        End If
    End Sub

    Private Sub MenuInsertarSuprimir1_Load(sender As Object, e As EventArgs) Handles MenuInsertarSuprimir1.Load

    End Sub
End Class
