' Exercises the bank, bank-account and deposit controllers against the database. Each test builds
' its rows through the save methods, reads them back through the controllers' queries and asserts
' on what comes out. CrearBanco and CrearDeposito are the shared setup: they assert that the save
' succeeded and return the stored row, found by its generated code, so later steps work with the
' Id the database assigned. Saves run inside ConfirmandoMensajes, which returns the messages the
' call raised.
Imports EntidadNegocio.FMS
Imports EntidadNegocio.General
Imports LogicaNegocio.FMS
Imports Xunit

''' <summary>
''' Banks, bank accounts and deposits with their lines, through CtrlBanco, CtrlCuentaBanco,
''' CtrlDeposito and CtrlDetalleDeposito.
''' </summary>
Public Class BancoDepositoTests

    ''' <summary>
    ''' xUnit creates a new class instance for each test, so each test gets its own controller.
    ''' </summary>
    Private ReadOnly _ctrlBanco As New CtrlBanco()

    ''' <summary>
    ''' Saves one new active bank with a generated code and returns it as read back, so the caller
    ''' holds the Id the database assigned.
    ''' </summary>
    Private Function CrearBanco() As Banco
        Dim codigo As String = Unico("B")
        Dim nuevo As New Banco With {.Codigo = codigo, .Descripcion = "BANCO " & codigo,
                                     .Estatus = EnumEstatus.Registro.Activo, .Edicion = EnumEstatus.Edicion.Registro_Nuevo}
        Dim resultado As Boolean
        ConfirmandoMensajes(Sub() resultado = _ctrlBanco.GuardarBancos(New List(Of Banco) From {nuevo}))
        Assert.True(resultado)
        ' Single over every bank relies on no other bank sharing the generated code.
        Return _ctrlBanco.ObtenerItems().Single(Function(b) b.Codigo = codigo)
    End Function

    <Fact>
    Public Sub GuardarBancos_GuardaSoloLosEditadosYDaDeBaja()
        ' Edicion is left at its default, unlike the banks CrearBanco saves as Registro_Nuevo.
        Dim sinEditar As New Banco With {.Codigo = Unico("X"), .Descripcion = "SIN EDITAR"}
        Dim mensajes As List(Of String) = Nothing
        Dim resultado As Boolean = True
        mensajes = ConfirmandoMensajes(Sub() resultado = _ctrlBanco.GuardarBancos(New List(Of Banco) From {sinEditar}))
        ' With nothing marked for saving, the save is expected to return False without raising any
        ' message, and no row is written.
        Assert.False(resultado)
        Assert.Empty(mensajes)

        Dim banco As Banco = CrearBanco()
        Assert.Equal(EnumEstatus.Registro.Activo, _ctrlBanco.ObtenerItem(banco.Id).Estatus)
        Assert.DoesNotContain(_ctrlBanco.ObtenerItems(), Function(b) b.Codigo = sinEditar.Codigo)

        banco.Descripcion = "BANCO RENOMBRADO"
        ' A bank saved as Eliminado is expected to keep its row but read back as Inactivo; this is
        ' the deactivation the test name refers to.
        banco.Estatus = EnumEstatus.Registro.Eliminado
        banco.Edicion = EnumEstatus.Edicion.registro_editado
        ConfirmandoMensajes(Sub() resultado = _ctrlBanco.GuardarBancos(New List(Of Banco) From {banco}))
        Assert.True(resultado)
        Dim leido As Banco = _ctrlBanco.ObtenerItem(banco.Id)
        Assert.Equal("BANCO RENOMBRADO", leido.Descripcion)
        Assert.Equal(EnumEstatus.Registro.Inactivo, leido.Estatus)
    End Sub

    <Fact>
    Public Sub GuardarCuentasBancos_GuardaLaCuentaConSuBancoYSuTipo()
        Dim ctrl As New CtrlCuentaBanco()
        Dim banco As Banco = CrearBanco()
        ' The account type is a list item created for this test, and ObtenerTiposDeCuentas must
        ' already offer it before an account refers to it by Id.
        Dim tipo As Atributo = NuevoItemDeLista(EnumTipos.TipoLista.TipoCuenta, Unico("BCT"), "CORRIENTE")
        Assert.Contains(ctrl.ObtenerTiposDeCuentas(), Function(t) t.Id = tipo.Id)
        Dim numero As String = Unico("0102-")
        ' Only the type's Id is sent; the read-back is expected to fill in its description from
        ' the list item.
        Dim cuenta As New CuentaBanco With {.Banco = banco, .Cuenta = numero, .Descripcion = "NOMINA",
                                            .TipoCuenta = New TipoCuenta With {.Id = tipo.Id}, .PuntoVenta = True,
                                            .Estatus = EnumEstatus.Registro.Activo, .Edicion = EnumEstatus.Edicion.Insert}
        Dim resultado As Boolean
        ConfirmandoMensajes(Sub() resultado = ctrl.GuardarCuentasBancos(New List(Of CuentaBanco) From {cuenta}))
        Assert.True(resultado)

        Dim leida As CuentaBanco = ctrl.ObtenerItems().Single(Function(c) c.Cuenta = numero)
        Assert.Equal(banco.Descripcion, leida.Banco.Descripcion)
        Assert.Equal("CORRIENTE", leida.TipoCuenta.Descripcion)
        Assert.Equal("NOMINA", leida.Descripcion)
        Assert.True(leida.PuntoVenta)
        Assert.Equal(EnumEstatus.Registro.Activo, leida.Estatus)

        ' The account just read is changed and saved again as Update, to check that the change
        ' lands on the same row.
        leida.Estatus = EnumEstatus.Registro.Inactivo
        leida.PuntoVenta = False
        leida.Edicion = EnumEstatus.Edicion.Update
        ConfirmandoMensajes(Sub() resultado = ctrl.GuardarCuentasBancos(New List(Of CuentaBanco) From {leida}))
        Dim modificada As CuentaBanco = ctrl.ObtenerItem(leida.Id)
        Assert.Equal(EnumEstatus.Registro.Inactivo, modificada.Estatus)
        Assert.False(modificada.PuntoVenta)
        ' Still one account with this number, so Update changed the existing row rather than
        ' adding a new one.
        Assert.Single(ctrl.ObtenerItems(), Function(c) c.Cuenta = numero)
    End Sub

    ''' <summary>
    ''' Builds one deposit line: a line with a cheque number gets bank Id 3, and a line without one
    ''' (cash) gets 0.
    ''' </summary>
    Private Shared Function Linea(ByVal tipo As EnumTipos.TipoDeposito, ByVal monto As Decimal, Optional ByVal cheque As String = "") As DetalleDeposito
        Return New DetalleDeposito With {.TipoDeposito = tipo, .IdBanco = If(cheque = "", 0, 3), .NumeroIdentificador = cheque,
                                         .Monto = monto, .Estatus = EnumEstatus.Registro.Activo}
    End Function

    Private Function CrearDeposito(ByVal lineas As List(Of DetalleDeposito)) As Deposito
        Dim ctrl As New CtrlDeposito()
        Dim numero As String = Unico("DEP")
        ' Every deposit here goes to account Id 1 with a fixed date, which the reading test
        ' compares against.
        Dim deposito As New Deposito With {.IdCuenta = 1, .NumeroDeposito = numero, .FechaDesde = New Date(2024, 5, 2),
                                           .Observacion = "CIERRE DEL DIA", .Estatus = EnumEstatus.EstadoDeposito.Activo,
                                           .Edicion = EnumEstatus.Edicion.Nuevo}
        Dim resultado As Boolean
        ConfirmandoMensajes(Sub() resultado = ctrl.Guardar(deposito, lineas))
        Assert.True(resultado)
        ' Read back by its generated number; Single expects exactly one deposit to carry it.
        Return ctrl.ObtenerItems(numero, EnumBuscarPor.Deposito.NUMERO).Single()
    End Function

    <Fact>
    Public Sub Guardar_DepositoConEfectivoYCheques_SeLeeConSusLineas()
        Dim detalle As New CtrlDetalleDeposito()

        Dim leido As Deposito = CrearDeposito(New List(Of DetalleDeposito) From {
            Linea(EnumTipos.TipoDeposito.Efectivo, 150.5D),
            Linea(EnumTipos.TipoDeposito.Cheque, 20D, "CH-1"),
            Linea(EnumTipos.TipoDeposito.Cheque, 30.25D, "CH-2")})

        Assert.Equal(New Date(2024, 5, 2), leido.FechaDesde)
        Assert.Equal("CIERRE DEL DIA", leido.Observacion)
        Assert.Equal(EnumEstatus.EstadoDeposito.Activo, leido.Estatus)
        Assert.Equal(150.5D, detalle.VerDetDepositoEfectivo(leido.Id, EnumTipos.TipoDeposito.Efectivo).Monto)
        Dim cheques As List(Of DetalleDeposito) = detalle.VerDetDepositoCheque(leido.Id, EnumTipos.TipoDeposito.Cheque)
        Assert.Equal({"CH-1", "CH-2"}, cheques.Select(Function(c) c.NumeroIdentificador).ToArray())
        ' The two cheques are expected back in the order they were saved, and their amounts add up
        ' to 20 + 30.25 = 50.25.
        Assert.Equal(50.25D, cheques.Sum(Function(c) c.Monto))
        ' All three lines, cash and cheques together, come back through the general lines query.
        Assert.Equal(3, detalle.ObtenerItems(leido.Id).Count)
    End Sub

    <Fact>
    Public Sub Eliminar_DejaElDepositoInactivoYCambiaSusLineasSinDuplicarlas()
        Dim detalle As New CtrlDetalleDeposito()
        Dim leido As Deposito = CrearDeposito(New List(Of DetalleDeposito) From {Linea(EnumTipos.TipoDeposito.Efectivo, 80D)})
        Dim lineas As List(Of DetalleDeposito) = detalle.ObtenerItems(leido.Id)
        ' The stored line's amount is changed before Eliminar, which receives the lines to save
        ' along with the deposit.
        lineas(0).Monto = 99D
        Dim resultado As Boolean

        ConfirmandoMensajes(Sub() resultado = New CtrlDeposito().Eliminar(leido, lineas))

        Assert.True(resultado)
        Dim eliminado As Deposito = New CtrlDeposito().ObtenerItems(leido.Id.ToString(), EnumBuscarPor.Deposito.Id).Single()
        Assert.Equal(EnumEstatus.EstadoDeposito.Inactivo, eliminado.Estatus)
        ' Eliminar is expected to update that same line to 99 in place; Single fails if a second
        ' line was added.
        Assert.Equal(99D, detalle.ObtenerItems(leido.Id).Single().Monto)
    End Sub

End Class
