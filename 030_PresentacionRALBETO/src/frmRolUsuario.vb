' Shows and edits the roles assigned to one user in a grid. On load and on cancel, the roles are
' fetched from ctrlRolUsuario into _listaRolUsuario and the grid is rebound to that list. On save,
' the grid's edits are committed to the same list, which is sent back with the user id and then
' reloaded. IdUsuario is set only by the constructor that takes a user id; the parameterless one
' leaves it at 0.
Imports EntidadNegocio.RALBETO
Imports LogicaNegocio.RALBETO
Public Class frmRolUsuario
    ''' <summary>
    ''' The grid is bound to this list and it is the list that gets saved, so edits made in the grid
    ''' reach the save through it.
    ''' </summary>
    Private _listaRolUsuario As New List(Of RolUsuario)
    Private _ctrlRolUsuario As New ctrlRolUsuario
    Private IdUsuario As Integer
    Public Sub New()

        ' Llamada requerida por el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
    End Sub
    Public Sub New(ByVal iUsuario As Integer)

        ' Llamada requerida por el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        IdUsuario = iUsuario
    End Sub

    ''' <summary>
    ''' If the fetch fails, the error is shown and the previous list is kept, so the grid keeps
    ''' showing its old rows.
    ''' </summary>
    Private Sub ObtenerRolesxUsuarios(ByVal IdUsuario)
        Try
            _listaRolUsuario = _ctrlRolUsuario.ObtenerRoles(IdUsuario)
        Catch ex As Exception
            MessageBox.Show("No se pudieron cargar los roles del usuario: " & ex.Message, "Cargar información", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Public Sub MostrarRolesxUsuarios()
        Try
            ' No columns are generated, so the grid only shows the columns defined on it.
            dgRolUsuario.AutoGenerateColumns = False
            ' Clearing DataSource first makes the grid rebind even when the same list instance is
            ' assigned again.
            dgRolUsuario.DataSource = Nothing
            dgRolUsuario.DataSource = _listaRolUsuario
        Catch ex As Exception

        End Try
    End Sub

    Private Sub frmRolUsuario_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ObtenerRolesxUsuarios(Me.IdUsuario)
            MostrarRolesxUsuarios()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub MenuGuardarCancelar1_MenuCancelar(sender As Object, e As EventArgs) Handles MenuGuardarCancelar1.MenuCancelar
        Try
            ObtenerRolesxUsuarios(Me.IdUsuario)
            MostrarRolesxUsuarios()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub MenuGuardarCancelar1_MenuGuardar(sender As Object, e As EventArgs) Handles MenuGuardarCancelar1.MenuGuardar
        Try
            ' Commits the cell still being edited into the list, so the last change is not left
            ' out of the save.
            dgRolUsuario.EndEdit()
            ' The reload and the confirmation happen only when the controller returns True. A
            ' False result shows no message.
            If _ctrlRolUsuario.ActualizarRolUsuarios(_listaRolUsuario, Me.IdUsuario) Then
                ObtenerRolesxUsuarios(Me.IdUsuario)
                MostrarRolesxUsuarios()
                MessageBox.Show("Información guardada con exito", "Guardar información", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        Catch ex As Exception
            MessageBox.Show("No se pudo guardar la información: " & ex.Message, "Guardar información", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub MenuGuardarCancelar1_MenuSalir(sender As Object, e As EventArgs) Handles MenuGuardarCancelar1.MenuSalir
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub frmRolUsuario_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Passes every key code to the menu control, which decides what each key does.
        MenuGuardarCancelar1.TeclaPresionada(e.KeyCode)
    End Sub


End Class
