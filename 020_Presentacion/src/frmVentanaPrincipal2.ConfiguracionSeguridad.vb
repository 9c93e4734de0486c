' Handles the main window's toolbar buttons for maintenance, configuration and security screens,
' plus the status-bar labels, update checks and the X closing report. Each screen button goes
' through FormularioEstaCargado, which brings an open copy to the front and refreshes the rate
' label, before creating the form as an MDI child of this window. The configuration buttons for
' payment forms, printers and register association first ask CtrlCaja whether any register is open
' and refuse to continue if so. The update path starts in CompararVersionAplicacion, which
' TimerNotificacion re-runs, and ends in Instalar, reached from a mandatory prompt or from the
' tray icon. The X report fills _caja and _aperturaCaja before EnviarAColaImpresion reads them to
' queue the document.
Imports System.IO
Imports System.Threading
Imports System.Configuration
Imports System.Collections.ObjectModel
Imports Presentacion.Plantilla
Imports EntidadNegocio.General
Imports CrystalDecisions.Shared
Imports System.Drawing.Printing
Imports System.ServiceProcess
Imports EntidadNegocio.SDS
Imports LogicaNegocio.SDS

Partial Public Class frmVentanaPrincipal2
    Inherits System.Windows.Forms.Form

#Region "MANTENIMIENTOS"
    Private Sub tsbtnReporteInventarioFiscal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnReporteInventarioFiscal.Click
        Try
            ' The name must be namespace-qualified because FormularioEstaCargado compares it
            ' against each MDI child's full type name; a short name would never match and would
            ' let a second copy open.
            If FormularioEstaCargado("Presentacion.MMS.frmRptInventarioFiscal") = False Then
                Dim _frm As Presentacion.MMS.frmRptInventarioFiscal = New Presentacion.MMS.frmRptInventarioFiscal()
                ' Making it an MDI child keeps the screen inside this window and lists it in
                ' MdiChildren, which is what the next FormularioEstaCargado call searches.
                _frm.MdiParent = Me
                _frm.Show()
            Else
                ' Reached when a copy is already open; FormularioEstaCargado has by then brought
                ' that copy to the front, so this message only tells the user why nothing new
                ' appeared.
                MessageBox.Show("Opción ya está cargada", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub tsbtnSesion5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnSesion5.Click
        ' Each toolbar tab has its own Sesion and Salir buttons, and they all route to the same
        ' two actions: CerraSesion for a new login and Close for the window.
        CerraSesion()
    End Sub

    Private Sub tsbtnSalir5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnSalir5.Click
        ' Closing this window raises FormClosing, which stops the print queue worker, and then
        ' FormClosed, which ends the whole application.
        Close()
    End Sub

    Private Sub tsbtnParametro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnParametro.Click
        Try
            ' Same open-or-focus pattern as the other screen buttons, here for the parameter
            ' screen.
            If FormularioEstaCargado("Presentacion.RALBETO.frmParametro") = False Then
                Dim _frm As Presentacion.RALBETO.frmParametro = New Presentacion.RALBETO.frmParametro()
                _frm.MdiParent = Me
                _frm.Show()
            Else
                MessageBox.Show("Opción ya está cargada", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub tsbtnCargaMasivaProductos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnCargaMasivaProductos.Click
        Try
            ' Bulk load of products; the supplier and client bulk loads below follow the same
            ' pattern with their own forms.
            If FormularioEstaCargado("Presentacion.RALBETO.frmCargaMasiva") = False Then
                Dim _frm As Presentacion.RALBETO.frmCargaMasiva = New Presentacion.RALBETO.frmCargaMasiva()
                _frm.MdiParent = Me
                _frm.Show()
            Else
                MessageBox.Show("Opción ya está cargada", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    Private Sub tsbtnCargaMasivaProveedor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnCargaMasivaProveedor.Click
        Try
            If FormularioEstaCargado("Presentacion.RALBETO.frmCargaMasivaProveedor") = False Then
                Dim _frm As Presentacion.RALBETO.frmCargaMasivaProveedor = New Presentacion.RALBETO.frmCargaMasivaProveedor()
                _frm.MdiParent = Me
                _frm.Show()
            Else
                MessageBox.Show("Opción ya está cargada", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    Private Sub tsbtnCargaMasivaClientes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnCargaMasivaClientes.Click
        Try
            If FormularioEstaCargado("Presentacion.RALBETO.frmCargaMasivaCliente") = False Then
                Dim _frm As Presentacion.RALBETO.frmCargaMasivaCliente = New Presentacion.RALBETO.frmCargaMasivaCliente()
                _frm.MdiParent = Me
                _frm.Show()
            Else
                MessageBox.Show("Opción ya está cargada", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub tsbtnSesion6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnSesion6.Click
        CerraSesion()
    End Sub

    Private Sub tsbtnSalir6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnSalir6.Click
        Close()
    End Sub
#End Region

#Region "CONFIGURACIONES"
    Private Sub tsbtnConfigurarFormaPago_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnConfigurarFormaPago.Click
        Try
            ' The open-register check comes before the already-loaded check, so even focusing an
            ' existing payment configuration screen is refused while any register is open.
            If _ctrlCaja.ExistenCajasAbiertas Then
                MessageBox.Show("Existe al menos una caja abierta.! No puede realizar cambios", "Configuración", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return
            End If
            ' Only reached when no register is open, so the payment forms can be edited without a
            ' sale in progress.
            If FormularioEstaCargado("Presentacion.SDS.frmFormaTipoPago") = False Then
                Dim _frm As Presentacion.SDS.frmFormaTipoPago = New Presentacion.SDS.frmFormaTipoPago()
                _frm.MdiParent = Me
                _frm.Show()
            Else
                MessageBox.Show("Opción ya está cargada", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub tsbtnCorrelativo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnCorrelativo.Click
        Try
            If FormularioEstaCargado("Presentacion.RALBETO.frmCorrelativo") = False Then
                Dim _frm As Presentacion.RALBETO.frmCorrelativo = New Presentacion.RALBETO.frmCorrelativo()
                _frm.MdiParent = Me
                _frm.Show()
            Else
                MessageBox.Show("Opción ya está cargada", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub tsbtnImpresoraFiscal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnImpresoraFiscal.Click
        Try
            ' Printer settings follow the same rule as payment forms: any open register blocks the
            ' screen, and the warning's caption names the printer update.
            If _ctrlCaja.ExistenCajasAbiertas Then
                MessageBox.Show("Existe al menos una caja abierta.! No puede realizar cambios", "Actualizar Impresoras", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return
            End If
            If FormularioEstaCargado("Presentacion.RALBETO.frmImpresoraFiscal") = False Then
                Dim _frm As Presentacion.RALBETO.frmImpresoraFiscal = New Presentacion.RALBETO.frmImpresoraFiscal()
                _frm.MdiParent = Me
                _frm.Show()
            Else
                MessageBox.Show("Opción ya está cargada", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub tsbtnAsociarCajas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnAsociarCajas.Click
        Try
            ' Associating registers is also refused while any register is open, with the same
            ' warning as the payment configuration.
            If _ctrlCaja.ExistenCajasAbiertas Then
                MessageBox.Show("Existe al menos una caja abierta.! No puede realizar cambios", "Configuración", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return
            End If
            If FormularioEstaCargado("Presentacion.RALBETO.frmAsociarCajas") = False Then
                Dim _frm As Presentacion.RALBETO.frmAsociarCajas = New Presentacion.RALBETO.frmAsociarCajas()
                _frm.MdiParent = Me
                _frm.Show()
            Else
                MessageBox.Show("Opción ya está cargada", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub tsbtnImpresoraTikera_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnImpresoraTikera.Click
        Try
            ' The ticket printer screen uses the same open-register guard before the usual
            ' open-or-focus check.
            If _ctrlCaja.ExistenCajasAbiertas Then
                MessageBox.Show("Existe al menos una caja abierta.! No puede realizar cambios", "Configuración", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return
            End If
            If FormularioEstaCargado("Presentacion.RALBETO.frmImpresoraTiquera") = False Then
                Dim _frm As Presentacion.RALBETO.frmImpresoraTiquera = New Presentacion.RALBETO.frmImpresoraTiquera()
                _frm.MdiParent = Me
                _frm.Show()
            Else
                MessageBox.Show("Opción ya está cargada", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

#Region "SEGURIDAD"
    Private Sub tsbtnUsuario_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnUsuario.Click
        Try
            ' The security tab's user, role and access buttons each open their own screen with the
            ' open-or-focus pattern.
            If FormularioEstaCargado("Presentacion.RALBETO.frmUsuario") = False Then
                Dim _frm As Presentacion.RALBETO.frmUsuario = New Presentacion.RALBETO.frmUsuario()
                _frm.MdiParent = Me
                _frm.Show()
            Else
                MessageBox.Show("Opción ya está cargada", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub tsbtnRol_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnRol.Click
        Try
            If FormularioEstaCargado("Presentacion.RALBETO.frmRol") = False Then
                Dim _frm As Presentacion.RALBETO.frmRol = New Presentacion.RALBETO.frmRol()
                _frm.MdiParent = Me
                _frm.Show()
            Else
                MessageBox.Show("Opción ya está cargada", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub tsbtnAcceso_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnAcceso.Click
        Try
            If FormularioEstaCargado("Presentacion.RALBETO.frmAccesos") = False Then
                Dim _frm As Presentacion.RALBETO.frmAccesos = New Presentacion.RALBETO.frmAccesos()
                _frm.MdiParent = Me
                _frm.Show()
            Else
                MessageBox.Show("Opción ya está cargada", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub tsbtnBackUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnBackUp.Click
        Try
            ' The controller is created before the parameter check, but CrearBackUp is only called
            ' after both the parameter test and the user's confirmation pass.
            Dim ctrlSistema As New LogicaNegocio.RALBETO.CtrlSistema()
            ' The backup needs a parameter coded ID_FARMACIA_NUBE whose value is not "0"; for
            ' example a value of "0", or no such parameter in _listaParametro, leads to the
            ' warning below.
            If _listaParametro.Exists(Function(o) o.Codigo = "ID_FARMACIA_NUBE" And o.Valor <> "0") Then
                ' The backup only runs on an explicit Yes; No closes the prompt without any
                ' message.
                If MessageBox.Show("¿Esta seguro de crear un BackUp?", "Guardar información", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = DialogResult.Yes Then
                    ctrlSistema.CrearBackUp()
                    ' Shown only if CrearBackUp returned without throwing; a failure skips this
                    ' line and lands in the catch, which shows the exception text.
                    MessageBox.Show("BackUp guardardo con exito", "Guardar información", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Else
                MessageBox.Show("key de autenticación de la nube no valida", "Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub tsbtnSesion7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnSesion7.Click
        CerraSesion()
    End Sub

    Private Sub tsbtnSalir7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnSalir7.Click
        Close()
    End Sub
#End Region

    Private Sub tsbtnReporteZ_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If FormularioEstaCargado("Presentacion.SDS.frmRptLibroVentasZ") = False Then
            Else
                MessageBox.Show("Opción ya está cargada", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub tsbtnFichaProducto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnFichaProducto.Click
        Try
            ' Opens the product sheet report screen with the same open-or-focus pattern as the
            ' maintenance buttons.
            If FormularioEstaCargado("Presentacion.MMS.frmRptProducto") = False Then
                Dim _frm As Presentacion.MMS.frmRptProducto = New Presentacion.MMS.frmRptProducto()
                _frm.MdiParent = Me
                _frm.Show()
            Else
                MessageBox.Show("Opción ya está cargada", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub frmVentanaPrincipal2_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' Forces an immediate repaint of the window and its children each time its size changes.
        Me.Refresh()
    End Sub
    Private Sub tsplblInventario_Click(sender As System.Object, e As System.EventArgs) Handles tsplblInventario.Click
        Try
            ' Any error raised while showing the suppliers' inventory is discarded, so a click
            ' that fails simply does nothing.
            MostrarProveedoresInventario()
        Catch ex As Exception

        End Try

    End Sub
    Private Function ConsultarVersionInstalada() As String
        Const Key As String = "SOFTWARE\Microsoft\Windows\CurrentVersion\Uninstall"
        Dim Registro As Microsoft.Win32.RegistryKey
        Registro = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(Key)
        If Not Registro Is Nothing Then
            ' Opens every subkey under the uninstall key and reads its DisplayName, looking for
            ' the entry named exactly Soinfarma, compared case-sensitively.
            For Each subKey As Microsoft.Win32.RegistryKey In Registro.GetSubKeyNames.Select(Function(nombre) Registro.OpenSubKey(nombre))
                Dim AppName As String = TryCast(subKey.GetValue("DisplayName"), String)
                If AppName IsNot Nothing AndAlso AppName.Equals("Soinfarma") Then
                    _versionInstalada = TryCast(subKey.GetValue("DisplayVersion"), String)
                End If
            Next
            Registro.Close()
        End If
        ' The value returned, and kept in _versionInstalada for the comparison in
        ' CompararVersionAplicacion, is the running assembly's version.
        _versionInstalada = My.Application.Info.Version.ToString
        Return _versionInstalada
    End Function
    Public Sub ConsultarVersionDisponible()
        Try
            Dim ListaAplicaciones As New Aplicacion
            Dim _ctrlControlVersion As New LogicaNegocio.RALBETO.CtrlControlVersion()
            ' The list from CtrlControlVersion is read only at index 0, so it must hold at least
            ' one entry; an empty list throws, and the exception goes to the caller.
            _listAplicacion = _ctrlControlVersion.ConsultarVersionInstalada()
            _nuevaVersion = _listAplicacion(0).VersionAppDisponible
            _mandatoria = _listAplicacion(0).Mandatoria
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub CompararVersionAplicacion()
        TimerNotificacion.Start()
        ' The timer is set to 2 hours, that is 7,200,000 milliseconds, and its Tick handler calls
        ' this method again, so the version check repeats every two hours once started.
        TimerNotificacion.Interval = TimeSpan.FromHours(2).TotalMilliseconds
        Try
            ConsultarVersionInstalada()
            ConsultarVersionDisponible()
            ' A mandatory update asks first: Yes runs the installer, No closes this window, which
            ' then ends the application through FormClosed.
            If _mandatoria Then
                ' MessageBox.Show returns a DialogResult that is stored as a String;
                ' DialogResult.Yes and vbYes both have the value 6, and No and vbNo both have 7,
                ' so the comparisons below match on those values.
                Dim info_rpt As String = MessageBox.Show("Tiene una actualización mandatoria pendiente de la aplicacion Soinfarma, desea instalar ahora?", "ACTUALIZADOR SOINFARMA", MessageBoxButtons.YesNo, MessageBoxIcon.Information)
                If info_rpt = vbYes Then
                    Instalar()
                ElseIf info_rpt = vbNo Then
                    Close()
                End If
            End If

            ' Any difference between the installed and available version strings shows the tray
            ' balloon, whether or not the update was mandatory.
            If Not _versionInstalada = _nuevaVersion Then
                Notificacion()
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub Notificacion()
        ' The tray icon stays visible after the balloon fades; clicking either the icon or the
        ' balloon hides it and offers the install.
        NotifyIcon1.Visible = True
        NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
        NotifyIcon1.BalloonTipText = "Tiene una actualización pendiente de la aplicacion Soinfarma"
        NotifyIcon1.BalloonTipTitle = "Actualizador Soinfarma"
        NotifyIcon1.Text = "Actualizador App Soinfarma"
        ' The 500 ms timeout is only a request, because Windows applies its own minimum and
        ' maximum display times to balloon tips.
        NotifyIcon1.ShowBalloonTip(500)
    End Sub

    Private Sub NotifyIcon1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NotifyIcon1.Click
        NotifyIcon1.Visible = False
        Dim result As String
        ' Declining leaves the icon hidden until the next timer tick finds the versions still
        ' different and shows it again.
        result = MessageBox.Show("Desea actualizar la ultima version de Soinfarma ?", "ACTUALIZADOR SOINFARMA", MessageBoxButtons.YesNo, MessageBoxIcon.Information)
        If result = vbYes Then
            Instalar()
        End If
    End Sub

    Private Sub NotifyIcon1_BalloonTipClicked(ByVal sender As Object, ByVal e As System.EventArgs) Handles NotifyIcon1.BalloonTipClicked
        NotifyIcon1.Visible = False
        Dim dialogResult As String
        dialogResult = MessageBox.Show("Desea actualizar la ultima version de Soinfarma ?", "ACTUALIZADOR SOINFARMA", MessageBoxButtons.YesNo, MessageBoxIcon.Information)
        If dialogResult = vbYes Then
            Instalar()
        End If
    End Sub

    Private Sub Instalar()
        Try
            ' _nuevaVersion stays Nothing until ConsultarVersionDisponible has read a version, and
            ' in that case only the service message is shown and nothing is installed.
            If (_nuevaVersion Is Nothing) Then
                MessageBox.Show("DEBE ACTIVAR SERVICIO UpdaterSoinfarma")
            End If
            If Not (_nuevaVersion Is Nothing) Then
                Dim Url As String
                Dim isOpen As Boolean
                ' The folder path is built from the UrlAplicacion setting, a space and the
                ' available version; for example a setting of "\\srv\app" and version "2.1" give
                ' "\\srv\app 2.1".
                Url = ConfigurationManager.AppSettings("UrlAplicacion").ToString + " " + _nuevaVersion
                isOpen = False
                ' Only the top level of that folder is searched for .msi files, and the first
                ' match is the one started below; a folder with no .msi makes File.Item(0) throw.
                Dim File As ReadOnlyCollection(Of String) = My.Computer.FileSystem.GetFiles(Url, Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "*.msi")
                Dim localAll() As Process = Process.GetProcesses()
                ' The installer is only started if a process named BRADALIN-FARMA is found in the
                ' process list.
                For Each P As Process In localAll
                    If P.ProcessName = "BRADALIN-FARMA" Then
                        isOpen = True
                    End If
                Next
                If (isOpen = True) Then
                    _frmalert_Cerrar()
                    Dim exitCode As Integer = -1
                    Dim VarProceso As Process = System.Diagnostics.Process.Start(File.Item(0))
                    Dim pid = VarProceso.Id
                    ' WaitForExit blocks the UI thread until the installer finishes, so the window
                    ' does not respond meanwhile.
                    VarProceso.WaitForExit()
                    If VarProceso.HasExited Then
                        exitCode = VarProceso.ExitCode
                    End If
                    ' Exit code 0 means the installer succeeded, and only then does this thread's
                    ' message loop end; any other code leaves the application running.
                    If exitCode = 0 Then Application.ExitThread()
                End If
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    Private Sub TimerNotificacion_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerNotificacion.Tick
        ' Runs the whole version check on each tick; exceptions rethrown by
        ' CompararVersionAplicacion are not caught here.
        CompararVersionAplicacion()
    End Sub

    Private Sub frmVentanaPrincipal2_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Closing the main window ends the whole application, including every MDI child and the
        ' print queue window.
        Application.Exit()
    End Sub

    Private Sub tsplblPoolImpresion_Click(sender As Object, e As EventArgs) Handles tsplblPoolImpresion.Click
        Try
            MostrarColaImpresion()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub MostrarColaImpresion()
        ' A new queue window is created when none exists or when the label is LightSteelBlue;
        ' otherwise the existing window is reused.
        If IsNothing(_frmColaImpresion) = True Or tsplblPoolImpresion.BackColor = Color.LightSteelBlue Then
            ' The window gets the status strip and label so it can change the label's color
            ' itself, and Show(Me) makes this window its owner without blocking.
            _frmColaImpresion = New MMS.frmColaImpresion(StatusStrip1, tsplblPoolImpresion)
            _frmColaImpresion.Show(Me)
        Else
            If _frmColaImpresion.Visible = False Then
                _frmColaImpresion.Visible = True
            End If
            ' When the label is LightCoral, the existing queue window is asked to check its
            ' printer again.
            If tsplblPoolImpresion.BackColor = Color.LightCoral Then
                _frmColaImpresion.verificarimpresora()
            End If
        End If
    End Sub

    ''' <summary>
    ''' frmColaImpresion raises Cerrar and then closes itself; clearing the field lets
    ''' MostrarColaImpresion open a new queue window.
    ''' </summary>
    Private Sub _frmColaImpresion_Cerrar() Handles _frmColaImpresion.Cerrar
        ' Without this, the field would keep pointing to a closed window and MostrarColaImpresion
        ' would try to reuse it.
        _frmColaImpresion = Nothing
    End Sub

    ''' <summary>
    ''' The rate label opens frmActualizarTasa as its popup, which writes the new rate back into the
    ''' label.
    ''' </summary>
    Private Sub tsplbTasa_Click(sender As Object, e As EventArgs) Handles tsplbTasa.Click
        Try
            ' The popup gets the status strip and the rate label, and ShowDialog(Me) blocks this
            ' window until the rate popup closes.
            Dim frm As New Presentacion.SDS.frmActualizarTasa(StatusStrip1, tsplbTasa)
            frm.ShowDialog(Me)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub ActualizarTasa()
        Try
            ' A new CtrlTipoPago is created on each call, so the label shows the rate the database
            ' gives now, not the _tasa read at load.
            Dim CtrlTasa As New LogicaNegocio.FMS.CtrlTipoPago
            Dim Tasa As Decimal = CtrlTasa.ObtenerTasaDelDia
            ' Uses the thread's culture set at load, so a rate of 45.5 shows as "45.50" and 1234.5
            ' as "1,234.50"; if the query fails the label keeps its previous text.
            tsplbTasa.Text = Format(Tasa, "##,##0.00")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub tsbtnReimpresionFactura_Click(sender As Object, e As EventArgs) Handles tsbtnReimpresionFactura.Click

    End Sub
    Private Sub tsbtnReporteX_Click(sender As Object, e As EventArgs) Handles tsbtnReporteX.Click
        Try
            Dim ctrlCaja As New LogicaNegocio.SDS.CtrlCaja()
            ' The register is found by this computer's name, and its last opening is read; both
            ' fields must be set before EnviarAColaImpresion reads them.
            _caja = ctrlCaja.ObtenerCajaPorEstacion(My.Computer.Name)
            _aperturaCaja = ctrlCaja.ObtenerUltimaApertura(_caja.NumeroCaja)
            ' EnviarAColaImpresion returns an Object that holds a Boolean, so CBool turns it back
            ' into the test value.
            If CBool(EnviarAColaImpresion()) Then
                _ComenzandoImpresion("Imprimiendo Cierre X", "Cierre X enviado a la impresora fiscal")
            Else
                MessageBox.Show("No se pudo enviar el Cierre X a la cola de impresión.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub _ComenzandoImpresion(ByVal Titulo As String, ByVal Mensaje As String)
        ' The message window is kept in a WithEvents field so its events reach this form's
        ' handlers, and ShowDialog blocks until the user closes it.
        _frmmensajeimpresorafiscal = New frmMensaje(Titulo, Mensaje, frmMensaje.TipoMensaje.ImpresoraFiscal, True)
        _frmmensajeimpresorafiscal.ShowDialog(Me)
    End Sub
    ''' <summary>
    ''' Declared without a return type, so it returns Object; True means the X document was handed
    ''' to GuardarDocumentoColaImpresion without an exception.
    ''' </summary>
    Public Function EnviarAColaImpresion()
        Try
            Dim cola As New ColaImpresion()
            ' Relies on _caja and _aperturaCaja being set first, as tsbtnReporteX does; if either
            ' is Nothing, the exception is caught and False is returned.
            cola.Caja = _caja.NumeroCaja.ToString
            cola.Tipo = EntidadNegocio.General.EnumTipos.EnumTipoColaImpresion.X
            ' For register 3 the queued entry reads "Cierre X Caja 3", and Numero stays 0 because
            ' an X report has no document number.
            cola.Cliente = "Cierre X Caja " & _caja.NumeroCaja.ToString
            cola.Numero = 0
            ' Ties the queued X report to the register's last opening, the one read in
            ' tsbtnReporteX.
            cola.NumeroAperturaCaja = _aperturaCaja.NumeroApertura
            _ctrlImpresora.GuardarDocumentoColaImpresion(cola)
        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function
End Class
