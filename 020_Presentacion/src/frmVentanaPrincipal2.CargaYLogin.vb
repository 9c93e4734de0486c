' Starts the main window: it stops if another process with the same name is running, sets this
' thread's culture for dates and numbers, then blocks on a modal login dialog. The dialog's events
' either show the window or end the process. After login it reads the installed version, the day's
' rate and the parameters. If this register prints its own queue, it starts the queue worker on a
' background thread, which the closing handler stops.
Imports System.Drawing.Printing

Imports EntidadNegocio.General
Imports EntidadNegocio.CMS
Imports EntidadNegocio.SDS

Imports LogicaNegocio.SDS
Imports LogicaNegocio.General
Imports LogicaNegocio.CMS
Imports LogicaNegocio.FMS

Imports Presentacion.MMS
Imports Presentacion.SDS
Imports Presentacion.RALBETO
Imports Presentacion.Plantilla
Imports System.Threading
Imports System.Globalization

Partial Public Class frmVentanaPrincipal2
    Inherits System.Windows.Forms.Form

    Dim WithEvents _frmlogin As frmLogin
    Dim WithEvents _frmalert As frmAlert
    Dim WithEvents _frmServicios As frmServicios
    Dim WithEvents _frmColaImpresion As frmColaImpresion
    Dim WithEvents _frmTasaDelDia As frmFormaPago
    Dim WithEvents _frmmensajeimpresorafiscal As frmMensaje

#Region "Carga y cierre del formulario"

    Private Sub frmVentanaPrincipal2_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try

            ' The current process is counted too, so more than one match means another instance is
            ' already running.
            If Process.GetProcessesByName("BRADALIN-FARMA").Length > 1 Then
                MsgBox("Ya se encuentra una aplicacion SOINFARMA en ejecucion")
                Application.Exit()
                Exit Sub
            Else

                'Crear la cultura y aplicarla al hilo de ejecucion actual
                Thread.CurrentThread.CurrentCulture = New CultureInfo("es-VE")
                'Fecha
                '-----------------------------------------------
                Thread.CurrentThread.CurrentCulture.DateTimeFormat.ShortDatePattern = "dd/MM/yyyy"

                'Numeros
                '-----------------------------------------------
                'Separador decimales
                Thread.CurrentThread.CurrentCulture.NumberFormat.NumberDecimalSeparator = "."
                'Separador miles
                Thread.CurrentThread.CurrentCulture.NumberFormat.NumberGroupSeparator = ","

                ' These settings are made before the login dialog, so later forms on this thread
                ' show dates as dd/MM/yyyy and numbers with a dot decimal separator.
                Thread.CurrentThread.CurrentUICulture = Thread.CurrentThread.CurrentCulture

                'Visualizar el login
                Me.Visible = False

                _frmlogin = New frmLogin
                ' ShowDialog blocks here until the login form closes; its InciarSesion event makes
                ' this window visible, and CerraPrograma ends the process.
                _frmlogin.ShowDialog()

                ConsultarVersionInstalada()

                Me.Text = "BRADALIN-FARMA" & " " & "v" & _versionInstalada

            End If

            'Obtener la tasa actual
            ObtenerTasa()
            ' This uses the culture set above, so a rate of 1234.5 shows as 1,234.50.
            tsplbTasa.Text = Format(_tasa, "##,##0.00")

            'Cargar los parametros
            ObtenerParametros()

            'Iniciar la cola de impresion de la caja de esta estacion
            IniciarColaImpresion()

        Catch ex As Exception
            ' Any startup failure is reported and then closes the application.
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Application.Exit()
        End Try
    End Sub

    Private Sub GuardarIP()
        Try
            Dim _control As New CtrlCaja
            ' Errors are swallowed so that saving the register's IP never interrupts the caller.
            _control.GuardarIPCaja()
        Catch ex As Exception

        End Try
    End Sub


    Private Sub verificarPullImpresion()
        Try
            Dim _control As New CtrlCaja
            ' The register is looked up by this machine's name; on error the flag keeps its
            ' previous value.
            _esPullImpresion = _control.ObtenerPullImpresion(My.Computer.Name)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' A register that prints its own queue (BPULLIMPRESION) gets the queue worker for this
    ''' station; Iniciar waits for the register's printer, so it runs on a background thread.
    ''' </summary>
    Private Sub IniciarColaImpresion()
        verificarPullImpresion()
        ' The null check keeps a repeated call from starting a second worker.
        If _esPullImpresion AndAlso _ctrlColaImpresion Is Nothing Then
            _ctrlColaImpresion = New CtrlColaImpresion
            Dim _hilo As New Thread(AddressOf _ctrlColaImpresion.Iniciar)
            ' A background thread does not keep the process alive after the main window closes.
            _hilo.IsBackground = True
            _hilo.Start()
        End If
    End Sub

    Private Sub frmVentanaPrincipal2_FormClosing(sender As System.Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Not _ctrlColaImpresion Is Nothing Then _ctrlColaImpresion.FinalizarHiloCola()
    End Sub

#End Region

#Region "Funciones generales"

    Private Function FormularioEstaCargado(ByVal NombreFormulario As String) As Boolean
        Dim _Estado As Boolean

        _Estado = False
        For i = 0 To MdiChildren.Length - 1
            ' Matching is on the full namespace-qualified type name, and the first match is raised
            ' above the other children.
            If MdiChildren(i).GetType.UnderlyingSystemType.FullName = NombreFormulario Then
                MdiChildren(i).BringToFront()
                _Estado = True
                Exit For
            End If
        Next
        'Actualizacion de la tasa en el menu inferior
        ActualizarTasa()

        ' The rate refresh above runs on every call, whether or not a match was found.
        Return _Estado
    End Function
#End Region

#Region "Eventos del frmlogin"

    Private Sub _frmlogin_InciarSesion() Handles _frmlogin.InciarSesion
        Try
            Dim _nodoM As New NodoMenu

            VerificarSeguridadBarratareas()
            ' The configuration list is reloaded on each login and replaces the previous list.
            Configuracion.ListaConfiguracion = New CtrlDetalleConfiguracion().ObtenerItems()

            lblNombreUsuario.Text = Configuracion.Usuario.Login
            lblNombreServidor.Text = UCase(Configuracion.NombreServidor & "\" & Configuracion.NombreBaseDato)
            lblNombreEquipo.Text = My.Computer.Name
            Me.Visible = True
            ' Shown again after a new login, the window comes back maximized as it started.
            Me.WindowState = FormWindowState.Maximized
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub ObtenerTasa()
        _tasa = _ctrlTipoPago.ObtenerTasaDelDia
    End Sub

    ''' <summary>
    ''' End stops the process at once without raising FormClosing, so the queue worker's finish call
    ''' does not run.
    ''' </summary>
    Private Sub _frmlogin_CerraPrograma() Handles _frmlogin.CerraPrograma
        End
    End Sub

#End Region

End Class
