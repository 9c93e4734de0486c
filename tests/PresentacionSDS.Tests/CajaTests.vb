''' <summary>
''' A register's day through its screens: opened with an amount in each payment form
''' (frmAperturaCaja), refused a second opening, cash moved in (FrmFlujoCaja) and the day's Z
''' report queued (frmCierreCaja). Each test has its own user and its own register for this
''' station.
''' </summary>
Public Class CajaTests
    Implements IDisposable

    Private ReadOnly _efectivo As TipoPago
    Private ReadOnly _dolares As TipoPago
    Private ReadOnly _caja As Caja

    Public Sub New()
        IniciarSesion()
        _efectivo = FormaDePago("EFECTIVO")
        _dolares = FormaDePago("DOLARES", 36.5D)
        _caja = CajaDeEstaEstacion(_efectivo, _dolares)
    End Sub

    <Fact>
    Public Sub Apertura_AbreLaCajaConElMontoDeCadaFormaDePago()
        Dim f As frmAperturaCaja = Abrir(New frmAperturaCaja())
        Dim grid As DataGridView = Control(Of DataGridView)(f, "dgFormaPago")
        Assert.Equal(CStr(_caja.NumeroCaja), Control(Of TextBox)(f, "txtNumeroCaja").Text)
        Dim fila As Func(Of TipoPago, Integer) = Function(forma) grid.Rows.Cast(Of DataGridViewRow)().
            Single(Function(r) CType(r.DataBoundItem, TipoPago).IdTipoPago = forma.IdTipoPago).Index

        Escribir(grid, fila(_efectivo), "colMonto", "100")
        Escribir(grid, fila(_dolares), "colMonto", "10")
        Dim mensajes As List(Of String) = Responder(Sub() Aceptar(f))

        Assert.True(f.IsDisposed, String.Join(" | ", mensajes))
        Dim apertura As AperturaCaja = New CtrlAperturaCaja().ObtenerUltimaApertura(_caja.NumeroCaja)
        Assert.Equal("AB", apertura.Status)
        Assert.Equal(EntidadNegocio.CMS.Configuracion.Usuario.Codigo, apertura.UsuarioCajero.Codigo)
        Dim movimientos As List(Of TipoPago) = New CtrlCaja().ObtenerMovimientosTipoPagos(apertura.NumeroApertura)
        Assert.Equal(100.0, movimientos.Single(Function(m) m.IdTipoPago = _efectivo.IdTipoPago).Apertura)
        ' Dollars are counted in units and kept in Bs at the day's rate.
        Dim dolares As TipoPago = movimientos.Single(Function(m) m.IdTipoPago = _dolares.IdTipoPago)
        Assert.Equal(365.0, dolares.Apertura)
        Assert.Equal(10, dolares.CantidadTipoPago)
    End Sub

    <Fact>
    Public Sub Apertura_UnaCajaAbiertaNoSeAbreOtraVez()
        Dim apertura As AperturaCaja = AbrirCaja(_caja, 100D)
        Dim f As frmAperturaCaja = Abrir(New frmAperturaCaja())

        Assert.True(f.IsDisposed)
        Assert.Contains(MensajesAlAbrir, Function(m) m.Contains("La Caja Esta Abierta"))
        Assert.Single(New CtrlAperturaCaja().ObtenerAperturasPorFecha(_caja.NumeroCaja, Date.Today))
        Assert.Equal(apertura.NumeroApertura, New CtrlAperturaCaja().ObtenerUltimaApertura(_caja.NumeroCaja).NumeroApertura)
    End Sub

    <Fact>
    Public Sub FlujoCaja_EntraEfectivoALaCajaAbierta()
        Dim apertura As AperturaCaja = AbrirCaja(_caja, 100D)
        Assert.Equal(150.0, Flujo(apertura, _efectivo, "50").Apertura)
        ' The opening's amount is the total the screen showed, not that total added again.
        Assert.Equal(150.0, New CtrlCaja().ObtenerCajaPorEstacion(My.Computer.Name).MontoApertura)
    End Sub

    <Fact>
    Public Sub FlujoCaja_LosDolaresEntranALaTasaDelDia()
        CerrarCajasAbiertas()
        Dim estado As New StatusStrip
        Dim etiqueta As New ToolStripStatusLabel With {.Text = "36.50"}
        estado.Items.Add(etiqueta)
        Dim tasa As frmActualizarTasa = Abrir(New frmActualizarTasa(estado, etiqueta))
        Control(Of TextBox)(tasa, "txtTasa").Text = "40"
        Responder(Sub() Aceptar(tasa))
        Dim apertura As AperturaCaja = AbrirCaja(_caja, 100D)
        Assert.Equal(80.0, Flujo(apertura, _dolares, "2").Apertura)
    End Sub

    <Fact>
    Public Sub FlujoCaja_SinAperturaNoSeAbre()
        Dim f As frmFlujoCaja = Abrir(New frmFlujoCaja())

        Assert.True(f.IsDisposed)
        Assert.Contains(MensajesAlAbrir, Function(m) m.Contains("No Existe Apertura"))
    End Sub

    ''' <summary>
    ''' Types monto in the row of the payment form tipo in Flujo de Caja and accepts it: the screen
    ''' closes, and that form's movements on the opening are returned.
    ''' </summary>
    Private Function Flujo(ByVal apertura As AperturaCaja, ByVal tipo As TipoPago, ByVal monto As String) As TipoPago
        Dim f As frmFlujoCaja = Abrir(New frmFlujoCaja())
        Dim grid As DataGridView = Control(Of DataGridView)(f, "dgFormaPago")
        Dim fila As Integer = grid.Rows.Cast(Of DataGridViewRow)().Single(Function(r) CType(r.DataBoundItem, TipoPago).IdTipoPago = tipo.IdTipoPago).Index

        Escribir(grid, fila, "colMonto", monto)
        Dim mensajes As List(Of String) = Responder(Sub() Aceptar(f))

        Assert.True(f.IsDisposed, String.Join(" | ", mensajes))
        Return New CtrlCaja().ObtenerMovimientosTipoPagos(apertura.NumeroApertura).Single(Function(m) m.IdTipoPago = tipo.IdTipoPago)
    End Function

    <Fact>
    Public Sub CierreCaja_PoneElReporteZEnLaColaDeImpresion()
        Dim apertura As AperturaCaja = AbrirCaja(_caja, 100D)
        CerrarCaja(_caja, apertura)
        Dim f As frmCierreCaja = Abrir(New frmCierreCaja())
        Assert.Equal(CStr(_caja.NumeroCaja), Control(Of TextBox)(f, "txtNumeroCaja").Text)

        Dim mensajes As List(Of String) = Responder(Sub() Aceptar(f), DialogResult.Yes,
            New Dictionary(Of Type, Action(Of Form)) From {{GetType(Presentacion.Plantilla.frmMensaje), Sub(m) m.Close()}})

        Assert.True(f.IsDisposed, String.Join(" | ", mensajes))
        Dim cola As Dictionary(Of String, Object) = Fila("SELECT ITIPODOCUMENTO, INUMERODOCUMENTO, ICAJABITACORA, BPROCESADO FROM COLAIMPRESION WHERE ICAJA = @p0", _caja.NumeroCaja)
        Assert.Equal(CInt(EnumTipos.EnumTipoColaImpresion.CierreZCaja), CInt(cola("ITIPODOCUMENTO")))
        Assert.Equal(0, CInt(cola("INUMERODOCUMENTO")))
        Assert.Equal(apertura.NumeroApertura, CInt(cola("ICAJABITACORA")))
        Assert.False(CBool(cola("BPROCESADO")))
        ' A second Z is refused while this one waits in the queue.
        Assert.False(New CtrlCaja().ObtenerCierreDiarioValido(_caja.NumeroCaja, EnumTipos.ConsultaCierreDiario.ColaImpresion))
    End Sub

    <Fact>
    Public Sub CierreCaja_LaColaImprimeElZ_LoGuarda_YLaAperturaYaNoLoEspera()
        Dim apertura As AperturaCaja = AbrirCaja(_caja, 100D)
        CerrarCaja(_caja, apertura)
        ' A new journal, on a fiscal printer in service whose last Z the configuration gives.
        IO.File.Delete(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "TfhkaNet.diario.txt"))
        Dim ultimoZ As Integer = CInt(Configuration.ConfigurationManager.AppSettings("TfhkaNet.UltimoReporteZ"))
        Dim f As frmCierreCaja = Abrir(New frmCierreCaja())
        Responder(Sub() Aceptar(f), DialogResult.Yes,
            New Dictionary(Of Type, Action(Of Form)) From {{GetType(Presentacion.Plantilla.frmMensaje), Sub(m) m.Close()}})

        Dim cola As New CtrlColaImpresion()
        cola.Iniciar()
        Dim limite As Date = Date.Now.AddSeconds(60)
        While Not New CtrlCaja().ObtenerCierreDiarioValido(_caja.NumeroCaja, EnumTipos.ConsultaCierreDiario.ColaImpresion) AndAlso Date.Now < limite
            Threading.Thread.Sleep(500)
        End While
        cola.FinalizarHiloCola()

        Dim cierre As Dictionary(Of String, Object) = Fila("SELECT INUMEROZ, VSERIEFISCAL FROM CAJACIERREZ WHERE ICAJA = @p0", _caja.NumeroCaja)
        Assert.Equal(ultimoZ + 1, CInt(cierre("INUMEROZ")))
        Assert.Equal(Serial, CStr(cierre("VSERIEFISCAL")))
        ' Nothing waits for a Z any more: neither its printing nor an earlier day's opening.
        Assert.True(New CtrlCaja().ObtenerCierreDiarioValido(_caja.NumeroCaja, EnumTipos.ConsultaCierreDiario.ColaImpresion))
        Assert.True(New CtrlCaja().ObtenerCierreDiarioValido(_caja.NumeroCaja, 4))
    End Sub

    ''' <summary>
    ''' The register is left closed, so that later settings are not refused for it.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Dim apertura As AperturaCaja = New CtrlAperturaCaja().ObtenerUltimaApertura(_caja.NumeroCaja)
        If apertura IsNot Nothing AndAlso apertura.Status <> "CE" Then CerrarCaja(_caja, apertura)
    End Sub

End Class
