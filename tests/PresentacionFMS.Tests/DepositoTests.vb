' Drives frmDeposito through its menus as a user would, then checks the stored deposit through
' CtrlDeposito and CtrlDetalleDeposito. Each test makes its own bank account with
' BancoTests.NuevaCuenta and tags its deposit with an observation from Unico, so Depositos can
' pick out exactly that deposit. NuevoDeposito fills the header after Nuevo, and AgregarCheque
' adds a cheque line in the detail grid. The tests save, reopen the deposit through Buscar and its
' catalogue, modify it with Modificar and save again.
Imports Presentacion.Plantilla

''' <summary>
''' A deposit through frmDeposito: registered with its cash amount, then found, modified and
''' processed with its slip number.
''' </summary>
Public Class DepositoTests

    ''' <summary>
    ''' xUnit builds a new DepositoTests for each test, so this controller is not shared between
    ''' tests.
    ''' </summary>
    Private ReadOnly _ctrl As New CtrlDeposito()

    ''' <summary>
    ''' The deposits with that observation (the controller lists them all).
    ''' </summary>
    Private Function Depositos(ByVal observacion As String) As List(Of Deposito)
        ' Filters the whole list in memory by exact observation. The observation is unique per
        ' test, so callers expect zero or one match and use Single or Empty on the result.
        Return _ctrl.ObtenerDepositos().FindAll(Function(d) d.Observacion = observacion)
    End Function

    ''' <summary>
    ''' Starts a new deposit on frm into cuenta with that cash, observation and status; returns
    ''' the form's menu.
    ''' </summary>
    Private Function NuevoDeposito(ByVal frm As frmDeposito, ByVal cuenta As CuentaBanco, ByVal efectivo As String,
                                   ByVal observacion As String, ByVal estatus As EnumEstatus.EstadoDeposito) As MenuMaestro
        ' Nuevo is clicked before any field is set, so the values typed belong to a new record.
        ' The cash goes in as typed text; the last test shows that an emptied box leaves the
        ' deposit with no cash line.
        Dim menu As MenuMaestro = Control(Of MenuMaestro)(frm, "MenuMaestro1")
        menu.mstpItemNuevo.PerformClick()
        Control(Of ComboBox)(frm, "cmbCuenta").SelectedValue = cuenta.Id
        Control(Of TextBox)(frm, "txtEfectivo").Text = efectivo
        Control(Of TextBox)(frm, "txtObservaciones").Text = observacion
        ' The status combo is selected by the enum's integer value, hence the CInt.
        Control(Of ComboBox)(frm, "cmbEstatus").SelectedValue = CInt(estatus)
        Return menu
    End Function

    ''' <summary>
    ''' Adds a cheque of 50 from cuenta's bank with that number in the deposit's first line.
    ''' </summary>
    Private Sub AgregarCheque(ByVal frm As frmDeposito, ByVal cuenta As CuentaBanco, ByVal numero As String)
        ' The line is always edited at row 0, so this helper expects the detail grid to have no
        ' lines before the insert.
        Dim dg As DataGridView = Control(Of DataGridView)(frm, "dgDetalle")
        ' The insert runs inside Confirmando so any box it shows is answered. The amount is fixed
        ' at 50, which is why a deposit of 150 cash plus one cheque totals 200.
        Confirmando(Sub()
                        Control(Of MenuInsertarSuprimir)(frm, "MenuInsertarSuprimir1").mstpItemInsert.PerformClick()
                        Editar(dg, 0, "colBanco", cuenta.Banco.Id)
                        Editar(dg, 0, "colCheque", numero)
                        Editar(dg, 0, "colMonto", "50")
                    End Sub)
    End Sub

    ''' <summary>
    ''' Saves 150 cash as NoProcesado, then reopens the deposit, gives it a slip number and marks it
    ''' Procesado. The cash line must still read 150 after the second save.
    ''' </summary>
    <Fact>
    Public Sub frmDeposito_RegistraYProcesaUnDeposito()
        Dim cuenta As CuentaBanco = BancoTests.NuevaCuenta()
        Dim observacion As String = Unico("DEPOSITO ")
        Dim numero As String = Unico("N")
        Using frm As frmDeposito = Abrir(New frmDeposito)
            Dim menu As MenuMaestro = NuevoDeposito(frm, cuenta, "150", observacion, EnumEstatus.EstadoDeposito.NoProcesado)
            Confirmando(Sub() menu.mstpItemGuardar.PerformClick())

            ' Single fails if the save stored nothing, or more than one deposit with this
            ' observation.
            Dim registrado As Deposito = Depositos(observacion).Single()
            Assert.Equal(EnumEstatus.EstadoDeposito.NoProcesado, registrado.Estatus)
            Assert.Equal(cuenta.Id, registrado.IdCuenta)
            ' The cash amount is kept as a detail line, read back by deposit id and the Efectivo
            ' type.
            Assert.Equal(150D, New CtrlDetalleDeposito().VerDetDepositoEfectivo(registrado.Id, EnumTipos.TipoDeposito.Efectivo).Monto)

            ' Buscar opens a catalogue dialog, and the second lambda picks the row whose ID
            ' Deposito is the saved id; the observation check below confirms that the deposit was
            ' loaded.
            Confirmando(Sub() menu.mstpItemBuscar.PerformClick(),
                        Sub(catalogo) Elegir(catalogo, "ID Deposito", CStr(registrado.Id)))
            Assert.Equal(observacion, Control(Of TextBox)(frm, "txtObservaciones").Text)
            menu.mstpItemModificar.PerformClick()
            Control(Of TextBox)(frm, "txtDeposito").Text = numero
            Control(Of ComboBox)(frm, "cmbEstatus").SelectedValue = CInt(EnumEstatus.EstadoDeposito.Procesado)
            Confirmando(Sub() menu.mstpItemGuardar.PerformClick())
        End Using
        Dim procesado As Deposito = Depositos(observacion).Single()
        Assert.Equal(EnumEstatus.EstadoDeposito.Procesado, procesado.Estatus)
        Assert.Equal(numero, procesado.NumeroDeposito)
        Assert.Equal(150D, New CtrlDetalleDeposito().VerDetDepositoEfectivo(procesado.Id, EnumTipos.TipoDeposito.Efectivo).Monto)
    End Sub

    ''' <summary>
    ''' A deposit marked Procesado with no slip number must be refused: the save shows the
    ''' validation message and stores nothing.
    ''' </summary>
    <Fact>
    Public Sub frmDeposito_NoProcesaUnDepositoSinSuNumero()
        Dim cuenta As CuentaBanco = BancoTests.NuevaCuenta()
        Dim observacion As String = Unico("SIN NUMERO ")
        Dim mensajes As List(Of String)
        Using frm As frmDeposito = Abrir(New frmDeposito)
            Dim menu As MenuMaestro = NuevoDeposito(frm, cuenta, "80", observacion, EnumEstatus.EstadoDeposito.Procesado)
            ' The box texts are kept so the message can be checked after the form is disposed.
            mensajes = Confirmando(Sub() menu.mstpItemGuardar.PerformClick())
        End Using
        Assert.Contains(mensajes, Function(m) m.Contains("El N° de Deposito no puede ser vacio"))
        Assert.Empty(Depositos(observacion))
    End Sub

    ''' <summary>
    ''' Types 150.25 into the cell's own editing TextBox, so the grid's parsing of the typed text is
    ''' what gets tested. The bound DetalleDeposito must keep the .25.
    ''' </summary>
    <Fact>
    Public Sub frmDeposito_UnMontoDeChequeGuardaSusCentimos()
        Dim cuenta As CuentaBanco = BancoTests.NuevaCuenta()
        Using frm As frmDeposito = Abrir(New frmDeposito)
            Control(Of MenuMaestro)(frm, "MenuMaestro1").mstpItemNuevo.PerformClick()
            Control(Of ComboBox)(frm, "cmbCuenta").SelectedValue = cuenta.Id
            Dim dg As DataGridView = Control(Of DataGridView)(frm, "dgDetalle")
            Confirmando(Sub() Control(Of MenuInsertarSuprimir)(frm, "MenuInsertarSuprimir1").mstpItemInsert.PerformClick())
            dg.CurrentCell = dg.Rows(0).Cells("colMonto")
            dg.BeginEdit(True)
            Escribir(CType(dg.EditingControl, TextBox), "150.25")
            Confirmando(Sub() dg.EndEdit())
            Assert.Equal(150.25D, CType(dg.Rows(0).DataBoundItem, DetalleDeposito).Monto)
        End Using
    End Sub

    ''' <summary>
    ''' A save answered No must leave nothing for a later save to reuse. After the cash is removed
    ''' and a cheque added, the only stored line is the cheque of 50.
    ''' </summary>
    <Fact>
    Public Sub frmDeposito_TrasUnGuardadoRechazadoNoGuardaElEfectivoQueSeQuito()
        Dim cuenta As CuentaBanco = BancoTests.NuevaCuenta()
        Dim observacion As String = Unico("REINTENTO ")
        Using frm As frmDeposito = Abrir(New frmDeposito)
            Dim menu As MenuMaestro = NuevoDeposito(frm, cuenta, "150", observacion, EnumEstatus.EstadoDeposito.NoProcesado)
            ' The save is declined; the cash is then taken out and a cheque deposited instead.
            Responder(DialogResult.No, Sub() menu.mstpItemGuardar.PerformClick())
            Control(Of TextBox)(frm, "txtEfectivo").Text = ""
            AgregarCheque(frm, cuenta, "000456")
            Confirmando(Sub() menu.mstpItemGuardar.PerformClick())
        End Using
        ' Single on the items proves that no 150 cash line from the declined attempt was stored.
        Dim cheque As DetalleDeposito = New CtrlDetalleDeposito().ObtenerItems(Depositos(observacion).Single().Id).Single()
        Assert.Equal(EnumTipos.TipoDeposito.Cheque, cheque.TipoDeposito)
        Assert.Equal(50D, cheque.Monto)
    End Sub

    ''' <summary>
    ''' A mixed deposit: 150 cash plus a 50 cheque shows a total of 200. The cash is then changed to
    ''' 175 and finally removed, while the cheque survives both edits.
    ''' </summary>
    <Fact>
    Public Sub frmDeposito_GuardaUnDepositoConEfectivoYCheque()
        Dim cuenta As CuentaBanco = BancoTests.NuevaCuenta()
        Dim observacion As String = Unico("CHEQUE ")
        Using frm As frmDeposito = Abrir(New frmDeposito)
            Dim menu As MenuMaestro = NuevoDeposito(frm, cuenta, "150", observacion, EnumEstatus.EstadoDeposito.NoProcesado)
            AgregarCheque(frm, cuenta, "000123")
            ' The label text is parsed with CDec, which follows the current culture's number
            ' format.
            Assert.Equal(200D, CDec(Control(Of Label)(frm, "lblTotalDeposito").Text))
            Confirmando(Sub() menu.mstpItemGuardar.PerformClick())

            ' Reopened and saved with other cash: the deposit keeps one cash line, now 175.
            Confirmando(Sub() menu.mstpItemBuscar.PerformClick(),
                        Sub(catalogo) Elegir(catalogo, "ID Deposito", CStr(Depositos(observacion).Single().Id)))
            menu.mstpItemModificar.PerformClick()
            Control(Of TextBox)(frm, "txtEfectivo").Text = "175"
            Confirmando(Sub() menu.mstpItemGuardar.PerformClick())
            ' Single also proves the edit updated the deposit rather than adding a second one with
            ' the same observation.
            Dim id As Integer = Depositos(observacion).Single().Id
            ' Single over the Efectivo lines proves the 150 line was replaced, not joined by a 175
            ' one.
            Assert.Equal(175D, New CtrlDetalleDeposito().ObtenerItems(id).Single(Function(d) d.TipoDeposito = EnumTipos.TipoDeposito.Efectivo).Monto)

            ' Reopened with the cash box emptied: the deposit is left with its cheque only.
            Confirmando(Sub() menu.mstpItemBuscar.PerformClick(),
                        Sub(catalogo) Elegir(catalogo, "ID Deposito", CStr(id)))
            menu.mstpItemModificar.PerformClick()
            Control(Of TextBox)(frm, "txtEfectivo").Text = ""
            Confirmando(Sub() menu.mstpItemGuardar.PerformClick())
        End Using
        ' Only the cheque remains, with its number 000123 kept through both edits.
        Dim cheque As DetalleDeposito = New CtrlDetalleDeposito().ObtenerItems(Depositos(observacion).Single().Id).Single()
        Assert.Equal(EnumTipos.TipoDeposito.Cheque, cheque.TipoDeposito)
        Assert.Equal(50D, cheque.Monto)
        Assert.Equal("000123", cheque.NumeroIdentificador)
    End Sub

End Class
