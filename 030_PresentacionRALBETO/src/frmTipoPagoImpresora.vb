' A Windows Forms dialog that loads the payment-type rows for one fiscal printer, shows them in a
' grid and saves edits back through CtrlCaja. The printer id and IGTF flag given to the
' constructor are kept in fields, so Load, Cancel and Accept all reload the same set. Load fetches
' the rows, binds them, then fetches the configuration list. Picking a combo box item in the
' grid's column 2 rewrites the current row's flags by the chosen item's Id. Accept commits the
' pending edit, saves the whole list, then reloads and rebinds it.
Imports EntidadNegocio.SDS
Imports LogicaNegocio.SDS
Imports EntidadNegocio.General


Public Class frmTipoPagoImpresora
    ''' <summary>
    ''' Bound as the grid's DataSource, so grid edits and the combo handler change these same
    ''' objects, and Accept saves this list as it stands.
    ''' </summary>
    Private _listTipoPagoImpresora As List(Of TipoPagoImpresora) = New List(Of TipoPagoImpresora)
    ''' <summary>
    ''' Shared controller for loading and saving the printer rows; ObtenerConfiguracionTipoPago
    ''' creates its own instance instead.
    ''' </summary>
    Private _ctrltipopago As CtrlCaja = New CtrlCaja
    Private _listaconfigurarTipoPago As List(Of ConfigurarTipoPago) = New List(Of ConfigurarTipoPago)()
    ''' <summary>
    ''' Constructor arguments kept as fields so every reload asks the controller for the same
    ''' printer and IGTF filter.
    ''' </summary>
    Private _idImpresoraFiscal As Integer
    Private _IGTF As Boolean

    Public Sub New(ByVal _idImpresora As Integer, ByVal _bIGTF As Boolean)

        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        _idImpresoraFiscal = _idImpresora
        _IGTF = _bIGTF

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().


    End Sub

    ''' <summary>
    ''' The parameters hide the fields of the same names, and callers pass those fields in. If the
    ''' call fails, the message is shown and the previous list stays bound.
    ''' </summary>
    Public Sub ObtenerTipoPagoImpresora(ByVal _idImpresoraFiscal As Integer, ByVal _IGTF As Boolean)
        Try
            _listTipoPagoImpresora = _ctrltipopago.ObtenerTipoPagoImpresora2(_idImpresoraFiscal, _IGTF)

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    Public Sub MostrarTipoPagoImpresora()
        Try
            ' With AutoGenerateColumns off, only the columns defined in the designer are shown,
            ' and each is mapped by its own data property.
            dgTipoPagoImpresora.AutoGenerateColumns = False
            ' Clearing DataSource first makes the grid rebind, even when the same list reference
            ' is assigned again.
            dgTipoPagoImpresora.DataSource = Nothing
            dgTipoPagoImpresora.DataSource = _listTipoPagoImpresora
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Public Sub ObtenerConfiguracionTipoPago()
        Try
            Dim ctrltipopago As CtrlCaja = New CtrlCaja
            _listaconfigurarTipoPago = ctrltipopago.ObtenerConfiguracionTipoPago

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Rows are fetched before binding so the grid shows them. Each helper reports its own errors,
    ''' and this outer catch hides anything else so the form still opens.
    ''' </summary>
    Private Sub frmTipoPagoImpresora_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Try

            ObtenerTipoPagoImpresora(_idImpresoraFiscal, _IGTF)
            MostrarTipoPagoImpresora()
            ObtenerConfiguracionTipoPago()
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Attached at run time by EditingControlShowing, not by Handles, and raised on each selection
    ''' change in an open combo editor. It acts only when the grid and the list both have rows and
    ''' the current cell is in column 2. For example, choosing an item with Id 3 sets Banco,
    ''' Efectivo and Referencia to True and the other three flags to False. An Id outside 1 to 5
    ''' leaves the flags unchanged, but the grid is still refreshed.
    ''' </summary>
    Private Sub dvgCombo1_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
        Dim combo As ComboBox = TryCast(sender, ComboBox)

        Try
            If Not dgTipoPagoImpresora.RowCount = 0 AndAlso Not _listTipoPagoImpresora.Count = 0 Then
                If dgTipoPagoImpresora.CurrentCell.ColumnIndex = 2 Then
                    If combo.SelectedIndex >= 0 Then
                        ' If the selected item is not a ConfigurarTipoPago, CType throws, and the
                        ' catch below shows the message.
                        Dim f As Integer = CType(combo.SelectedItem, ConfigurarTipoPago).Id

                        ' Flag sets by Id: 1 sets only Efectivo; 2 sets Efectivo and Cantidad; 3
                        ' sets Banco, Efectivo and Referencia; 4 sets Banco, Puntoventa and
                        ' Referencia; 5 clears all of them. Factor is False in every case.
                        If f = 1 Then
                            CType(dgTipoPagoImpresora.CurrentRow.DataBoundItem, TipoPagoImpresora).Banco = False
                            CType(dgTipoPagoImpresora.CurrentRow.DataBoundItem, TipoPagoImpresora).Cantidad = False
                            CType(dgTipoPagoImpresora.CurrentRow.DataBoundItem, TipoPagoImpresora).Factor = False
                            CType(dgTipoPagoImpresora.CurrentRow.DataBoundItem, TipoPagoImpresora).Efectivo = True
                            CType(dgTipoPagoImpresora.CurrentRow.DataBoundItem, TipoPagoImpresora).Puntoventa = False
                            CType(dgTipoPagoImpresora.CurrentRow.DataBoundItem, TipoPagoImpresora).Referencia = False

                        End If
                        If f = 2 Then
                            CType(dgTipoPagoImpresora.CurrentRow.DataBoundItem, TipoPagoImpresora).Banco = False
                            CType(dgTipoPagoImpresora.CurrentRow.DataBoundItem, TipoPagoImpresora).Cantidad = True
                            CType(dgTipoPagoImpresora.CurrentRow.DataBoundItem, TipoPagoImpresora).Factor = False
                            CType(dgTipoPagoImpresora.CurrentRow.DataBoundItem, TipoPagoImpresora).Efectivo = True
                            CType(dgTipoPagoImpresora.CurrentRow.DataBoundItem, TipoPagoImpresora).Puntoventa = False
                            CType(dgTipoPagoImpresora.CurrentRow.DataBoundItem, TipoPagoImpresora).Referencia = False

                        End If

                        If f = 3 Then
                            CType(dgTipoPagoImpresora.CurrentRow.DataBoundItem, TipoPagoImpresora).Banco = True
                            CType(dgTipoPagoImpresora.CurrentRow.DataBoundItem, TipoPagoImpresora).Cantidad = False
                            CType(dgTipoPagoImpresora.CurrentRow.DataBoundItem, TipoPagoImpresora).Factor = False
                            CType(dgTipoPagoImpresora.CurrentRow.DataBoundItem, TipoPagoImpresora).Efectivo = True
                            CType(dgTipoPagoImpresora.CurrentRow.DataBoundItem, TipoPagoImpresora).Puntoventa = False
                            CType(dgTipoPagoImpresora.CurrentRow.DataBoundItem, TipoPagoImpresora).Referencia = True
                        End If
                        If f = 4 Then
                            CType(dgTipoPagoImpresora.CurrentRow.DataBoundItem, TipoPagoImpresora).Banco = True
                            CType(dgTipoPagoImpresora.CurrentRow.DataBoundItem, TipoPagoImpresora).Cantidad = False
                            CType(dgTipoPagoImpresora.CurrentRow.DataBoundItem, TipoPagoImpresora).Factor = False
                            CType(dgTipoPagoImpresora.CurrentRow.DataBoundItem, TipoPagoImpresora).Efectivo = False
                            CType(dgTipoPagoImpresora.CurrentRow.DataBoundItem, TipoPagoImpresora).Puntoventa = True
                            CType(dgTipoPagoImpresora.CurrentRow.DataBoundItem, TipoPagoImpresora).Referencia = True

                        End If

                        If f = 5 Then
                            CType(dgTipoPagoImpresora.CurrentRow.DataBoundItem, TipoPagoImpresora).Banco = False
                            CType(dgTipoPagoImpresora.CurrentRow.DataBoundItem, TipoPagoImpresora).Cantidad = False
                            CType(dgTipoPagoImpresora.CurrentRow.DataBoundItem, TipoPagoImpresora).Factor = False
                            CType(dgTipoPagoImpresora.CurrentRow.DataBoundItem, TipoPagoImpresora).Efectivo = False
                            CType(dgTipoPagoImpresora.CurrentRow.DataBoundItem, TipoPagoImpresora).Puntoventa = False
                            CType(dgTipoPagoImpresora.CurrentRow.DataBoundItem, TipoPagoImpresora).Referencia = False

                        End If
                    End If
                    ' Repaints the grid so the flag columns show the values just written to the
                    ' bound object.
                    dgTipoPagoImpresora.Refresh()
                End If

            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub


    ''' <summary>
    ''' Handling DataError keeps the grid from raising its default error dialog when a cell value
    ''' cannot be formatted or committed.
    ''' </summary>
    Private Sub dgTipoPagoImpresora_DataError(ByVal sender As Object, ByVal e As DataGridViewDataErrorEventArgs) Handles dgTipoPagoImpresora.DataError

        e.Cancel = True

    End Sub

    Private Sub dgTipoPagoImpresora_EditingControlShowing(ByVal sender As Object, ByVal e As DataGridViewEditingControlShowingEventArgs) Handles dgTipoPagoImpresora.EditingControlShowing
        Try
            ' Text typed into text-box cells is converted to upper case as it is entered.
            If TypeOf e.Control Is TextBox Then
                CType(e.Control, TextBox).CharacterCasing = CharacterCasing.Upper
            End If
            Dim combo As DataGridViewComboBoxEditingControl = TryCast(e.Control, DataGridViewComboBoxEditingControl)
            Dim index = dgTipoPagoImpresora.CurrentCell.ColumnIndex

            If Not combo Is Nothing Then
                ' The grid reuses its editing controls, so removing the handler before adding it
                ' keeps exactly one subscription instead of one more per edit.
                RemoveHandler combo.SelectedIndexChanged, AddressOf dvgCombo1_SelectedIndexChanged
                AddHandler combo.SelectedIndexChanged, AddressOf dvgCombo1_SelectedIndexChanged

            End If

        Catch ex As Exception

        End Try
    End Sub


    Private Sub MenuAceptarCancelar1_MenuAceptar(ByVal sender As Object, ByVal e As EventArgs) Handles MenuAceptarCancelar1.MenuAceptar

        Try
            ' Commits the cell still in edit mode into its bound object, so the save below
            ' includes it.
            dgTipoPagoImpresora.EndEdit()

            If MessageBox.Show("¿Está seguro de guardar la información?", "Guardar información", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then

                ' The entire list is sent in one call, then reloaded from the controller so the
                ' grid shows what was stored.
                _ctrltipopago.GuardarTipoPagoImpresora2(_listTipoPagoImpresora)
                ObtenerTipoPagoImpresora(_idImpresoraFiscal, _IGTF)
                MostrarTipoPagoImpresora()
                MessageBox.Show("Información guardada con exito", "Guardar información", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Discards unsaved grid edits by reloading the rows from the controller and rebinding them,
    ''' and also refetches the configuration list.
    ''' </summary>
    Private Sub MenuAceptarCancelar1_MenuCancelar(ByVal sender As Object, ByVal e As EventArgs) Handles MenuAceptarCancelar1.MenuCancelar
        Try
            ObtenerTipoPagoImpresora(_idImpresoraFiscal, _IGTF)
            MostrarTipoPagoImpresora()
            ObtenerConfiguracionTipoPago()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Closes without saving; any pending edits are lost.
    ''' </summary>
    Private Sub MenuAceptarCancelar1_MenuSalir(ByVal sender As Object, ByVal e As EventArgs) Handles MenuAceptarCancelar1.MenuSalir
        Close()
    End Sub

    Private Sub frmTipoPagoImpresora_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        Try
            ' Passes every key code to the menu control, which decides whether it triggers one of
            ' its actions.
            MenuAceptarCancelar1.TeclaPresionada(e.KeyCode)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

End Class
