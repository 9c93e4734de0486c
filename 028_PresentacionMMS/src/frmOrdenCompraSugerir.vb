''' <summary>
''' A dialog that edits the suggestion settings of a purchase order header (days to evaluate,
''' suggested days, and failure or replenishment mode) and saves them through
''' CtrlOrdenCompra3.ActualizarSugerido. On Load and on Cancel, AsociarObjetoControl copies _orden
''' into the controls. On Accept, the inputs are validated, AsociarControlObjeto copies them back
''' into _orden, and the save runs. DialogResult becomes OK only when both steps succeed; Exit sets
''' Abort. The two radio buttons control which inputs are visible and which of the two buttons is
''' highlighted.
''' </summary>
Public Class frmOrdenCompraSugerir

    ''' <summary>
    ''' Holds the settings being edited; the second constructor replaces this fresh instance with
    ''' the caller's object.
    ''' </summary>
    Private _orden As New EntidadNegocio.MMS.OrdenCompraCab3
    Sub New(ByVal promediodias As Integer, ByVal diassugeridos As Integer, ByVal falla As Boolean, ByVal reposicion As Boolean)

        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        _orden.PromedioDias = promediodias
        _orden.DiasSugerido = diassugeridos
        _orden.Falla = falla
        _orden.Reposicion = reposicion
    End Sub
    ''' <summary>
    ''' The form edits the object passed in rather than its own new instance.
    ''' </summary>
    Sub New(ByRef _ordenCompra As EntidadNegocio.MMS.OrdenCompraCab3)

        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        _orden = _ordenCompra
    End Sub
    Private Sub MenuAceptarCancelar1_MenuAceptar(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuAceptar
        Try

            If txtPromdioDias.Text = "" Then
                MessageBox.Show("Los dias a Evaluar deben ser mayor a cero", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            If txtDiasSugerido.Text = "" Then
                MessageBox.Show("Los dias sugeridos deben ser mayor a cero", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            ' The text is converted to a number for the comparison, and non-numeric text throws
            ' into the Catch below. For example, "250" shows the message, resets the box to "180"
            ' and saves nothing, so the user must press Accept again.
            If txtPromdioDias.Text > 180 Then
                MessageBox.Show("Los dias a Evaluar no deben sobrepasar 180", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtPromdioDias.Text = "180"
                Exit Sub
            End If

            If txtDiasSugerido.Text > 180 Then
                MessageBox.Show("Los dias sugeridos no deben sobrepasar 180", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtDiasSugerido.Text = "180"
                Exit Sub
            End If
            ' _orden must be refreshed from the controls before the save, or the old values would
            ' be sent.
            AsociarControlObjeto()
            Dim ctrl As New LogicaNegocio.MMS.CtrlOrdenCompra3
            ctrl.ActualizarSugerido(_orden)
            ' This is reached only if ActualizarSugerido did not throw, so a failed save leaves
            ' the dialog open.
            Me.DialogResult = Windows.Forms.DialogResult.OK

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Sub
    Private Sub MenuAceptarCancelar1_MenuCancelar(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuCancelar
        ' Cancel does not close the dialog; it discards edits by reloading the controls from
        ' _orden.
        AsociarObjetoControl()
    End Sub
    Private Sub MenuAceptarCancelar1_MenuSalir(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuSalir
        ' Exit closes the dialog without saving.
        Me.DialogResult = Windows.Forms.DialogResult.Abort
    End Sub

    Private Sub BtnFallas_Click(sender As Object, e As EventArgs) Handles BtnFallas.Click
        ' Only flips the highlight colour; nothing in _orden reads it.
        BtnFallas.BackColor = IIf(BtnFallas.BackColor = Color.LightGreen, Color.WhiteSmoke, Color.LightGreen)
    End Sub
    Private Sub BtnExistencias_Click(sender As Object, e As EventArgs) Handles BtnExistencias.Click
        BtnExistencias.BackColor = IIf(BtnExistencias.BackColor = Color.LightGreen, Color.WhiteSmoke, Color.LightGreen)

    End Sub
    Private Sub AsociarObjetoControl()
        txtPromdioDias.Text = _orden.PromedioDias.ToString
        txtDiasSugerido.Text = _orden.DiasSugerido.ToString
        rbtnFallas.Checked = _orden.Falla
        rbtnReposicion.Checked = _orden.Reposicion
    End Sub
    Private Sub AsociarControlObjeto()
        ' The text is converted to an integer; the empty checks in the Accept handler run first.
        _orden.PromedioDias = txtPromdioDias.Text
        _orden.DiasSugerido = txtDiasSugerido.Text
        _orden.Falla = rbtnFallas.Checked
        _orden.Reposicion = rbtnReposicion.Checked
        ' In replenishment mode the suggested days are hidden and stored as 0, whatever the box
        ' held.
        If _orden.Reposicion Then _orden.DiasSugerido = 0

    End Sub
    Private Sub frmOrdenCompraSugerir_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
    End Sub

    Private Sub txtPromdioDias_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtPromdioDias.KeyPress
        ' The shared helper filters the keystroke so the box accepts whole-number input.
        Plantilla.UtilidadPlantilla.FormatoNumeroEntero(e)
    End Sub

    Private Sub txtDiasSugerido_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtDiasSugerido.KeyPress
        Plantilla.UtilidadPlantilla.FormatoNumeroEntero(e)
    End Sub

    Private Sub txtPromdioDias_TextChanged(sender As Object, e As EventArgs) Handles txtPromdioDias.TextChanged
        ' A lone "0" becomes "1", so the minimum is 1. Assigning the text raises this event again,
        ' but "1" does not match, so it stops.
        If txtPromdioDias.Text = "0" Then txtPromdioDias.Text = 1

    End Sub

    Private Sub txtDiasSugerido_TextChanged(sender As Object, e As EventArgs) Handles txtDiasSugerido.TextChanged
        If txtDiasSugerido.Text = "0" Then txtDiasSugerido.Text = 1
    End Sub

    Private Sub rbtnFallas_CheckedChanged(sender As Object, e As EventArgs) Handles rbtnFallas.CheckedChanged
        ' Failure mode shows both day inputs; unchecked, only the days to evaluate stay visible.
        If rbtnFallas.Checked = True Then
            lbldias.Visible = True
            lbldiassug.Visible = True
            txtPromdioDias.Visible = True
            txtDiasSugerido.Visible = True
            BtnFallas.BackColor = Color.LightGreen
            BtnExistencias.BackColor = Color.WhiteSmoke


        Else
            lbldias.Visible = True
            lbldiassug.Visible = False
            txtPromdioDias.Visible = True
            txtDiasSugerido.Visible = False
            BtnFallas.BackColor = Color.WhiteSmoke
            BtnExistencias.BackColor = Color.LightGreen

        End If
    End Sub

    Private Sub rbtnReposicion_CheckedChanged(sender As Object, e As EventArgs) Handles rbtnReposicion.CheckedChanged
        ' Mirrors rbtnFallas_CheckedChanged, with replenishment hiding the suggested-days input.
        If rbtnReposicion.Checked = True Then
            lbldias.Visible = True
            lbldiassug.Visible = False
            txtPromdioDias.Visible = True
            txtDiasSugerido.Visible = False
            BtnFallas.BackColor = Color.WhiteSmoke
            BtnExistencias.BackColor = Color.LightGreen
        Else
            lbldias.Visible = True
            lbldiassug.Visible = True
            txtPromdioDias.Visible = True
            txtDiasSugerido.Visible = True
            BtnFallas.BackColor = Color.LightGreen
            BtnExistencias.BackColor = Color.WhiteSmoke
        End If
    End Sub

    Private Sub frmOrdenCompraSugerir_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' Setting the radio buttons here raises their CheckedChanged handlers, which set the
            ' initial visibility and colours. Errors are silently ignored.
            AsociarObjetoControl()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub MenuAceptarCancelar1_Load(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.Load

    End Sub

    Private Sub frmOrdenCompraSugerir_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Forwards every key press to the menu control so it can react to shortcut keys.
        MenuAceptarCancelar1.TeclaPresionada(e.KeyCode)
    End Sub
End Class
