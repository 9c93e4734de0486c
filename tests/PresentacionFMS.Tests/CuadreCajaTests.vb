' Drives the register count-and-close screens against the stored data for this machine's register.
' AbrirCajaDeEstaEstacion saves the station's register with one fresh cash form at rate 1. It
' closes any opening still marked "AB" and saves a new "AB" opening. CerrarSiEstaAbierta is the
' shared cleanup that turns the last opening to "CE". ContarYCerrar builds on both: it counts 90
' against an opening of 100 and answers the authorisation dialog with a user from NuevoSupervisor.
' Each test reads the outcome back through the same CtrlCaja and ends with the register closed,
' either by the form or by CerrarSiEstaAbierta.
Imports EntidadNegocio.SDS
Imports EntidadNegocio.RALBETO
Imports LogicaNegocio.SDS
Imports LogicaNegocio.RALBETO
Imports Presentacion.Plantilla

''' <summary>
''' The register count and close, frmCuadreCaja2, on this station's register opened by the
''' logged-in user.
''' </summary>
Public Class CuadreCajaTests

    ''' <summary>
    ''' One controller serves the helpers and the assertions, so what a test reads back goes through
    ''' the same calls that opened and closed the register.
    ''' </summary>
    Private ReadOnly _ctrlCaja As New CtrlCaja()

    Public Sub New()
        ' xUnit builds a new instance for each test, so IniciarSesion runs before every test and
        ' before any helper reads the user code from the configuration.
        IniciarSesion()
    End Sub

    ''' <summary>
    ''' The payment form named descripcion, made as frmTipoPago saves one the first time it is
    ''' asked for.
    ''' </summary>
    Private Shared Function FormaDePago(ByVal descripcion As String) As TipoPago
        Dim ctrl As New CtrlTipoPago()
        ' An IdTipoPago of 0 is taken to mean the description is not stored yet; only then is a
        ' new active form saved, otherwise the stored one is reused.
        If ctrl.ObtenerItem(descripcion).IdTipoPago = 0 Then
            Dim forma As New TipoPago With {.Descripcion = descripcion, .Status = EnumEstatus.Registro.Activo,
                                            .Edicion = EnumEstatus.Edicion.NuevoRegistro}
            Confirmando(Sub() Assert.True(ctrl.Guardar(New List(Of TipoPago) From {forma})))
        End If
        ' Read again after saving so the caller gets the Id from the store rather than from the
        ' unsaved object.
        Return ctrl.ObtenerItem(descripcion)
    End Function

    ''' <summary>
    ''' This station's register, configured as the register screens do, taking the cash form, and
    ''' opened now by the logged-in user with apertura in cash. An opening left open is closed
    ''' first.
    ''' </summary>
    Private Function AbrirCajaDeEstaEstacion(ByVal efectivo As TipoPago, ByVal apertura As Decimal) As Caja
        Dim estacion As String = Environment.MachineName
        Dim usuario As Integer = EntidadNegocio.CMS.Configuracion.Usuario.Codigo
        Dim existente As Caja = _ctrlCaja.ObtenerCajaPorEstacion(estacion)
        ' The number is the existing register's when the station has one and 0 otherwise, with
        ' printing and status switched on each time.
        Confirmando(Sub() Assert.True(_ctrlCaja.GuardarCaja(New List(Of Caja) From {
            New Caja With {.NumeroCaja = If(existente Is Nothing, 0, existente.NumeroCaja), .NombreEstacion = estacion,
                           .PullImpresion = True, .Estatus = True}})))
        ' Read back by station so the register number is known even when the register was just
        ' created.
        Dim caja As Caja = _ctrlCaja.ObtenerCajaPorEstacion(estacion)
        ' The list sent to GuardarTipoPago holds only the given cash form, selected, at rate 1.
        caja.ListaTipoPagos = New List(Of TipoPago) From {New TipoPago With {.IdTipoPago = efectivo.IdTipoPago, .Seleccionado = True, .Tasa = 1D}}
        Confirmando(Sub() Assert.True(_ctrlCaja.GuardarTipoPago(caja)))

        ' An opening left "AB" by an earlier run is closed before a new one is saved.
        CerrarSiEstaAbierta(caja.NumeroCaja)

        ' Each line is stamped with the register and user; only the line of the given cash form
        ' gets the opening amount, and the rest keep what ObtenerFormaPagoApertura returned.
        Dim lineas As List(Of TipoPago) = _ctrlCaja.ObtenerFormaPagoApertura(caja.NumeroCaja)
        For Each linea As TipoPago In lineas
            linea.NumeroCaja = caja.NumeroCaja
            linea.Usuario.Codigo = usuario
            If linea.IdTipoPago = efectivo.IdTipoPago Then linea.Apertura = apertura
        Next
        ' The header repeats the total, e.g. 100 for a cash line of 100, and is saved as "AB" with
        ' the same user as the lines.
        Confirmando(Sub() Assert.True(_ctrlCaja.GuardarApertura(
            New Caja With {.NumeroCaja = caja.NumeroCaja, .NombreEstacion = estacion, .MontoApertura = apertura, .EstatusCaja = "AB",
                           .Usuario = New Usuario With {.Codigo = usuario}}, lineas)))
        Return caja
    End Function

    ''' <summary>
    ''' Closes the register's last opening through CtrlCaja when it is still open, so other tests
    ''' on this station find it closed.
    ''' </summary>
    Private Sub CerrarSiEstaAbierta(ByVal numeroCaja As Integer)
        Dim ultima As Caja = _ctrlCaja.ObtenerUltimaApertura(numeroCaja)
        ' Nothing is done when the register has no opening or its last one is not "AB", so this
        ' can run after a form has already closed it.
        If ultima IsNot Nothing AndAlso ultima.EstatusCaja = "AB" Then
            ultima.EstatusCaja = "CE"
            ultima.FechaCierre = Date.Now
            ' The close saves the opening's own movements as read, and fails the test if
            ' GuardarCierre returns False.
            Assert.True(_ctrlCaja.GuardarCierre(ultima, _ctrlCaja.ObtenerMovimientosTipoPagos(ultima.NumeroApertura)))
        End If
    End Sub

    ''' <summary>
    ''' An active user, made as frmUsuario does, and put in the CERRARCAJA group as the group
    ''' screen does when enGrupo.
    ''' </summary>
    Private Shared Function NuevoSupervisor(ByVal clave As String, Optional ByVal enGrupo As Boolean = True) As Usuario
        Dim ctrl As New CtrlUsuario
        ' One suffix goes into login, name and CedulaRif, so the login used next identifies this
        ' user.
        Dim sufijo As String = Unico("")
        ctrl.UsuarioActivo = New Usuario With {.Login = "S" & sufijo, .Nombre = "SUPERVISOR " & sufijo,
            .Password = New Encriptacion().Encrypt(clave), .Status = EnumEstatus.Registro.Activo, .CedulaRif = sufijo, .Email = ""}
        Assert.True(ctrl.Actualizar())
        ' The code is looked up by login after saving, and that code is what joins the group.
        ctrl.UsuarioActivo.Codigo = ctrl.ObtenerIdUsuarioPorLogin(ctrl.UsuarioActivo.Login)
        ' A user returned here is active but outside CERRARCAJA, which the refusal test relies on.
        If Not enGrupo Then Return ctrl.UsuarioActivo
        Dim grupos As New CtrlGrupo
        ' Single fails the test unless the "OPE" roles hold exactly one group named CERRARCAJA.
        Dim grupo As Grupo = grupos.ObtenerRolesPorClaseRol("OPE").Single(Function(g) g.NombreGrupo = "CERRARCAJA")
        Assert.True(grupos.ActualizarGrupoUsuarios(grupo.IdGrupo, ctrl.UsuarioActivo.Codigo, True))
        Return ctrl.UsuarioActivo
    End Function

    ''' <summary>
    ''' Opens this station's register with 100 in cash, counts 90 in frmCuadreCaja2 with its
    ''' observation and presses Cierre, the authorisation asked typed by supervisor; returns the
    ''' messages shown, the form and the opening.
    ''' </summary>
    Private Function ContarYCerrar(ByVal supervisor As Usuario, ByRef frm As frmCuadreCaja2, ByRef apertura As Caja, ByRef efectivo As TipoPago) As List(Of String)
        ' The DOLARES form whose rate the count shows is the one a new installation has.
        efectivo = FormaDePago(Unico("EFECTIVO "))
        ' A fresh cash form is opened with 100, so the grid row checked below belongs to this run
        ' alone.
        Dim caja As Caja = AbrirCajaDeEstaEstacion(efectivo, 100D)
        apertura = _ctrlCaja.ObtenerUltimaApertura(caja.NumeroCaja)
        Dim idEfectivo As Integer = efectivo.IdTipoPago
        Dim autorizaciones As Integer = 0

        frm = Abrir(New frmCuadreCaja2(New StatusStrip, New ToolStripLabel))
        Dim dg As DataGridView = Control(Of DataGridView)(frm, "dgMovimientos")
        ' Single picks the one row bound to this run's cash form; other rows are left untouched.
        Dim fila As Integer = dg.Rows.Cast(Of DataGridViewRow)().Single(Function(r) CType(r.DataBoundItem, TipoPago).IdTipoPago = idEfectivo).Index
        Assert.Equal(100.0, CType(dg.Rows(fila).DataBoundItem, TipoPago).Apertura)
        Editar(dg, fila, "colFisico", "90")
        Editar(dg, fila, "colObservacion", "FALTAN 10")
        ' Diferencia is 100 opened minus 90 counted, which is 10.
        Assert.Equal(10.0, CType(dg.Rows(fila).DataBoundItem, TipoPago).Diferencia)

        ' Copied into locals because VB lambdas cannot use ByRef parameters; the counter is a
        ' local for the same reason.
        Dim cuadre As frmCuadreCaja2 = frm
        Dim mensajes As List(Of String) = Confirmando(
            Sub() Control(Of Button)(cuadre, "btnCierre").PerformClick(),
            Sub(dialogo)
                Dim acceso As frmAccesoControlado = CType(dialogo, frmAccesoControlado)
                autorizaciones += 1
                Control(Of TextBox)(acceso, "txtLogin").Text = supervisor.Login
                ' The typed password is fixed, so the supervisor passed in must have been made
                ' with "clave1234", as both callers do.
                Control(Of TextBox)(acceso, "txtPassword").Text = "clave1234"
                Control(Of MenuAceptarCancelar)(acceso, "MenuAceptarCancelar1").TeclaPresionada(Keys.F10)
            End Sub)
        ' Exactly one authorisation dialog must appear for the difference of 10.
        Assert.Equal(1, autorizaciones)
        Return mensajes
    End Function

    <Fact>
    Public Sub frmCuadreCaja2_CuentaYCierraLaCajaConAutorizacionDelSupervisor()
        Dim frm As frmCuadreCaja2 = Nothing
        Dim apertura As Caja = Nothing
        Dim efectivo As TipoPago = Nothing
        Dim mensajes As List(Of String) = ContarYCerrar(NuevoSupervisor("clave1234"), frm, apertura, efectivo)
        Assert.Contains(mensajes, Function(m) m.Contains("Cierre de Caja Realizado"))
        ' The form is expected to dispose of itself once the close succeeds.
        Assert.True(frm.IsDisposed)

        Dim cerrada As Caja = _ctrlCaja.ObtenerUltimaApertura(apertura.NumeroCaja)
        ' The last opening must still be the one counted, now "CE".
        Assert.Equal(apertura.NumeroApertura, cerrada.NumeroApertura)
        Assert.Equal("CE", cerrada.EstatusCaja)
        Dim contado As TipoPago = _ctrlCaja.ObtenerMovimientosTipoPagos(apertura.NumeroApertura).Single(Function(m) m.IdTipoPago = efectivo.IdTipoPago)
        ' The stored count keeps the typed 90 and the observation.
        Assert.Equal(90.0, contado.Fisico)
        Assert.Equal("FALTAN 10", contado.Observacion)
    End Sub

    <Fact>
    Public Sub frmCuadreCaja_ListaLosMovimientosYCierraLaCaja()
        Dim caja As Caja = AbrirCajaDeEstaEstacion(FormaDePago(Unico("EFECTIVO ")), 100D)
        Dim frm As frmCuadreCaja = Nothing
        ' Here the form is opened inside Confirmando and nothing is counted; the close is pressed
        ' on the movements as listed.
        Confirmando(Sub() frm = Abrir(New frmCuadreCaja()))
        Try
            Assert.NotEmpty(Control(Of DataGridView)(frm, "dgMovimientos").Rows)

            Dim mensajes As List(Of String) = Confirmando(Sub() Control(Of Button)(frm, "btnCierre").PerformClick())

            Assert.Contains(mensajes, Function(m) m.Contains("Cierre de Caja Realizado"))
            Assert.Equal("CE", _ctrlCaja.ObtenerUltimaApertura(caja.NumeroCaja).EstatusCaja)
        Finally
            ' Disposed and closed in Finally so a failing assertion does not leave this station's
            ' register "AB" for the next test.
            frm.Dispose()
            CerrarSiEstaAbierta(caja.NumeroCaja)
        End Try
    End Sub

    <Fact>
    Public Sub frmCuadreCaja2_NoCierraSiNoSeQuiereConNotasPendientes()
        Dim caja As Caja = AbrirCajaDeEstaEstacion(FormaDePago(Unico("EFECTIVO ")), 100D)
        ' The order lines below are saved against this opening number.
        Dim apertura As New AperturaCaja With {.NumeroApertura = _ctrlCaja.ObtenerUltimaApertura(caja.NumeroCaja).NumeroApertura}
        ' A note left pending and a sale paused, as the point of sale leaves them.
        Dim ordenes As New CtrlOrdenDespacho()
        ' One line of 10 at quantity 1, on a new product, is saved twice: once for the pending
        ' note and once for the sale then paused.
        Dim linea As New FacturaDet With {.PrecioBruto = 10D, .Cantidad = 1, .Estatus = EnumEstatus.Registro.Activo}
        linea.Producto.Id = NuevoProducto(NuevoTipoDeProducto()).Id
        Dim pendiente As Integer = 0
        Dim pausada As Integer = 0
        Assert.True(ordenes.ActualizarItem(linea, apertura, False, pendiente, 0, 0))
        Assert.True(ordenes.ActualizarItem(linea, apertura, False, pausada, 0, 0))
        ' Only the second order's header is set to Pausada.
        Assert.True(ordenes.ActualizarCab(pausada, EnumEstatus.EstadoOrdenDespacho.Pausada, EnumBuscarPor.OrdenDespacho.Estatus))

        Dim frm As frmCuadreCaja2 = Abrir(New frmCuadreCaja2(New StatusStrip, New ToolStripLabel))
        Try
            Dim dg As DataGridView = Control(Of DataGridView)(frm, "dgMovimientos")
            For Each fila As DataGridViewRow In dg.Rows
                ' Counting exactly the opening on every row leaves no difference, so the count
                ' itself gives no reason to refuse.
                Editar(dg, fila.Index, "colFisico", CType(fila.DataBoundItem, TipoPago).Apertura)
            Next
            ' No to closing with pending notes, yes to cancelling the paused sales.
            Dim mensajes As List(Of String) = Responder(DialogResult.Yes, Sub() Control(Of Button)(frm, "btnCierre").PerformClick(),
                respuestaA:=Function(m) If(m.Contains("Notas pendientes"), DialogResult.No, DialogResult.Yes))
            Assert.Contains(mensajes, Function(m) m.Contains("Notas pendientes"))
            Assert.DoesNotContain(mensajes, Function(m) m.Contains("Cierre de Caja Realizado"))
            ' The opening stays "AB", which the Finally then closes.
            Assert.Equal("AB", _ctrlCaja.ObtenerUltimaApertura(caja.NumeroCaja).EstatusCaja)
        Finally
            frm.Dispose()
            CerrarSiEstaAbierta(caja.NumeroCaja)
        End Try
    End Sub

    <Fact>
    Public Sub frmCuadreCaja2_ConDiferenciaNoCierraSinUnSupervisorDelGrupo()
        Dim frm As frmCuadreCaja2 = Nothing
        Dim apertura As Caja = Nothing
        Dim efectivo As TipoPago = Nothing
        ' Same count of 90 against 100, but the supervisor is not in CERRARCAJA.
        Dim mensajes As List(Of String) = ContarYCerrar(NuevoSupervisor("clave1234", enGrupo:=False), frm, apertura, efectivo)
        Try
            Assert.Contains(mensajes, Function(m) m.Contains("Usuario no autorizado para cerrar la caja"))
            Assert.DoesNotContain(mensajes, Function(m) m.Contains("Cierre de Caja Realizado"))
            ' The refusal leaves the form open, so it is disposed in Finally.
            Assert.False(frm.IsDisposed)
            Assert.Equal("AB", _ctrlCaja.ObtenerUltimaApertura(apertura.NumeroCaja).EstatusCaja)
        Finally
            frm.Dispose()
            CerrarSiEstaAbierta(apertura.NumeroCaja)
        End Try
    End Sub

End Class
