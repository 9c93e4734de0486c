' Manages the list of warehouse locations in an editable grid, where rows can be added, marked,
' deactivated, renamed, filtered by text and saved as one batch. The list `_lstUbicaciones` is the
' shared state: every action changes items in it and then rebinds the grid to a new filtered copy
' of active, editable items. Each item's `Edicion` flag records whether it is new or changed, and
' deleting only sets it inactive, so saving sends the whole list to the controller at once. On
' load the warehouse combo column must be filled before the location rows are bound.
Imports Entidad
Imports LogicaNegocio.MMS
Imports EntidadNegocio.MMS
Imports EntidadNegocio.General
Public Class frmUbicacion
    ''' <summary>
    ''' Controller used for loading, stock checks, duplicate-name checks and saving.
    ''' </summary>
    Dim _ctrlUbicacion As New CtrlUbicacion
    ''' <summary>
    ''' Working list behind the grid. It holds inactive and non-editable items too; the grid only
    ''' ever shows a filtered copy of it.
    ''' </summary>
    Dim _lstUbicaciones As New List(Of Ubicacion)
    Dim _lstAlmacenes As New List(Of EntidadNegocio.MMS.Almacen)
    Dim _ctrlAlmacen As New CtrlAlmacen
    Dim _estatusRegistro As New List(Of EstatusRegistro)
    Dim _ubicacion As New Ubicacion
    Dim _listaubicaciones As New List(Of Ubicacion)
    Dim listaUbicacioncmb As New List(Of Ubicacion)
    Dim _descripcion As String
    Dim _index As Integer
    ''' <summary>
    ''' Set when a duplicate name is rejected so that the next selection change puts the cursor back
    ''' on the row being edited.
    ''' </summary>
    Dim _regresar As Boolean = False
    Public Sub New()


        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().

    End Sub
    ''' <summary>
    ''' Replaces both lists with fresh data from the controller, which drops any unsaved changes. If
    ''' loading fails, only a generic message is shown and the previous lists stay as they were.
    ''' </summary>
    Private Sub CargarUbicaciones()
        Try
            _lstUbicaciones = _ctrlUbicacion.ObtenerItems()
            _listaubicaciones = _ctrlUbicacion.ObtenerItems()
        Catch ex As Exception
            MessageBox.Show("Se produjo un error al cargar la información", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub MostrarUbicaciones()

        Try
            ' Columns are defined in the designer; turning off auto-generation stops extra columns
            ' from appearing for every entity property.
            dgUbicaciones.AutoGenerateColumns = False
            ' Clearing the source first forces a full rebind, so rows removed or set inactive in
            ' the list disappear.
            dgUbicaciones.DataSource = Nothing
            ' The grid gets a new list from ToList, so later Add or Remove calls on
            ' `_lstUbicaciones` don't change the rows shown until this runs again.
            dgUbicaciones.DataSource = (From i In _lstUbicaciones Where i.Estatus = EnumEstatus.Registro.Activo And i.Editable Select i).ToList
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub CargarFiltroAlmacen()

        Try

            ObtenerAlmacenes()
            CargarUbicaciones()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Sub


    Private Sub LlenarComboGridEstatus()

        Try
            ' Estatus Registro
            Dim colEstatusRegistro As DataGridViewComboBoxColumn = DirectCast(dgUbicaciones.Columns("colEstatus"), DataGridViewComboBoxColumn)
            Dim listEstatusRegistro As New List(Of EstatusRegistro)

            For Each value As Integer In [Enum].GetValues(GetType(EnumEstatus.Registro))
                Dim estatusRegistro As New EstatusRegistro
                estatusRegistro.Descripcion = [Enum].GetName(GetType(EnumEstatus.Registro), value)
                estatusRegistro.Estatus = value
                listEstatusRegistro.Add(estatusRegistro)
            Next

            colEstatusRegistro.DataSource = listEstatusRegistro
            colEstatusRegistro.DisplayMember = "Descripcion"
            ' Cells store the enum's integer value and display its name.
            colEstatusRegistro.ValueMember = "Estatus"


        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Sub
    Private Sub LlenarComboTipoUbicacion()
        Try
            ' Tipo Ubicacion
            Dim combo As DataGridViewComboBoxColumn = DirectCast(dgUbicaciones.Columns("colTipoUbicacion"), DataGridViewComboBoxColumn)
            Dim lista As New List(Of EstatusRegistro)

            For Each value As Integer In [Enum].GetValues(GetType(EnumTipos.TipoUbicacion))
                Dim estatusRegistro As New EstatusRegistro
                estatusRegistro.Descripcion = [Enum].GetName(GetType(EnumTipos.TipoUbicacion), value)
                estatusRegistro.Estatus = value
                lista.Add(estatusRegistro)
            Next

            combo.DataSource = lista
            combo.DisplayMember = "Descripcion"
            combo.ValueMember = "Estatus"


        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Sub
    ''' <summary>
    ''' Returns True only when the location's warehouse is of the returns-and-damages type.
    ''' </summary>
    Private Function FindNodoDev(ByVal Nodo As Ubicacion) As Boolean
        If Nodo.Almacen.TipoAlmacen = EnumTipos.TipoAlmacen.DE_Averias_Devoluciones Then
            Return True
        End If
        Return False
    End Function

    Private Sub ObtenerAlmacenes()
        Try
            _lstAlmacenes = _ctrlAlmacen.ObtenerItems()
        Catch ex As Exception
            MessageBox.Show("Se produjo un error al cargar la información", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Loads warehouses and locations, then binds the warehouse column to active warehouses only. A
    ''' location that points to an inactive warehouse has a cell value with no matching combo entry,
    ''' which raises the grid's DataError handled below.
    ''' </summary>
    Private Sub CargarComboAlmacen()
        Try
            ObtenerAlmacenes()
            CargarUbicaciones()
            Dim colcombo As DataGridViewComboBoxColumn = DirectCast(dgUbicaciones.Columns("colAlmacen"), DataGridViewComboBoxColumn)

            colcombo.DisplayMember = "Descripcion"
            ' Cells hold the warehouse Id, which `ValidarGrid` later checks to be at least 1.
            colcombo.ValueMember = "Id"
            colcombo.DataSource = (From x In _lstAlmacenes Where x.Estatus = EnumEstatus.Registro.Activo Select x).ToList()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Sub


    Private Sub Buscar()
        dgUbicaciones.AutoGenerateColumns = False
        dgUbicaciones.DataSource = Nothing
        ' The match is case-insensitive because both sides are uppercased. For example, typing
        ' "pas" keeps "PASILLO A", as long as that item is active and editable.
        dgUbicaciones.DataSource = (From i In _lstUbicaciones Where i.Descripcion.ToUpper.Contains(MenuInsertarSuprimir1.txtBuscar.Text.ToUpper) And i.Editable And i.Estatus = EnumEstatus.Registro.Activo Select i).ToList
    End Sub
    Private Sub BuscarAlmacencmb()

    End Sub
    Private Sub InhabilitarBusquedas()

    End Sub
    Private Sub HabilitarBusquedas()


    End Sub
    Private Sub LimpiarCamposBuscar()
        MenuInsertarSuprimir1.txtBuscar.Text = ""
        MenuInsertarSuprimir1.txtBuscar.Focus()
    End Sub
    ''' <summary>
    ''' Appends a blank, active, editable item marked Insertado and puts the cursor on its
    ''' description cell.
    ''' </summary>
    Private Sub AñadirUbicacion()
        Try
            dgUbicaciones.Focus()
            Dim ubicacionnew As New EntidadNegocio.MMS.Ubicacion
            ubicacionnew.Almacen = New EntidadNegocio.MMS.Almacen
            ubicacionnew.Codigo = 0
            ubicacionnew.Descripcion = String.Empty
            ubicacionnew.Estatus = EnumEstatus.Registro.Activo
            ubicacionnew.Edicion = EnumEstatus.Edicion.Insertado
            ubicacionnew.Editable = True
            If _lstUbicaciones.Count = 0 Then
                _lstUbicaciones = New List(Of EntidadNegocio.MMS.Ubicacion)
            End If
            _lstUbicaciones.Add(ubicacionnew)
            MostrarUbicaciones()
            ' The new item is last in `_lstUbicaciones` and passes the active and editable filter,
            ' so it is the last grid row. Cells(1) is the description column that `CellEndEdit`
            ' validates.
            dgUbicaciones.CurrentCell = dgUbicaciones.Rows(dgUbicaciones.Rows.Count - 1).Cells(1)
            ' Clearing the search text lets the new row show even if a filter was hiding rows.
            MenuInsertarSuprimir1.txtBuscar.Text = ""
            InhabilitarBusquedas()
            MostrarCantidadFilas()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Sub
    ''' <summary>
    ''' Deactivates either every checked row or, if none is checked, only the current row. Items are
    ''' never removed from the database here; they are set inactive and saved later.
    ''' </summary>
    Private Sub EliminarUbicacion()
        Try
            ' Commits any pending checkbox edit so `Seleccionado` reflects what the user sees.
            dgUbicaciones.EndEdit()
            If dgUbicaciones.RowCount > 0 Then
                If Verificarchecks() Then
                    ' The loop walks the grid rows, which are bound to a separate ToList copy, so
                    ' removing an item from `_lstUbicaciones` inside the loop doesn't change the
                    ' rows being walked.
                    For Each r As DataGridViewRow In dgUbicaciones.Rows
                        If CType(r.DataBoundItem, EntidadNegocio.MMS.Ubicacion).Seleccionado Then
                            ' The status is set to inactive first and put back to active only if
                            ' the stock check finds inventory. A VB comparison of a String with
                            ' Nothing using = is also True for an empty string, so either result
                            ' means there is no stock.
                            CType(r.DataBoundItem, EntidadNegocio.MMS.Ubicacion).Estatus = EnumEstatus.Registro.Inactivo
                            '--->>> Se evalua si la Ubicacion tiene existencias de inventario <<<--
                            If ExistenciaEnUbicacion(r) = Nothing Then
                                '--->>> se verifica si el registro es un registro nuevo o un registro ya existente para agregarlo para actualizar
                                If CType(r.DataBoundItem, EntidadNegocio.MMS.Ubicacion).Edicion <> EnumEstatus.Edicion.Insertado Then
                                    ' An item that already exists is flagged as updated so that
                                    ' saving persists its inactive status. An item added in this
                                    ' session is dropped from the list instead.
                                    CType(r.DataBoundItem, EntidadNegocio.MMS.Ubicacion).Edicion = EnumEstatus.Edicion.Actualizado
                                Else
                                    '--->>> si el regstro es nuevo y se elimina se quita de la lista para no guardardar un registro eliminado con un id=0 
                                    _lstUbicaciones.Remove(r.DataBoundItem)
                                End If
                            Else
                                Dim fila As String = CType(r.DataBoundItem, EntidadNegocio.MMS.Ubicacion).Descripcion
                                MessageBox.Show("LA UBICACION " + fila + " TIENE EXISTENCIA EN EL INVENTARIO", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                ' The location has stock, so it stays active and its Edicion flag
                                ' is left unchanged.
                                CType(r.DataBoundItem, EntidadNegocio.MMS.Ubicacion).Estatus = EnumEstatus.Registro.Activo
                            End If

                        End If

                    Next
                Else
                    CType(dgUbicaciones.CurrentRow.DataBoundItem, EntidadNegocio.MMS.Ubicacion).Estatus = EnumEstatus.Registro.Inactivo
                    '--->>> Se evalua si la Ubicacion tiene existencias de inventario <<<--
                    If ExistenciaEnUbicacion(dgUbicaciones.CurrentRow) = Nothing Then
                        '--->>> se verifica si el registro es un registro nuevo o un registro ya existente para agregarlo para actualizar
                        If CType(dgUbicaciones.CurrentRow.DataBoundItem, EntidadNegocio.MMS.Ubicacion).Edicion <> EnumEstatus.Edicion.Insertado Then
                            CType(dgUbicaciones.CurrentRow.DataBoundItem, EntidadNegocio.MMS.Ubicacion).Edicion = EnumEstatus.Edicion.Actualizado
                        Else
                            '--->>> si el regstro es nuevo y se elimina se quita de la lista para no guardardar un registro eliminado con un id=0 
                            _lstUbicaciones.Remove(dgUbicaciones.CurrentRow.DataBoundItem)
                        End If
                    Else
                        MessageBox.Show("LA UBICACION TIENE EXISTENCIA EN EL INVENTARIO", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        CType(dgUbicaciones.CurrentRow.DataBoundItem, EntidadNegocio.MMS.Ubicacion).Estatus = EnumEstatus.Registro.Activo
                    End If
                End If


            End If
            ' Rebinding hides the items just set inactive and the items removed from the list.
            MostrarUbicaciones()
            MostrarCantidadFilas()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    ''' <summary>
    ''' Returns True if at least one visible row is checked. Items hidden by the search filter are
    ''' not looked at.
    ''' </summary>
    Private Function Verificarchecks() As Boolean
        Dim valor As Boolean = False

        For Each r As DataGridViewRow In dgUbicaciones.Rows
            If CType(r.DataBoundItem, EntidadNegocio.MMS.Ubicacion).Seleccionado Then
                valor = True
            End If
        Next


        Return valor
    End Function
    ''' <summary>
    ''' Blocks saving when any visible row has a warehouse value below 1, or when any active item in
    ''' the whole list is named "NO DEFINIDO" in any letter case.
    ''' </summary>
    Private Function ValidarGrid() As Boolean
        Try
            dgUbicaciones.EndEdit()
            For Each fila As DataGridViewRow In dgUbicaciones.Rows
                ' The warehouse check only covers rows in the current view, while the name check
                ' below covers the whole list.
                If fila.Cells("colAlmacen").Value < 1 Then
                    MessageBox.Show("Hay ubicaciones sin almacen definido", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return False
                End If
            Next

            If _lstUbicaciones.Exists(Function(x) x.Descripcion.ToUpper = "NO DEFINIDO" And x.Estatus = EnumEstatus.Registro.Activo) Then
                MessageBox.Show("Dato Invalido. La Descipcion NO DEFINIDO esta reservada por el sistema ", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                dgUbicaciones.Focus()
                Return False
            End If
            Return True
        Catch ex As Exception
            ' Errors are passed up to `GuardarUbicaciones`, which shows them as an
            ' invalid-operation message.
            Throw ex
        End Try

    End Function
    ''' <summary>
    ''' Validates and then sends the whole list to the controller, including inactive items and
    ''' items marked Insertado or Actualizado. After a successful save the data is reloaded, so the
    ''' grid reflects what the controller returns.
    ''' </summary>
    Private Sub GuardarUbicaciones()
        Try
            dgUbicaciones.EndEdit()

            If ValidarGrid() = True Then
                ' When the controller returns False, nothing is reloaded and no message is shown;
                ' the user's edits stay in the list.
                If _ctrlUbicacion.GuardarListaUbicaciones(_lstUbicaciones) Then
                    CargarUbicaciones()
                    MostrarUbicaciones()
                    MostrarCantidadFilas()

                    MessageBox.Show("Información guardada con exito", "Guardar información", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                End If
            End If
            dgUbicaciones.Focus()

        Catch ex As Exception

            MessageBox.Show(ex.Message, "Operación invalida", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try


    End Sub

    ''' <summary>
    ''' Asks the controller about inventory for the row's item Id. A new item added here passes its
    ''' current, unsaved Id.
    ''' </summary>
    Private Function ExistenciaEnUbicacion(ByVal fila As DataGridViewRow) As String


        dgUbicaciones.EndEdit()

        Try
            Dim id As Integer = CType(fila.DataBoundItem, EntidadNegocio.MMS.Ubicacion).Id

            Return _ctrlUbicacion.UbicacionExistencia(id)
        Catch ex As Exception
            Throw ex
        End Try

    End Function


    ''' <summary>
    ''' Every close path, including the Salir menu, goes through this confirmation, and answering No
    ''' keeps the form open.
    ''' </summary>
    Private Sub frmUbicacion_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If MessageBox.Show("¿Está Seguro de Cerrar la Ventana?", "Salir", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.No Then
            e.Cancel = True
        End If
    End Sub
    ''' <summary>
    ''' Writes the number of active, editable items in the whole list into the first column header,
    ''' ignoring the search filter. For example, with 5 active and 2 inactive items the header reads
    ''' "5".
    ''' </summary>
    Public Sub MostrarCantidadFilas()
        Try
            Dim cant As String = (From i In _lstUbicaciones Where i.Estatus = EnumEstatus.Registro.Activo And i.Editable Select i).ToList.Count
            dgUbicaciones.Columns(0).HeaderText = cant
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The order matters: the warehouse combo column gets its data source before rows are bound, so
    ''' warehouse cells can show their descriptions.
    ''' </summary>
    Private Sub frmUbicacion_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Presentacion.Plantilla.CeldaComboValor.Aplicar(dgUbicaciones)
        Try
            CargarComboAlmacen()
            CargarUbicaciones()
            MostrarUbicaciones()

            MostrarCantidadFilas()

            HelpTopicID = 48

            MenuInsertarSuprimir1.txtBuscar.Select()
            MenuInsertarSuprimir1.txtBuscar.Focus()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub dgUbicaciones_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgUbicaciones.DataError
        ' Cancelling hides the grid's default error dialog, for example when a warehouse Id has no
        ' matching entry among the active warehouses.
        e.Cancel = True
    End Sub

    Private Sub MenuInsertarSuprimir1_MenuInsert(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuInsertarSuprimir1.MenuInsert
        AñadirUbicacion()
        MostrarCantidadFilas()
    End Sub

    Private Sub MenuInsertarSuprimir1_MenuSuprimir(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuInsertarSuprimir1.MenuSuprimir
        EliminarUbicacion()
        HabilitarBusquedas()
        MostrarCantidadFilas()
    End Sub


    ''' <summary>
    ''' After a description edit, uppercases the name and rejects duplicates across the whole list.
    ''' Any edit to an item that already exists flags it as updated.
    ''' </summary>
    Private Sub dgUbicaciones_CellEndEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgUbicaciones.CellEndEdit
        Try
            dgUbicaciones.EndEdit()

            If e.ColumnIndex = 1 Then
                '--->>> verifica que el campo descripcion no tenga datos duplicados <<<--
                CType(dgUbicaciones.CurrentRow.DataBoundItem, EntidadNegocio.MMS.Ubicacion).Descripcion = CType(dgUbicaciones.CurrentRow.DataBoundItem, EntidadNegocio.MMS.Ubicacion).Descripcion.ToUpper
                ' On a duplicate, the name saved in `CellBeginEdit` is written back, editing
                ' restarts on the same row, and `_regresar` makes the next selection change return
                ' to that row if the user moved away.
                If _ctrlUbicacion.DatoDuplicado(_lstUbicaciones, CType(dgUbicaciones.CurrentRow.DataBoundItem, EntidadNegocio.MMS.Ubicacion).Descripcion) = True Then
                    MessageBox.Show("Existen registros con datos repetidos", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    CType(dgUbicaciones.CurrentRow.DataBoundItem, EntidadNegocio.MMS.Ubicacion).Descripcion = _descripcion
                    dgUbicaciones.CurrentRow.Cells(1).Value = _descripcion
                    dgUbicaciones.CurrentCell = dgUbicaciones.Rows(_index).Cells(1)
                    dgUbicaciones.BeginEdit(True)
                    _regresar = True
                End If
            End If

            ' Items marked Insertado keep that flag so the save treats them as new rather than as
            ' updates.
            If CType(dgUbicaciones.CurrentRow.DataBoundItem, EntidadNegocio.MMS.Ubicacion).Edicion <> EnumEstatus.Edicion.Insertado Then
                CType(dgUbicaciones.CurrentRow.DataBoundItem, EntidadNegocio.MMS.Ubicacion).Edicion = EnumEstatus.Edicion.Actualizado
            End If
            dgUbicaciones.Refresh()

        Catch ex As Exception

        End Try


    End Sub

    Private Sub MenuGuardarCancelar1_MenuGuardar(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuGuardarCancelar1.MenuGuardar
        GuardarUbicaciones()
        LimpiarCamposBuscar()
        MostrarCantidadFilas()
    End Sub

    ''' <summary>
    ''' Reloading from the controller throws away every unsaved addition, deletion and edit.
    ''' </summary>
    Private Sub MenuGuardarCancelar1_MenuCancelar(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuGuardarCancelar1.MenuCancelar
        CargarUbicaciones()
        MostrarUbicaciones()
        MenuInsertarSuprimir1.txtBuscar.Text = String.Empty
        MenuInsertarSuprimir1.txtBuscar.Focus()
        LimpiarCamposBuscar()
        MostrarCantidadFilas()
    End Sub

    Private Sub MenuGuardarCancelar1_MenuSalir(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuGuardarCancelar1.MenuSalir
        Me.Close()
    End Sub

    ''' <summary>
    ''' Passes each key code to both menu controls so their key handling also runs for keys pressed
    ''' on this form.
    ''' </summary>
    Private Sub frmUbicacion_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        MenuGuardarCancelar1.TeclaPresionada(e.KeyCode)
        MenuInsertarSuprimir1.TeclaPresionada(e.KeyCode)
    End Sub

    Private Sub dgUbicaciones_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgUbicaciones.EditingControlShowing

    End Sub

    Private Sub Txtbuscar_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        ' Uppercases each typed character as it is entered.
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub

    Private Sub cmbFiltroAlmacen_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub
    Private Sub Txtbuscar_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Buscar()
    End Sub

    Private Sub cmbFiltroAlmacen_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        BuscarAlmacencmb()
    End Sub

    ''' <summary>
    ''' Refilters the grid on every change to the search text, using the same rule as `Buscar`.
    ''' </summary>
    Private Sub MenuInsertarSuprimir1_MenuTextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuInsertarSuprimir1.MenuTextChanged
        dgUbicaciones.AutoGenerateColumns = False
        dgUbicaciones.DataSource = Nothing
        dgUbicaciones.DataSource = (From i In _lstUbicaciones Where i.Descripcion.ToUpper.Contains(MenuInsertarSuprimir1.txtBuscar.Text.ToUpper) And i.Editable And i.Estatus = EnumEstatus.Registro.Activo Select i).ToList
    End Sub

    Private Sub MarcarTodosToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MarcarTodosToolStripMenuItem.Click
        MarcarLista(True)
    End Sub
    ''' <summary>
    ''' Sets the checkbox value on the item behind each visible row. EndEdit runs first so a
    ''' checkbox still being edited does not overwrite the new value afterwards.
    ''' </summary>
    Private Sub MarcarLista(ByVal valor As Boolean)
        dgUbicaciones.EndEdit()
        For Each r As DataGridViewRow In dgUbicaciones.Rows
            CType(r.DataBoundItem, EntidadNegocio.MMS.Ubicacion).Seleccionado = valor
        Next
        ' Refresh repaints the checkboxes after their bound values were changed directly on the
        ' items.
        dgUbicaciones.Refresh()
    End Sub

    Private Sub DesmarcarTodosToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DesmarcarTodosToolStripMenuItem.Click
        MarcarLista(False)
    End Sub

    ''' <summary>
    ''' Runs the one-time return to the rejected row set up by `CellEndEdit`, then clears the flag
    ''' so later selection changes behave normally.
    ''' </summary>
    Private Sub dgUbicaciones_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgUbicaciones.SelectionChanged
        If _regresar = True Then
            _regresar = False
            dgUbicaciones.CurrentCell = dgUbicaciones.Rows(_index).Cells(1)
        End If
    End Sub

    Private Sub dgUbicaciones_CellBeginEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles dgUbicaciones.CellBeginEdit
        ' Description (uppercased, or empty when Nothing) and row index at the start of an edit,
        ' used to put the name back and return to that row when a duplicate name is rejected.
        If Not CType(dgUbicaciones.CurrentRow.DataBoundItem, EntidadNegocio.MMS.Ubicacion).Descripcion Is Nothing Then
            _descripcion = CType(dgUbicaciones.CurrentRow.DataBoundItem, EntidadNegocio.MMS.Ubicacion).Descripcion.ToUpper
        Else
            _descripcion = String.Empty
        End If
        _index = dgUbicaciones.CurrentRow.Index
    End Sub
End Class
