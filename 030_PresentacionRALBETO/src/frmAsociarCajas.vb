Imports EntidadNegocio.FMS
Imports EntidadNegocio.SDS
Imports LogicaNegocio.SDS

''' <summary>
''' The payment forms each register takes (registers 1 to 10, as TipoPago holds them): a row per
''' payment form, a "Caja n" box per register that exists and a "Pto. Venta n" box for the one that
''' register uses by default. Aceptar saves the whole grid.
''' </summary>
Public Class frmAsociarCajas
    Private _ctrlCaja As New CtrlCaja
    Private _listaFormaPagoCajas As New List(Of TipoPago)

    Private Sub frmAsociarCajas_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            dgFormaPagoCajas.AutoGenerateColumns = False
            DefinirColumnasCajas()
            CargarFormasPago()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' One pair of columns per register numbered 1 to 10, bound to TipoPago's Cajan and Detn.
    ''' </summary>
    Private Sub DefinirColumnasCajas()
        Dim _numeros = (From c In _ctrlCaja.ObtenerItems() Where c.NumeroCaja >= 1 And c.NumeroCaja <= 10
                        Select c.NumeroCaja Order By NumeroCaja).Distinct.ToList
        For Each n As Integer In _numeros
            Dim _caja As New DataGridViewCheckBoxColumn
            _caja.Name = "ColCaja" & n
            _caja.HeaderText = "Caja " & n
            _caja.DataPropertyName = "Caja" & n
            _caja.Width = 60
            dgFormaPagoCajas.Columns.Add(_caja)
            Dim _det As New DataGridViewCheckBoxColumn
            _det.Name = "ColDet" & n
            _det.HeaderText = "Pto. Venta " & n
            _det.DataPropertyName = "Det" & n
            _det.Width = 70
            dgFormaPagoCajas.Columns.Add(_det)
        Next
    End Sub

    Private Sub CargarFormasPago()
        _listaFormaPagoCajas = _ctrlCaja.ObtenerFormaPagoCajas()
        dgFormaPagoCajas.DataSource = Nothing
        dgFormaPagoCajas.DataSource = _listaFormaPagoCajas
    End Sub

    ''' <summary>
    ''' GuardarFormaPagoCajas asks for confirmation itself and returns False when declined.
    ''' </summary>
    Private Sub MenuAceptarCancelar1_MenuAceptar(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuAceptar
        Try
            dgFormaPagoCajas.EndEdit()
            If _listaFormaPagoCajas.Count = 0 Then Exit Sub
            If _ctrlCaja.GuardarFormaPagoCajas(_listaFormaPagoCajas) Then
                CargarFormasPago()
                MessageBox.Show("Información guardada con exito", "Guardar información", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Discards unsaved ticks by reloading the stored ones.
    ''' </summary>
    Private Sub MenuAceptarCancelar1_MenuCancelar(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuCancelar
        Try
            CargarFormasPago()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub MenuAceptarCancelar1_MenuSalir(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuSalir
        Me.Close()
    End Sub

    Private Sub dgFormaPagoCajas_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles dgFormaPagoCajas.DataError
        e.Cancel = True
    End Sub

    Private Sub frmAsociarCajas_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        MenuAceptarCancelar1.TeclaPresionada(e.KeyCode)
    End Sub

End Class
