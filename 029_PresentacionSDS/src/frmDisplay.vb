' Lets the user view and edit the display settings of one cash register (Caja): the display brand,
' the model, the port and two initial message lines. On load, and again on Cancel, the brand and
' port combos are filled from CtrlCaja, the register is reloaded by its NumeroCaja, and its saved
' values are selected. The single _listaDisplay field is reused as scratch. Each combo stays bound
' to whichever list the field held when that combo was bound. On Accept, the combo and text values
' are copied into _cajaDisplay, validated and saved.
Imports EntidadNegocio.SDS
Imports LogicaNegocio.SDS
Public Class frmDisplay

#Region "Atributos"
    ''' <summary>
    ''' Replaced by the constructor argument, and again by the reloaded record in
    ''' ObtenerCajaDisplay.
    ''' </summary>
    Private _cajaDisplay As New Caja
    Private _ctrlCajaDisplay As New CtrlCaja
    ''' <summary>
    ''' Holds brands, ports or models depending on the last Obtener call. Reassigning it does not
    ''' change combos that are already bound.
    ''' </summary>
    Private _listaDisplay As New List(Of TipoDisplay)
    Private _tipoDisplay As New TipoDisplay
#End Region

#Region "Constructor"

    ''' <summary>
    ''' Only NumeroCaja of the passed register is needed, because the load step fetches the full
    ''' record by that number.
    ''' </summary>
    Public Sub New(_caja As Caja)
        InitializeComponent()
        Me._cajaDisplay = _caja
    End Sub

#End Region

    Private Sub frmDisplay_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ObtenerTipoDisplay()
        MostrarTipoDisplay()
        ObtenerPuertoDisplay()
        MostrarPuertoDisplay()
        ObtenerCajaDisplay()
        MostrarDatosCajaDisplay()
    End Sub

    Private Sub MostrarModeloDisplay()
        Try
            cmbModelo.DisplayMember = "Descripcion"
            cmbModelo.ValueMember = "IdDisplay"
            cmbModelo.DataSource = _listaDisplay
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub ObtenerTipoDisplay()
        Try
            _listaDisplay = _ctrlCajaDisplay.ObtenerMarcaDisplay()
        Catch ex As Exception
            ' Falls back to an empty list so the combo binds to nothing instead of to the
            ' previously loaded list.
            _listaDisplay = New List(Of TipoDisplay)
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub MostrarTipoDisplay()
        Try
            cmbTipoDisplay.DisplayMember = "Marca"
            cmbTipoDisplay.ValueMember = "IdMarca"
            ' Setting DataSource raises SelectedValueChanged, which loads and binds the models for
            ' the first brand.
            cmbTipoDisplay.DataSource = _listaDisplay
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub ObtenerPuertoDisplay()
        Try
            _listaDisplay = _ctrlCajaDisplay.ObtenerPuertoDisplay
        Catch ex As Exception
            _listaDisplay = New List(Of TipoDisplay)
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub MostrarPuertoDisplay()
        Try
            cmbPuerto.DisplayMember = "Puerto"
            cmbPuerto.ValueMember = "IdPuerto"
            cmbPuerto.DataSource = _listaDisplay
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub MostrarDatosCajaDisplay()
        ' The brand must be set first. Its change event reloads cmbModelo with that brand's
        ' models, so IdDisplay can be found on the next line.
        cmbTipoDisplay.SelectedValue = _cajaDisplay.TDisplay.IdMarca
        cmbModelo.SelectedValue = _cajaDisplay.TDisplay.IdDisplay
        ' Set after the brand, because HabilitarCombos forces the port to 1 when the brand is 1;
        ' this restores the saved port.
        cmbPuerto.SelectedValue = _cajaDisplay.TDisplay.IdPuerto
        txtLinea1.Text = _cajaDisplay.MensajeInicialDisplay1
        txtLinea2.Text = _cajaDisplay.MensajeInicialDisplay2
    End Sub

    Private Sub cmbTipoDisplay_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbTipoDisplay.KeyPress
        ' Discards typed characters so a value can only be picked from the list, and the same
        ' applies to the other two combos.
        e.Handled = True
    End Sub

    Private Sub ObtenerCajaDisplay()
        Try
            ' If this fails, the earlier _cajaDisplay is kept and its values are shown.
            _cajaDisplay = _ctrlCajaDisplay.ObtenerCajaDisplay(_cajaDisplay.NumeroCaja)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub cmbModelo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbModelo.KeyPress
        e.Handled = True
    End Sub

    Private Sub cmbPuerto_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbPuerto.KeyPress
        e.Handled = True
    End Sub

    Private Sub AsociarDatos()
        ' Runs before validation, so _cajaDisplay already holds the edits even when saving is
        ' refused.
        _cajaDisplay.TDisplay.IdDisplay = CInt(cmbModelo.SelectedValue)
        _cajaDisplay.TDisplay.IdMarca = CInt(cmbTipoDisplay.SelectedValue)
        _cajaDisplay.TDisplay.IdPuerto = CInt(cmbPuerto.SelectedValue)
        _cajaDisplay.MensajeInicialDisplay1 = txtLinea1.Text
        _cajaDisplay.MensajeInicialDisplay2 = txtLinea2.Text
    End Sub

    Private Sub MenuAceptarCancelar1_MenuAceptar(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuAceptar
        Try
            AsociarDatos()
            If ValidarDatos() Then
                If _ctrlCajaDisplay.GuardarTipoDisplay(_cajaDisplay) Then
                    MessageBox.Show("Información guardada con exito", "Guardar información", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    ' Only a successful save sets DialogResult; a failed save leaves the form
                    ' open.
                    Me.DialogResult = System.Windows.Forms.DialogResult.OK
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub MenuAceptarCancelar1_MenuCancelar(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuCancelar
        ' Discards the user's edits by reloading the lists and the saved register, in the same
        ' order as the load step.
        ObtenerTipoDisplay()
        MostrarTipoDisplay()
        ObtenerPuertoDisplay()
        MostrarPuertoDisplay()
        ObtenerCajaDisplay()
        MostrarDatosCajaDisplay()
    End Sub

    Private Sub MenuAceptarCancelar1_MenuSalir(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuSalir
        Me.Close()
    End Sub

    Private Sub HabilitarCombos()
        ' SelectedValue is an Object, so this comparison is late-bound. With brand 1, the model
        ' and port combos are locked and the port is forced to 1.
        If (cmbTipoDisplay.SelectedValue = 1) Then
            cmbModelo.Enabled = False
            cmbPuerto.Enabled = False
            cmbPuerto.SelectedValue = 1
        Else
            cmbModelo.Enabled = True
            cmbPuerto.Enabled = True
            cmbModelo.Text = ""
        End If
    End Sub

    Private Sub cmbTipoDisplay_SelectedValueChanged(sender As Object, e As EventArgs) Handles cmbTipoDisplay.SelectedValueChanged
        HabilitarCombos()
        ' Binding can raise this event with no selection; the model lookup is skipped then.
        If cmbTipoDisplay.SelectedValue IsNot Nothing Then
            ObtenerModeloDisplay()
            MostrarModeloDisplay()
        End If
    End Sub

    Private Sub ObtenerModeloDisplay()
        Try
            _listaDisplay = _ctrlCajaDisplay.ObtenerModeloDisplay(CInt(cmbTipoDisplay.SelectedValue))
        Catch ex As Exception
            _listaDisplay = New List(Of TipoDisplay)
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Function ValidarDatos() As Boolean
        ' Brand 1 needs no further checks. For other brands, model 0 is rejected, and models below
        ' 3 also reject port 1. For example, brand 2, model 2, port 1 fails.
        If cmbTipoDisplay.SelectedValue <> 1 Then
            If (cmbModelo.SelectedValue = 0) Then
                MessageBox.Show("Seleccione un tipo de display", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                cmbTipoDisplay.Focus()
                Return False
            End If

            If cmbModelo.SelectedValue < 3 Then
                If (cmbPuerto.SelectedValue = 1) Then
                    MessageBox.Show("Seleccione un puerto", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    cmbPuerto.Focus()
                    Return False
                End If
            End If
        End If
        Return True
    End Function

End Class
