' Tests commissions, their assignment to users, expenses and treasury passes against the database.
' Commissions are saved with their detail lines and searched by description, code and dates, and
' assignments are saved as whole lists. Expenses and treasury passes hang off a register opening
' number and are read back by it. The treasury tests check the lines per payment type, their
' denominations, and how the register reconciliation in CtrlCuadreCaja reflects a pass. The
' reconciliation test first configures and opens a register through the SDS register controller,
' because the opening number and its reconciliation line come from there.
Imports EntidadNegocio.FMS
Imports EntidadNegocio.General
Imports LogicaNegocio.FMS
Imports Xunit

''' <summary>
''' Commissions and their assignment to users, expenses and treasury passes of a register opening,
''' through CtrlComision, CtrlAsignarComision, CtrlGasto and CtrlTesoreria.
''' </summary>
Public Class ComisionTesoreriaTests

    <Fact>
    Public Sub Guardar_ComisionConSusLineas_SeLeeYSeModifica()
        Dim ctrl As New CtrlComision()
        Dim descripcion As String = Unico("COMISION ")
        ' The commission and its line are both marked Agregar. Estatus is set only on the line,
        ' yet the header is expected to read back as Activo.
        Dim linea As New ComisionDet With {.IdTipo = EnumTipoComision.Producto, .Codigo = 10, .Descripcion = "ANALGESICOS", .Valor = 2.5D,
                                           .Estatus = EnumEstatus.Registro.Activo, .Edicion = EnumEstatus.Edicion.Agregar}
        Dim comision As New ComisionCab With {.Descripcion = descripcion, .FechaDesde = New Date(2024, 1, 1),
                                              .FechaHasta = New Date(2024, 12, 31), .TipoComision = 1,
                                              .Edicion = EnumEstatus.Edicion.Agregar,
                                              .Detalle = New List(Of ComisionDet) From {linea}}
        Dim resultado As Boolean
        ConfirmandoMensajes(Sub() resultado = ctrl.Guardar(comision))
        Assert.True(resultado)

        ' Date searches take dd/MM/yyyy strings.
        Dim leida As ComisionCab = ctrl.ObtenerItems(descripcion, EnumBuscarPor.Comision.Descripcion).Single()
        Assert.Equal(New Date(2024, 12, 31), leida.FechaHasta)
        Assert.Equal(EnumEstatus.Registro.Activo, leida.Estatus)
        Assert.Equal(2.5D, leida.Detalle.Single().Valor)
        ' A FechaDesde search is expected to match a date inside the range (15/06/2024) and one
        ' before it (15/06/2023), but not one after 31/12/2024 (15/06/2025). A FechaHasta search
        ' for 15/06/2023 does not match.
        Assert.Contains(ctrl.ObtenerItems("15/06/2024", EnumBuscarPor.Comision.FechaDesde), Function(c) c.Id = leida.Id)
        Assert.DoesNotContain(ctrl.ObtenerItems("15/06/2025", EnumBuscarPor.Comision.FechaDesde), Function(c) c.Id = leida.Id)
        Assert.Contains(ctrl.ObtenerItems("15/06/2023", EnumBuscarPor.Comision.FechaDesde), Function(c) c.Id = leida.Id)
        Assert.DoesNotContain(ctrl.ObtenerItems("15/06/2023", EnumBuscarPor.Comision.FechaHasta), Function(c) c.Id = leida.Id)

        ' The line and the header are both marked Modificar, so one Guardar updates the line's
        ' value and the header's end date.
        Dim leidaLinea As ComisionDet = leida.Detalle.Single()
        leidaLinea.Valor = 3D
        leidaLinea.Edicion = EnumEstatus.Edicion.Modificar
        leida.FechaHasta = New Date(2025, 6, 30)
        leida.FechaInactivo = New Date(2025, 7, 1)
        leida.Edicion = EnumEstatus.Edicion.Modificar
        ConfirmandoMensajes(Sub() resultado = ctrl.Guardar(leida))
        ' A search by Codigo takes the Id as text.
        Dim modificada As ComisionCab = ctrl.ObtenerItems(leida.Id.ToString(), EnumBuscarPor.Comision.Codigo).Single()
        Assert.Equal(New Date(2025, 6, 30), modificada.FechaHasta)
        Assert.Equal(3D, modificada.Detalle.Single().Valor)
        Assert.Contains(ctrl.ObtenerItemsCab(), Function(c) c.Id = leida.Id)
    End Sub

    <Fact>
    Public Sub GuardarAsignaciones_ReemplazanLasGuardadas()
        Dim ctrl As New CtrlAsignarComision()
        ' Every assignment uses commission 901 and differs only by user.
        Dim asignacion = Function(usuario As Integer) New AsignarComision With {.IdComision = 901, .IdUsuario = usuario,
                                                                                 .Estatus = EnumEstatus.Registro.Activo}

        Assert.True(ctrl.Guardar(New List(Of AsignarComision) From {asignacion(1), asignacion(2)}))
        ' Both users come back, in the order they were saved.
        Assert.Equal({1, 2}, ctrl.ObtenerItems().Where(Function(a) a.IdComision = 901).Select(Function(a) a.IdUsuario).ToArray())

        Assert.True(ctrl.Guardar(New List(Of AsignarComision) From {asignacion(2)}))
        ' Single runs over all assignments, not only those of 901: saving a list is expected to
        ' replace what was stored, leaving just user 2.
        Dim quedan As AsignarComision = ctrl.ObtenerItems().Single()
        Assert.Equal(2, quedan.IdUsuario)
        Assert.Equal(EnumEstatus.Registro.Activo, quedan.Estatus)
    End Sub

    <Fact>
    Public Sub Gasto_SeGuardaEnLaAperturaYUnMontoEnCeroSeRechaza()
        Dim ctrl As New CtrlGasto()
        ' Expenses are read back by opening, so a random opening number keeps this test's rows
        ' apart from others.
        Dim apertura As Integer = New Random().Next(100000, 900000)
        Dim tipo As Atributo = NuevoItemDeLista(EnumTipos.TipoLista.TipoGasto, Unico("G"), "PAPELERIA")
        ' The expense type is a list item created for this test. The same gasto object is saved
        ' again further down.
        Dim gasto As New TesoreriaCab With {.Tipo = tipo, .Monto = 25.5, .FechaPase = Date.Now, .IdCajaBitacora = apertura,
                                            .Observacion = "RESMAS", .Estatus = EnumEstatus.EstadoPaseTesoreria.Transito,
                                            .Edicion = EnumEstatus.Edicion.Crear}
        Dim resultado As Boolean
        ConfirmandoMensajes(Sub() resultado = ctrl.Guardar(gasto))
        Assert.True(resultado)

        Dim leido As TesoreriaCab = ctrl.ObtenerItems(apertura.ToString()).Single()
        Assert.Equal(25.5, leido.Monto)
        Assert.Equal(tipo.Id, leido.Tipo.Id)
        Assert.Equal("RESMAS", ctrl.ObtenerItem(leido.IdTesoreria.ToString()).Observacion)

        ' The same expense with Monto 0 is refused as incomplete, and the opening still holds only
        ' the first expense.
        gasto.Monto = 0
        Dim mensajes As List(Of String) = ConfirmandoMensajes(Sub() resultado = ctrl.Guardar(gasto))
        Assert.False(resultado)
        Assert.Contains(mensajes, Function(m) m.Contains("incompleta"))
        Assert.Single(ctrl.ObtenerItems(apertura.ToString()))
    End Sub

    <Fact>
    Public Sub Tesoreria_GuardaLasLineasPorFormaDePagoYSusDenominaciones()
        Dim ctrl As New CtrlTesoreria()
        Dim apertura As Integer = New Random().Next(100000, 900000)
        Dim formas As New CtrlTipoPago()
        formas.ObtenerItems()
        Dim descripcion As String = Unico("EFECTIVO ")
        ConfirmandoMensajes(Sub() formas.Guardar(New List(Of TipoPago) From {
            New TipoPago With {.Descripcion = descripcion, .Status = EnumEstatus.Registro.Activo, .Edicion = EnumEstatus.Edicion.NuevoRegistro}}))
        ' The new payment type is fetched by its description to get its IdTipoPago.
        Dim forma As TipoPago = formas.ObtenerItem(descripcion)
        ' The pass has two lines: 100 in the new payment type, holding ten units of denomination
        ' 5, and 7 with an empty payment type.
        Dim pase As New TesoreriaCab With {
            .Tipo = New Atributo With {.Id = 39}, .Monto = 100, .IdCajaBitacora = apertura, .Observacion = "PASE",
            .Estatus = EnumEstatus.EstadoPaseTesoreria.Transito, .Edicion = EnumEstatus.Edicion.Crear,
            .TesoreriaDetalle = New List(Of TesoreriaDet) From {
                New TesoreriaDet With {.TipoPago = forma, .Monto = 100,
                                       .Denominaciones = New List(Of Denominaciones) From {New Denominaciones With {.IdDenominacion = 5, .Cantidad = 10}}},
                New TesoreriaDet With {.TipoPago = New TipoPago, .Monto = 7}}}
        Dim resultado As Boolean
        ConfirmandoMensajes(Sub() resultado = ctrl.Guardar(pase))
        Assert.True(resultado)

        ' ObtenerPases is expected to return only the 100 line; the line with an empty payment
        ' type does not appear as a pass.
        Dim linea As TesoreriaCab = ctrl.ObtenerPases(apertura).Single()
        Assert.Equal(descripcion, linea.tipoPago.Descripcion)
        Assert.Equal(100, linea.Monto)
        ' The denomination count is checked directly in FLUJOCAJADENOMINACION, keyed by the pass
        ' line's IdTesoreria and ICALCULADORA 5.
        Assert.Equal(10, CInt(Fila("SELECT ICANTIDAD FROM FLUJOCAJADENOMINACION WHERE IFLUJOCAJA = @p0 AND ICALCULADORA = 5", linea.IdTesoreria)("ICANTIDAD")))
    End Sub

    <Fact>
    Public Sub Tesoreria_ModificarGuardaLasLineasBajoLaCabeceraEditada()
        Dim ctrl As New CtrlTesoreria()
        Dim apertura As Integer = New Random().Next(100000, 900000)
        ' Two headers without lines are saved under the same opening.
        For Each observacion As String In {"PRIMERA", "SEGUNDA"}
            ConfirmandoMensajes(Sub() ctrl.Guardar(New TesoreriaCab With {.Tipo = New Atributo With {.Id = 39}, .IdCajaBitacora = apertura,
                                                                          .Observacion = observacion, .Edicion = EnumEstatus.Edicion.Crear}))
        Next
        ' The first header read back is edited and given a single line of 25.
        Dim primera As TesoreriaCab = ctrl.ObtenerItems(apertura).First()
        primera.IdCajaBitacora = apertura
        primera.Edicion = EnumEstatus.Edicion.Modificar
        primera.TesoreriaDetalle = New List(Of TesoreriaDet) From {New TesoreriaDet With {.TipoPago = New TipoPago With {.IdTipoPago = 1}, .Monto = 25}}
        ConfirmandoMensajes(Sub() ctrl.Guardar(primera))
        ' Only the edited header has a line, so ObtenerPases returns one pass, and it must carry
        ' that header's Id.
        Assert.Equal(primera.IdTesoreria, ctrl.ObtenerPases(apertura).Single().IdTesoreria)
    End Sub

    <Fact>
    Public Sub CuadreCaja_MuestraLoPasadoATesoreriaDeCadaFormaDeLaApertura()
        Dim formas As New CtrlTipoPago()
        formas.ObtenerItems()
        Dim descripcion As String = Unico("DEBITO ")
        ConfirmandoMensajes(Sub() formas.Guardar(New List(Of TipoPago) From {
            New TipoPago With {.Descripcion = descripcion, .Status = EnumEstatus.Registro.Activo, .Edicion = EnumEstatus.Edicion.NuevoRegistro}}))
        Dim forma As TipoPago = formas.ObtenerItem(descripcion)
        Dim numeroCaja As Integer = New Random().Next(1000, 900000)
        ' User code 1 acts as cashier for both the opening and the pass.
        Dim cajero As New EntidadNegocio.RALBETO.Usuario With {.Codigo = 1}
        ' The register is configured and opened through 003/025, as the register screens do.
        Dim cajas As New LogicaNegocio.SDS.CtrlCaja()
        ' The register is given just one payment type, the new one, so its reconciliation has a
        ' single line.
        ConfirmandoMensajes(Sub() cajas.GuardarTipoPago(New EntidadNegocio.SDS.Caja With {.NumeroCaja = numeroCaja,
            .ListaTipoPagos = New List(Of TipoPago) From {New TipoPago With {.IdTipoPago = forma.IdTipoPago, .Seleccionado = True}}}))
        ' The register is opened with EstatusCaja AB and an opening amount of 50, with no payment
        ' types passed along.
        ConfirmandoMensajes(Sub() cajas.GuardarApertura(New EntidadNegocio.SDS.Caja With {.NumeroCaja = numeroCaja, .EstatusCaja = "AB",
                                                                                          .Usuario = cajero, .MontoApertura = 50},
                                                      New List(Of TipoPago)))
        ' The register's latest opening supplies the number that the reconciliation and treasury
        ' calls use.
        Dim apertura As Integer = cajas.ObtenerUltimaApertura(numeroCaja).NumeroApertura
        Dim cuadre As New CtrlCuadreCaja()
        Dim linea As CuadreCaja = cuadre.ObtenerItems(apertura).Single()
        Assert.Equal(forma.IdTipoPago, linea.TipoPago.IdTipoPago)
        ' Before any pass, the reconciliation line shows 0 passed to treasury.
        Assert.Equal(0.0, linea.MontoTesoreria)

        Dim tesoreria As New CtrlTesoreria()
        ConfirmandoMensajes(Sub() tesoreria.Guardar(New TesoreriaCab With {.Tipo = New Atributo With {.Id = 39}, .IdCajaBitacora = apertura,
                                                                           .Observacion = "APERTURA", .Edicion = EnumEstatus.Edicion.Crear}))
        ' The header is read back to get its Id before its amount and its line are set for
        ' GuardarPaseTesoreria.
        Dim movimiento As TesoreriaCab = tesoreria.ObtenerItems(apertura).Single()
        movimiento.IdCajaBitacora = apertura
        movimiento.Monto = 40
        movimiento.TesoreriaDetalle = New List(Of TesoreriaDet) From {New TesoreriaDet With {.TipoPago = forma, .Monto = 40}}
        ' The pass record links to the opening and to the reconciliation line through
        ' IdCajaBitacoraDet. It carries the counted 60, the passed 40 and a count of 3.
        Dim pase As New TipoPago With {.NumeroApertura = apertura, .NumeroAperturaDet = linea.IdCajaBitacoraDet, .Usuario = cajero,
                                       .NumeroCaja = numeroCaja, .IdTipoPago = forma.IdTipoPago, .CantidadTipoPago = 3,
                                       .Fisico = 60, .Pase = 40, .Observacion = "CUADRADA"}
        Dim resultado As Boolean
        ConfirmandoMensajes(Sub() resultado = tesoreria.GuardarPaseTesoreria(movimiento, New List(Of TipoPago) From {pase}))

        Assert.True(resultado)
        Dim cuadrada As CuadreCaja = cuadre.ObtenerItems(apertura).Single()
        ' The reconciliation now shows the 40 passed, the 60 counted and the count of 3 taken from
        ' the pass record.
        Assert.Equal(40.0, cuadrada.MontoTesoreria)
        Assert.Equal(60.0, cuadrada.MontoFisico)
        Assert.Equal(3, cuadrada.Cantidad)
        ' Nothing was sold, so what is left to pass is what was taken (0) less the 40 passed.
        Dim porPasar As CuadreCaja = cuadre.ObtenerItemsPorPasar(apertura).Single()
        Assert.Equal(descripcion, porPasar.TipoPago.Descripcion)
        Assert.Equal(-40.0, porPasar.Monto)
        Assert.Equal(40, tesoreria.ObtenerPases(apertura).Single().Monto)
        ' Both reconciliation queries are expected to leave no connection open.
        Assert.Equal(0L, ConexionesQueDeja(Sub()
                                               cuadre.ObtenerItems(apertura)
                                               cuadre.ObtenerItemsPorPasar(apertura)
                                           End Sub))
    End Sub

End Class
