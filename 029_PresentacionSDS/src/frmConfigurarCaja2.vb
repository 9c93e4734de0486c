Imports EntidadNegocio.SDS
Imports EntidadNegocio.FMS
Imports LogicaNegocio.SDS

''' <summary>
''' Configuration of the registers: one row per register (station, printer, delivery flags, print
''' pull, printing register, ticket printer, active) saved together through CtrlCaja.GuardarCaja
''' (USP_ACT_CAJAXML); the payment types the selected register takes, with their rate
''' (CtrlCaja.GuardarTipoPago); and the day's dollar rate (CtrlCaja.ActualizarTasa, then the prices at
''' that rate), which the main window's status label then shows.
''' </summary>
Public Class frmConfigurarCaja2

#Region "Atributos"
    Private _ctrlCaja As New CtrlCaja
    Private _listaCajas As New System.ComponentModel.BindingList(Of Caja)
    Private _listaTipoPagos As New List(Of TipoPago)
    Private _label As ToolStripItem
#End Region

#Region "Constructor"
    Public Sub New(ByVal _lblTasa As ToolStripItem)
        InitializeComponent()
        _label = _lblTasa
        dgCajas.AutoGenerateColumns = False
        dgTipoPagos.AutoGenerateColumns = False
    End Sub
#End Region

#Region "Procedimientos"
    Public Sub ObtenerCajas()
        Try
            _listaCajas = New System.ComponentModel.BindingList(Of Caja)(_ctrlCaja.ObtenerItems())
            _listaCajas.Add(New Caja)
            dgCajas.DataSource = Nothing
            dgCajas.DataSource = _listaCajas
            ObtenerTipoPagos()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Every payment type of the system, marked where the selected register takes it; a register
    ''' not saved yet has none.
    ''' </summary>
    Private Sub ObtenerTipoPagos()
        Dim _caja As Caja = CajaSeleccionada()
        If _caja Is Nothing OrElse _caja.NumeroCaja = 0 Then
            _listaTipoPagos = New List(Of TipoPago)
        Else
            _listaTipoPagos = _ctrlCaja.ObtenerFormaPagoSistema(_caja.NumeroCaja)
        End If
        dgTipoPagos.DataSource = Nothing
        dgTipoPagos.DataSource = _listaTipoPagos
    End Sub

    Private Function CajaSeleccionada() As Caja
        If dgCajas.CurrentRow Is Nothing OrElse dgCajas.CurrentRow.IsNewRow Then Return Nothing
        Return CType(dgCajas.CurrentRow.DataBoundItem, Caja)
    End Function
#End Region

#Region "Eventos"
    Private Sub frmConfigurarCaja2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ObtenerCajas()
        txtTasa.Text = _label.Text
    End Sub

    Private Sub frmConfigurarCaja2_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        MenuGuardarCancelar1.TeclaPresionada(e.KeyCode)
    End Sub

    Private Sub dgCajas_SelectionChanged(sender As Object, e As EventArgs) Handles dgCajas.SelectionChanged
        ObtenerTipoPagos()
    End Sub

    ''' <summary>
    ''' The blank last line takes a new register: once a station is typed on it, another blank line
    ''' follows (the grid's own new row is off, Mono's grid drops it when Tab leaves its first cell).
    ''' </summary>
    Private Sub dgCajas_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles dgCajas.CellEndEdit
        If e.RowIndex = _listaCajas.Count - 1 AndAlso Trim(_listaCajas(e.RowIndex).NombreEstacion) <> "" Then _listaCajas.Add(New Caja)
    End Sub

    Private Sub dgCajas_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles dgCajas.DataError, dgTipoPagos.DataError
        e.Cancel = True
    End Sub

    ''' <summary>
    ''' Saves every register; a station named twice is refused.
    ''' </summary>
    Private Sub MenuGuardarCancelar1_MenuGuardar(sender As Object, e As EventArgs) Handles MenuGuardarCancelar1.MenuGuardar
        Try
            dgCajas.EndEdit()
            Dim _cajas As List(Of Caja) = _listaCajas.Where(Function(c) Trim(c.NombreEstacion) <> "").ToList()
            For Each _caja As Caja In _cajas
                If _ctrlCaja.DatoDuplicado(_cajas, _caja.NombreEstacion) Then
                    MessageBox.Show("La estación " & _caja.NombreEstacion & " está asignada a más de una caja", "Configurar Cajas", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If
            Next
            If _ctrlCaja.GuardarCaja(_cajas) Then
                ObtenerCajas()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btnGuardarTipoPago_Click(sender As Object, e As EventArgs) Handles btnGuardarTipoPago.Click
        Try
            dgTipoPagos.EndEdit()
            Dim _caja As Caja = CajaSeleccionada()
            If _caja Is Nothing OrElse _caja.NumeroCaja = 0 Then Exit Sub
            _caja.ListaTipoPagos = _listaTipoPagos
            If _ctrlCaja.GuardarTipoPago(_caja) Then
                ObtenerTipoPagos()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' The pole display of the selected register (frmDisplay); a register not saved yet has none.
    ''' The registers are read again after a save, so saving the grid keeps the new display.
    ''' </summary>
    Private Sub btnDisplay_Click(sender As Object, e As EventArgs) Handles btnDisplay.Click
        Dim _caja As Caja = CajaSeleccionada()
        If _caja Is Nothing OrElse _caja.NumeroCaja = 0 Then Exit Sub
        Using _frmDisplay As New frmDisplay(_caja)
            If _frmDisplay.ShowDialog(Me) = DialogResult.OK Then ObtenerCajas()
        End Using
    End Sub

    Private Sub btnActualizarTasa_Click(sender As Object, e As EventArgs) Handles btnActualizarTasa.Click
        Try
            Dim _tasa As Decimal
            If Not Decimal.TryParse(txtTasa.Text, _tasa) OrElse _tasa <= 0 Then
                MessageBox.Show("La tasa debe ser mayor a cero", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
            If _ctrlCaja.ExistenCajasAbiertas() Then
                MessageBox.Show("Existe al menos una caja abierta.! No puede realizar cambios", "Actualizar Tasa $", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
            If _ctrlCaja.ActualizarTasa(_tasa) Then
                _ctrlCaja.ActualizarPrecios(_tasa)
                _label.Text = Format(_tasa, "##,##0.00")
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub MenuGuardarCancelar1_MenuCancelar(sender As Object, e As EventArgs) Handles MenuGuardarCancelar1.MenuCancelar
        ObtenerCajas()
    End Sub

    Private Sub MenuGuardarCancelar1_MenuSalir(sender As Object, e As EventArgs) Handles MenuGuardarCancelar1.MenuSalir
        Me.Close()
    End Sub
#End Region

End Class
