Imports EntidadNegocio.RALBETO
Imports LogicaNegocio.RALBETO

''' <summary>
''' The roles, by class. The chosen role is RolActivo; its users and its accesses are changed in
''' frmAsociacion, which saves them through CtrlGrupo.
''' </summary>
Public Class frmRol
    Private _ctrlGrupo As New CtrlGrupo
    Private _ctrlPerfil As New CtrlPerfil
    Private _roles As New List(Of Grupo)
    Private _rolActivo As Grupo
    ''' <summary>
    ''' True while the grid is being bound, so the selection it makes does not replace RolActivo.
    ''' </summary>
    Private _cargando As Boolean = False

    ''' <summary>
    ''' The role shown; a caller may set it before the form opens (frmAsociacion's role detail).
    ''' </summary>
    Public Property RolActivo As Grupo
        Get
            Return _rolActivo
        End Get
        Set(ByVal value As Grupo)
            _rolActivo = value
        End Set
    End Property

    Private Sub frmRol_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            _cargando = True
            dgRoles.AutoGenerateColumns = False
            Dim _clases As List(Of ClaseGrupo) = _ctrlPerfil.ObtenerListaClaseGrupo(False)
            Dim _todos As New ClaseGrupo
            _todos.Codigo = "Todos"
            _todos.Descripcion = "Todos"
            _clases.Add(_todos)
            _roles = _ctrlGrupo.ObtenerRolesPorClaseRol(String.Empty)
            cmbClase.DisplayMember = "Descripcion"
            cmbClase.ValueMember = "Codigo"
            cmbClase.DataSource = _clases
            cmbClase.SelectedValue = "Todos"
            MostrarRoles()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            _cargando = False
        End Try
    End Sub

    ''' <summary>
    ''' Shows the roles of the chosen class and keeps RolActivo selected when it is among them.
    ''' </summary>
    Private Sub MostrarRoles()
        Dim _cargandoAntes As Boolean = _cargando
        _cargando = True
        Try
            Dim _codigo As String = CStr(cmbClase.SelectedValue)
            dgRoles.DataSource = Nothing
            If String.IsNullOrEmpty(_codigo) OrElse _codigo = "Todos" Then
                dgRoles.DataSource = _roles
            Else
                dgRoles.DataSource = _roles.FindAll(Function(r) r.CodigoClaseGrupo = _codigo)
            End If
            dgRoles.ClearSelection()
            If _rolActivo IsNot Nothing Then
                For Each fila As DataGridViewRow In dgRoles.Rows
                    If CType(fila.DataBoundItem, Grupo).IdGrupo = _rolActivo.IdGrupo Then
                        dgRoles.CurrentCell = fila.Cells(0)
                        fila.Selected = True
                    End If
                Next
            End If
        Finally
            _cargando = _cargandoAntes
        End Try
    End Sub

    Private Sub cmbClase_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cmbClase.SelectionChangeCommitted
        Try
            MostrarRoles()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub dgRoles_SelectionChanged(sender As Object, e As EventArgs) Handles dgRoles.SelectionChanged
        If Not _cargando AndAlso dgRoles.CurrentRow IsNot Nothing Then
            _rolActivo = CType(dgRoles.CurrentRow.DataBoundItem, Grupo)
        End If
    End Sub

    ''' <summary>
    ''' Opens frmAsociacion on RolActivo: its users or its accesses.
    ''' </summary>
    Private Sub AbrirAsociacion(ByVal _tipo As Asociacion)
        Try
            If _rolActivo Is Nothing OrElse _rolActivo.IdGrupo = 0 Then
                MessageBox.Show("Seleccione un rol", "Roles", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            Dim _ctrlRol As New CtrlGrupo
            _ctrlRol.GrupoActivo = _rolActivo
            Dim _frm As New frmAsociacion(_ctrlRol, _tipo)
            _frm.ShowDialog()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btnUsuarios_Click(sender As Object, e As EventArgs) Handles btnUsuarios.Click
        AbrirAsociacion(Asociacion.UsuarioGrupo)
    End Sub

    Private Sub btnAccesos_Click(sender As Object, e As EventArgs) Handles btnAccesos.Click
        AbrirAsociacion(Asociacion.GrupoAcceso)
    End Sub

    Private Sub btnSalir_Click(sender As Object, e As EventArgs) Handles btnSalir.Click
        Me.Close()
    End Sub

End Class
