' Drives the whole program from outside it. Each test runs the Conductor helper under mono as a
' separate process and collects every line that process writes to standard output. The test then
' checks the report lines (SESION, PANTALLA, ITEM, ABIERTO, VISIBLE, MENSAJE, FIN) for the
' expected window, user and forms. Conducir is the one entry point that runs the process, and
' Mensajes narrows its output to the messages a test expects to be empty or exactly listed.
' Confirmando is used only to prepare database state in this process, answering Yes to the
' confirmations a save raises.
Imports System.IO

''' <summary>
''' The program as it starts: through its own start (run by the Conductor helper in a process of
''' the program's folder, as Application.StartupPath must be), the login of the first user, then
''' frmVentanaPrincipal2's buttons, or with --menu the older shell's menu read from the database.
''' </summary>
Public Class ProgramaTests

    ''' <summary>
    ''' Every screen asks this question when it closes, so Mensajes drops exactly this text;
    ''' otherwise each closed screen would count as an unexpected message.
    ''' </summary>
    Private Const PreguntaAlCerrar As String = "MENSAJE Salir: ¿Está Seguro de Cerrar la Ventana?"

    ''' <summary>
    ''' Runs the Conductor with those arguments on this display and returns its report, line by line.
    ''' </summary>
    Friend Shared Function Conducir(ParamArray argumentos As String()) As List(Of String)
        ' The Conductor executable must sit next to the test assembly. The same folder becomes the
        ' working directory, so the program finds its files there.
        Dim carpeta As String = Path.GetDirectoryName(GetType(ProgramaTests).Assembly.Location)
        ' Each argument is wrapped in double quotes so it reaches the Conductor as a single
        ' argument. For example, ("--menu", "X%201") becomes
        ' "<folder>/Presentacion.Tests.Conductor.exe" "--menu" "X%201".
        Dim inicio As New ProcessStartInfo("mono", """" & Path.Combine(carpeta, "Presentacion.Tests.Conductor.exe") & """ " &
                                           String.Join(" ", argumentos.Select(Function(a) """" & a & """"))) With {
            .UseShellExecute = False, .RedirectStandardOutput = True, .WorkingDirectory = carpeta}
        Dim lineas As New List(Of String)
        Using proceso As Process = Process.Start(inicio)
            ' OutputDataReceived is raised on another thread, so each add is locked. A Nothing
            ' Data marks the end of the stream and is skipped.
            AddHandler proceso.OutputDataReceived, Sub(s, e)
                                                       If e.Data IsNot Nothing Then SyncLock lineas : lineas.Add(e.Data) : End SyncLock
                                                   End Sub
            ' Output is read asynchronously so the child process never blocks on a full pipe while
            ' this thread waits for it to exit.
            proceso.BeginOutputReadLine()
            ' After 90 seconds the process is killed. The lines read so far are joined with " / "
            ' into the exception, showing where the program stopped.
            If Not proceso.WaitForExit(90000) Then
                proceso.Kill()
                Throw New TimeoutException("El programa no terminó: " & String.Join(" / ", lineas))
            End If
            ' The parameterless WaitForExit, called after the timed one, waits until all
            ' redirected output has been delivered, so lineas is complete when it is returned.
            proceso.WaitForExit()
        End Using
        Return lineas
    End Function

    ''' <summary>
    ''' The messages that came up, but the question each screen asks when it is closed.
    ''' </summary>
    Friend Shared Function Mensajes(ByVal salida As List(Of String)) As String()
        ' Keeps the lines that start with MENSAJE (other than the closing question), FALLO or
        ' RECHAZO. For example, ["MENSAJE Salir: ¿Está Seguro de Cerrar la Ventana?", "FIN"] gives
        ' an empty array.
        Return salida.Where(Function(l) (l.StartsWith("MENSAJE") AndAlso l <> PreguntaAlCerrar) OrElse
                                l.StartsWith("FALLO") OrElse l.StartsWith("RECHAZO")).ToArray()
    End Function

    ''' <summary>
    ''' Runs accion while each message box it opens is answered Yes.
    ''' </summary>
    Private Shared Sub Confirmando(ByVal accion As Action)
        ' This WinForms timer ticks only while this thread pumps messages, as it does inside a
        ' modal message box that accion opens. Every 50 ms it answers any such box.
        Using reloj As New Timer With {.Interval = 50}
            AddHandler reloj.Tick, Sub()
                                       For Each caja As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.GetType().Name.Contains("MessageBox")).ToList()
                                           ' Setting DialogResult on a modal form closes it, which
                                           ' is how the box counts as answered Yes.
                                           caja.DialogResult = DialogResult.Yes
                                       Next
                                   End Sub
            reloj.Start()
            accion()
        End Using
    End Sub

    <Fact>
    Public Sub Programa_PrimerUsuarioEntra_YCadaPestanaAbreSuForma()
        ' The cash screens need a register for this station, configured as the register screen does.
        Dim cajas As New CtrlCaja
        ' A register is created only when this station has none, so repeated runs never add
        ' another. The save asks for confirmation, hence Confirmando.
        If cajas.ObtenerCajaPorEstacion(My.Computer.Name) Is Nothing Then
            Confirmando(Sub() Assert.True(cajas.GuardarCaja(New List(Of Caja) From {New Caja With {.NombreEstacion = My.Computer.Name, .Estatus = True}})))
        End If
        ' Maps each toolbar button of frmVentanaPrincipal2 to the full type name of the form it
        ' must open. The keys become the Conductor's arguments.
        Dim botones As New Dictionary(Of String, String) From {
            {"tsbtnAlmacen", "Presentacion.MMS.frmAlmacen"},
            {"tsbtnApertura", "Presentacion.SDS.frmAperturaCaja"},
            {"tsbtnProveedor", "Presentacion.MMS.frmProveedor"},
            {"tsbtnCliente", "Presentacion.FMS.frmCliente"},
            {"tsbtnReporteInventario", "Presentacion.MMS.frmRptInventario"},
            {"tsbtnParametro", "Presentacion.RALBETO.frmParametro"},
            {"tsbtnUsuario", "Presentacion.RALBETO.frmUsuario"}}

        Dim salida As List(Of String) = Conducir(botones.Keys.ToArray())

        Assert.Contains("SESION frmVentanaPrincipal2 ADMIN", salida)
        Assert.Contains("PANTALLA frmVentanaPrincipal2 True", salida)
        For Each b In botones
            ' For every button, the report must list it as an ITEM with two True flags, name the
            ' form type that opened, and report that form visible.
            Assert.Contains("ITEM " & b.Key & " True True", salida)
            Assert.Contains("ABIERTO " & b.Key & " " & b.Value, salida)
            Assert.Contains("VISIBLE " & b.Key & " True", salida)
        Next
        ' Nothing but closing questions may have come up while the seven forms were opened and
        ' closed.
        Assert.Empty(Mensajes(salida))
        ' The print queue's threads may note their stop after the program's end.
        Assert.Contains("FIN", salida)
    End Sub

    <Fact>
    Public Sub Sesion_ConUnNuevoInicio_LaVentanaVuelveMaximizada()
        ' Pressing tsbtnSesion1 closes the session and starts a new login in the same run.
        Dim salida As List(Of String) = Conducir("tsbtnSesion1")

        Assert.Contains("MENSAJE Sesión de Usuario: ¿Desea Cerrar la Sesión?", salida)
        ' ADMIN must log in twice: at startup and again after the session is closed.
        Assert.Equal(2, salida.Where(Function(l) l = "SESION frmVentanaPrincipal2 ADMIN").Count())
        ' Exactly two PANTALLA lines must appear, one for each login, and both must report True.
        Assert.Equal({"PANTALLA frmVentanaPrincipal2 True", "PANTALLA frmVentanaPrincipal2 True"}, salida.Where(Function(l) l.StartsWith("PANTALLA")).ToArray())
    End Sub

    <Fact>
    Public Sub VentanaAnterior_ConSuArgumento_AbreUnaFormaDesdeElMenuDeLaBaseDeDatos()
        ' --menu starts the older shell, which reads its menu from the database. The part of the
        ' argument before % is the form type that ABIERTO reports.
        Dim salida As List(Of String) = Conducir("--menu", "Presentacion.MMS.frmMarca%201")

        ' The older shell reports ADMINISTRADOR as the user name, where the newer window reports
        ' ADMIN.
        Assert.Contains("SESION frmVentanaPrincipal ADMINISTRADOR", salida)
        Assert.Contains("ITEM Presentacion.MMS.frmMarca%201 True True", salida)
        Assert.Contains("ABIERTO Presentacion.MMS.frmMarca%201 Presentacion.MMS.frmMarca", salida)
        Assert.Contains("PANTALLA frmVentanaPrincipal True", salida)
        Assert.Contains("VISIBLE Presentacion.MMS.frmMarca%201 True", salida)
        ' Leaving asks once, with every window closed.
        Assert.Equal({"MENSAJE Salir: Desea Salir del Sistema.?"}, Mensajes(salida))
        ' FIN must be the very last line, unlike the first test, where print-queue threads may
        ' still report after it.
        Assert.Equal("FIN", salida.Last())
    End Sub

    <Fact>
    Public Sub VentanaAnterior_CuentasPorPagar_AbreLasCuentasConSuArgumento()
        Dim salida As List(Of String) = Conducir("--menu", "Presentacion.FMS.frmCuentas%110")

        Assert.Contains("ABIERTO Presentacion.FMS.frmCuentas%110 Presentacion.FMS.frmCuentas", salida)
        Assert.Equal({"MENSAJE Salir: Desea Salir del Sistema.?"}, Mensajes(salida))
    End Sub

    <Fact>
    Public Sub VentanaAnterior_AbreLosRecibosDePagoYElReporteVentaVsCompra()
        ' Two menu entries can be opened in one run; leaving still asks only once.
        Dim salida As List(Of String) = Conducir("--menu", "Presentacion.MMS.frmReciboPago%210", "Presentacion.FMS.frmReporteVentaVsCompra%113")

        Assert.Contains("ABIERTO Presentacion.MMS.frmReciboPago%210 Presentacion.MMS.frmReciboPago", salida)
        Assert.Contains("ABIERTO Presentacion.FMS.frmReporteVentaVsCompra%113 Presentacion.FMS.frmReporteVentaVsCompra", salida)
        Assert.Equal({"MENSAJE Salir: Desea Salir del Sistema.?"}, Mensajes(salida))
    End Sub

    <Fact>
    Public Sub VentanaAnterior_UsuarioSinRol_NoVeLasOpcionesDelMenu()
        Dim ctrl As New CtrlUsuario
        ' Ten uppercase hex characters from a new Guid, so both the login "U…" and CedulaRif are
        ' new on every run.
        Dim sufijo As String = Guid.NewGuid().ToString("N").Substring(0, 10).ToUpper
        ' Only the encrypted password is stored. The Conductor receives the plain text through
        ' CLAVE= and must match it at login.
        ctrl.UsuarioActivo = New Usuario With {.Login = "U" & sufijo, .Nombre = "SIN ROL", .Password = New Encriptacion().Encrypt("clave1234"),
            .Status = EnumEstatus.Registro.Activo, .CedulaRif = sufijo, .Email = ""}
        Assert.True(ctrl.Actualizar())

        ' USUARIO= and CLAVE= make the Conductor log in as this new user instead of the default
        ' one.
        Dim salida As List(Of String) = Conducir("--menu", "USUARIO=" & ctrl.UsuarioActivo.Login, "CLAVE=clave1234", "?Presentacion.MMS.frmMarca%201")

        Assert.Contains("SESION frmVentanaPrincipal SIN ROL", salida)
        ' For a user without a role the entry is reported with its second flag False, where
        ' ADMINISTRADOR got True True.
        Assert.Contains("ITEM Presentacion.MMS.frmMarca%201 True False", salida)
        Assert.Equal("FIN", salida.Last())
    End Sub

End Class
