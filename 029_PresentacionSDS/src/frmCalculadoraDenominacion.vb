' Shows the cash denominations in a grid so the user can type a count for each one, and keeps a
' running money total in txtResultado. On load, the list comes from CtrlDenominaciones and is
' bound to dgEfectivo, and Shown then opens the first row's count cell for editing. Each finished
' edit in column 3 refreshes the row's amount and the grand total. Accept raises Resultado with
' the total as a Double and closes the form. Cancel reloads the list, which clears the entered
' counts.
Imports Presentacion.Plantilla.Reporte
Imports Presentacion.Plantilla
Imports EntidadNegocio.General
Imports EntidadNegocio.RALBETO
Imports EntidadNegocio.SDS
Imports EntidadNegocio.FMS
Imports EntidadNegocio.CMS
Imports Presentacion.MMS
Imports LogicaNegocio.MMS
Imports LogicaNegocio.SDS
Imports Presentacion.MMS.MFormaMapeo
Imports LogicaNegocio.CMS
Imports LogicaNegocio.RALBETO
Imports LogicaNegocio.FMS

Public Class frmCalculadoraDenominacion
    Inherits FrmPlantilla
    Private _ctrlDenominaciones As CtrlDenominaciones
    ''' <summary>
    ''' Holds the denominations bound to the grid, and MostrarTotales sums over it.
    ''' CargarDenominaciones replaces it with a new list each time.
    ''' </summary>
    Private _lstDenominaciones As List(Of EntidadNegocio.FMS.Denominaciones)

    Public Event Resultado(ByVal Resultado As Object)

    Public Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        _lstDenominaciones = New List(Of EntidadNegocio.FMS.Denominaciones)
        _ctrlDenominaciones = New CtrlDenominaciones
    End Sub

    Private Sub frmCalculadoraDenominacion_FontChanged(sender As Object, e As EventArgs) Handles MyBase.FontChanged

    End Sub

    Private Sub frmCalculadoraDenominacion_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' Every close path asks for confirmation, including Accept, Exit and the window's close
        ' button. Answering No keeps the form open.
        Dim dlrBoton = MessageBox.Show("¿Está Seguro de Cerrar la Ventana?", "Salir", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If dlrBoton = Windows.Forms.DialogResult.No Then
            e.Cancel = True
        End If
    End Sub

    Private Sub frmCalculadoraDenominacion_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        MenuAceptarCancelar1.TeclaPresionada(e.KeyCode)
    End Sub

    Private Sub frmCalculadoraDenominacion_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim X As Integer, Y As Integer
        ' Centers the form in the screen's working area, using integer division so the coordinates
        ' stay whole pixels.
        X = (My.Computer.Screen.WorkingArea.Width - Me.Width) \ 2
        Y = (My.Computer.Screen.WorkingArea.Height - Me.Height) \ 2
        Me.Location = New Point(X, Y)

        CargarDenominaciones()
    End Sub
    Private Sub CargarDenominaciones()
        _lstDenominaciones = _ctrlDenominaciones.ObtenerItems
        dgEfectivo.AutoGenerateColumns = False
        ' Clearing the DataSource first makes the grid rebind to the new list instance.
        dgEfectivo.DataSource = Nothing
        dgEfectivo.DataSource = _lstDenominaciones
    End Sub
    Private Sub MenuAceptarCancelar1_MenuAceptar(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuAceptar
        ' Parses the formatted total back to a number, for example "1,234.50" becomes 1234.5,
        ' using the current culture's separators.
        RaiseEvent Resultado(CDbl(txtResultado.Text))

        Me.Close()
    End Sub

    Private Sub MenuAceptarCancelar1_MenuCancelar(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuCancelar
        ' Reloading discards typed counts, so the totals and the edit position are then reset to
        ' match the fresh list.
        CargarDenominaciones()
        MostrarTotales()
        EditarPrimeraFila()
    End Sub

    Private Sub MenuAceptarCancelar1_MenuSalir(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuSalir
        Me.Close()
    End Sub

    Private Sub MenuAceptarCancelar1_MouseUp(sender As Object, e As MouseEventArgs) Handles MenuAceptarCancelar1.MouseUp

    End Sub

    Private Sub EditarPrimeraFila()
        ' Guards against an empty grid, where Rows(0) would not exist. Focus and BeginEdit still
        ' run.
        If _lstDenominaciones.Count > 0 Then
            Me.dgEfectivo.CurrentCell = Me.dgEfectivo.Rows(0).Cells(3)
        End If
        Me.dgEfectivo.Focus()
        Me.dgEfectivo.BeginEdit(True)
    End Sub

    Private Sub frmCalculadoraDenominacion_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        EditarPrimeraFila()
    End Sub

    Private Sub MostrarTotales()
        ' The total is computed from the bound objects, not the grid cells, so each Factor times
        ' Cantidad is summed. For example, 20 x 3 plus 0.5 x 4 gives "62.00", and an empty list
        ' gives "0.00".
        txtResultado.Text = Format(_lstDenominaciones.Select(Function(d) d.Factor * d.Cantidad).Sum, "##,##0.00")
    End Sub

    Private Sub dgEfectivo_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles dgEfectivo.CellEndEdit
        Select Case e.ColumnIndex
            Case 3
                ' Column 4 gets column 1 multiplied by the count just entered in column 3, so the
                ' row shows its amount.
                dgEfectivo.CurrentRow.Cells(4).Value = CDec(dgEfectivo.CurrentRow.Cells(1).Value) * CDec(dgEfectivo.CurrentRow.Cells(3).Value)
                MostrarTotales()
        End Select
    End Sub

    Private Sub dgEfectivo_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles dgEfectivo.CellValueChanged

    End Sub

    Private Sub dgEfectivo_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs) Handles dgEfectivo.EditingControlShowing
        Dim celda As Integer = dgEfectivo.CurrentCell.ColumnIndex

        Select Case celda
            Case 3
                ' Only the count column's editor is passed to FormatoCeldaGrid, with the Entero
                ' format.
                FormatoCeldaGrid(sender, e, 3, UtilidadPlantilla.TipoFormato.Entero)

        End Select
    End Sub

    Private Sub dgEfectivo_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgEfectivo.CellContentClick

    End Sub

    Private Sub MenuAceptarCancelar1_Load(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.Load

    End Sub

    Private Sub TableLayoutPanel1_Paint(sender As Object, e As PaintEventArgs) Handles TableLayoutPanel1.Paint

    End Sub
End Class
