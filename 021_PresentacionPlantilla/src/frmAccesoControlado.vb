' Shows a login dialog that checks credentials and group membership, then reports the outcome
' through properties the caller reads after the form closes. The accept handler requires both
' fields, authenticates through CtrlAutenticacion, rejects inactive users, then sets
' AccionAutorizada from the group check and closes. Each rejection disables both text boxes, shows
' a message and starts tmrMensaje, whose tick clears the password and re-enables input. The exit
' option closes with AccionSalir set instead.
Imports LogicaNegocio.RALBETO
Imports EntidadNegocio.RALBETO
Imports Presentacion.Plantilla.MenuAceptarCancelar

Public Class frmAccesoControlado
    Public Event InciarSesion()
    Public Event CerraPrograma()
    Dim _ctrlusuario As CtrlUsuario
    Dim _usuario As Usuario
    Private _grupoUsuario As String
    Private _formulario As String
    Private _funcion As String
    ''' <summary>
    ''' Set only by the accept handler, so closing the form any other way leaves it false.
    ''' </summary>
    Private _accionAutorizada As Boolean
    ''' <summary>
    ''' Lets the caller tell a deliberate exit apart from a failed or cancelled login.
    ''' </summary>
    Private _accionSalir As Boolean

#Region "Propiedades"

    Public Property Formulario() As String
        Get
            Return _formulario
        End Get
        Set(ByVal value As String)
            _formulario = value
        End Set
    End Property

    Public Property Funcion() As String
        Get
            Return _funcion
        End Get
        Set(ByVal value As String)
            _funcion = value
        End Set
    End Property

    Public Property GrupoUsuario() As String
        Get
            Return _grupoUsuario
        End Get
        Set(ByVal value As String)
            _grupoUsuario = value
        End Set
    End Property

    Public Property AccionAutorizada() As Boolean
        Get
            Return _accionAutorizada
        End Get
        Set(value As Boolean)
            _accionAutorizada = value
        End Set
    End Property

    Public Property AccionSalir() As Boolean
        Get
            Return _accionSalir
        End Get
        Set(value As Boolean)
            _accionSalir = value
        End Set
    End Property

#End Region

#Region "Constructores"

    ''' <summary>
    ''' The login is preloaded from configuration here, and both outcome flags start false.
    ''' </summary>
    Public Sub New(ByVal frmgrupoUsuario As String, ByVal frmformulario As String, ByVal frmfuncion As String)

        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        _ctrlusuario = New CtrlUsuario

        'recupera el ultimo usuario
        txtLogin.Text = EntidadNegocio.CMS.Configuracion.Usuario.Login

        Me.Formulario = frmformulario
        Me.Funcion = frmfuncion
        Me.GrupoUsuario = frmgrupoUsuario
        Me.AccionAutorizada = False
        Me.AccionSalir = False
        Me.ShowInTaskbar = False

    End Sub

    ''' <summary>
    ''' This overload leaves Formulario, Funcion and GrupoUsuario unset and preloads the last login
    ''' from the registry instead of configuration.
    ''' </summary>
    Public Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        _ctrlusuario = New CtrlUsuario
        _usuario = New Usuario

        'recupera el ultimo usuario
        txtLogin.Text = BuscarUsuarioEnRegistro()

    End Sub

#End Region

#Region "Funciones varias"

    Private Function BuscarUsuarioEnRegistro() As String

        ' Falls back to an empty string when nothing is stored, so the login box starts empty and
        ' keeps focus.
        Return GetSetting("BRADALIN-FARMA", "Usuario", "Login", "")

    End Function

    Private Sub GuardarUsuarioEnRegistro()
        SaveSetting("BRADALIN-FARMA", "Usuario", "Login", txtLogin.Text)
    End Sub
#End Region

#Region "Eventos"

    Private Sub MenuAceptarCancelar1_MenuAceptar(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuAceptar
        ' Only the first missing field is reported, login before password, and text made only of
        ' spaces counts as missing.
        If Trim(txtLogin.Text) = "" Then
            txtLogin.Enabled = False
            txtPassword.Enabled = False
            lblMensaje.Text = "Ingrese el Usuario.!"
            lblMensaje.Refresh()
            tmrMensaje.Enabled = True
            Exit Sub
        ElseIf Trim(txtPassword.Text) = "" Then
            txtLogin.Enabled = False
            txtPassword.Enabled = False
            lblMensaje.Text = "Ingrese el Password.!"
            tmrMensaje.Enabled = True
            Exit Sub
        End If

        Dim autenticacion As New CtrlAutenticacion
        ' Both values are trimmed first, so surrounding spaces never cause a mismatch.
        If autenticacion.Autenticar(txtLogin.Text.Trim, txtPassword.Text.Trim) Then
            _usuario = autenticacion.UsuarioAutenticado

            ' A correct password is not enough if the account's Status is false; the form stays
            ' open and AccionAutorizada stays false.
            If _usuario.Status = False Then
                txtLogin.Enabled = False
                txtPassword.Enabled = False
                lblMensaje.Text = "Usuario Inactivo.!"
                tmrMensaje.Enabled = True
                Exit Sub
            End If
        Else
            lblMensaje.Text = "Autenticación Incorrecta.!"
            txtLogin.Enabled = False
            txtPassword.Enabled = False
            tmrMensaje.Enabled = True
            Exit Sub
        End If

        ' Authentication alone does not authorize: the user's code must also belong to
        ' GrupoUsuario. The form closes either way, so the caller must read AccionAutorizada.
        Me.AccionAutorizada = autenticacion.ValidarGrupoUsuario(_usuario.Codigo, Me.GrupoUsuario)
        Me.Close()
    End Sub

    Private Sub GuardarEstacion(ByVal _estacion As String)

        Dim autenticacion As New CtrlAutenticacion
        autenticacion.GuardarEstacion(_estacion)

    End Sub

    Private Sub frmLogin_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

    End Sub

    ''' <summary>
    ''' Disabling the timer first makes the message a one-shot delay. The password is cleared for
    ''' the retry, and focus goes to the login box if it is empty, otherwise to the password.
    ''' </summary>
    Private Sub tmrMensaje_Tick(sender As Object, e As EventArgs) Handles tmrMensaje.Tick
        txtPassword.Text = String.Empty
        tmrMensaje.Enabled = False
        lblMensaje.Text = ""
        txtLogin.Enabled = True
        txtPassword.Enabled = True
        If txtLogin.Text = String.Empty Then
            txtLogin.Focus()
        Else
            txtPassword.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Only raises CerraPrograma and leaves closing to whoever handles it.
    ''' </summary>
    Private Sub btnCerrar_Click(sender As Object, e As EventArgs) Handles Button1.Click
        RaiseEvent CerraPrograma()
    End Sub

    Private Sub frmLogin_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        ' Enter submits as if Accept were pressed, passing Nothing as the event arguments; every
        ' key, Enter included, is still forwarded to the menu control.
        If e.KeyCode = Keys.Enter Then
            MenuAceptarCancelar1_MenuAceptar(sender, Nothing)
        End If
        MenuAceptarCancelar1.TeclaPresionada(e.KeyCode)
    End Sub

    Private Sub frmLogin_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Dim x As Integer
            Dim y As Integer

            ' Centres the form in the working area, which excludes the taskbar. For example, a
            ' width of 1920 and a form of 400 give x = 760. Any error is swallowed and the default
            ' location kept.
            x = (My.Computer.Screen.WorkingArea.Width - Me.Width) \ 2

            y = (My.Computer.Screen.WorkingArea.Height - Me.Height) \ 2


            Me.Location = New Point(x, y)
        Catch
        End Try
    End Sub

    Private Sub frmLogin_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Moves focus to the password when a login was preloaded.
        If txtLogin.Text.Trim <> String.Empty Then
            txtPassword.Focus()
        End If
    End Sub

    Private Sub MenuAceptarCancelar1_MenuCancelar(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuCancelar
        LimpiarUsuario()
    End Sub

    Private Sub MenuAceptarCancelar1_MenuSalir(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuSalir
        ' Clears the fields and forces AccionAutorizada false before closing, so an exit never
        ' counts as authorized.
        LimpiarUsuario()
        Me.AccionAutorizada = False
        Me.AccionSalir = True
        Me.Close()
    End Sub

#End Region

    Private Sub LimpiarUsuario()
        txtLogin.Text = String.Empty
        txtPassword.Text = String.Empty
    End Sub
End Class
