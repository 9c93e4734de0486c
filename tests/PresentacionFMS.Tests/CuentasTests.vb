' Exercises the accounts screens for suppliers (module "C") and customers (module "V") against the
' stored documents. Invoices are saved straight through CtrlCuentasPorPagar.GuardarNotas. Debit
' and credit notes are typed into the frmNotas grid, which is opened alone or from frmCuentas with
' a document ticked. Pagar drives the payment chain with one dialog callback that answers
' frmPagoProveedor2 and frmAgregarPago as each appears, recording their type names in order.
' Results are checked on document balances from ObtenerCuentasPorPagar, on the supplier's Saldo
' from CtrlProveedor and on the open credit notes from ObtenerNotasCredito.
Imports EntidadNegocio.MMS
Imports LogicaNegocio.MMS
Imports Presentacion.Plantilla

''' <summary>
''' A supplier's accounts: a note added through frmNotas, as frmCuentas opens it for a document,
''' and a document settled through frmCuentas, frmPagoProveedor2 and frmAgregarPago; a note on a
''' customer's invoice in the receivables.
''' </summary>
Public Class CuentasTests

    ''' <summary>
    ''' Shared by the tests that read documents and notes back and by NuevaFactura, which stores
    ''' invoices through it.
    ''' </summary>
    Private ReadOnly _ctrl As New CtrlCuentasPorPagar()

    ''' <summary>
    ''' A supplier saved as the supplier form saves a new one, read back by its RIF.
    ''' </summary>
    Private Shared Function NuevoProveedor() As Proveedor
        Dim ctrl As New CtrlProveedor()
        ' RIF and description come from Unico, and the RIF is the key the supplier is read back by
        ' below.
        Dim proveedor As New Proveedor With {.Id = 0, .Rif = Unico("J-"), .Descripcion = Unico("DROGUERIA "),
                                             .Direccion = "AV. PRINCIPAL", .descripcionCiudad = "CARACAS",
                                             .Telefono = "02125550000", .CorreoElectronico = "compras@drogueria.test",
                                             .Estatus = EnumEstatus.Registro.Activo}
        ' Retention and supplier type are given id 1 on the nested objects of the new supplier.
        proveedor.Retencion.IdIVA = 1
        proveedor.TipoProveedor.ITipoProveedor = 1
        ' Behaviour, electronic exchange, inventory format and FTP settings are the ones returned
        ' for id 0, with an empty product list.
        Confirmando(Sub() ctrl.Guardar(proveedor, ctrl.ObtenerComportamiento(0), New List(Of Producto),
                                       ctrl.ObtenerIntercambioElectronico(0), ctrl.ObtenerFormatoInventarioProveedor(0),
                                       ctrl.ObtenerFTP(0)))
        ' The read-back supplier is returned, so callers use the Id and Saldo the store holds
        ' rather than the Id 0 that was saved.
        Return ctrl.ObtenerItemFull(proveedor.Rif, EnumBuscarPor.Proveedor.CodigoProveedor)
    End Function

    ''' <summary>
    ''' A debit note of monto for the supplier's document referencia, typed in frmNotas opened as
    ''' frmCuentas opens it; returns its number.
    ''' </summary>
    Private Shared Function AgregarNotaDeDebito(ByVal proveedor As Proveedor, ByVal referencia As String, ByVal monto As Decimal) As String
        ' Six digits from 100000 to 999998, since Next excludes its upper bound; the same text is
        ' typed and returned.
        Dim numero As String = New Random().Next(100000, 999999).ToString()
        Dim resultado As DialogResult
        Using frm As New frmNotas(referencia, proveedor.Id, 10D, "C")
            ' ShowDialog blocks until the form closes, so the grid is filled from Shown, inside
            ' the modal loop, once the form is displayed.
            AddHandler frm.Shown,
                Sub()
                    Dim dg As DataGridView = Control(Of DataGridView)(frm, "dgNota")
                    ' Row 0 is filled in order: type ND, dates in dd-MM-yyyy with the due date 30
                    ' days on, number, and exempt amount.
                    Editar(dg, 0, "colTipo", "ND")
                    Editar(dg, 0, "colFecha", Date.Today.ToString("dd-MM-yyyy"))
                    Editar(dg, 0, "colFechaVenc", Date.Today.AddDays(30).ToString("dd-MM-yyyy"))
                    Editar(dg, 0, "colNro", numero)
                    Editar(dg, 0, "colExento", monto.ToString())
                    ' Saving runs under Confirmando, and the dialog must then end with OK, checked
                    ' after Using has disposed the form.
                    Confirmando(Sub() Control(Of MenuGuardarCancelar)(frm, "MenuGuardarCancelar1").mstpItemGuardar.PerformClick())
                End Sub
            resultado = frm.ShowDialog()
        End Using
        Assert.Equal(DialogResult.OK, resultado)
        Return numero
    End Function

    ''' <summary>
    ''' The supplier payment form named EFECTIVO, which frmAgregarPago asks an amount for.
    ''' </summary>
    Private Shared Function FormaEfectivo() As FormaPagoProveedor
        Dim ctrl As New CtrlTipoPago()
        If ctrl.ObtenerItem("EFECTIVO").IdTipoPago = 0 Then
            Dim forma As New TipoPago With {.Descripcion = "EFECTIVO", .Status = EnumEstatus.Registro.Activo,
                                            .Edicion = EnumEstatus.Edicion.NuevoRegistro}
            Confirmando(Sub() Assert.True(ctrl.Guardar(New List(Of TipoPago) From {forma})))
        End If
        ' The supplier payment form is looked up by the same name; Single fails unless exactly one
        ' matches.
        Return New CtrlCuentasPorPagar().ObtenerFormaPagoProveedor().Single(Function(f) f.Nombre = "EFECTIVO")
    End Function

    <Fact>
    Public Sub frmNotas_AgregaUnaNotaDeDebitoAlProveedor()
        Dim proveedor As Proveedor = NuevoProveedor()
        Dim numero As String = AgregarNotaDeDebito(proveedor, "F-100", 116D)
        ' The new supplier has just this note, so Single holds; its Saldo equals the 116 typed as
        ' exempt amount.
        Dim documento As CuentasPorPagar = _ctrl.ObtenerCuentasPorPagar("C", "VES", proveedor.Id, "TODOS").Single()
        Assert.Equal("ND", documento.TipoDocumento)
        Assert.Equal(numero, documento.NroDocumento)
        Assert.Equal("F-100", documento.Referencia)
        Assert.Equal(116D, documento.Saldo)
    End Sub

    <Fact>
    Public Sub frmCuentas_ElSaldoMuestraElTotalDeLaLista()
        Dim proveedor As Proveedor = NuevoProveedor()
        AgregarNotaDeDebito(proveedor, "F-400", 1234.5D)
        Using frm As frmCuentas = Abrir(New frmCuentas("C"))
            ' Setting SelectedValue picks the supplier, and DoEvents lets the form process pending
            ' messages before the balance box is read.
            Campo(Of ToolStripComboBox)(frm, "cmbLista").ComboBox.SelectedValue = proveedor.Id
            Application.DoEvents()
            Dim saldo As ToolStripTextBox = Campo(Of ToolStripTextBox)(frm, "txtSaldo")
            ' The expectation uses the same pattern through Format, so it follows the current
            ' culture, e.g. 1,234.50 where a comma groups thousands.
            Assert.Equal(Format(1234.5D, "##,##0.00"), saldo.Text)
            ' The box must be at least as wide as the measured text so the balance is not clipped;
            ' the message reports the actual width.
            Assert.True(saldo.TextBox.Width >= TextRenderer.MeasureText(saldo.Text, saldo.Font).Width, "Saldo box " & saldo.TextBox.Width & " wide")
        End Using
    End Sub

    ''' <summary>
    ''' An invoice of total for the party idParte of module modulo ("C" supplier, "V" customer),
    ''' stored as the documents of frmNotas are; returns its number.
    ''' </summary>
    Private Function NuevaFactura(ByVal modulo As String, ByVal idParte As Integer, ByVal total As Decimal) As String
        ' The amount goes to both MontoExento and MontoTotal, and IdProveedor holds the party id
        ' for a supplier or a customer alike, as modulo decides.
        Dim factura As New Nota With {.Id = 0, .Tipo = "F", .Nro = Unico("F"), .Fecha = Date.Today.ToString("dd-MM-yyyy"),
                                      .FechaVencimiento = Date.Today.AddDays(30).ToString("dd-MM-yyyy"), .Referencia = "C-1",
                                      .MontoExento = total, .MontoTotal = total, .IdProveedor = idParte, .Tasa = 10D}
        Confirmando(Sub() Assert.True(_ctrl.GuardarNotas(New List(Of Nota) From {factura}, modulo)))
        ' The returned number is how AgregarNotaDeCredito and Pagar find the invoice's row in the
        ' grid.
        Return factura.Nro
    End Function

    ''' <summary>
    ''' Picks the party idParte in frmCuentas of module modulo, ticks its invoice numero, presses
    ''' Notas and types a credit note of monto in the frmNotas that opens.
    ''' </summary>
    Private Shared Sub AgregarNotaDeCredito(ByVal modulo As String, ByVal idParte As Integer, ByVal numero As String, ByVal monto As Decimal)
        Using frm As frmCuentas = Abrir(New frmCuentas(modulo))
            Campo(Of ToolStripComboBox)(frm, "cmbLista").ComboBox.SelectedValue = idParte
            Application.DoEvents()
            Dim dg As DataGridView = Control(Of DataGridView)(frm, "dgCuentasPorPagar")
            ' Column1 is the tick box; Single fails if the document number is not in the list
            ' exactly once.
            Editar(dg, dg.Rows.Cast(Of DataGridViewRow)().Single(Function(r) CType(r.DataBoundItem, CuentasPorPagar).NroDocumento = numero).Index, "Column1", True)
            Confirmando(
                Sub() Campo(Of ToolStripButton)(frm, "btnAgregarNota").PerformClick(),
                Sub(notas)
                    Dim dgNota As DataGridView = Control(Of DataGridView)(notas, "dgNota")
                    Editar(dgNota, 0, "colTipo", "NC")
                    Editar(dgNota, 0, "colFecha", Date.Today.ToString("dd-MM-yyyy"))
                    Editar(dgNota, 0, "colNro", New Random().Next(100000, 999999).ToString())
                    Editar(dgNota, 0, "colExento", monto.ToString())
                    Control(Of MenuGuardarCancelar)(notas, "MenuGuardarCancelar1").mstpItemGuardar.PerformClick()
                End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub frmCuentas_UnaNotaQuedaConLaParteDeSuFacturaYMueveSuSaldo()
        Dim clientes As New CtrlCliente()
        Dim rif As String = Unico("V-")
        ' A natural-person customer with no contacts is saved, and its code is then read back by
        ' RIF.
        Confirmando(Sub() Assert.True(clientes.Guardar(New EntidadNegocio.FMS.Cliente With {
            .Rif = rif, .Nombre = "CLIENTE " & rif, .Direccion = "AV. URDANETA", .Ciudades = "CARACAS",
            .Contribuyente = EnumTipos.Contribuyente.Natural, .Status = EnumEstatus.Registro.Activo,
            .Edicion = EnumEstatus.Edicion.Agregado, .Contactos = New List(Of Atributo)})))
        Dim cliente As Integer = clientes.ObtenerItems(rif, EnumBuscarPor.Cliente.Rif).Single().Codigo
        ' The invoice of 300 less the credit note of 58 leaves 242 as the total of the customer's
        ' document balances.
        AgregarNotaDeCredito("V", cliente, NuevaFactura("V", cliente, 300D), 58D)
        Assert.Equal(242D, _ctrl.ObtenerCuentasPorPagar("V", "VES", cliente, "TODOS").Sum(Function(d) d.Saldo))

        Dim proveedores As New CtrlProveedor()
        Dim proveedor As Proveedor = NuevoProveedor()
        Dim factura As String = NuevaFactura("C", proveedor.Id, 500D)
        ' The balance is read after the invoice of 500 is stored, so only the note is measured: a
        ' balance B must become B - 58.
        Dim saldo As Decimal = proveedores.ObtenerItemFull(proveedor.Rif, EnumBuscarPor.Proveedor.CodigoProveedor).Saldo
        AgregarNotaDeCredito("C", proveedor.Id, factura, 58D)
        Assert.Equal(saldo - 58D, proveedores.ObtenerItemFull(proveedor.Rif, EnumBuscarPor.Proveedor.CodigoProveedor).Saldo)
    End Sub

    ''' <summary>
    ''' Ticks the document numero of the supplier in frmCuentas and pays it through
    ''' frmPagoProveedor2 with one cash payment of monto added in frmAgregarPago, or one by the
    ''' credit note nota when given; returns the messages shown and the dialogs opened, in order.
    ''' </summary>
    Private Shared Function Pagar(ByVal proveedor As Proveedor, ByVal numero As String, ByVal monto As String, ByVal pasos As List(Of String),
                                  Optional ByVal nota As Nota = Nothing) As List(Of String)
        ' Looked up before the form opens so the callback can pick it by Formapago.
        Dim efectivo As FormaPagoProveedor = FormaEfectivo()
        Using frm As frmCuentas = Abrir(New frmCuentas("C"))
            Campo(Of ToolStripComboBox)(frm, "cmbLista").ComboBox.SelectedValue = proveedor.Id
            Application.DoEvents()
            Dim dg As DataGridView = Control(Of DataGridView)(frm, "dgCuentasPorPagar")
            Dim fila As Integer = dg.Rows.Cast(Of DataGridViewRow)().Single(Function(r) CType(r.DataBoundItem, CuentasPorPagar).NroDocumento = numero).Index
            Editar(dg, fila, "Column1", True)
            ' pasos gets each dialog's type name in the order the callback sees them; a cash
            ' payment is expected to give frmPagoProveedor2 and then frmAgregarPago.
            Return Confirmando(
                Sub() Campo(Of ToolStripButton)(frm, "btnPagarDocumento").PerformClick(),
                Sub(dialogo)
                    pasos.Add(dialogo.GetType().Name)
                    If TypeOf dialogo Is frmPagoProveedor2 Then
                        ' Insert and then Aceptar are pressed; a dialog still shown after that is
                        ' closed so the callback never leaves it open.
                        Control(Of MenuInsertarSuprimir)(dialogo, "MenuInsertarSuprimir1").mstpItemInsert.PerformClick()
                        Control(Of MenuAceptarCancelar)(dialogo, "MenuAceptarCancelar1").mstpItemAceptar.PerformClick()
                        If Not dialogo.IsDisposed AndAlso dialogo.Visible Then dialogo.Close()
                    ElseIf TypeOf dialogo Is frmAgregarPago Then
                        Dim tipoPago As ComboBox = Control(Of ComboBox)(dialogo, "cmbTipoPago")
                        If nota Is Nothing Then
                            ' EFECTIVO, the first item, picked directly under the prompt Load leaves.
                            tipoPago.SelectedValue = efectivo.Formapago
                            ' Checks that the Formapago value landed on the item shown as
                            ' EFECTIVO.
                            Assert.Equal("EFECTIVO", tipoPago.Text)
                        Else
                            ' For a note, the payment form is picked by its text and the note by
                            ' its Id in the second list.
                            tipoPago.Text = "NOTA DE CREDITO"
                            Control(Of ComboBox)(dialogo, "cmbNotaCredito").SelectedValue = nota.Id
                        End If
                        ' Either way the amount box must be enabled before the amount, given as
                        ' text, is typed.
                        Assert.True(Control(Of TextBox)(dialogo, "txtMonto").Enabled)
                        Control(Of TextBox)(dialogo, "txtReferencia").Text = "RECIBO 1"
                        Control(Of TextBox)(dialogo, "txtMonto").Text = monto
                        Control(Of MenuAceptarCancelar)(dialogo, "MenuAceptarCancelar1").mstpItemAceptar.PerformClick()
                        If Not dialogo.IsDisposed AndAlso dialogo.Visible Then dialogo.Close()
                    End If
                End Sub)
        End Using
    End Function

    <Fact>
    Public Sub frmCuentas_SaldaUnDocumentoConUnPagoEnEfectivo()
        Dim proveedor As Proveedor = NuevoProveedor()
        Dim numero As String = AgregarNotaDeDebito(proveedor, "F-200", 250D)
        ' An open credit note in frmAgregarPago's list, which a cash payment leaves alone.
        Dim factura As String = NuevaFactura("C", proveedor.Id, 500D)
        ' The credit note of 300 on an invoice of 500 is stored before the balance is taken, so it
        ' is already in antes.
        AgregarNotaDeCredito("C", proveedor.Id, factura, 300D)
        ' Each open note is kept as "Id:Saldo" text so the later comparison can show that no
        ' note's balance moved.
        Dim notas As String() = _ctrl.ObtenerNotasCredito().Select(Function(n) n.Id & ":" & n.Saldo).ToArray()
        Dim saldo As Func(Of Decimal) = Function() New CtrlProveedor().ObtenerItemFull(proveedor.Rif, EnumBuscarPor.Proveedor.CodigoProveedor).Saldo
        Dim antes As Decimal = saldo()
        Dim pasos As New List(Of String)
        Dim mensajes As List(Of String) = Pagar(proveedor, numero, "250", pasos)
        ' Paying 250 in cash against the debit of 250 lowers the supplier balance by exactly 250.
        Assert.Equal(antes - 250D, saldo())
        Assert.Equal({"frmPagoProveedor2", "frmAgregarPago"}, pasos.ToArray())
        ' Exactly one message is shown, compared after trimming.
        Assert.Equal({"Guardar información: Información guardada con exito"}, mensajes.Select(Function(m) m.Trim()).ToArray())
        ' A settled document no longer appears among the supplier's documents.
        Assert.DoesNotContain(_ctrl.ObtenerCuentasPorPagar("C", "VES", proveedor.Id, "TODOS"), Function(d) d.NroDocumento = numero)
        Assert.Equal(notas, _ctrl.ObtenerNotasCredito().Select(Function(n) n.Id & ":" & n.Saldo).ToArray())
        ' A payment by the note lowers it, and not the supplier's balance, which the note lowered when stored.
        Dim nota As Nota = _ctrl.ObtenerNotasCredito().Single(Function(n) n.Referencia = factura)
        Dim debito As String = AgregarNotaDeDebito(proveedor, "F-201", 100D)
        ' Measured after the debit of 100 is added, so only the payment could change it.
        antes = saldo()
        Pagar(proveedor, debito, "100", New List(Of String), nota)
        ' The note of 300 pays 100 and keeps 200, while the supplier's balance stays where it was.
        Assert.Equal(200D, _ctrl.ObtenerNotasCredito().Single(Function(n) n.Id = nota.Id).Saldo)
        Assert.Equal(antes, saldo())
    End Sub

    <Fact>
    Public Sub frmPagoProveedor2_NoGuardaUnPagoMenorQueElSaldo()
        Dim proveedor As Proveedor = NuevoProveedor()
        Dim numero As String = AgregarNotaDeDebito(proveedor, "F-300", 250D)
        ' 100 typed against a document of 250.
        Dim mensajes As List(Of String) = Pagar(proveedor, numero, "100", New List(Of String))
        Assert.Contains(mensajes, Function(m) m.Contains("Debe cancelar el monto total de las facturas"))
        ' The refused payment leaves the document at 250.
        Assert.Equal(250D, _ctrl.ObtenerCuentasPorPagar("C", "VES", proveedor.Id, "TODOS").Single(Function(d) d.NroDocumento = numero).Saldo)
    End Sub

    <Fact>
    Public Sub frmAgregarPago_NoPagaConUnaNotaMasQueSuSaldo()
        ' 300.04 by a note of 300 is compared unrounded and refused. The check is for the form whose
        ' code is NC; no stored form has that code, so it is set as such a form sets it.
        Dim proveedor As Proveedor = NuevoProveedor()
        ' Each of two invoices of 500 gets a credit note of 300, so two matching notes are in the
        ' list.
        Dim facturas As String() = {NuevaFactura("C", proveedor.Id, 500D), NuevaFactura("C", proveedor.Id, 500D)}
        For Each factura As String In facturas
            AgregarNotaDeCredito("C", proveedor.Id, factura, 300D)
        Next
        Using frm As frmAgregarPago = Abrir(New frmAgregarPago)
            Control(Of ComboBox)(frm, "cmbTipoPago").Text = "NOTA DE CREDITO"
            ' The later of the two notes, as Mono raises no change for the note bound first.
            Dim notas As ComboBox = Control(Of ComboBox)(frm, "cmbNotaCredito")
            ' FindLastIndex picks the later of the two within the combo's own DataSource.
            notas.SelectedIndex = CType(notas.DataSource, List(Of Nota)).FindLastIndex(Function(n) facturas.Contains(n.Referencia))
            Control(Of TextBox)(frm, "txtCodigo").Text = "NC"
            Control(Of TextBox)(frm, "txtMonto").Text = "300.04"
            ' The shown balance is the note's 300, which 300.04 exceeds by 0.04.
            Assert.Equal(300D, CDec(Control(Of TextBox)(frm, "txtSaldo").Text))
            Dim mensajes As List(Of String) = Confirmando(Sub() Control(Of MenuAceptarCancelar)(frm, "MenuAceptarCancelar1").mstpItemAceptar.PerformClick())
            Assert.Contains(mensajes, Function(m) m.Contains("El monto no puede ser mayor que el saldo"))
            ' The refusal must not close the form with OK.
            Assert.NotEqual(DialogResult.OK, frm.DialogResult)
        End Using
    End Sub

    <Fact>
    Public Sub frmCuentas_PagaLoTildadoAunqueLaFilaActualNoLoEste()
        Dim proveedor As Proveedor = NuevoProveedor()
        Dim numero As String = AgregarNotaDeDebito(proveedor, "F-500", 80D)
        ' Two documents of 80 and 90; only the one of 80 is ticked.
        AgregarNotaDeDebito(proveedor, "F-501", 90D)
        Dim pasos As New List(Of String)
        Using frm As frmCuentas = Abrir(New frmCuentas("C"))
            Campo(Of ToolStripComboBox)(frm, "cmbLista").ComboBox.SelectedValue = proveedor.Id
            Application.DoEvents()
            Dim dg As DataGridView = Control(Of DataGridView)(frm, "dgCuentasPorPagar")
            Dim fila As Integer = dg.Rows.Cast(Of DataGridViewRow)().Single(Function(r) CType(r.DataBoundItem, CuentasPorPagar).NroDocumento = numero).Index
            Editar(dg, fila, "Column1", True)
            ' The current row moves to the other document, left unticked.
            dg.CurrentCell = dg.Rows(1 - fila).Cells("Column1")
            Confirmando(Sub() Campo(Of ToolStripButton)(frm, "btnPagarDocumento").PerformClick(),
                        Sub(dialogo)
                            pasos.Add(dialogo.GetType().Name)
                            ' Each dialog is closed at once, so no payment is made; only which
                            ' dialog opened matters.
                            dialogo.Close()
                        End Sub)
        End Using
        ' The payment dialog must open even though the current row is the unticked one.
        Assert.Equal({"frmPagoProveedor2"}, pasos.ToArray())
    End Sub

End Class
