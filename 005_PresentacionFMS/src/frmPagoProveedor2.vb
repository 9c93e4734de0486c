''' <summary>
''' Shows the open payables of one supplier, or the receivables of one client, and collects the
''' payment methods that must cover their balance before saving. The caller passes the document list
''' and a module code. Load binds the list to dgDocumentos, fills the one-row totals grid and sets
''' the pending balance. Each insert opens frmAgregarPago, appends a FormaPagoProveedor to
''' _listaPago, rebinds dgPago and lowers txtPendienteBs. Removing a payment takes two steps: a cell
''' click marks the current row as Suprimido, then the Suprimir command removes it. Aceptar saves
''' both lists only when the pending text parses to zero.
''' </summary>
Public Class frmPagoProveedor2
    ''' <summary>
    ''' Holds the caller's own list object, so the amounts edited through the grid and by the save
    ''' are visible to the caller afterwards.
    ''' </summary>
    Private _listaCuentaxPagar As New List(Of EntidadNegocio.FMS.CuentasPorPagar)
    Private _ctrlPagoProveedor As New LogicaNegocio.FMS.CtrlCuentasPorPagar
    Private _listaPago As New List(Of EntidadNegocio.FMS.FormaPagoProveedor)
    ''' <summary>
    ''' Only the value "C" selects the supplier captions in Load; any other value, including the
    ''' empty default, selects the client captions.
    ''' </summary>
    Private _nombreModulo As String = ""


    Public Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().

    End Sub

    ''' <summary>
    ''' The payables list must hold at least one item, because Load reads the RIF and description
    ''' from its first element.
    ''' </summary>
    Public Sub New(ByVal _listPago As List(Of EntidadNegocio.FMS.CuentasPorPagar), ByVal _modulo As String)

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        _listaCuentaxPagar = _listPago

        'Se guarda el nombre del modulo donde se esta llamando al control
        _nombreModulo = _modulo

    End Sub

    Private Sub frmPagoProveedor2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

            ' The predicate compares each item with itself, so Find returns the first document. An
            ' empty list makes Find return Nothing, and the exception skips the rest of Load
            ' silently.
            txtRif.Text = _listaCuentaxPagar.Find(Function(x) x.Rif = x.Rif).Rif
            txtProveedor.Text = _listaCuentaxPagar.Find(Function(x) x.Descripcion = x.Descripcion).Descripcion

            MostrarDocumentos()
            Totales()

            If _nombreModulo = "C" Then
                Me.Text = "Pago Proveedor"
                gbDatosProveedor.Text = "Datos del Proveedor"
                lblProveedor.Text = "Proveedor"
                lblProveedor.Text = "Proveedor"

            Else
                Me.Text = "Cobro Clientes"
                gbDatosProveedor.Text = "Datos del Cliente"
                lblProveedor.Text = "Cliente"
            End If
            ' _listaPago is still empty at this point, so the pending amount equals the total
            ' Saldo rounded to two decimals.
            txtPendienteBs.Text = Format(CDbl(Format(_listaCuentaxPagar.Sum(Function(c) c.Saldo), "##,##0.00")) - CDbl(Format(_listaPago.Sum(Function(c) c.Monto), "##,##0.00")), "##,##0.00")

            ' Hides the search box of the insert/delete menu control.
            MenuInsertarSuprimir1.grbBuscar.Visible = False

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Writes every total into row 0 of dgTotales, so the grid must already contain that row. Each
    ''' total is recomputed from the whole payables list.
    ''' </summary>
    Private Sub Totales()
        Try
            dgTotales.Rows(0).Cells("ColumTotales").Value = "TOTALES"
            dgTotales.Rows(0).Cells("ColumSaldo").Value = Format(_listaCuentaxPagar.Sum(Function(c) c.Saldo), "##,##0.00")
            dgTotales.Rows(0).Cells("ColumSaldoD").Value = Format(_listaCuentaxPagar.Sum(Function(c) c.SaldoDolarP), "##,##0.00")
            dgTotales.Rows(0).Cells("ColumMonto").Value = Format(_listaCuentaxPagar.Sum(Function(c) c.Saldo), "##,##0.00")
            dgTotales.Rows(0).Cells("ColumMontoD").Value = Format(_listaCuentaxPagar.Sum(Function(c) c.SaldoDolarP), "##,##0.00")
            dgTotales.Rows(0).Cells("ColumPagado").Value = Format(_listaCuentaxPagar.Sum(Function(c) c.Saldo), "##,##0.00")
            dgTotales.Rows(0).Cells("ColumPagadoD").Value = Format(_listaCuentaxPagar.Sum(Function(c) c.SaldoDolarP), "##,##0.00")
            dgTotales.Refresh()
        Catch ex As Exception

        End Try
    End Sub

    Public Sub MostrarDocumentos()
        Try
            dgDocumentos.AutoGenerateColumns = False
            ' Clearing DataSource first forces the grid to rebind to the List, which raises no
            ' change notifications of its own.
            dgDocumentos.DataSource = Nothing
            dgDocumentos.DataSource = _listaCuentaxPagar
        Catch ex As Exception

        End Try
    End Sub
    Public Sub MostrarPago()
        Try
            dgPago.AutoGenerateColumns = False
            ' Rebinding through Nothing makes rows added to or removed from _listaPago appear in
            ' the grid.
            dgPago.DataSource = Nothing
            dgPago.DataSource = _listaPago

        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtRif_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtRif.KeyPress
        ' Discards every typed character, so this box cannot be changed from the keyboard. The two
        ' handlers below do the same for their boxes.
        e.Handled = True
    End Sub

    Private Sub txtProveedor_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtProveedor.KeyPress
        e.Handled = True
    End Sub

    Private Sub txtPendienteBs_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtPendienteBs.KeyPress
        e.Handled = True
    End Sub

    Private Sub MenuAceptarCancelar1_MenuAceptar(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuAceptar
        Try

            ' Commits any cell still being edited into the bound objects before the balance check
            ' and the save read them.
            dgDocumentos.EndEdit()
            dgTotales.EndEdit()
            dgPago.EndEdit()

            ' The pending text is parsed in the current culture. With a payables total of
            ' 1,500.00, payments of 1,000 and 500 give 0 and allow the save.
            If CDbl(txtPendienteBs.Text) = 0 Then
                If _ctrlPagoProveedor.GuardarPagoProveedor2(_listaCuentaxPagar, _listaPago) Then

                    MessageBox.Show("Información guardada con exito", "Guardar información", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    ' Setting DialogResult on a modal form closes it and returns OK to the caller.
                    DialogResult = Windows.Forms.DialogResult.OK

                End If
            Else
                MessageBox.Show("Debe cancelar el monto total de las facturas", "Guardar información", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub MenuAceptarCancelar1_MenuCancelar(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuCancelar
        Try
            dgPago.EndEdit()

            If dgPago.RowCount > 0 Then

                ' The reset runs only when both the current payment row and the current document
                ' row have their selection flags set.
                If CType(dgPago.CurrentRow.DataBoundItem, EntidadNegocio.FMS.FormaPagoProveedor).Seleccionado Then

                    If CType(dgDocumentos.CurrentRow.DataBoundItem, EntidadNegocio.FMS.CuentasPorPagar).SeleccionadoD Then


                        ' For each document row this clears the selection and zeroes Monto,
                        ' Pagado, MontoD and PagadoD. It also clears the current payment's
                        ' selection and its paid amounts.
                        For Each _dgr As DataGridViewRow In dgDocumentos.Rows

                            CType(dgPago.CurrentRow.DataBoundItem, EntidadNegocio.FMS.FormaPagoProveedor).Seleccionado = False
                            CType(_dgr.DataBoundItem, EntidadNegocio.FMS.CuentasPorPagar).SeleccionadoD = False
                            CType(_dgr.DataBoundItem, EntidadNegocio.FMS.CuentasPorPagar).Monto = 0
                            CType(_dgr.DataBoundItem, EntidadNegocio.FMS.CuentasPorPagar).Pagado = 0
                            CType(_dgr.DataBoundItem, EntidadNegocio.FMS.CuentasPorPagar).MontoD = 0
                            CType(_dgr.DataBoundItem, EntidadNegocio.FMS.CuentasPorPagar).PagadoD = 0
                            CType(dgPago.CurrentRow.DataBoundItem, EntidadNegocio.FMS.FormaPagoProveedor).Pagado = 0
                            CType(dgPago.CurrentRow.DataBoundItem, EntidadNegocio.FMS.FormaPagoProveedor).PagadoD = 0
                            CType(dgDocumentos.CurrentRow.DataBoundItem, EntidadNegocio.FMS.CuentasPorPagar).SeleccionadoD = False

                        Next
                    End If

                    dgDocumentos.Refresh()
                    dgPago.Refresh()
                    Totales()

                End If
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub MenuAceptarCancelar1_MenuSalir(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuSalir
        Me.Close()
    End Sub

    Private Sub MenuInsertarSuprimir1_MenuInsert(sender As Object, e As EventArgs) Handles MenuInsertarSuprimir1.MenuInsert
        Try
            ' Opens the payment dialog only while the pending text differs from zero formatted the
            ' same way.
            If txtPendienteBs.Text <> Format(0.0, "##,##0.00") Then
                Using FrmAgregarPago As New frmAgregarPago

                FrmAgregarPago.ShowDialog()

                If FrmAgregarPago.DialogResult = Windows.Forms.DialogResult.OK Then
                    dgPago.Focus()
                    Dim _reg As New EntidadNegocio.FMS.FormaPagoProveedor
                    _reg.Formapago = FrmAgregarPago.cmbTipoPago.SelectedValue
                    _reg.Codigo = FrmAgregarPago.txtCodigo.Text

                    ' A credit note id is taken only when the dialog left that combo enabled;
                    ' otherwise it is stored as 0.
                    If FrmAgregarPago.cmbNotaCredito.Enabled Then
                        _reg.IdNC = FrmAgregarPago.cmbNotaCredito.SelectedValue
                    Else
                        _reg.IdNC = 0
                    End If
                    _reg.Referencia = FrmAgregarPago.txtReferencia.Text
                    _reg.saldo = CDec(FrmAgregarPago.txtSaldo.Text)
                    _reg.Tasa = CDec(FrmAgregarPago.txtTasa.Text)
                    _reg.Monto = CDec(FrmAgregarPago.txtMonto.Text)
                    _reg.Pagado = CDec(FrmAgregarPago.txtMonto.Text)


                    ' An empty bank combo text is stored as bank 0.
                    If FrmAgregarPago.cmbBanco.Text = "" Then
                        _reg.Banco = 0
                    Else
                        _reg.Banco = FrmAgregarPago.cmbBanco.SelectedValue
                    End If

                    ' Dollar amounts are the bolívar amounts divided by the rate. Monto 3,600 at
                    ' Tasa 36 gives MontoD 100. A zero or negative rate leaves all dollar fields
                    ' at 0.
                    If _reg.Tasa > 0 Then
                        _reg.SaldoD = CDbl(FrmAgregarPago.txtSaldo.Text) / CDbl(FrmAgregarPago.txtTasa.Text)
                        _reg.MontoD = CDbl(FrmAgregarPago.txtMonto.Text) / CDbl(FrmAgregarPago.txtTasa.Text)
                        _reg.PagadoD = CDbl(FrmAgregarPago.txtMonto.Text) / CDbl(FrmAgregarPago.txtTasa.Text)
                    Else
                        _reg.SaldoD = 0
                        _reg.MontoD = 0
                        _reg.PagadoD = 0
                    End If


                    If _listaPago.Count = 0 Then
                        _listaPago = New List(Of EntidadNegocio.FMS.FormaPagoProveedor)
                    End If


                    _listaPago.Add(_reg)
                    MostrarPago()

                    ' Makes the new last row current, so a later delete or cancel acts on the
                    ' payment just added.
                    dgPago.CurrentCell = dgPago.Rows(dgPago.Rows.Count - 1).Cells(1)

                    ' After the first payment the new amount is subtracted from the displayed
                    ' pending value. For the first payment the value is recomputed from the
                    ' document total: a total of 1,500.00 minus 500 gives 1,000.00, and a second
                    ' payment of 300 then gives 700.00.
                    If _listaPago.Count > 1 Then
                        txtPendienteBs.Text = Format(CDbl(txtPendienteBs.Text) - CDbl(_reg.Monto), "##,##0.00")
                    Else
                        txtPendienteBs.Text = Format(CDbl(Format(_listaCuentaxPagar.Sum(Function(c) c.Saldo), "##,##0.00")) - CDbl(_reg.Monto), "##,##0.00")
                    End If
                    ' The object in the list is the same one just added, so the flag is seen by
                    ' the grid and by the save.
                    _reg.StatusEdicion = EntidadNegocio.General.EnumEstatus.Edicion.Inserción
                End If
                End Using
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub MenuInsertarSuprimir1_MenuSuprimir(sender As Object, e As EventArgs) Handles MenuInsertarSuprimir1.MenuSuprimir
        Try
            dgPago.EndEdit()

            If dgPago.RowCount > 0 Then

                ' Only a row previously clicked in dgPago, which sets Suprimido, is removed. Any
                ' other current row is ignored.
                If CType(dgPago.CurrentRow.DataBoundItem, EntidadNegocio.FMS.FormaPagoProveedor).StatusEdicion = EntidadNegocio.General.EnumEstatus.Edicion.Suprimido Then

                    _listaPago.Remove(CType(dgPago.CurrentRow.DataBoundItem, EntidadNegocio.FMS.FormaPagoProveedor))
                    MostrarPago()
                    ' The pending value is recomputed from both sums, not adjusted by the removed
                    ' amount.
                    txtPendienteBs.Text = Format(CDbl(Format(_listaCuentaxPagar.Sum(Function(c) c.Saldo), "##,##0.00")) - CDbl(Format(_listaPago.Sum(Function(c) c.Monto), "##,##0.00")), "##,##0.00")

                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' An empty handler stops the grid from showing its default dialog on binding or format errors.
    ''' </summary>
    Private Sub dgPago_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles dgPago.DataError

    End Sub

    Private Sub frmPagoProveedor2_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Passes each key code to both menu controls so they can handle their own shortcut keys.
        MenuAceptarCancelar1.TeclaPresionada(e.KeyCode)
        MenuInsertarSuprimir1.TeclaPresionada(e.KeyCode)
    End Sub


    Private Sub dgPago_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgPago.CellClick
        Try
            ' Any click on a payment cell marks that payment for the next Suprimir command. The
            ' mark is never cleared here.
            CType(dgPago.CurrentRow.DataBoundItem, EntidadNegocio.FMS.FormaPagoProveedor).StatusEdicion = EntidadNegocio.General.EnumEstatus.Edicion.Suprimido
        Catch ex As Exception

        End Try
    End Sub

End Class
