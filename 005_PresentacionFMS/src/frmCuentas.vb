' Lists the accounts payable or receivable of one module, filtered by currency, status and a
' supplier or client combo, and shows the summed balance. The module code given to the constructor
' decides the side: "C" uses suppliers, any other value uses clients, and it also sets the form
' title and the header of grid column 7. Every filter change runs the same chain: fetch from
' CtrlCuentasPorPagar, rebind the grid, recompute the total and, where the combo may have changed,
' reset the buttons. The note and payment buttons open modal dialogs, and an OK result repeats
' that chain.
Imports System.ComponentModel
Imports EntidadNegocio.FMS
Imports EntidadNegocio.MMS
Imports LogicaNegocio.FMS
Imports LogicaNegocio.MMS

Public Class frmCuentas


    ''' <summary>
    ''' Replaced on every fetch; the grid, TotalSaldo and the payment button all read this same
    ''' list.
    ''' </summary>
    Private _listaCuentasPorPagar As New List(Of CuentasPorPagar)
    Private _ctrlCuentasPorPagar As New CtrlCuentasPorPagar

    Private _listaProveedores As New List(Of Proveedor)
    Private _ctrlProveedores As New CtrlProveedor
    Private PagoProveedor As New CuentasPorPagar

    ''' <summary>
    ''' Compared only with "C"; any other value, including this empty default, takes the client
    ''' branch.
    ''' </summary>
    Private _nombreModulo As String = ""
    Private _listaClientes As New List(Of Cliente)

    ''' <summary>
    ''' Although passed ByRef, the module code is only copied, never written back.
    ''' </summary>
    Public Sub New(ByRef _modulo As String)

        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        _nombreModulo = _modulo

    End Sub

    Private Sub frmCuentasPorPagar_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Mono sizes a tool strip text box to its text, so the Saldo box, still empty when the
        ' strip is first laid out, was left 0 wide and never showed the total; it keeps its
        ' designer width.
        txtSaldo.TextBox.MinimumSize = New Size(150, 0)
        ' These texts are passed unchanged as the currency and status filters of each fetch.
        cmbTipoMoneda.Text = "VES"
        cmbEstatus.Text = "TODOS"
        ObtenerListasParaComboBox()
        MostrarListasParaComboBox()

        cmbLista.Text = "TODOS"
        ObtenerCuentasPorPagar()
        MostrarCuentasPorPagar()
        TotalSaldo()
        HabilitarBotones()
        If _nombreModulo = "C" Then
            Me.Text = "Cuentas por Pagar"
            ToolStripLabel1.Text = "Proveedor"
            dgCuentasPorPagar.Columns(7).HeaderText = "Proveedor"
        Else
            Me.Text = "Cuentas por Cobrar"
            ToolStripLabel1.Text = "Cliente"
            dgCuentasPorPagar.Columns(7).HeaderText = "Cliente"

        End If
    End Sub

    Sub ObtenerCuentasPorPagar()

        Try
            _listaCuentasPorPagar = _ctrlCuentasPorPagar.ObtenerCuentasPorPagar(_nombreModulo,
                                                                                cmbTipoMoneda.Text,
                                                                                cmbLista.ComboBox.SelectedValue,
                                                                                cmbEstatus.Text)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Sub MostrarCuentasPorPagar()

        Try

            ' With generated columns off, the grid keeps its designer columns, so the index 7 and
            ' the name "Column1" used elsewhere stay valid.
            dgCuentasPorPagar.AutoGenerateColumns = False
            ' Clearing the source first makes the grid rebuild its rows even when the same list
            ' instance is assigned again.
            dgCuentasPorPagar.DataSource = Nothing
            dgCuentasPorPagar.DataSource = _listaCuentasPorPagar

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub ObtenerListasParaComboBox()

        Try
            If _nombreModulo = "C" Then

                _listaProveedores = _ctrlCuentasPorPagar.ObtenerProveedores()
                Dim proveedor As New Proveedor
                proveedor.Id = 0
                proveedor.Descripcion = "TODOS"
                _listaProveedores.Add(proveedor)

            Else
                _listaClientes = _ctrlCuentasPorPagar.ObtenerItemsClientes()

                Dim cliente As New Cliente
                cliente.Id = 0
                cliente.Descripcion = "TODOS"
                _listaClientes.Add(cliente)

            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try


    End Sub

    Public Sub MostrarListasParaComboBox()

        Try

            If _nombreModulo = "C" Then

                cmbLista.ComboBox.DisplayMember = "Descripcion"
                cmbLista.ComboBox.ValueMember = "Id"
                cmbLista.ComboBox.DataSource = _listaProveedores
            Else
                cmbLista.ComboBox.DisplayMember = "Descripcion"
                cmbLista.ComboBox.ValueMember = "Id"
                cmbLista.ComboBox.DataSource = _listaClientes

            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub TotalSaldo()
        Try

            ' Sums Saldo over the current list; an empty list gives "0.00". For example, balances
            ' 1500.5 and 250 show as "1,750.50", with separators taken from the current culture.
            txtSaldo.Text = Format(_listaCuentasPorPagar.Select(Function(c) c.Saldo).Sum(), "##,##0.00")

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub HabilitarBotones()

        Try

            If cmbLista.Text = "TODOS" Then
                btnAgregarNota.Enabled = False
                btnPagarDocumento.Enabled = False
            Else
                btnAgregarNota.Enabled = True
                btnPagarDocumento.Enabled = True
            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnAgregarNota_Click(sender As Object, e As EventArgs) Handles btnAgregarNota.Click

        Try

            ' Commits a pending checkbox edit so Seleccionado on the bound item matches what the
            ' user sees.
            dgCuentasPorPagar.EndEdit()
            Dim _cuentasPorPagar As New CuentasPorPagar
            ' When the grid has no current row, the exception that follows ends in the error
            ' message box below.
            _cuentasPorPagar = dgCuentasPorPagar.CurrentRow.DataBoundItem


            ' Only the current row is checked: it must be an invoice ("F") and be ticked.
            If _cuentasPorPagar.TipoDocumento = "F" And _cuentasPorPagar.Seleccionado Then

                Dim frmNota As Form
                frmNota = New frmNotas(_cuentasPorPagar.NroDocumento,
                                       If(_nombreModulo = "C", _cuentasPorPagar.IdProveedor, _cuentasPorPagar.IdCliente),
                                         _cuentasPorPagar.Tasa,
                                       _nombreModulo)
                frmNota.ShowDialog()

                ' Any other result leaves the grid as it was, with no refetch.
                If frmNota.DialogResult = DialogResult.OK Then
                    ObtenerCuentasPorPagar()
                    MostrarCuentasPorPagar()
                    TotalSaldo()
                    HabilitarBotones()

                End If

            Else
                MessageBox.Show("Debe seleccionar un documento de tipo Factura", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub cmbLista_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbLista.SelectedIndexChanged

        Try

            ObtenerCuentasPorPagar()
            MostrarCuentasPorPagar()
            TotalSaldo()
            HabilitarBotones()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    Private Sub cmbTipoMoneda_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbTipoMoneda.SelectedIndexChanged

        Try
            ' Currency changes leave the supplier or client selection untouched, so the buttons
            ' are not reset.
            ObtenerCuentasPorPagar()
            MostrarCuentasPorPagar()
            TotalSaldo()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try


    End Sub

    Private Sub cmbEstatus_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbEstatus.SelectedIndexChanged

        Try

            ' Same refresh as for currency; button state depends only on cmbLista.
            ObtenerCuentasPorPagar()
            MostrarCuentasPorPagar()
            TotalSaldo()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub cmbLista_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbLista.KeyPress
        ' Swallowing keystrokes keeps each filter's text limited to the items of its list.
        e.Handled = True
    End Sub


    Private Sub cmbTipoMoneda_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbTipoMoneda.KeyPress
        e.Handled = True

    End Sub

    Private Sub cmbEstatus_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbEstatus.KeyPress
        e.Handled = True
    End Sub

    Private Sub btnPagarDocumento_Click(sender As Object, e As EventArgs) Handles btnPagarDocumento.Click

        Try

            ' With an empty list the click does nothing and shows no message.
            If _listaCuentasPorPagar.Count > 0 Then

                dgCuentasPorPagar.EndEdit()
                Dim ListaPagos As New List(Of CuentasPorPagar)

                ' This local controller hides the form's field of the same name for the rest of
                ' the method.
                Dim _ctrlCuentasPorPagar As New CtrlCuentasPorPagar
                Dim _cuentasPorPagar As New CuentasPorPagar
                _cuentasPorPagar = dgCuentasPorPagar.CurrentRow.DataBoundItem

                ' Any checked row in the list allows the payment. The whole list, with every row's
                ' Seleccionado flag, is passed to ObtenerListaPago.
                If _listaCuentasPorPagar.Any(Function(c) c.Seleccionado) Then


                    ' The whole list goes to the controller, which receives each row with its
                    ' Seleccionado flag.
                    ListaPagos = _ctrlCuentasPorPagar.ObtenerListaPago(_listaCuentasPorPagar)

                    Dim frmPago As Form
                    frmPago = New frmPagoProveedor2(ListaPagos, _nombreModulo)
                    frmPago.ShowDialog()

                    If frmPago.DialogResult = DialogResult.OK Then
                        ' Suppliers or clients are fetched and bound again before the accounts, so
                        ' the fetch below uses whatever cmbLista selects after this rebinding.
                        ObtenerListasParaComboBox()
                        MostrarListasParaComboBox()

                        ObtenerCuentasPorPagar()
                        MostrarCuentasPorPagar()
                        TotalSaldo()
                        HabilitarBotones()
                    End If

                Else
                    MessageBox.Show("Debe seleccionar el o los documentos a cancelar", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If

            End If


        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try


    End Sub


    Private Sub dgCuentasPorPagar_SelectionChanged(sender As Object, e As EventArgs) Handles dgCuentasPorPagar.SelectionChanged

        Try
            ' Commits a pending checkbox edit before the current row's type is read.
            dgCuentasPorPagar.EndEdit()

            Dim _columna As Integer = dgCuentasPorPagar.CurrentCell.ColumnIndex
            Dim _nombreColumna As String = dgCuentasPorPagar.Columns(_columna).Name.ToString

            Dim _cuentasPorPagar As New CuentasPorPagar

            _cuentasPorPagar = dgCuentasPorPagar.CurrentRow.DataBoundItem
            ' ReadOnly is set on the whole "Column1" column each time the selection moves, so it
            ' follows the current row: editable for "F" and "ND" rows, locked for any other type.
            If _nombreColumna = "Column1" Then
                If _cuentasPorPagar.TipoDocumento = "F" Or _cuentasPorPagar.TipoDocumento = "ND" Then
                    dgCuentasPorPagar.Columns(_nombreColumna).ReadOnly = False
                Else
                    dgCuentasPorPagar.Columns(_nombreColumna).ReadOnly = True
                End If
            End If

        Catch ex As Exception

        End Try

    End Sub

End Class
