Imports EntidadNegocio.RALBETO
Imports LogicaNegocio.RALBETO

''' <summary>
''' Gives the user frmUsuario hands in (the receptor) the roles of another user (the donor). The
''' receptor's roles are replaced by the donor's, and the dialog closes with OK once it is done.
''' </summary>
Public Class frmClonarRol
    Private _receptor As Usuario
    Private _ctrlUsuario As New CtrlUsuario
    Private _ctrlRolUsuario As New ctrlRolUsuario
    Private _donadores As New List(Of Usuario)

    Public Sub New(ByVal receptor As Usuario)
        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        _receptor = receptor
        lblReceptor.Text = receptor.Login & " - " & receptor.Nombre
    End Sub

    ''' <summary>
    ''' Every user but the receptor can give its roles.
    ''' </summary>
    Private Sub frmClonarRol_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            _donadores = _ctrlUsuario.ObtenerListaUsuario().FindAll(Function(u) u.Codigo <> _receptor.Codigo)
            dgRoles.AutoGenerateColumns = False
            cmbDonador.DisplayMember = "Login"
            cmbDonador.ValueMember = "Codigo"
            cmbDonador.DataSource = _donadores
            cmbDonador.SelectedIndex = -1
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the roles the chosen donor holds, the ones the receptor will get.
    ''' </summary>
    Private Sub cmbDonador_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbDonador.SelectedIndexChanged
        Try
            dgRoles.DataSource = Nothing
            If cmbDonador.SelectedItem IsNot Nothing Then
                Dim _donador As Usuario = CType(cmbDonador.SelectedItem, Usuario)
                dgRoles.DataSource = _ctrlRolUsuario.ObtenerRoles(_donador.Codigo).FindAll(Function(r) r.Acceso)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btnAceptar_Click(sender As Object, e As EventArgs) Handles btnAceptar.Click
        Try
            If cmbDonador.SelectedItem Is Nothing Then
                MessageBox.Show("Seleccione el usuario del que se copiarán los roles", "Clonar Roles", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            Dim _donador As Usuario = CType(cmbDonador.SelectedItem, Usuario)
            If MessageBox.Show("Los roles de " & _receptor.Login & " serán reemplazados por los de " & _donador.Login & ". ¿Desea continuar?", "Clonar Roles", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                If _ctrlUsuario.ClonarRolDeUsuario(_receptor.Codigo, _donador.Codigo) Then
                    MessageBox.Show("Roles clonados con exito", "Clonar Roles", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Me.DialogResult = DialogResult.OK
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btnCancelar_Click(sender As Object, e As EventArgs) Handles btnCancelar.Click
        Me.DialogResult = DialogResult.Cancel
    End Sub

End Class
