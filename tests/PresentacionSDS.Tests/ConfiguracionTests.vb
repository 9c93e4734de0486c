''' <summary>
''' The register settings screens: the registers and their payment forms (frmConfigurarCaja2), a
''' register's pole display (frmDisplay, opened from it) and the payment forms of each fiscal printer
''' (frmFormaTipoPago).
''' </summary>
Public Class ConfiguracionTests

    Private ReadOnly _efectivo As TipoPago

    ''' <summary>
    ''' xUnit makes a new instance for every test, so each test signs in again here and gets the
    ''' EFECTIVO payment form that the registers below are built with.
    ''' </summary>
    Public Sub New()
        IniciarSesion()
        _efectivo = FormaDePago("EFECTIVO")
    End Sub

    <Fact>
    Public Sub Display_SeConfiguraDesdeLaCajaYElPuntoDeVentaLoMuestra()
        Dim caja As Caja = CajaDeEstaEstacion(_efectivo)
        Dim cajas As frmConfigurarCaja2 = Abrir(New frmConfigurarCaja2(New ToolStripStatusLabel With {.Text = "36.50"}))
        Dim grid As DataGridView = Control(Of DataGridView)(cajas, "dgCajas")
        ' The row is matched on NumeroCaja with the new row skipped first: the new row has no
        ' bound Caja, and the AndAlso short-circuit keeps CType from being applied to Nothing.
        ' Making a cell of that row current is what ties btnDisplay to this register.
        grid.CurrentCell = grid.Rows.Cast(Of DataGridViewRow)().Single(Function(r) Not r.IsNewRow AndAlso CType(r.DataBoundItem, Caja).NumeroCaja = caja.NumeroCaja).Cells("colEstacion")
        ' The click opens frmDisplay, and the handler in the dictionary fills it in when it
        ' appears. The messages Responder collects become the text of the first assert, so a
        ' refusal shows up in the test's failure.
        Dim mensajes As List(Of String) = Responder(Sub() Control(Of Button)(cajas, "btnDisplay").PerformClick(), dialogos:=New Dictionary(Of Type, Action(Of Form)) From {
            {GetType(frmDisplay), Sub(f)
                                      ' The combos are set by SelectedValue, not by index. The
                                      ' asserts below check what the register ends up with, not
                                      ' what each value means.
                                      Control(Of ComboBox)(f, "cmbTipoDisplay").SelectedValue = 2
                                      Control(Of ComboBox)(f, "cmbModelo").SelectedValue = 1
                                      Control(Of ComboBox)(f, "cmbPuerto").SelectedValue = 2
                                      Control(Of TextBox)(f, "txtLinea1").Text = "BIENVENIDOS"
                                      Control(Of TextBox)(f, "txtLinea2").Text = "FARMACIA"
                                      ' Accepted once this tick is over, so the confirmation it asks is answered.
                                      f.BeginInvoke(New Action(Sub() Aceptar(f)))
                                  End Sub}})
        ' The settings screen is disposed before the register is read back, so the values checked
        ' come from the database through CtrlCaja and not from the grid's bound objects.
        cajas.Dispose()
        Dim configurada As Caja = New CtrlCaja().ObtenerCajaPorEstacion(My.Computer.Name)
        Assert.True(configurada.UsaDisplay, String.Join(" | ", mensajes))
        Assert.Equal(EnumDisplay.Displays.BEMATECH, configurada.TipoDisplay)
        Assert.Equal("COM1", configurada.PuertoDisplay)

        ' The point of sale greets on that display with the configured message.
        Dim diario As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "BemaCD32.diario.txt")
        ' The journal may already hold lines from earlier runs, so its current length is kept and
        ' only later lines are compared. A missing file counts as zero lines.
        Dim antes As Integer = If(IO.File.Exists(diario), IO.File.ReadAllLines(diario).Length, 0)
        ' An opening with a zero amount is made before the point of sale is shown. It is closed
        ' again right after the screen, so the register is not left open.
        Dim apertura As AperturaCaja = AbrirCaja(caja, 0D)
        Dim venta As frmPuntoVentaNew = Abrir(New frmPuntoVentaNew(New StatusStrip, New ToolStripStatusLabel, EnumTipos.TipoModoPuntodeVenta.PuntoDeVenta))
        venta.Close()
        CerrarCaja(caja, apertura)
        ' Only the text after the first tab of each new line is kept, so the asserts compare the
        ' call and its arguments. For "x<TAB>AbrePortaSerial<TAB>COM1" that leaves
        ' "AbrePortaSerial<TAB>COM1". A line without a tab is kept whole, since IndexOf gives -1.
        Dim enviados As List(Of String) = IO.File.ReadAllLines(diario).Skip(antes).Select(Function(l) l.Substring(l.IndexOf(vbTab) + 1)).ToList()
        Assert.Contains("AbrePortaSerial" & vbTab & "COM1", enviados)
        ' The third field follows the text box: 1 for txtLinea1 here and 2 for txtLinea2 below.
        Assert.Contains("EnviaTexto" & vbTab & "BIENVENIDOS" & vbTab & "1" & vbTab & "1", enviados)
        Assert.Contains("EnviaTexto" & vbTab & "FARMACIA" & vbTab & "2" & vbTab & "1", enviados)
    End Sub

    <Fact>
    Public Sub ConfigurarCaja_GuardaLaCajaYSusFormasDePago()
        Dim caja As Caja = CajaDeEstaEstacion(_efectivo)
        Dim dolares As TipoPago = FormaDePago("DOLARES", 36.5D)
        Dim f As frmConfigurarCaja2 = Abrir(New frmConfigurarCaja2(New ToolStripStatusLabel With {.Text = "36.50"}))
        Dim cajas As DataGridView = Control(Of DataGridView)(f, "dgCajas")
        ' The register starts with cash only, because CajaDeEstaEstacion was given _efectivo
        ' alone.
        Dim fila As Integer = cajas.Rows.Cast(Of DataGridViewRow)().Single(Function(r) Not r.IsNewRow AndAlso CType(r.DataBoundItem, Caja).NumeroCaja = caja.NumeroCaja).Index

        Escribir(cajas, fila, "colImpresora", "EPSON-CAJA")
        Dim mensajes As List(Of String) = Responder(Sub() Guardar(f))
        ' The printer name is checked from ObtenerItems right after the first save, before the
        ' payment forms are touched.
        Assert.Equal("EPSON-CAJA", New CtrlCaja().ObtenerItems().Single(Function(c) c.NumeroCaja = caja.NumeroCaja).NombreImpresora)

        ' The register now also takes dollars.
        cajas.CurrentCell = cajas.Rows.Cast(Of DataGridViewRow)().Single(Function(r) Not r.IsNewRow AndAlso CType(r.DataBoundItem, Caja).NumeroCaja = caja.NumeroCaja).Cells("colEstacion")
        Dim formas As DataGridView = Control(Of DataGridView)(f, "dgTipoPagos")
        Dim filaDolares As DataGridViewRow = formas.Rows.Cast(Of DataGridViewRow)().Single(Function(r) CType(r.DataBoundItem, TipoPago).IdTipoPago = dolares.IdTipoPago)
        Assert.False(CType(filaDolares.DataBoundItem, TipoPago).Seleccionado)
        ' The flag is set on the bound TipoPago itself rather than through a cell, so
        ' btnGuardarTipoPago saves whatever the bound list holds.
        CType(filaDolares.DataBoundItem, TipoPago).Seleccionado = True
        ' AddRange keeps the messages of both saves together in one list.
        mensajes.AddRange(Responder(Sub() Control(Of Button)(f, "btnGuardarTipoPago").PerformClick()))

        Assert.Contains(dolares.IdTipoPago, New CtrlCaja().ObtenerFormaPagoApertura(caja.NumeroCaja).Select(Function(t) t.IdTipoPago))
        f.Dispose()
    End Sub

    <Fact>
    Public Sub ConfigurarCaja_LaCajaDeliverySeVeAlReabrirYQuedaTrasOtroGuardar()
        Dim caja As Caja = CajaDeEstaEstacion(_efectivo)
        ' The lookup takes the form as an argument so that the same row search serves both the
        ' first and the second instance of the screen.
        Dim fila As Func(Of Form, DataGridViewRow) = Function(f) Control(Of DataGridView)(f, "dgCajas").Rows.Cast(Of DataGridViewRow)().
            Single(Function(r) Not r.IsNewRow AndAlso CType(r.DataBoundItem, Caja).NumeroCaja = caja.NumeroCaja)
        Dim primera As frmConfigurarCaja2 = Abrir(New frmConfigurarCaja2(New ToolStripStatusLabel With {.Text = "36.50"}))
        fila(primera).Cells("colCajaDelivery").Value = True
        Responder(Sub() Guardar(primera))
        ' The first screen is disposed before the second opens, so the second must load the
        ' delivery flag from the database.
        primera.Dispose()

        Dim segunda As frmConfigurarCaja2 = Abrir(New frmConfigurarCaja2(New ToolStripStatusLabel With {.Text = "36.50"}))
        Assert.True(CBool(fila(segunda).Cells("colCajaDelivery").Value))
        ' The second save is made with nothing changed. The check at the end shows that this save
        ' leaves the flag set.
        Responder(Sub() Guardar(segunda))
        segunda.Dispose()

        Assert.True(New CtrlCaja().ObtenerCajaPorEstacion(My.Computer.Name).EsCajaDelivery)
    End Sub

    <Fact>
    Public Sub ConfigurarCaja_RechazaLaMismaEstacionEnDosCajas()
        Dim estacion As String = Unico("estacion")
        Dim f As frmConfigurarCaja2 = Abrir(New frmConfigurarCaja2(New ToolStripStatusLabel With {.Text = "36.50"}))
        ' The grid is bound to a BindingList(Of Caja), so adding to it puts the new rows on the
        ' screen just as typing would.
        Dim cajas As System.ComponentModel.BindingList(Of Caja) = CType(Control(Of DataGridView)(f, "dgCajas").DataSource, System.ComponentModel.BindingList(Of Caja))
        cajas.Add(New Caja With {.NombreEstacion = estacion, .Estatus = True})
        cajas.Add(New Caja With {.NombreEstacion = estacion, .Estatus = True})

        Dim mensajes As List(Of String) = Responder(Sub() Guardar(f))

        Assert.Contains(mensajes, Function(m) m.Contains("más de una caja"))
        ' No register exists for the station afterwards, so the whole save is refused and not only
        ' the duplicate row.
        Assert.Null(New CtrlCaja().ObtenerCajaPorEstacion(estacion))
        f.Dispose()
    End Sub

    <Fact>
    Public Sub ConfigurarCaja_DosCajasNuevasTecleadasConTabSeGuardan()
        ' The test relies on the two Unico calls giving different names. Otherwise the
        ' duplicate-station refusal shown above would apply.
        Dim estaciones As String() = {Unico("ESTACION"), Unico("ESTACION")}
        Dim f As frmConfigurarCaja2 = Abrir(New frmConfigurarCaja2(New ToolStripStatusLabel With {.Text = "36.50"}))
        Dim grid As DataGridView = Control(Of DataGridView)(f, "dgCajas")
        Dim tab As Action = Sub()
                                ' ProcessDialogKey is non-public and is reached by reflection.
                                ' Passing it Keys.Tab moves the current cell the way a pressed Tab
                                ' does, and DoEvents lets the messages that this posts run.
                                GetType(DataGridView).GetMethod("ProcessDialogKey", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(grid, New Object() {Keys.Tab})
                                Application.DoEvents()
                            End Sub
        ' Each register as the keyboard does it: the last (new) line's first cell clicked, Tab to the station, typed, Tab on.
        For Each estacion As String In estaciones
            grid.CurrentCell = grid.Rows(grid.Rows.Count - 1).Cells("colNumeroCaja")
            tab()
            ' BeginEdit(True) opens the cell's editor with its text selected.
            ' NotifyCurrentCellDirty(True) marks the typed text as a change, so the Tab that
            ' follows commits it to the row.
            grid.BeginEdit(True)
            grid.EditingControl.Text = estacion
            grid.NotifyCurrentCellDirty(True)
            ' Leaving the new row with Tab makes it a real row. The next pass then finds a fresh
            ' new row as the last one.
            tab()
        Next

        Responder(Sub() Guardar(f))

        Assert.All(estaciones, Sub(e) Assert.NotNull(New CtrlCaja().ObtenerCajaPorEstacion(e)))
        f.Dispose()
    End Sub

    <Fact>
    Public Sub FormaTipoPago_AsignaElTipoDePagoDeLaImpresora()
        Dim ctrl As New LogicaNegocio.FMS.CtrlTipoPago()
        ' The printer's own payment type 5, as the printer settings save it for fiscal printer 2.
        Dim descripcion As String = Unico("TRANSF ")
        Assert.True(New CtrlCaja().GuardarTipoPagoImpresora2(New List(Of TipoPagoImpresora) From {
            New TipoPagoImpresora With {.IImpresoraFiscal = 2, .Descripcion = descripcion, .TipoPagoImpresora = 5}}))
        ' The saved entry is read back by its unique description, and its NroImpresoraFiscal and
        ' TipoPago, not the values passed in, drive the rest of the test.
        Dim tipoImpresora As TipoPagoImpresora = ctrl.ObtenerItemsTipoPagoImpresora().Single(Function(t) t.Descripcion = descripcion)
        Dim forma As TipoPago = FormaDePago(Unico("TRANSFERENCIA "))
        Dim f As frmFormaTipoPago = Abrir(New frmFormaTipoPago())
        Dim grid As DataGridView = Control(Of DataGridView)(f, "dgFormaTipoPago")
        Dim fila As Integer = grid.Rows.Cast(Of DataGridViewRow)().Single(Function(r) Not r.IsNewRow AndAlso CType(r.DataBoundItem, TipoPago).IdTipoPago = forma.IdTipoPago).Index

        ' The column name is built from the printer number. A printer number of 2 would address
        ' colImpresora2 here and TipoPago2 at the assert below.
        grid.Rows(fila).Cells("colImpresora" & tipoImpresora.NroImpresoraFiscal).Value = tipoImpresora.TipoPago
        Dim mensajes As List(Of String) = Responder(Sub() Guardar(f))

        Dim guardada As TipoPago = ctrl.ObtenerItemsFormaTipoPago().Single(Function(t) t.IdTipoPago = forma.IdTipoPago)
        ' The property is reached by reflection because its name depends on the printer number,
        ' just as the column name does.
        Assert.Equal(tipoImpresora.TipoPago, CInt(GetType(TipoPago).GetProperty("TipoPago" & tipoImpresora.NroImpresoraFiscal).GetValue(guardada)))
        f.Dispose()
    End Sub

    <Fact>
    Public Sub FormaTipoPago_DosFormasNuevasTecleadasConTabSeGuardan()
        Dim descripciones As String() = {Unico("PAGO MOVIL "), Unico("ZELLE ")}
        Dim f As frmFormaTipoPago = Abrir(New frmFormaTipoPago())
        Dim grid As DataGridView = Control(Of DataGridView)(f, "dgFormaTipoPago")
        ' Each on the last line: its description clicked, typed and left with Tab, as the keyboard does.
        For Each descripcion As String In descripciones
            grid.CurrentCell = grid.Rows(grid.Rows.Count - 1).Cells("colDescripcion")
            grid.BeginEdit(True)
            grid.EditingControl.Text = descripcion
            grid.NotifyCurrentCellDirty(True)
            ' Each description is committed with the same reflected Tab as the register test, so
            ' the grid's new-row handling, rather than a direct add to the data, creates the
            ' record.
            GetType(DataGridView).GetMethod("ProcessDialogKey", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(grid, New Object() {Keys.Tab})
            Application.DoEvents()
        Next

        Responder(Sub() Guardar(f))

        ' An IdTipoPago of 0 from ObtenerItem is taken to mean the description was not saved.
        Assert.All(descripciones, Sub(d) Assert.NotEqual(0, New LogicaNegocio.FMS.CtrlTipoPago().ObtenerItem(d).IdTipoPago))
        f.Dispose()
    End Sub

    <Fact>
    Public Sub FormaTipoPago_UnaFormaNuevaConElNombreDeOtraYaExiste()
        Dim f As frmFormaTipoPago = Abrir(New frmFormaTipoPago())
        Dim grid As DataGridView = Control(Of DataGridView)(f, "dgFormaTipoPago")

        ' The lowercase name goes into the new row. The count below compares in upper case, so the
        ' refusal is checked without regard to case.
        Escribir(grid, grid.Rows.Count - 1, "colDescripcion", "efectivo")
        Dim mensajes As List(Of String) = Responder(Sub() Guardar(f))

        Assert.Contains(mensajes, Function(m) m.Contains("ya existe"))
        Assert.Equal(1, New LogicaNegocio.FMS.CtrlTipoPago().ObtenerItemsFormaTipoPago().Where(Function(t) t.Descripcion.ToUpper() = "EFECTIVO").Count())
        f.Dispose()
    End Sub

    <Fact>
    Public Sub FormaPago_DesmarcarOtraFormaNoQuitaLaPredeterminadaDelPuntoDeVenta()
        Dim dolares As TipoPago = FormaDePago("DOLARES", 36.5D)
        Dim caja As Caja = CajaDeEstaEstacion(_efectivo, dolares)
        ' Both are taken at the point of sale, cash by default.
        caja.ListaTipoPagos = {_efectivo, dolares}.Select(Function(t) New TipoPago With {.IdTipoPago = t.IdTipoPago, .Seleccionado = True, .PtoVenta = True,
                                                                                     .Tasa = 1D, .PtoVtaPredeterminado = (t Is _efectivo)}).ToList()
        ' The save runs inside Responder so that any message it raises is answered and does not
        ' block the test.
        Responder(Sub() Assert.True(New CtrlCaja().GuardarTipoPago(caja)))
        Dim f As frmFormaPago = Abrir(New frmFormaPago(caja, New ToolStripLabel))
        Dim grid As DataGridView = Control(Of DataGridView)(f, "dgFormaPago")
        Dim filaDe As Func(Of TipoPago, DataGridViewRow) = Function(t) grid.Rows.Cast(Of DataGridViewRow)().Single(Function(r) CType(r.DataBoundItem, TipoPago).IdTipoPago = t.IdTipoPago)

        ' The dollars' tick clicked off.
        grid.CurrentCell = filaDe(dolares).Cells("Column7")
        ' These steps copy a mouse click on a check box cell: an edit is opened, the editing value
        ' is set to False, the cell is marked dirty, and then the non-public OnCellContentClick
        ' raises CellContentClick.
        grid.BeginEdit(True)
        CType(grid.CurrentCell, IDataGridViewEditingCell).EditingCellFormattedValue = False
        grid.NotifyCurrentCellDirty(True)
        GetType(DataGridView).GetMethod("OnCellContentClick", BindingFlags.Instance Or BindingFlags.NonPublic) _
            .Invoke(grid, New Object() {New DataGridViewCellEventArgs(grid.CurrentCell.ColumnIndex, grid.CurrentCell.RowIndex)})

        Assert.True(CType(filaDe(_efectivo).DataBoundItem, TipoPago).PtoVtaPredeterminado)
        f.Dispose()
    End Sub

    <Fact>
    Public Sub AbrirGaveta_AbreLaGavetaPorLaImpresoraFiscalDeLaCaja()
        Dim caja As Caja = CajaDeEstaEstacion(4, _efectivo)
        Assert.Equal(EnumImpresoras.Impresoras.EPSON, caja.TipoImpresoraFiscal)
        ' This installation prints on fiscal printers.
        Dim configuracion As List(Of EntidadNegocio.CMS.DetalleConfiguracion) = New LogicaNegocio.CMS.CtrlDetalleConfiguracion().ObtenerItems()
        configuracion.Single(Function(c) c.IdConfSist = 17).Valor = "SI"
        ' The changed entry is put back into the shared configuration list that the screen reads.
        ' Nothing here writes it to the database.
        EntidadNegocio.CMS.Configuracion.ListaConfiguracion = configuracion
        Dim diario As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "PrinterEPSON.diario.txt")
        ' The count is of AbrirGaveta calls in the printer journal, so the drawer opening is seen
        ' as exactly one more call than before.
        Dim aperturas As Func(Of Integer) = Function() If(IO.File.Exists(diario), IO.File.ReadAllLines(diario).Count(Function(l) l.Contains("AbrirGaveta")), 0)
        Dim antes As Integer = aperturas()

        Dim f As frmAbrirGaveta = Abrir(New frmAbrirGaveta())

        ' The screen opens the drawer and closes itself while opening, with no message shown.
        Assert.Empty(MensajesAlAbrir)
        Assert.True(f.IsDisposed)
        Assert.Equal(antes + 1, aperturas())
    End Sub

End Class
