' Each test opens a sales report screen, sets its filters and accepts, then checks the frmReporte
' that was left open: its PathSource and the name and value of each of its Parametros.
' ReporteAbierto takes the last such window, and each test disposes that report and the screen, so
' the next lookup sees only the new one. Some filters are chosen by code from lists that hold
' repeated names, and others by key messages or date picker events sent through reflection. The
' checks confirm that the chosen entry, and not another one, reaches the report's parameters.
Imports Presentacion.Plantilla.Reporte

''' <summary>
''' The sales report screens hand frmReporte the report under the RUTA_REPORTE folder and the
''' filters chosen as its parameters.
''' </summary>
Public Class ReporteTests

    Public Sub New()
        IniciarSesion()
    End Sub

    ''' <summary>
    ''' The report window a screen opened, taken from the open forms.
    ''' </summary>
    Private Function ReporteAbierto() As Presentacion.FMS.frmReporte
        ' Last throws when no report is open, so a screen that opened none fails the test here.
        Return Application.OpenForms.OfType(Of Presentacion.FMS.frmReporte)().Last()
    End Function

    <Fact>
    Public Sub RptCobroVenta_AbreElReporteConLasFechasYSinFiltros()
        Dim f As frmRptCobroVenta = Abrir(New frmRptCobroVenta())
        Responder(Sub() Aceptar(f))

        Using reporte As Presentacion.FMS.frmReporte = ReporteAbierto()
            Assert.Equal("Reportes\RptCobroVenta.rpt", reporte.PathSource)
            Dim parametros As Dictionary(Of String, Object) = reporte.Parametros.ToDictionary(Function(p) p.NomParametro, Function(p) p.Valor)
            ' @FECHAI must be today at midnight. Only the date part of @FECHAF is compared,
            ' because it carries the current time.
            Assert.Equal(Date.Today, CDate(parametros("@FECHAI")))
            Assert.Equal(Date.Today, CDate(parametros("@FECHAF")).Date)
            ' The assert compares the key order too, so the parameters must keep this order.
            Assert.Equal({"@IFORMAPAGO", "@FECHAI", "@FECHAF", "@ICAJA", "@IUSUARIO"}, parametros.Keys.ToArray())
            ' Null for @ICAJA is how the report is told that no register filter applies.
            Assert.Null(parametros("@ICAJA"))
        End Using
        f.Dispose()
    End Sub

    <Fact>
    Public Sub ReportesConAmbasFechasEnHoy_LlevanLaHoraActualComoFechaFinal()
        For Each f As Form In {New frmRptOrdenesDespacho(False), New frmRptCobroVenta(), New frmRptCobroNotas(),
                               New frmRptNotasGeneral(), New frmRptNotadeEntregaporVendedor(), New frmRptDevolucionVenta()}
            ' The time is taken before the screen opens, so @FECHAF must fall between that moment
            ' and the assert, which is the current time and not midnight.
            Dim antes As Date = Now
            Responder(Sub() Aceptar(Abrir(f)))

            Using reporte As Presentacion.FMS.frmReporte = ReporteAbierto()
                Assert.InRange(CDate(reporte.Parametros.Single(Function(p) p.NomParametro = "@FECHAF").Valor), antes, Now)
            End Using
            f.Dispose()
        Next
    End Sub

    <Fact>
    Public Sub RptVentasporVendedor_PasaElVendedorElegido()
        Dim vendedor As Usuario = EntidadNegocio.CMS.Configuracion.Usuario
        Dim f As frmRptVentasporVendedor = Abrir(New frmRptVentasporVendedor())
        ' Unticking chkUsuario makes the report filter by the user chosen in cmbUsuario.
        Control(Of CheckBox)(f, "chkUsuario").Checked = False
        Control(Of ComboBox)(f, "cmbUsuario").SelectedValue = vendedor.Codigo
        Responder(Sub() Aceptar(f))

        Using reporte As Presentacion.FMS.frmReporte = ReporteAbierto()
            Assert.Equal("Reportes\RptVentasporVendedor.rpt", reporte.PathSource)
            Dim parametros As Dictionary(Of String, Object) = reporte.Parametros.ToDictionary(Function(p) p.NomParametro, Function(p) p.Valor)
            Assert.Equal(vendedor.Codigo, CInt(parametros("@IUSUARIO")))
            Assert.Null(parametros("@ICAJA"))
        End Using
        f.Dispose()
    End Sub

    <Fact>
    Public Sub Reportes_DeDosUsuariosDeIgualNombre_PasanElElegido()
        Dim nombre As String = EntidadNegocio.CMS.Configuracion.Usuario.Nombre
        Dim ctrl As New LogicaNegocio.RALBETO.CtrlUsuario
        ' A second active user is saved under the same display name as the signed-in user, so the
        ' list holds two entries with equal text.
        ctrl.UsuarioActivo = New Usuario With {.Login = Unico("C"), .Nombre = nombre, .Password = New Encriptacion().Encrypt("clave1234"),
                                               .Status = EnumEstatus.Registro.Activo, .CedulaRif = Unico(""), .Email = ""}
        Assert.True(ctrl.Actualizar())
        For Each f As Form In {New frmRptCobroVenta(), New frmRptCobroNotas(), New frmRptNotasGeneral(), New frmRptNotadeEntregaporVendedor()}
            Abrir(f)
            Control(Of CheckBox)(f, "chkUsuario").Checked = False
            Dim lista As ComboBox = Control(Of ComboBox)(f, "cmbUsuario")
            ' Last picks the later of the users with that name. Only the Codigo check below tells
            ' the two apart, so a screen that looked the user up by name would fail.
            Dim elegido As Usuario = lista.Items.Cast(Of Usuario)().Last(Function(u) u.Nombre = nombre)
            lista.SelectedItem = elegido
            Responder(Sub() Aceptar(f))

            Using reporte As Presentacion.FMS.frmReporte = ReporteAbierto()
                Assert.Equal(elegido.Codigo, CInt(reporte.Parametros.Single(Function(p) p.NomParametro = "@IUSUARIO").Valor))
            End Using
            f.Dispose()
        Next
    End Sub

    <Fact>
    Public Sub RptListadePrecio_ConUnProductoQueNoEsta_AvisaYNoAbreReporte()
        Dim f As frmRptListadePrecio = Abrir(New frmRptListadePrecio())
        Control(Of CheckBox)(f, "chkProducto").Checked = False
        Control(Of TextBox)(f, "txtProducto").Text = Unico("NO ESTA ")
        Dim mensajes As List(Of String) = Responder(Sub() Aceptar(f))

        ' The screen must show a message and open no report when the product typed is not found.
        Assert.NotEmpty(mensajes)
        Assert.Empty(Application.OpenForms.OfType(Of Presentacion.FMS.frmReporte)())
        f.Dispose()
    End Sub

    <Fact>
    Public Sub Reportes_FiltranPorLaPrimeraEntradaDeSuLista()
        ' A register for this station with a cash payment form gives the Caja and FormaPago lists
        ' at least one entry to pick.
        CajaDeEstaEstacion(FormaDePago("EFECTIVO"))
        ' The screens are held as factories so that each filter gets a fresh screen. Each one
        ' lists the filters, by their chk and cmb name suffix, that it has.
        Dim pantallas As New Dictionary(Of Func(Of Form), String()) From {
            {Function() New frmRptCobroNotas(), {"Caja", "FormaPago", "Usuario"}},
            {Function() New frmRptNotasGeneral(), {"Caja", "FormaPago", "Usuario"}},
            {Function() New frmRptCobroVenta(), {"Caja", "Usuario"}},
            {Function() New frmRptNotadeEntregaporVendedor(), {"Caja", "Usuario"}},
            {Function() New frmRptOrdenesDespacho(True), {"Caja"}}}
        For Each pantalla As KeyValuePair(Of Func(Of Form), String()) In pantallas
            For Each filtro As String In pantalla.Value
                ' The first parentheses read the Key property and the second ones call the factory
                ' it holds.
                Dim f As Form = Abrir(pantalla.Key()())
                ' Todos unticked, then the list's first entry picked.
                Control(Of CheckBox)(f, "chk" & filtro).Checked = False
                Control(Of ComboBox)(f, "cmb" & filtro).SelectedIndex = 0
                Dim mensajes As List(Of String) = Responder(Sub() Aceptar(f))

                ' SingleOrDefault gives Nothing when no report opened and throws if more than one
                ' did. The failure text names the screen, the filter and the messages.
                Dim reporte As Presentacion.FMS.frmReporte = Application.OpenForms.OfType(Of Presentacion.FMS.frmReporte)().SingleOrDefault()
                Assert.True(reporte IsNot Nothing, f.Name & " " & filtro & ": " & String.Join(" | ", mensajes))
                reporte.Dispose()
                f.Dispose()
            Next
        Next
    End Sub

    ''' <summary>
    ''' Hands the control a key as the message loop does, through its window procedure.
    ''' </summary>
    Private Shared Sub Mensaje(ByVal destino As Control, ByVal mensaje As Integer, ByVal tecla As Keys)
        ' The key code travels in wParam, and WndProc is found on the control's own runtime type
        ' so that any override it has runs.
        Dim m As Message = Message.Create(destino.Handle, mensaje, New IntPtr(tecla), IntPtr.Zero)
        destino.GetType().GetMethod("WndProc", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(destino, New Object() {m})
    End Sub

    <Fact>
    Public Sub RptCobroVenta_F10EnUnaListaAbreUnSoloReporteConLoElegido()
        CajaDeEstaEstacion(FormaDePago("EFECTIVO"))
        Dim f As frmRptCobroVenta = Abrir(New frmRptCobroVenta())
        Control(Of CheckBox)(f, "chkCaja").Checked = False
        Dim lista As ComboBox = Control(Of ComboBox)(f, "cmbCaja")
        lista.SelectedIndex = 0
        lista.Focus()
        Responder(Sub()
                      ' &H100 is the Win32 WM_KEYDOWN message, sent while the list has focus.
                      ' DoEvents lets whatever the key starts run before the check.
                      Mensaje(lista, &H100, Keys.F10)
                      Application.DoEvents()
                  End Sub)

        ' Assert.Single fails if F10 in the list opened the report twice.
        Dim reporte As Presentacion.FMS.frmReporte = Assert.Single(Application.OpenForms.OfType(Of Presentacion.FMS.frmReporte)())
        Assert.NotNull(reporte.Parametros.Single(Function(p) p.NomParametro = "@ICAJA").Valor)
        reporte.Dispose()
        f.Dispose()
    End Sub

    <Fact>
    Public Sub RptNotasYOrdenes_ArribaEnLaFechaFinalDeHoy_LaDejaEnHoy()
        ' Both screens are opened as the array is built. Each one is then disposed in its own pass
        ' of the loop.
        For Each f As Form In {Abrir(New frmRptNotadeEntregaporVendedor()), Abrir(New frmRptOrdenesDespacho(True))}
            Dim fecha As DateTimePicker = Control(Of DateTimePicker)(f, "DateFechaFin")
            fecha.Focus()
            ' The mouse press at (8, 8) and the Up key are raised through the non-public handlers,
            ' and the date must stay at today.
            GetType(Control).GetMethod("OnMouseDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(fecha, New Object() {New MouseEventArgs(MouseButtons.Left, 1, 8, 8, 0)})
            GetType(Control).GetMethod("OnKeyDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(fecha, New Object() {New KeyEventArgs(Keys.Up)})
            Assert.Equal(Date.Today, fecha.Value)
            f.Dispose()
        Next
    End Sub

End Class
