''' <summary>
''' Lets the user maintain the list of payment types in a grid and then save it. On load, the form
''' fills the status combo column, fetches the list from the controller and binds the grid to it.
''' The same `_lstTipoPagos` list is the grid's data source, so every insert, removal or reload
''' changes that list first and then calls `LlenarGrid` to rebind. Edits, insertions and deletions
''' only set `Edicion` and `Status` on the items. Saving hands the whole list to the controller and
''' reloads it, and cancelling just reloads it.
''' </summary>
Public Class frmTipoPago

    Private _ctrlTipoPago As New LogicaNegocio.FMS.CtrlTipoPago
    Private _lstTipoPagos As New List(Of EntidadNegocio.FMS.TipoPago)
    ''' <summary>
    ''' Indexed by grid column. Only entries 2 to 5 are ever read, so column 3, for example, shows
    ''' "Solicitar Documento de la Transacción".
    ''' </summary>
    Private m_toolTipText() As String = New String() {"", "", "Solicitar Nombre del Banco", "Solicitar Documento de la Transacción", _
                                                       "Solicitar Punto de Venta", "Solicitar Nro de Lote de la Transacción", ""}
    Private Sub dgTipoPago_CellFormatting(sender As Object, e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles dgTipoPago.CellFormatting
        If e.ColumnIndex > 1 And e.ColumnIndex < 6 Then
            dgTipoPago.Rows(e.RowIndex).Cells(e.ColumnIndex).ToolTipText = m_toolTipText(e.ColumnIndex)
        End If
    End Sub

    Private Sub LlenarComboGrid()

        Try

            ' Assumes column 6 is the status combo column; if it is not, the cast throws and the
            ' error is shown below.
            Dim dgCombo As DataGridViewComboBoxColumn = dgTipoPago.Columns.Item(6)

            Dim lstEstatus As New List(Of EntidadNegocio.General.EstatusRegistro)

            Dim oEstatus As EntidadNegocio.General.EstatusRegistro

            ' Adds one entry per enum member. The combo shows the member name and stores its
            ' integer value in the bound `Status`.
            For Each item As Integer In [Enum].GetValues(GetType(EntidadNegocio.General.EnumEstatus.Registro))
                oEstatus = New EntidadNegocio.General.EstatusRegistro
                oEstatus.Descripcion = [Enum].GetName(GetType(EntidadNegocio.General.EnumEstatus.Registro), item)
                oEstatus.Estatus = item


                lstEstatus.Add(oEstatus)

            Next


            dgCombo.DataSource = lstEstatus
            dgCombo.DisplayMember = "Descripcion"
            dgCombo.ValueMember = "Estatus"

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub cargarTiposdePago()

        Try
            ' If this throws, the previous list stays bound.
            _lstTipoPagos = _ctrlTipoPago.ObtenerItems
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub LlenarGrid()
        ' Columns come from the designer rather than from the item properties.
        dgTipoPago.AutoGenerateColumns = False
        ' `List(Of T)` raises no change events, so the grid only sees added or removed items when
        ' it is rebound like this.
        dgTipoPago.DataSource = Nothing
        ' A fresh binding context, so the list bound again does not keep the position of a
        ' removed row.
        dgTipoPago.BindingContext = New BindingContext
        dgTipoPago.DataSource = _lstTipoPagos
    End Sub

    Private Sub frmTipoPago_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' Answering No keeps the form open, including when it was closed through Salir.
        If MessageBox.Show("¿Está Seguro de Cerrar la Ventana?", "Salir", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
            e.Cancel = True
        End If
    End Sub

    Private Sub MenuInsertarSuprimir1_MenuInsert(sender As System.Object, e As System.EventArgs) Handles MenuInsertarSuprimir1.MenuInsert

        Dim tpNuevo As New EntidadNegocio.FMS.TipoPago

        ' Id 0 and `Edicion.Nuevo` mark the item as unsaved, which tells Suprimir to drop it
        ' outright instead of deactivating it.
        tpNuevo.IdTipoPago = 0
        tpNuevo.Descripcion = ""
        tpNuevo.Status = EntidadNegocio.General.EnumEstatus.Registro.Activo
        tpNuevo.Banco = False
        tpNuevo.Documento = False
        tpNuevo.PtoVenta = False
        tpNuevo.Lote = False
        tpNuevo.Edicion = EntidadNegocio.General.EnumEstatus.Edicion.Nuevo
        _lstTipoPagos.Add(tpNuevo)
        tpNuevo = Nothing
        LlenarGrid()
        ' `Add` appends, so the last row is the new item; editing starts in its cell 1.
        dgTipoPago.CurrentCell = dgTipoPago.Rows(dgTipoPago.Rows.Count - 1).Cells(1)
        dgTipoPago.BeginEdit(True)

    End Sub

    Private Sub MenuInsertarSuprimir1_MenuSuprimir(sender As System.Object, e As System.EventArgs) Handles MenuInsertarSuprimir1.MenuSuprimir
        If dgTipoPago.CurrentRow Is Nothing Then Exit Sub
        ' Saved items are only deactivated and flagged Modificado, so they stay visible and the
        ' save sends the status change.
        If CType(dgTipoPago.CurrentRow.DataBoundItem, EntidadNegocio.FMS.TipoPago).Edicion <> EntidadNegocio.General.EnumEstatus.Edicion.Nuevo Then
            CType(dgTipoPago.CurrentRow.DataBoundItem, EntidadNegocio.FMS.TipoPago).Status = EntidadNegocio.General.EnumEstatus.Registro.Inactivo
            CType(dgTipoPago.CurrentRow.DataBoundItem, EntidadNegocio.FMS.TipoPago).Edicion = EntidadNegocio.General.EnumEstatus.Edicion.Modificado
        Else
            ' Commits any open edit before the row disappears; the removal assumes the grid row
            ' index equals the list index.
            dgTipoPago.EndEdit()
            _lstTipoPagos.RemoveAt(dgTipoPago.CurrentRow.Index)
            LlenarGrid()
        End If
        dgTipoPago.Refresh()
    End Sub

    Private Sub dgTipoPago_DataError(sender As Object, e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgTipoPago.DataError
        ' Cancels the grid's own error dialog for values that cannot be converted.
        e.Cancel = True
    End Sub

    Private Sub MenuGuardarCancelar1_MenuGuardar(sender As System.Object, e As System.EventArgs) Handles MenuGuardarCancelar1.MenuGuardar
        Try
            ' Commits the cell being edited so its value reaches the list before saving.
            dgTipoPago.EndEdit()
            ' The full list goes to the controller. On False nothing is reloaded, so the unsaved
            ' edits stay on screen.
            If _ctrlTipoPago.Guardar(_lstTipoPagos) Then
                MessageBox.Show("Información guardada con exito", "Guardar información", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' Reloading replaces the local flags with what the controller now returns.
                cargarTiposdePago()
                LlenarGrid()

            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub MenuGuardarCancelar1_MenuCancelar(sender As System.Object, e As System.EventArgs) Handles MenuGuardarCancelar1.MenuCancelar
        ' Discards every unsaved change by reloading from the controller.
        cargarTiposdePago()
        LlenarGrid()
    End Sub

    Private Sub MenuGuardarCancelar1_MenuSalir(sender As System.Object, e As System.EventArgs) Handles MenuGuardarCancelar1.MenuSalir
        Me.Close()
    End Sub

    Private Sub frmTipoPago_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Both menus receive every key, so each can react to its own shortcut keys.
        MenuGuardarCancelar1.TeclaPresionada(e.KeyCode)
        MenuInsertarSuprimir1.TeclaPresionada(e.KeyCode)
    End Sub

    Private Sub dgTipoPago_CellEndEdit(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgTipoPago.CellEndEdit
        Try
            ' New items keep Nuevo even after editing, so they are still treated as insertions.
            If _lstTipoPagos.Item(dgTipoPago.CurrentRow.Index).Edicion <> EntidadNegocio.General.EnumEstatus.Edicion.Nuevo Then
                _lstTipoPagos.Item(dgTipoPago.CurrentRow.Index).Edicion = EntidadNegocio.General.EnumEstatus.Edicion.Modificado
            End If
        Catch ex As Exception
            'PARA EVITAR ERROR AL INSERTARSE UN NUEVO ELEMENTO CUANDO NO HUBO NINGUNO
        End Try
    End Sub

    Public Sub New()

        InitializeComponent()

    End Sub

    Private Sub frmTipoPago_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        LlenarComboGrid()
        cargarTiposdePago()
        LlenarGrid()
        Me.HelpTopicID = 27
    End Sub

    Private Sub dgTipoPago_EditingControlShowing(sender As System.Object, e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgTipoPago.EditingControlShowing
        ' Applies the shared listing format to the editing control of the current column.
        Presentacion.Plantilla.UtilidadPlantilla.FormatoCeldaGrid(Me.dgTipoPago, e, Me.dgTipoPago.CurrentCell.ColumnIndex, Presentacion.Plantilla.UtilidadPlantilla.TipoFormato.Listado)
    End Sub
End Class
