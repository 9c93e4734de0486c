' Creates banks and bank accounts by driving the grid screens as a user would. Each one inserts a
' row through the insert menu, types the cells with Editar, and saves through Confirmando, so any
' error box fails the test. The saved record is then read back through the controller by the
' unique code or number typed. NuevaCuenta builds on NuevoBanco, so every account belongs to a
' bank made for it. The third test leaves a second inserted row empty and removes it with Supr
' before saving the filled one.
Imports Presentacion.Plantilla

''' <summary>
''' Banks and bank accounts through frmBanco and frmCuentaBanco.
''' </summary>
Public Class BancoTests

    ''' <summary>
    ''' A bank saved through frmBanco, as the user adds it in the grid.
    ''' </summary>
    Public Shared Function NuevoBanco() As Banco
        Dim codigo As String = Unico("B")
        Using frm As frmBanco = Abrir(New frmBanco)
            Dim dg As DataGridView = Control(Of DataGridView)(frm, "dgBancos")
            Control(Of MenuInsertarSuprimir)(frm, "MenuInsertarSuprimir1").mstpItemInsert.PerformClick()
            ' The inserted row is the grid's last. With 3 rows already listed, Count is 4 and the
            ' new row is index 3.
            Dim fila As Integer = dg.Rows.Count - 1
            Editar(dg, fila, "Column1", codigo)
            Editar(dg, fila, "Column2", "BANCO " & codigo)
            Confirmando(Sub() Control(Of MenuGuardarCancelar)(frm, "MenuGuardarCancelar1").mstpItemGuardar.PerformClick())
        End Using
        ' Unico makes the code differ on each call, so Single finds only the bank just saved.
        Return New CtrlBanco().ObtenerItems().Single(Function(b) b.Codigo = codigo)
    End Function

    ''' <summary>
    ''' An account of a new bank saved through frmCuentaBanco, of a kind a new installation has.
    ''' </summary>
    Public Shared Function NuevaCuenta() As CuentaBanco
        Dim banco As Banco = NuevoBanco()
        ' Any account type the database lists will do; the first one is taken and later checked on
        ' the saved account.
        Dim tipo As TipoCuenta = New CtrlCuentaBanco().ObtenerTiposDeCuentas().First()
        Dim numero As String = Unico("0102-")
        Using frm As frmCuentaBanco = Abrir(New frmCuentaBanco)
            Dim dg As DataGridView = Control(Of DataGridView)(frm, "dgCuentas")
            Control(Of MenuInsertarSuprimir)(frm, "MenuInsertarSuprimir1").mstpItemInsert.PerformClick()
            Dim fila As Integer = dg.Rows.Count - 1
            ' The bank cell takes the bank's id, which Editar picks as the combo's value.
            Editar(dg, fila, "colBanco", banco.Id)
            Editar(dg, fila, "Column2", numero)
            Editar(dg, fila, "Column5", "NOMINA")
            Editar(dg, fila, "colTipoCuenta", tipo.Id)
            Confirmando(Sub() Control(Of MenuGuardarCancelar)(frm, "MenuGuardarCancelar1").mstpItemGuardar.PerformClick())
        End Using
        ' Found by its unique number, then checked for the bank, type and status the screen should
        ' have stored.
        Dim cuenta As CuentaBanco = New CtrlCuentaBanco().ObtenerItems().Single(Function(c) c.Cuenta = numero)
        Assert.Equal(banco.Id, cuenta.Banco.Id)
        Assert.Equal(tipo.Id, cuenta.IdTipoCuenta)
        Assert.Equal(EnumEstatus.Registro.Activo, cuenta.Estatus)
        Return cuenta
    End Function

    <Fact>
    Public Sub frmBanco_GuardaUnBancoNuevo()
        Dim banco As Banco = NuevoBanco()
        Assert.Equal("BANCO " & banco.Codigo, banco.Descripcion)
        Assert.Equal(EnumEstatus.Registro.Activo, banco.Estatus)
    End Sub

    <Fact>
    Public Sub frmCuentaBanco_GuardaUnaCuentaConSuBancoYSuTipo()
        Assert.Equal("NOMINA", NuevaCuenta().Descripcion)
    End Sub

    <Fact>
    Public Sub frmCuentaBanco_SuprimeUnaFilaNuevaYGuardaLasDemas()
        Dim banco As Banco = NuevoBanco()
        Dim numero As String = Unico("0105-")
        Using frm As frmCuentaBanco = Abrir(New frmCuentaBanco)
            Dim dg As DataGridView = Control(Of DataGridView)(frm, "dgCuentas")
            Dim menu As MenuInsertarSuprimir = Control(Of MenuInsertarSuprimir)(frm, "MenuInsertarSuprimir1")
            menu.mstpItemInsert.PerformClick()
            Dim fila As Integer = dg.Rows.Count - 1
            Editar(dg, fila, "colBanco", banco.Id)
            Editar(dg, fila, "Column2", numero)
            Editar(dg, fila, "Column5", "NOMINA")
            Editar(dg, fila, "colTipoCuenta", New CtrlCuentaBanco().ObtenerTiposDeCuentas().First().Id)
            ' A second row is inserted and left empty. Supr then acts on it, and the assertions
            ' below expect only the filled row to survive.
            menu.mstpItemInsert.PerformClick()
            ' Deleting a row may ask for confirmation; it is answered Yes.
            Confirmando(Sub() menu.mstpItemSupr.PerformClick())
            Confirmando(Sub() Control(Of MenuGuardarCancelar)(frm, "MenuGuardarCancelar1").mstpItemGuardar.PerformClick())
            ' After saving, the grid still lists the account, bound as a CuentaBanco.
            Assert.Contains(dg.Rows.Cast(Of DataGridViewRow)(), Function(r) CType(r.DataBoundItem, CuentaBanco).Cuenta = numero)
        End Using
        ' Single also proves the account was stored only once.
        Assert.Single(New CtrlCuentaBanco().ObtenerItems(), Function(c) c.Cuenta = numero)
    End Sub

End Class
