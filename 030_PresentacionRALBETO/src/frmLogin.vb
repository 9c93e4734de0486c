' Runs a login form that checks the typed login and password through the business layer, rejects
' inactive users, and on success fills the global session user, loads permissions and raises
' InciarSesion. The same form also checks for updates: CompararVersionAplicacion compares the
' installed version with the server's, either forces an update or shows a tray balloon, and
' re-runs every two hours through TimerNotificacion. Instalar runs the first .msi and first .bat
' found in configured folders. A second constructor reuses the form to unlock a blocked session,
' where success only closes the form.
Imports System.IO
Imports System.ComponentModel
Imports System.Configuration

Public Class frmLogin
    ''' <summary>
    ''' True only when the password-change constructor created the form; it disables the login box
    ''' on load and skips the session setup after authentication.
    ''' </summary>
    Dim SesionBloqueada As Boolean
    Public Event InciarSesion()
    Public Event CerraPrograma()
    Dim _ctrlusuario As LogicaNegocio.RALBETO.CtrlUsuario
    Dim _usuario As EntidadNegocio.RALBETO.Usuario
    ''' <summary>
    ''' Set by ConsultarVersionDisponible from the first row the server returns; it is also used to
    ''' build the installer folder path.
    ''' </summary>
    Dim _nuevaVersion As String
    Dim _versionInstalada As String = "0.0.0"
    Private _mandatoria As Boolean
    Dim _listAplicacion As List(Of EntidadNegocio.General.Aplicacion)

    'Constructor para cambiar contraseña usuario
    Sub New(ByVal loginusuaario As String)

        ' Llamada necesaria para diseñador.
        InitializeComponent()
        Me._ctrlusuario = New LogicaNegocio.RALBETO.CtrlUsuario()
        txtLogin.Text = loginusuaario
        ' _usuario is not created here; btnAceptar_Click assigns it from the authenticator before
        ' reading it.
        SesionBloqueada = True             'Inidica que viene desde el cambio de contraseña
        Me.ShowInTaskbar = False

    End Sub

    Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        Me._ctrlusuario = New LogicaNegocio.RALBETO.CtrlUsuario()
        Me._usuario = New EntidadNegocio.RALBETO.Usuario()
        ' GetSetting returns the default "" when no login has been saved yet, and the focus choice
        ' below depends on that.
        txtLogin.Text = BuscarUsuarioEnRegistro()

        If txtLogin.Text <> "" Then
            ' Focus has no effect while the form is not yet visible, so frmLogin_Shown repeats
            ' this step.
            txtPassword.Focus()
        Else
            txtLogin.Focus()
        End If
        ' Update checking starts here, before the form is shown, so a refused mandatory update
        ' raises CerraPrograma during construction.
        CompararVersionAplicacion()
        ConsultarVersionInstalada()
        LblVersionActual.Text = "Version: " + _versionInstalada
    End Sub



    Private Function BuscarUsuarioEnRegistro() As String
        ' Reads the per-user VB application settings store; GuardarUsuarioEnRegistro writes the
        ' same key after each full login.
        Return GetSetting("BRADALIN-FARMA", "Usuario", "Login", "")
    End Function

    Private Sub GuardarUsuarioEnRegistro()
        SaveSetting("BRADALIN-FARMA", "Usuario", "Login", txtLogin.Text)
    End Sub

    Private Sub btnAceptar_Click(sender As System.Object, e As EventArgs)
        'Comparamos la version instalada con la que se encuentra en el servidor
        CompararVersionAplicacion()
        Dim _autenticacion As LogicaNegocio.RALBETO.CtrlAutenticacion
        Dim _resultadoautenticacion As Boolean
        ' Each rejection disables both boxes and starts tmrMensaje; its Tick clears the password
        ' and re-enables input, so the message stays until the timer fires.
        If Trim(txtLogin.Text) = "" Then
            txtLogin.Enabled = False
            txtPassword.Enabled = False
            lblMensaje.Text = "Ingrese el Usuario.!"
            lblMensaje.Refresh()
            tmrMensaje.Enabled = True
            Exit Sub
        ElseIf Trim(txtLogin.Text) <> "" And Trim(txtPassword.Text) = "" Then
            txtPassword.Focus()
            Exit Sub
        End If

        _autenticacion = New LogicaNegocio.RALBETO.CtrlAutenticacion()
        _resultadoautenticacion = _autenticacion.Autenticar(txtLogin.Text.Trim, txtPassword.Text.Trim)
        If _resultadoautenticacion = True Then
            _usuario = _autenticacion.UsuarioAutenticado
            ' Credentials can be valid while the user is marked inactive, so status is checked
            ' only after authentication succeeds.
            If _usuario.Status = EntidadNegocio.General.EnumEstatus.Registro.Inactivo Then  'usuario inactivo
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

        ' Normal login path. The global user is rebuilt from the authenticated one, with the
        ' station set to this machine's name before permissions load and the session starts.
        If Me.SesionBloqueada = False Then   'Si la sesión no esta bloqueada
            EntidadNegocio.CMS.Configuracion.Usuario = New EntidadNegocio.RALBETO.Usuario
            EntidadNegocio.CMS.Configuracion.Usuario.Codigo = _usuario.Codigo
            EntidadNegocio.CMS.Configuracion.Usuario.Nombre = _usuario.Nombre
            EntidadNegocio.CMS.Configuracion.Usuario.Login = _usuario.Login
            EntidadNegocio.CMS.Configuracion.Usuario.Estacion = My.Computer.Name
            _usuario.Estacion = EntidadNegocio.CMS.Configuracion.Usuario.Estacion
            GuardarUsuarioEnRegistro()
            Dim _ctrlacceso As New LogicaNegocio.RALBETO.CtrlAcceso()
            _ctrlacceso.CargarPermisos(_usuario.Codigo)
            ' The form closes before InciarSesion fires, and the station is saved only after the
            ' handlers return.
            Me.Close()
            RaiseEvent InciarSesion()

            GuardarEstacion(_usuario.Estacion) 'otro proceso
        Else
            Me.Close()
        End If
    End Sub

    Private Sub GuardarEstacion(_estacion As String)
        Dim _ctrlautenticacion As LogicaNegocio.RALBETO.CtrlAutenticacion
        _ctrlautenticacion = New LogicaNegocio.RALBETO.CtrlAutenticacion()
        _ctrlautenticacion.GuardarEstacion(_estacion)
    End Sub

    Private Sub frmLogin_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
    End Sub

    ''' <summary>
    ''' Fires once per error message: it resets the form and puts the cursor in the empty login box,
    ''' or otherwise in the password box.
    ''' </summary>
    Private Sub tmrMensaje_Tick(sender As Object, e As EventArgs) Handles tmrMensaje.Tick
        txtPassword.Text = String.Empty
        tmrMensaje.Enabled = False
        lblMensaje.Text = ""
        txtLogin.Enabled = True
        txtPassword.Enabled = True
        If txtLogin.Text = String.Empty Then ' colocar el cursor donde está el error
            txtLogin.Focus()
        Else
            txtPassword.Focus()
        End If
    End Sub

    Private Sub btnCerrar_Click(sender As System.Object, e As EventArgs)
        RaiseEvent CerraPrograma()
    End Sub

    Private Sub frmLogin_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter goes through the same validation as the accept button; the event arguments
            ' passed are Nothing.
            btnAceptar_Click(sender, Nothing)
        End If
    End Sub

    Private Sub frmLogin_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            'centrando el Formulario
            Dim xcentro As Integer
            Dim ycentro As Integer
            ' Centers the form in the working area, for example (1920 - 400) \ 2 = 760 for a
            ' 400-pixel-wide form.
            xcentro = (My.Computer.Screen.WorkingArea.Width - Me.Width) \ 2
            ycentro = (My.Computer.Screen.WorkingArea.Height - Me.Height) \ 2
            Me.Location = New Point(xcentro, ycentro)
            If SesionBloqueada Then
                txtLogin.Enabled = False
            End If
            ' Discount update work runs on each load; any failure inside FechaDsctoVenta is caught
            ' there and does not stop the form.
            FechaDsctoVenta()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub frmLogin_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        If txtLogin.Text.Trim <> String.Empty Then
            txtPassword.Focus()
        End If
    End Sub

    Private Function ConsultarVersionInstalada() As String
        ' Scans the machine's uninstall entries for a matching display name and takes its
        ' DisplayVersion.
        Dim keyValue As String = "SOFTWARE\Microsoft\Windows\CurrentVersion\Uninstall"
        Dim appsKey As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(keyValue)
        If appsKey IsNot Nothing Then
            For Each subKey As Microsoft.Win32.RegistryKey In appsKey.GetSubKeyNames().[Select](Function(keyName) appsKey.OpenSubKey(keyName))
                Dim displayName As String = TryCast(subKey.GetValue("DisplayName"), String)

                If displayName IsNot Nothing AndAlso displayName.Equals("Obvaria") Then

                    'Recuperamos la version instalada del app
                    _versionInstalada = TryCast(subKey.GetValue("DisplayVersion"), String)
                End If
            Next

            appsKey.Close()
        End If
        ' Whatever the scan found, the value returned and shown is the running assembly's version
        ' string.
        _versionInstalada = My.Application.Info.Version.ToString
        Return _versionInstalada
    End Function

    Public Sub ConsultarVersionDisponible()
        Try
            Dim obj As New EntidadNegocio.General.Aplicacion
            Dim _control_version As LogicaNegocio.RALBETO.CtrlControlVersion
            _control_version = New LogicaNegocio.RALBETO.CtrlControlVersion
            _listAplicacion = _control_version.ConsultarVersionInstalada()
            ' Uses only the first element of the returned list; an empty list throws
            ' ArgumentOutOfRangeException, which is rethrown to the caller.
            _nuevaVersion = _listAplicacion.Item(0).VersionAppDisponible
            _mandatoria = _listAplicacion.Item(0).Mandatoria
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub CompararVersionAplicacion()
        ' Each call restarts the two-hour timer (7,200,000 ms), so the constructor, every login
        ' attempt and each Tick push the next check forward.
        TimerNotificacion.Start()
        TimerNotificacion.Interval = TimeSpan.FromHours(2).TotalMilliseconds
        Try
            ConsultarVersionInstalada()
            ConsultarVersionDisponible()
            ' A mandatory mismatch asks first. Yes installs at once, and No raises CerraPrograma
            ' so the host can end the program.
            If _mandatoria = True And _versionInstalada <> _nuevaVersion Then
                Dim _mensaje As String = MessageBox.Show("Tiene una actualización mandatoria pendiente de la aplicacion Obvaria, desea instalar ahora?", "ACTUALIZADOR OBVARIA", MessageBoxButtons.YesNo, MessageBoxIcon.Information)

                If _mensaje = Windows.Forms.DialogResult.Yes Then
                    'El usuario eligio actualizar
                    Instalar()
                ElseIf _mensaje = Windows.Forms.DialogResult.No Then
                    RaiseEvent CerraPrograma()
                End If

            End If

            ' Any remaining mismatch also shows the tray balloon, including after a mandatory
            ' prompt.
            If _versionInstalada <> _nuevaVersion Then
                ''Hay una actualizacion disponible
                Notificacion()
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub Notificacion()
        NotifyIcon1.Visible = True
        NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
        NotifyIcon1.BalloonTipText = "Tiene una actualización pendiente de la aplicacion Obvaria"
        NotifyIcon1.BalloonTipTitle = "Actualizador Obvaria"
        NotifyIcon1.Text = "Actualizador App Obvaria"
        ' The balloon timeout is 500 ms; clicking the balloon or the icon leads to the same update
        ' prompt.
        NotifyIcon1.ShowBalloonTip(500)
    End Sub

    Private Sub NotifyIcon1_Click(sender As Object, e As EventArgs) Handles NotifyIcon1.Click
        NotifyIcon1.Visible = False
        Dim _mesagge As String = MessageBox.Show("Desea actualizar la ultima version de Obvaria ?", "ACTUALIZADOR OBVARIA", MessageBoxButtons.YesNo, MessageBoxIcon.Information)
        If _mesagge = Windows.Forms.DialogResult.Yes Then
            'El usuario eligio actualizar
            Dim worker As BackgroundWorker = New BackgroundWorker
            ' Installation runs on a BackgroundWorker so the UI thread stays responsive while the
            ' installer waits.
            AddHandler worker.DoWork, AddressOf MyWorker_DoWork
            AddHandler worker.RunWorkerCompleted, AddressOf MyWorker_RunWorkerCompleted
            worker.RunWorkerAsync()
        End If

    End Sub

    Private Sub MyWorker_DoWork(ByVal sender As Object, ByVal e As DoWorkEventArgs)
        Try
            Instalar()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub MyWorker_RunWorkerCompleted(ByVal sender As Object, ByVal e As RunWorkerCompletedEventArgs)
        ' We can update UI components here, when the BackgroundWorker is done.
        MessageBox.Show("Proceso culminado")
        Windows.Forms.Application.Exit()
    End Sub

    Private Sub NotifyIcon1_BalloonTipClicked(sender As Object, e As EventArgs) Handles NotifyIcon1.BalloonTipClicked
        NotifyIcon1.Visible = False
        Dim _mesagge As String = MessageBox.Show("Desea actualizar la ultima version de Obvaria ?", "ACTUALIZADOR OBVARIA", MessageBoxButtons.YesNo, MessageBoxIcon.Information)
        If _mesagge = Windows.Forms.DialogResult.Yes Then
            'El usuario eligio actualizar
            Dim worker As BackgroundWorker = New BackgroundWorker
            AddHandler worker.DoWork, AddressOf MyWorker_DoWork
            AddHandler worker.RunWorkerCompleted, AddressOf MyWorker_RunWorkerCompleted
            worker.RunWorkerAsync()
        End If
    End Sub

    Public Function Win64() As Boolean

        ' Dir returns a non-empty name when the SysWOW64 folder has entries, and that is taken as
        ' 64-bit Windows.
        Return Dir("c:\Windows\SysWOW64\") <> ""

    End Function

    Private Sub Instalar()
        Try
            Dim appDirectory As String
            If Win64() = True Then
                ' The 64-bit installer folder is the configured base, a space, then the available
                ' version; the 32-bit folder adds "/x86" to that.
                appDirectory = ConfigurationManager.AppSettings("UrlAplicacion").ToString + " " + _nuevaVersion
            Else
                appDirectory = ConfigurationManager.AppSettings("UrlAplicacion").ToString + " " + _nuevaVersion + "/x86"
            End If

            Dim configDirectory As String = ConfigurationManager.AppSettings("UrlConfig").ToString() & ""

            Dim source As System.Collections.ObjectModel.ReadOnlyCollection(Of String) = My.Computer.FileSystem.GetFiles(appDirectory, FileIO.SearchOption.SearchTopLevelOnly, "*.msi")

            Dim batFiles As System.Collections.ObjectModel.ReadOnlyCollection(Of String) = My.Computer.FileSystem.GetFiles(configDirectory, FileIO.SearchOption.SearchTopLevelOnly, "*.bat")

            Dim myProcess As Process

            Dim exitCode As Integer = -1

            ' Starts only the first .msi found at the top level of the folder; if no .msi is
            ' found, indexing fails and the Catch below takes the error.
            myProcess = System.Diagnostics.Process.Start(source(0))

            Dim pid As Integer = myProcess.Id
            ' ... wait until the process is finished
            myProcess.WaitForExit()

            ' The exit code will be return if the process has exited.
            If (myProcess.HasExited()) Then
                exitCode = myProcess.ExitCode
            End If
            ' A zero exit code ends the current thread's message loop; the confirmation message
            ' and batch step still run afterward in this method.
            If exitCode = 0 Then
                Windows.Forms.Application.ExitThread()
            End If

            MessageBox.Show("Aplicación actualizada", "Información", MessageBoxButtons.OK, MessageBoxIcon.Information)

            Dim myProcess2 As Process

            Dim exitCode2 As Integer = -1

            ' After the installer, the first .bat in the configured folder runs the same way, and
            ' success again ends the message loop.
            myProcess2 = System.Diagnostics.Process.Start(batFiles(0))

            Dim pid2 As Integer = myProcess2.Id
            ' ... wait until the process is finished
            myProcess2.WaitForExit()

            ' The exit code will be return if the process has exited.
            If (myProcess2.HasExited()) Then
                exitCode2 = myProcess2.ExitCode
            End If
            If exitCode2 = 0 Then
                Windows.Forms.Application.ExitThread()
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub TimerNotificacion_Tick(sender As Object, e As EventArgs) Handles TimerNotificacion.Tick
        'Comparamos la version instalada con la que se encuentra en el servidor
        CompararVersionAplicacion()
    End Sub

    Private Sub FechaDsctoVenta()
        Try
            ' Passes the code "FE" to the product layer's discount update.
            Dim _hoy As String = "FE" 'Utilizado para calculo de Fecha
            Dim _ctrlproducto As LogicaNegocio.MMS.CtrlProducto
            _ctrlproducto = New LogicaNegocio.MMS.CtrlProducto
            _ctrlproducto.ActualizarDescuentoVenta(_hoy)
        Catch ex As Exception
        End Try

    End Sub

End Class
