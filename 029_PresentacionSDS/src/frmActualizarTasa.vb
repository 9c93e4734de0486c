' Lets the user change the exchange rate (tasa) shown in a status-bar label that belongs to the
' calling form. The form places itself just above that label, centred on it and kept inside the
' screen width, and starts from the label's text. On accept, a positive rate is saved through
' CtrlCaja only when no register is open; prices are then updated and the label shows the new
' rate. Cancel restores the label's value, and exit closes the form.
Imports Presentacion.Plantilla

Public Class frmActualizarTasa


#Region "Atributos"
    Private _status As StatusStrip
    Private _label As ToolStripLabel
    ''' <summary>
    ''' One controller serves the open-register check, the rate update and the price update.
    ''' </summary>
    Private _ctrlCaja As New LogicaNegocio.SDS.CtrlCaja
#End Region

#Region "Metodos"


    ''' <summary>
    ''' The caller's label is kept so that an accepted rate is written straight back to the status
    ''' bar.
    ''' </summary>
    Public Sub New(ByRef _control As StatusStrip, ByRef _contrllbl As ToolStripLabel)

        InitializeComponent()
        _status = _control
        _label = _contrllbl

    End Sub

#End Region

#Region "Eventos"

    Private Sub frmActualizarTasa_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

            PosicionarFormulario()
            txtTasa.Text = _label.Text

        Catch ex As Exception

        End Try
    End Sub

    Private Sub PosicionarFormulario()
        Try

            Dim _posicion As New Point

            _posicion = _status.PointToScreen(_posicion)
            ' Centres the form over the label, e.g. status origin X 100, label X 400, form width
            ' 300, label width 100 gives 100 + 400 - 100 = 400, so both centres sit at 550.
            Dim _pnt_x As Integer = CInt(_posicion.X + _label.Bounds.X - (Me.Width - _label.Width) / 2)
            ' The form's bottom edge meets the status bar's top edge; the Y value is not clamped.
            Dim _pnt_y As Integer = _posicion.Y - Me.Height
            'si es negativo se pone en 0 
            If _pnt_x < 0 Then _pnt_x = 0

            ' Clamps the right edge to the working area so a label near the right end does not
            ' push the form off screen.
            Dim _maxancho As Integer = My.Computer.Screen.WorkingArea.Width
            'se ajusta si la pantalla fue pasada
            If _pnt_x + Me.Width > _maxancho Then _pnt_x = _maxancho - Me.Width

            Me.Location = New Point(_pnt_x, _pnt_y)
            Me.BringToFront()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub frmActualizarTasa_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        MenuAceptarCancelar1.TeclaPresionada(e.KeyCode)
    End Sub

    Private Sub MenuAceptarCancelar1_MenuAceptar(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuAceptar

        Try

            Dim _nuevaTasa As Decimal = 0
            ' Read with the current culture, so the thousands separator the label's text carries
            ' (e.g. "1,234.50") is taken as such. Empty or non-numeric text gives 0, and the > 0
            ' check then does nothing.
            Decimal.TryParse(txtTasa.Text, _nuevaTasa)
            If _nuevaTasa > 0 Then
                ' Checked before anything is saved, so neither the rate nor the prices change
                ' while any register is open.
                If _ctrlCaja.ExistenCajasAbiertas() Then
                    MessageBox.Show("Existe al menos una caja abierta.! No puede realizar cambios", "Caja", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return
                End If
                ' Prices and the label change only when the rate was saved; otherwise the form
                ' stays open with the typed value.
                If _ctrlCaja.ActualizarTasa(_nuevaTasa) Then
                    _ctrlCaja.ActualizarPrecios(_nuevaTasa) ''Actualiza Precios
                    _label.Text = Format(_nuevaTasa, "##,##0.00")
                    Me.Close()
                End If

            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub MenuAceptarCancelar1_MenuCancelar(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuCancelar

        Try

            ' Throws away the typed value without closing the form.
            txtTasa.Text = _label.Text

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub MenuAceptarCancelar1_MenuSalir(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuSalir
        Me.Close()
    End Sub

    Private Sub txtTasa_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtTasa.KeyPress
        UtilidadPlantilla.FormatoNumeroDecimal(e, txtTasa)
    End Sub
#End Region

End Class
