' Lets the user edit the payment types of one cash box and save them. Loading and cancelling both
' fetch the list from CtrlCaja by the box's number, bind it to the grid and set which cells can be
' edited. The grid's DataSource is the list itself, so edits, checkbox clicks and the mark/unmark
' menu write straight into the TipoPago objects that accept later saves. Accept commits the
' pending edit, validates rates and point-of-sale defaults, and refuses to save while any box is
' open. Only after both save calls return True does it set DialogResult to OK.
Imports LogicaNegocio.SDS
Imports EntidadNegocio.SDS
Imports Presentacion.Plantilla.UtilidadPlantilla

Public Class frmFormaPago
    Private _listaTipoPagos As New List(Of EntidadNegocio.FMS.TipoPago)
    ''' <summary>
    ''' Every data call in this form goes through this controller: loading, the open-box check,
    ''' saving payment types and updating the price list.
    ''' </summary>
    Private _ctrlCaja As New CtrlCaja
    Private _nroCaja As Integer
    ''' <summary>
    ''' Its NumeroCaja picks which payment types load, and its ListaTipoPagos is the grid's bound
    ''' list, so it holds every unsaved edit.
    ''' </summary>
    Private _cajaFormaPago As New Caja
    Private _labelTasa As New ToolStripLabel
#Region "Constructores"
    Sub New(ByVal _caja As Caja, ByRef _controlTasa As ToolStripLabel)
        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' The passed box replaces the default instance created by the field initializer.
        _cajaFormaPago = _caja
        _labelTasa = _controlTasa
    End Sub
#End Region

    Private Sub frmFormaPago_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Order matters: ActivarYDesactivarCeldas reads each row's DataBoundItem, so the list must
        ' be loaded and bound first.
        ObtenerFormaPago()
        MostrarFormaPago()
        ActivarYDesactivarCeldas()
    End Sub

    Private Sub ObtenerFormaPago()
        ' Replaces the whole list, dropping any unsaved edits, which is how cancel reverts the
        ' grid.
        _cajaFormaPago.ListaTipoPagos = _ctrlCaja.ObtenerFormaPagoSistema(_cajaFormaPago.NumeroCaja)
    End Sub

    Private Sub MostrarFormaPago()
        ' Only the columns defined in the designer show, so names such as colTasa and
        ' colPredeterminado stay valid.
        dgFormaPago.AutoGenerateColumns = False
        dgFormaPago.DataSource = Nothing
        dgFormaPago.DataSource = _cajaFormaPago.ListaTipoPagos
    End Sub

    Private Sub MenuAceptarCancelar1_MenuSalir(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuSalir
        Me.Close()
    End Sub

    Private Sub MenuAceptarCancelar1_MenuCancelar(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuCancelar
        ' Runs the same sequence as loading, so the grid returns to the stored state and cell
        ' locks are applied again to the new rows.
        ObtenerFormaPago()
        MostrarFormaPago()
        ActivarYDesactivarCeldas()
    End Sub

    Private Sub MenuAceptarCancelar1_MenuAceptar(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuAceptar
        Try
            ' Commits the cell still being edited into its bound object, so the validations below
            ' see the typed value.
            dgFormaPago.EndEdit()
            ' Each validation shows its own message on failure, and AndAlso means
            ' ValidarPuntoVenta runs only after ValidarTasa passes.
            If ValidarTasa() = True AndAlso ValidarPuntoVenta() Then
                If (_ctrlCaja.ExistenCajasAbiertas()) Then
                    MessageBox.Show("Existe al menos una caja abierta.! No puede realizar cambios",
                                    "Caja",
                                    MessageBoxButtons.OK,
                                    MessageBoxIcon.Exclamation)
                Else
                    ' AndAlso runs ActualizarPrecioLista only if GuardarTipoPago returned True; if
                    ' either returns False, no message appears and the dialog stays open.
                    If _ctrlCaja.GuardarTipoPago(_cajaFormaPago) AndAlso _ctrlCaja.ActualizarPrecioLista(_cajaFormaPago) Then
                        MessageBox.Show("Información guardada con exito", "Guardar información", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Me.DialogResult = Windows.Forms.DialogResult.OK
                    End If
                End If
            End If


        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub MarcarTodosToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MarcarTodosToolStripMenuItem.Click
        MarcarListaformaPago(True)
    End Sub

    Private Sub DesmarcarTodosToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DesmarcarTodosToolStripMenuItem.Click
        MarcarListaformaPago(False)
    End Sub

    Private Sub MarcarListaformaPago(valor As Boolean)
        For Each fila As DataGridViewRow In dgFormaPago.Rows
            ' Writes the flag on each bound object; the Refresh that follows repaints the
            ' checkboxes from those objects.
            CType(fila.DataBoundItem, EntidadNegocio.FMS.TipoPago).Seleccionado = valor
        Next
        dgFormaPago.Refresh()
    End Sub

    Private Sub dgFormaPago_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles dgFormaPago.DataError
        ' Handling this event stops the grid from showing its default error dialog when a typed
        ' value cannot be converted.
        e.Cancel = True
    End Sub

    Private Sub dgFormaPago_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles dgFormaPago.CellEndEdit

    End Sub

    Private Sub dgFormaPago_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs) Handles dgFormaPago.EditingControlShowing
        Try
            Dim _indiceColumna As Integer = dgFormaPago.CurrentCell.ColumnIndex

            If dgFormaPago.Columns.Item(_indiceColumna).Name.ToString() = "colTasa" Then
                ' Only the rate column's editing control gets the currency format; any exception
                ' while setting it up is ignored.
                Call FormatoCeldaGrid(dgFormaPago, e, _indiceColumna, TipoFormato.moneda)
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Function Verificarchecks(_idPago As Object) As Boolean
        Dim _resultado As Boolean = False
        For Each fila As DataGridViewRow In dgFormaPago.Rows
            ' Clears the default flag on every other row that has it, and on the clicked row as
            ' well when that row is a point of sale. Example: ids 1, 2 and 3 with row 2 as
            ' default; clicking row 3, which has PtoVenta set, clears both 2 and 3.
            If CType(fila.DataBoundItem, EntidadNegocio.FMS.TipoPago).PtoVtaPredeterminado And CType(fila.DataBoundItem, EntidadNegocio.FMS.TipoPago).IdTipoPago <> _idPago Then
                CType(fila.DataBoundItem, EntidadNegocio.FMS.TipoPago).PtoVtaPredeterminado = False
            ElseIf CType(fila.DataBoundItem, EntidadNegocio.FMS.TipoPago).IdTipoPago = _idPago And CType(fila.DataBoundItem, EntidadNegocio.FMS.TipoPago).PtoVenta Then
                CType(fila.DataBoundItem, EntidadNegocio.FMS.TipoPago).PtoVtaPredeterminado = False
            End If
        Next
        dgFormaPago.EndEdit()
        dgFormaPago.Refresh()

        Return _resultado
    End Function

    Private Function Verificarchecks2(_idPago As Object) As Boolean
        Dim _resultado As Boolean = False
        For Each fila As DataGridViewRow In dgFormaPago.Rows
            ' Same loop as Verificarchecks; CellContentClick calls this when the clicked row lacks
            ' PtoVenta or Seleccionado.
            If CType(fila.DataBoundItem, EntidadNegocio.FMS.TipoPago).PtoVtaPredeterminado And CType(fila.DataBoundItem, EntidadNegocio.FMS.TipoPago).IdTipoPago <> _idPago Then
                CType(fila.DataBoundItem, EntidadNegocio.FMS.TipoPago).PtoVtaPredeterminado = False
            ElseIf CType(fila.DataBoundItem, EntidadNegocio.FMS.TipoPago).IdTipoPago = _idPago And CType(fila.DataBoundItem, EntidadNegocio.FMS.TipoPago).PtoVenta Then
                CType(fila.DataBoundItem, EntidadNegocio.FMS.TipoPago).PtoVtaPredeterminado = False
            End If
        Next
        dgFormaPago.EndEdit()
        dgFormaPago.Refresh()


        Return _resultado
    End Function


    Private Sub ActivarYDesactivarCeldas()

        For Each fila As DataGridViewRow In dgFormaPago.Rows
            ' The default checkbox is editable only on point-of-sale rows, and silver marks it as
            ' locked. Cell settings belong to the row objects, so they must be applied again after
            ' every rebind.
            If CType(fila.DataBoundItem, EntidadNegocio.FMS.TipoPago).PtoVenta = True Then
                fila.Cells("colPredeterminado").ReadOnly = False
                fila.Cells("colPredeterminado").Style.BackColor = Color.White
            Else
                fila.Cells("colPredeterminado").ReadOnly = True
                fila.Cells("colPredeterminado").Style.BackColor = Color.Silver

            End If

            ' The rate can be typed only on rows whose Cantidad flag is set, which matches what
            ' ValidarTasa checks.
            If CType(fila.DataBoundItem, EntidadNegocio.FMS.TipoPago).Cantidad = True Then
                fila.Cells("colTasa").ReadOnly = False
            Else
                fila.Cells("colTasa").ReadOnly = True
            End If

        Next

        dgFormaPago.EndEdit()
        dgFormaPago.Refresh()
    End Sub

    Private Sub frmFormaPago_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try
            ' Passes each key code to the menu control so its shortcut keys can trigger accept,
            ' cancel or exit.
            MenuAceptarCancelar1.TeclaPresionada(e.KeyCode)
        Catch ex As Exception

        End Try
    End Sub

    Private Function ValidarTasa() As Boolean
        Dim valido As Boolean = True
        Try
            For Each linea In _cajaFormaPago.ListaTipoPagos
                ' A row with Cantidad set needs a non-zero rate; Cantidad True with Tasa 0 fails.
                ' The loop scans the whole list so only one message is shown.
                If linea.Cantidad And linea.Tasa = 0 Then
                    valido = False
                End If
            Next
            If valido = False Then
                MessageBox.Show("Existen Formas de Pago sin valor en la Tasa", "Forma de Pago", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If

            Return valido

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' If checking throws, the error is shown but the save goes on as valid.
            Return True
        End Try

    End Function

    Private Sub dgFormaPago_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgFormaPago.CellContentClick

        ' The column is taken from the current cell, which a content click has just moved to, and
        ' the branches below choose by its name.
        Dim _indiceColumna As Integer = dgFormaPago.CurrentCell.ColumnIndex
        Dim elemento As String = dgFormaPago.Columns.Item(_indiceColumna).Name.ToString()

        Dim formapgo As New EntidadNegocio.FMS.TipoPago

        ' The new instance is discarded; formapgo now refers to the bound list item, so changes to
        ' it reach the saved list.
        formapgo = CType(dgFormaPago.CurrentRow.DataBoundItem, EntidadNegocio.FMS.TipoPago)

        If elemento = "colPredeterminado" Then
            If formapgo.PtoVenta = True And formapgo.Seleccionado = True Then
                Verificarchecks(formapgo.IdTipoPago)
            Else
                Verificarchecks2(formapgo.IdTipoPago)
            End If
        ElseIf elemento = "Column7" Then
            ' Only the clicked row's default is reset; another row's default stays.
            If formapgo.PtoVenta = True Then formapgo.PtoVtaPredeterminado = False
            dgFormaPago.EndEdit()
            dgFormaPago.Refresh()
        End If


    End Sub

    Private Function ValidarPuntoVenta() As Boolean
        Dim _valido As Boolean = True
        Try

            For Each lineapago As EntidadNegocio.FMS.TipoPago In _cajaFormaPago.ListaTipoPagos
                ' A row marked as point-of-sale default must also be selected;
                ' PtoVtaPredeterminado True with Seleccionado False fails the check.
                If lineapago.PtoVtaPredeterminado = True And lineapago.Seleccionado = False Then
                    _valido = False
                End If
            Next

            If _valido = False Then
                MessageBox.Show("Debe tildar la opccion asociado punto de venta", "Forma de Pago", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If

            Return _valido

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return True
        End Try

    End Function

End Class
