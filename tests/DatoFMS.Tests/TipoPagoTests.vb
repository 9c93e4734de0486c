' Exercises the payment-form and denomination controllers against the database. Each test creates
' its own uniquely named rows through the controllers' save calls, reads them back through the
' list and lookup calls, and asserts the stored values. Saves run inside ConfirmandoMensajes, and
' the Boolean result is captured in a local from inside the lambda. CrearForma is the shared setup
' step: it saves a new active form with the bank and document flags set, then returns the row
' re-read by description, so its IdTipoPago carries the stored key. The denomination and
' expense-type tests also show that a freshly built controller saves without listing first.
Imports EntidadNegocio.FMS
Imports EntidadNegocio.General
Imports LogicaNegocio.FMS
Imports Xunit

''' <summary>
''' Payment forms, their configuration and rates, and the denominations counted at a close,
''' through CtrlTipoPago and CtrlDenominaciones.
''' </summary>
Public Class TipoPagoTests

    ''' <summary>
    ''' One controller serves the calls of a test. xUnit builds a new instance of the class for each
    ''' test, so nothing carries between tests through this field.
    ''' </summary>
    Private ReadOnly _ctrl As New CtrlTipoPago()

    ''' <summary>
    ''' Saves one new form marked NuevoRegistro and fails the test if Guardar returns False. It
    ''' returns the form as read back by its description, because only that copy carries the key the
    ''' save produced.
    ''' </summary>
    Private Function CrearForma(ByVal descripcion As String) As TipoPago
        Dim forma As New TipoPago With {.Descripcion = descripcion, .Banco = True, .Documento = True,
                                        .Status = EnumEstatus.Registro.Activo, .Edicion = EnumEstatus.Edicion.NuevoRegistro}
        Dim resultado As Boolean
        ' Guardar takes a list, so a single-item list is how one row is saved.
        ConfirmandoMensajes(Sub() resultado = _ctrl.Guardar(New List(Of TipoPago) From {forma}))
        Assert.True(resultado)
        Return _ctrl.ObtenerItem(descripcion)
    End Function

    <Fact>
    Public Sub Guardar_CreaYModificaUnaFormaDePago()
        Dim descripcion As String = Unico("TRANSFERENCIA ")

        Dim leida As TipoPago = CrearForma(descripcion)
        Assert.NotEqual(0, leida.IdTipoPago)
        Assert.True(leida.Banco)
        Assert.True(leida.Documento)
        Assert.Equal(EnumEstatus.Registro.Activo, leida.Status)
        Dim cuentas As New CtrlCuentasPorPagar()
        ' The new form must also appear in the supplier payment-form list of the accounts-payable
        ' controller, matched by key and name, and its Banco flag must come back as BBanco in that
        ' controller's per-form lookup.
        Assert.Contains(cuentas.ObtenerFormaPagoProveedor(), Function(f) f.Formapago = leida.IdTipoPago AndAlso f.Nombre = descripcion)
        Assert.True(cuentas.ObtenerFormaPagoProveedorValor(leida.IdTipoPago).BBanco)

        leida.Status = EnumEstatus.Registro.Inactivo
        leida.Banco = False
        ' Editado makes the save change the existing row; the read by the same IdTipoPago shows
        ' the new values.
        leida.Edicion = EnumEstatus.Edicion.Editado
        Dim resultado As Boolean
        ConfirmandoMensajes(Sub() resultado = _ctrl.Guardar(New List(Of TipoPago) From {leida}))
        Assert.True(resultado)
        Dim modificada As TipoPago = _ctrl.ObtenerItem(leida.IdTipoPago)
        Assert.Equal(EnumEstatus.Registro.Inactivo, modificada.Status)
        Assert.False(modificada.Banco)
        ' The form is now inactive and still appears in ObtenerItems, so that list includes
        ' inactive forms.
        Assert.Contains(_ctrl.ObtenerItems(), Function(f) f.IdTipoPago = leida.IdTipoPago)
    End Sub

    <Fact>
    Public Sub GuardarListaTasas_GuardaLasTasasYLaDeDolaresEsLaTasaDelDia()
        ' DOLARES may already exist from an earlier run. A lookup that finds no row gives
        ' IdTipoPago 0, and only then is the form created.
        If _ctrl.ObtenerItem("DOLARES").IdTipoPago = 0 Then CrearForma("DOLARES")
        ' Next(1, 9999) gives 1 to 9998, so the rate falls between 36.0001 and 36.9998; for
        ' example, 1234 gives 36.1234. A new value on each run shows the save really wrote it.
        Dim tasa As Decimal = 36 + New Random().Next(1, 9999) / 10000D
        Dim tasas As List(Of TipoPago) = _ctrl.ObtenerFormaPagoTasas()
        For Each forma As TipoPago In tasas
            ' Every other form in the rate list gets 1.5, so only DOLARES carries the random rate.
            forma.Tasa = If(forma.Descripcion = "DOLARES", tasa, 1.5D)
        Next
        Dim resultado As Boolean

        ConfirmandoMensajes(Sub() resultado = _ctrl.GuardarListaTasas(tasas))

        Assert.True(resultado)
        ' The rate of the day, the DOLARES row of the rate list and the DOLARES form's FactorValor
        ' must all equal the saved rate.
        Assert.Equal(tasa, _ctrl.ObtenerTasaDelDia())
        Assert.Equal(tasa, _ctrl.ObtenerFormaPagoTasas().Single(Function(f) f.Descripcion = "DOLARES").Tasa)
        Assert.Equal(tasa, _ctrl.ObtenerItem("DOLARES").FactorValor)
    End Sub

    <Fact>
    Public Sub GuardarListaTipoPagos_GuardaLosTiposYLaConfiguracionDeLaForma()
        Dim descripcion As String = Unico("PAGO MOVIL ")
        CrearForma(descripcion)
        ' The configuration list must hold exactly the ids 1 to 5, in that order.
        Assert.Equal({1, 2, 3, 4, 5}, _ctrl.ObtenerConfiguracionTipoPago().Select(Function(c) c.Id).ToArray())
        Dim formas As List(Of TipoPago) = _ctrl.ObtenerItemsFormaTipoPago()
        Dim forma As TipoPago = formas.Single(Function(f) f.Descripcion = descripcion)
        forma.TipoPago1 = 2
        forma.TipoPago2 = 4
        ' Two of the three type slots are set and TipoPago3 is left alone. The read-back shows 0
        ' for it.
        forma.TipopagoConfiguracion = 3
        forma.Editable = False
        forma.Edicion = EnumEstatus.Edicion.Editado
        Dim resultado As Boolean

        ' The whole list goes back to the save, as the screen sends it, with only this form marked
        ' Editado.
        ConfirmandoMensajes(Sub() resultado = _ctrl.GuardarListaTipoPagos(formas))

        Assert.True(resultado)
        Dim leida As TipoPago = _ctrl.ObtenerItemsFormaTipoPago().Single(Function(f) f.Descripcion = descripcion)
        Assert.Equal(2, leida.TipoPago1)
        Assert.Equal(4, leida.TipoPago2)
        Assert.Equal(0, leida.TipoPago3)
        Assert.Equal(3, leida.TipopagoConfiguracion)
        Assert.False(leida.Editable)
        ' Status was not changed here and stays Activo.
        Assert.Equal(EnumEstatus.Registro.Activo, leida.Status)
    End Sub

    <Fact>
    Public Sub ConfiguracionPorCajaYPorImpresora_SeLeeConLasFormasDePago()
        Dim descripcion As String = Unico("TARJETA ")
        Dim forma As TipoPago = CrearForma(descripcion)
        ' The register number is random, from 1000 to 899999, and the printer number is one above
        ' it. This lets the Single reads below find only this test's rows.
        Dim caja As Integer = New Random().Next(1000, 900000)
        Dim impresora As Integer = caja + 1
        ' The register and printer screens of 003/025 write this configuration.
        Dim cajas As New LogicaNegocio.SDS.CtrlCaja()
        Dim configurada As New EntidadNegocio.SDS.Caja With {.NumeroCaja = caja, .ListaTipoPagos = New List(Of TipoPago) From {
            New TipoPago With {.IdTipoPago = forma.IdTipoPago, .Seleccionado = True, .PtoVenta = True}}}
        ' The register save runs under ConfirmandoMensajes; the printer save below is called
        ' directly.
        ConfirmandoMensajes(Sub() cajas.GuardarTipoPago(configurada))
        cajas.GuardarTipoPagoImpresora2(New List(Of TipoPagoImpresora) From {
            New TipoPagoImpresora With {.IImpresoraFiscal = impresora, .Descripcion = "TARJETA 03", .TipoPagoImpresora = 3}})

        ' With a register number, ObtenerItems returns the forms configured for that register.
        ' Single fails if any other row shares the number.
        Dim deLaCaja As TipoPago = _ctrl.ObtenerItems(caja).Single()
        Assert.Equal(forma.IdTipoPago, deLaCaja.IdTipoPago)
        Assert.Equal(descripcion, deLaCaja.Descripcion)
        Assert.Equal(EnumEstatus.Registro.Activo, deLaCaja.Status)
        Assert.True(deLaCaja.PtoVenta)
        ' ImpuestoIGTF was never set in the configuration and reads False.
        Assert.False(deLaCaja.ImpuestoIGTF)
        Dim deLaImpresora As TipoPagoImpresora = _ctrl.ObtenerItemsTipoPagoImpresora().Single(Function(t) t.NroImpresoraFiscal = impresora)
        Assert.Equal("TARJETA 03", deLaImpresora.Descripcion)
        Assert.Equal(3, deLaImpresora.TipoPagoImpresora)
    End Sub

    <Fact>
    Public Sub Guardar_AgregaYModificaUnaDenominacion()
        Dim ctrl As New CtrlDenominaciones()
        ' The list is read before saving, the opposite of Guardar_SinHaberLeidoLaLista.
        ctrl.ObtenerItems()
        Dim descripcion As String = Unico("BILLETE ")
        Dim resultado As Boolean
        ' The new row is sent with Edicion Habilitado and is still inserted.
        ConfirmandoMensajes(Sub() resultado = ctrl.Guardar(New List(Of Denominaciones) From {
            New Denominaciones With {.Orden = 7, .Factor = 0.5D, .Descripcion = descripcion,
                                     .Status = EnumEstatus.Registro.Activo, .Edicion = EnumEstatus.Edicion.Habilitado}}))
        Assert.True(resultado)

        Dim leida As Denominaciones = ctrl.ObtenerItems().Single(Function(d) d.Descripcion = descripcion)
        Dim porId As Denominaciones = ctrl.ObtenerItem(leida.IdDenominacion)
        Assert.Equal(7, porId.Orden)
        Assert.Equal(0.5D, porId.Factor)
        Assert.Equal(EnumEstatus.Registro.Activo, porId.Status)

        porId.Factor = 2D
        porId.Status = EnumEstatus.Registro.Inactivo
        porId.Edicion = EnumEstatus.Edicion.Editado
        ConfirmandoMensajes(Sub() resultado = ctrl.Guardar(New List(Of Denominaciones) From {porId}))
        Dim modificada As Denominaciones = ctrl.ObtenerItem(leida.IdDenominacion)
        Assert.Equal(2D, modificada.Factor)
        Assert.Equal(EnumEstatus.Registro.Inactivo, modificada.Status)

        porId.Factor = 0D
        ' A zero factor makes Guardar throw, with a message containing "incompleta".
        Dim ex As Exception = Assert.ThrowsAny(Of Exception)(Sub() ctrl.Guardar(New List(Of Denominaciones) From {porId}))
        Assert.Contains("incompleta", ex.Message)
        ' The stored factor is still 2 from the previous save, so the rejected save wrote nothing.
        Assert.Equal(2D, ctrl.ObtenerItem(leida.IdDenominacion).Factor)
    End Sub

    <Fact>
    Public Sub Guardar_SinHaberLeidoLaLista()
        ' A controller that has listed nothing yet saves as well: denominations, payment forms (CrearForma) and expense types.
        Dim ctrl As New CtrlDenominaciones()
        Dim descripcion As String = Unico("MONEDA ")
        Dim resultado As Boolean
        ' This controller has not listed anything before this save.
        ConfirmandoMensajes(Sub() resultado = ctrl.Guardar(New List(Of Denominaciones) From {
            New Denominaciones With {.Orden = 8, .Factor = 1D, .Descripcion = descripcion,
                                     .Status = EnumEstatus.Registro.Activo, .Edicion = EnumEstatus.Edicion.Habilitado}}))
        Assert.True(resultado)
        Assert.Contains(ctrl.ObtenerItems(), Function(d) d.Descripcion = descripcion)
        ' A new expense type controller too.
        Dim gastos As New CtrlTipoGasto()
        Dim gasto As String = Unico("PAPELERIA ")
        ' The code starts with FS_, so the search by the "FS_" prefix below finds the row under
        ' the TipoGasto parent.
        ConfirmandoMensajes(Sub() resultado = gastos.Guardar(New List(Of Atributo) From {
            New Atributo With {.IdPadre = EnumTipos.TipoLista.TipoGasto, .Atributo = Unico("FS_"),
                               .Descripcion = gasto, .Edicion = EnumEstatus.Edicion.NuevoRegistro}}))
        Assert.True(resultado)
        Assert.Contains(gastos.ObtenerItems(EnumTipos.TipoLista.TipoGasto, "FS_", String.Empty), Function(a) a.Descripcion = gasto)
    End Sub

End Class
