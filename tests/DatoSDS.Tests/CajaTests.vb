Imports EntidadNegocio.FMS
Imports EntidadNegocio.RALBETO

''' <summary>
''' A register's day through CtrlCaja and CtrlAperturaCaja: configured for a station, opened,
''' topped up, counted and closed.
''' </summary>
Public Class CajaTests

    Public Sub New()
        IniciarSesion()
    End Sub

    <Fact>
    Public Sub Caja_SeConfiguraSeAbreSeMueveSeCuentaYSeCierra()
        Dim efectivo As TipoPago = FormaDePago(Unico("EFECTIVO "))
        Dim estacion As String = Unico("ESTACION")
        Dim ctrl As New CtrlCaja()

        Dim caja As Caja = ConfigurarCaja(estacion, "Z1B8000999", {efectivo})
        Assert.Equal(estacion, caja.NombreEstacion)
        Assert.Equal("Z1B8000999", caja.Serie)
        ' The pole display saved for the register reads back as saved: model, brand and port.
        caja.TDisplay = New TipoDisplay With {.IdDisplay = 2, .IdMarca = 3, .IdPuerto = 3}
        caja.MensajeInicialDisplay1 = "A" : caja.MensajeInicialDisplay2 = "B"
        ConfirmandoMensajes(Sub() Assert.True(ctrl.GuardarTipoDisplay(caja)))
        Dim d As Caja = ctrl.ObtenerCajaDisplay(caja.NumeroCaja)
        Assert.Equal("2 BCD-1100 3 BIXOLON COM2", d.TDisplay.IdDisplay & " " & d.TDisplay.Modelo & " " & d.TDisplay.IdMarca & " " & d.TDisplay.Marca & " " & d.TDisplay.Puerto)
        ' Letters in a search by register number fail in the database; that failure is the one reported.
        Assert.Throws(Of ApplicationException)(Function() ctrl.ObtenerItems("A", EnumBuscarPor.Caja.NumeroCaja))
        Assert.Equal(EnumImpresoras.Impresoras.HKA, caja.TipoImpresoraFiscal)
        Assert.True(caja.EsPullFiscal)
        Assert.Equal({efectivo.IdTipoPago}, ctrl.ObtenerFormaPagoApertura(caja.NumeroCaja).Select(Function(f) f.IdTipoPago).ToArray())

        Dim apertura As AperturaCaja = AbrirCaja(caja, 100D)
        Assert.Equal("AB", apertura.Status)
        Assert.Equal(Usuario, apertura.UsuarioCajero.Codigo)
        Assert.Equal(Date.Today, apertura.FechaApertura.Date)
        Assert.Equal("AB", ctrl.ObtenerUltimaApertura(caja.NumeroCaja).EstatusCaja)

        ' A second opening while the register is open is refused.
        Dim rechazo As ApplicationException = Assert.Throws(Of ApplicationException)(
            Sub() ConfirmandoMensajes(Sub() ctrl.GuardarApertura(DatosApertura(caja, 10D), LineasApertura(caja, 10D))))
        Assert.Contains("abierta", rechazo.Message)
        Assert.Single(New CtrlAperturaCaja().ObtenerAperturasPorFecha(caja.NumeroCaja, Date.Today))

        ' Cash in: 50 more in the same form.
        Dim resultado As Boolean
        ConfirmandoMensajes(Sub() resultado = ctrl.GuardarFlujoCaja(DatosApertura(caja, 50D), LineasApertura(caja, 50D)))
        Assert.True(resultado)
        Dim movimientos As List(Of TipoPago) = ctrl.ObtenerMovimientosTipoPagos(apertura.NumeroApertura)
        Dim movimiento As TipoPago = movimientos.Single(Function(m) m.IdTipoPago = efectivo.IdTipoPago)
        Assert.Equal(150.0, movimiento.Apertura)
        Assert.Equal(0D, movimiento.Sistema)

        ' Counted: 148 in the drawer.
        movimiento.Fisico = 148
        movimiento.Observacion = "FALTAN 2"
        Dim cajero As New Caja With {.NumeroCaja = caja.NumeroCaja, .Usuario = New Usuario With {.Codigo = Usuario}}
        Assert.True(ctrl.GuardarMovimientos(cajero, movimientos))
        Dim contado As TipoPago = ctrl.ObtenerMovimientosTipoPagos(apertura.NumeroApertura).Single(Function(m) m.IdTipoPago = efectivo.IdTipoPago)
        Assert.Equal(148.0, contado.Fisico)
        Assert.Equal("FALTAN 2", contado.Observacion)

        ' Closed: the register can be opened again.
        Dim cierre As New Caja With {.NumeroCaja = caja.NumeroCaja, .NumeroApertura = apertura.NumeroApertura, .EstatusCaja = "CE",
                                     .FechaCierre = Date.Now, .Usuario = New Usuario With {.Codigo = Usuario}}
        Assert.True(ctrl.GuardarCierre(cierre, ctrl.ObtenerMovimientosTipoPagos(apertura.NumeroApertura)))
        Dim cerrada As AperturaCaja = New CtrlAperturaCaja().ObtenerUltimaApertura(caja.NumeroCaja)
        Assert.Equal(apertura.NumeroApertura, cerrada.NumeroApertura)
        Assert.Equal("CE", cerrada.Status)
        Assert.Equal("CE", New CtrlAperturaCaja().ObtenerAperturasPorFecha(caja.NumeroCaja, Date.Today).Single().Status)
        Assert.True(ctrl.ObtenerCierreDiarioValido(caja.NumeroCaja, 1))
        Assert.True(ctrl.ObtenerCierreDiarioValido(caja.NumeroCaja, 2))

        ' The day's Z is found by its register and date, and no other date finds it.
        Dim cierresZ As New CtrlCierreDiario()
        Assert.True(cierresZ.Guardar(New CierreDiario With {.Caja = caja, .Usuario = cierre.Usuario, .FechaCierre = Date.Now, .NumeroReporteZ = 1}, 0))
        Assert.NotNull(cierresZ.ObtenetItem(caja.NumeroCaja, Date.Today))
        Assert.Null(cierresZ.ObtenetItem(caja.NumeroCaja, Date.Today.AddDays(1)))
    End Sub

    ''' <summary>
    ''' The last opening of a register, asked more times than the connection pool holds (100) as
    ''' the sale screens ask it, is still answered: each call gives its connection back.
    ''' </summary>
    <Fact>
    Public Sub ObtenerUltimaApertura_RepetidaNoAgotaLasConexiones()
        Dim caja As Caja = ConfigurarCaja(Unico("ESTACION"), "Z1B8000998", {FormaDePago(Unico("EFECTIVO "))})
        AbrirCaja(caja, 50D)
        Dim ctrl As New CtrlAperturaCaja()
        For i As Integer = 1 To 150
            Assert.Equal("AB", ctrl.ObtenerUltimaApertura(caja.NumeroCaja).Status)
        Next
    End Sub

End Class
