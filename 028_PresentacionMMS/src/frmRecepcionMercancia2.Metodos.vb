' Drives a goods-receipt form that loads a purchase header and its lines through CtrlCompra, shows
' them in text boxes and two grids, and recomputes the invoice totals from the lines to flag any
' that differ from the stored ones. _compra, _detalleCompra, _lotes and _listMontoManual are
' shared form state: the Obtener methods fill them, the Mostrar methods read them, and
' AsociarDatosCompra writes edited header text back into _compra. LimpiarPantalla must run before
' Mostrarcompra, because it recreates _listMontoManual with the single element that Mostrarcompra
' writes into. A new purchase starts from a supplier picked in a catalogue dialog. The screen is
' locked on load and unlocked once a purchase exists.
Imports LogicaNegocio.MMS
Imports EntidadNegocio.General
Imports EntidadNegocio.MMS
Imports Presentacion.Plantilla


Partial Public Class frmRecepcionMercancia2
    Inherits Plantilla.FrmPlantilla

#Region "Declaraciones"

#End Region




#Region "Metodos Generales"

    ''' <summary>
    ''' Copies _compra into the header controls. The displayed totals are rebuilt as exento +
    ''' gravado + impuesto, while the stored Total goes only into _listMontoManual(0), so that list
    ''' must already hold an element.
    ''' </summary>
    Private Sub Mostrarcompra()

        txtId.Text = _compra.Id
        txtNrOrden.Enabled = False
        txtNrOrden.Text = _compra.IOrdencompra
        txtFactura.Text = _compra.NumeroFactura
        txtControl.Text = _compra.NumeroControl
        ' An open purchase that is not automatic shows blank invoice and due dates so the user
        ' types them. In every other case the stored dates are shown.
        If _compra.EstatusCompra = EntidadNegocio.General.EnumEstatus.EstadoCompra.Abierta = True And _compra.Automatico = False Then
            txtFecha.Text = ""
            txtFechaVenc.Text = ""
        Else
            txtFecha.Text = _compra.FechaFactura
            txtFechaVenc.Text = _compra.FechaVencimiento
        End If
        ' Dates are read-only for automatic purchases and for purchases already Ingresada or
        ' Eliminada, and editable otherwise.
        If _compra.Automatico = True Or _compra.EstatusCompra = EntidadNegocio.General.EnumEstatus.EstadoCompra.Ingresada Or _compra.EstatusCompra = EntidadNegocio.General.EnumEstatus.EstadoCompra.Eliminada Then
            txtFecha.Enabled = False
            txtFechaVenc.Enabled = False
        Else
            txtFecha.Enabled = True
            txtFechaVenc.Enabled = True
        End If

        txtTasaFact.Text = Format(_compra.TasaFactura, "###,###0.00")
        txtEstatus.Text = _compra.EstatusCompra.ToString
        txtExento.Text = Format(_compra.SubtotalExento, "###,###0.00")
        txtGravable.Text = Format(_compra.SubtotalGravado, "###,###0.00")
        txtDescuento.Text = Format(_compra.Descuento, "###,###0.00")
        txtDescuentoDolar.Text = Format(_compra.DescuentoDolar, "###,###0.00")
        txtImpuesto.Text = Format(_compra.MontoImpuesto, "###,###0.00")
        txtTotal.Text = Format(_compra.SubtotalExento + _compra.SubtotalGravado + _compra.MontoImpuesto, "###,###0.00")
        _listMontoManual(0).Total = Format(_compra.Total, "###,###0.00")
        tsProveedor.Text = _compra.Proveedor.Descripcion

        txtExentoDolar.Text = Format(_compra.SubtotalExentoDolar, "###,###0.00")
        txtGravableDolar.Text = Format(_compra.SubtotalGravadoDolar, "###,###0.00")
        txtImpuestoDolar.Text = Format(_compra.MontoImpuestoDolar, "###,###0.00")
        txtTotalDolar.Text = Format(_compra.SubtotalExentoDolar + _compra.SubtotalGravadoDolar + _compra.MontoImpuestoDolar, "###,###0.00")

    End Sub

    ''' <summary>
    ''' On failure the error is shown and _detalleCompra keeps whatever it held before.
    ''' </summary>
    Private Sub ObtenerDetalleCompra()

        Try
            Dim ctrlCompra As New CtrlCompra

            _detalleCompra = ctrlCompra.ObtenerDetalleCompra(_compra.Id)

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the lots of one purchase line into _lotes. On error it shows a message and leaves
    ''' _lotes unchanged.
    ''' </summary>
    Private Sub ObtenerLotes(ByVal _idCompradet As Integer)

        Try
            Dim ctrlCompra As New CtrlCompra

            _lotes = ctrlCompra.ObtenerLotes(_idCompradet)

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' A null list is replaced by an empty one so later LINQ calls on _detalleCompra do not meet
    ''' Nothing. The grid is bound only when there is at least one line, and otherwise stays
    ''' unbound.
    ''' </summary>
    Private Sub MostrarDetalleCompra()

        Try
            dgDetalle.AutoGenerateColumns = False
            dgDetalle.DataSource = Nothing
            If _detalleCompra Is Nothing Then
                _detalleCompra = New List(Of CompraDet)
            End If
            If _detalleCompra.Count > 0 Then dgDetalle.DataSource = _detalleCompra
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Unlike MostrarDetalleCompra there is no null guard, so a Nothing _lotes raises an exception
    ''' that the empty Catch absorbs, leaving the grid unbound.
    ''' </summary>
    Private Sub MostrarLotes()


        Try
            dgInventario.AutoGenerateColumns = False
            dgInventario.DataSource = Nothing
            If _lotes.Count > 0 Then dgInventario.DataSource = _lotes
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Filters the lines by description without regard to case by upper-casing both sides. An empty
    ''' search box matches every line, since Contains("") is true. An exception inside the query is
    ''' swallowed after the grid has already been unbound, so the grid ends up empty.
    ''' </summary>
    Private Sub Buscar()
        Try

            dgDetalle.AutoGenerateColumns = False
            dgDetalle.DataSource = Nothing

            dgDetalle.DataSource = (From a In _detalleCompra Where a.ProductoDescripcion.ToUpper.Contains(MenuInsertarSuprimir1.txtBuscar.Text.ToUpper)
                                    Select a).ToList

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Recomputes the invoice from the lines, but only while the purchase is Abierta or Grabada,
    ''' and colours each total green or red against the stored _compra values, setting
    ''' _hayDiferenciasEnTotales when any differs.
    ''' </summary>
    Private Sub MostrarTotalesFactura()

        Dim subtotalExento As Decimal
        Dim subtotalGravado As Decimal
        Dim impuesto As Decimal
        Dim total As Decimal
        Dim pocentajeIva As Decimal
        Dim descuento As Decimal

        Try

            If _compra.EstatusCompra = EntidadNegocio.General.EnumEstatus.EstadoCompra.Abierta Or _compra.EstatusCompra = EntidadNegocio.General.EnumEstatus.EstadoCompra.Grabada Then


                ' Lines with MontoAlicuota > 0 are the taxable ones. The highest of their
                ' porcentajeIVA is then used for the whole taxable subtotal, and 0 is used when
                ' none exist.
                If _detalleCompra.Exists(Function(x) x.MontoAlicuota > 0) Then
                    pocentajeIva = (From a In _detalleCompra Where a.MontoAlicuota > 0
                                    Select a.porcentajeIVA).Max()
                Else
                    pocentajeIva = 0
                End If


                If txtDescuento.Text = "" Then
                    descuento = 0
                Else
                    ' _descuentoedit picks which box is the source of the discount. Its value is
                    ' copied unchanged into both boxes, so the bolívar and dollar discount show
                    ' the same figure.
                    If _descuentoedit = True Then
                        descuento = txtDescuento.Text
                        txtDescuento.Text = Format(descuento, "###,###0.00")
                        txtDescuentoDolar.Text = Format(descuento, "###,###0.00")
                    Else
                        If _descuentoedit = False Then
                            descuento = txtDescuentoDolar.Text
                            txtDescuentoDolar.Text = Format(descuento, "###,###0.00")
                            txtDescuento.Text = Format(descuento, "###,###0.00")
                        End If
                    End If
                End If

                subtotalExento = (From a In _detalleCompra Where a.MontoAlicuota = 0
                                  Select a.Subtotal).Sum()
                subtotalGravado = (From a In _detalleCompra Where a.MontoAlicuota > 0
                                   Select a.Subtotal).Sum()

                ' The discount is a percentage, rounded to cents and taken off each subtotal. For
                ' example, exento 100 and gravado 200 at 10% give 90 and 180, and with 16% IVA the
                ' tax is 28.80 and the total 298.80.
                If descuento > 0 Then
                    subtotalExento = subtotalExento - Decimal.Round(subtotalExento * (descuento / 100), 2)
                End If

                If descuento > 0 Then
                    subtotalGravado = subtotalGravado - Decimal.Round(subtotalGravado * (descuento / 100), 2)
                End If


                ' The tax is left unrounded here and rounded only in the comparison against the
                ' stored amount below.
                impuesto = subtotalGravado * (pocentajeIva / 100)

                txtTasaFact.Text = Format(_compra.TasaFactura, "###,###0.00")
                total = subtotalExento + subtotalGravado + impuesto

                txtExento.Text = Format(subtotalExento, "###,###0.00")
                txtGravable.Text = Format(subtotalGravado, "###,###0.00")
                txtImpuesto.Text = Format(impuesto, "###,###0.00")
                txtTotal.Text = Format(total, "###,###0.00")


                ' The dollar figures divide the already formatted bolívar text by TasaFactura,
                ' relying on VB's implicit string-to-number conversion. A zero rate throws, and
                ' the empty Catch leaves the remaining fields as they were.
                txtExentoDolar.Text = Format(txtExento.Text / _compra.TasaFactura, "###,###0.00")
                txtGravableDolar.Text = Format(txtGravable.Text / _compra.TasaFactura, "###,###0.00")
                txtImpuestoDolar.Text = Format(txtImpuesto.Text / _compra.TasaFactura, "###,###0.00")
                txtTotalDolar.Text = Format(txtTotal.Text / _compra.TasaFactura, "###,###0.00")

                ' The flag is reset before the four checks, so it reflects only this
                ' recalculation. Each check compares the stored value with the recomputed one
                ' rounded to two decimals.
                _hayDiferenciasEnTotales = False
                If _compra.SubtotalExento <> Decimal.Round(subtotalExento, 2) Then
                    txtExento.ForeColor = Color.Red
                    txtExentoDolar.ForeColor = Color.Red
                    _hayDiferenciasEnTotales = True
                Else
                    txtExento.ForeColor = Color.Green
                    txtExentoDolar.ForeColor = Color.Green
                End If


                If _compra.SubtotalGravado <> Decimal.Round(subtotalGravado, 2) Then
                    txtGravable.ForeColor = Color.Red
                    txtGravableDolar.ForeColor = Color.Red
                    _hayDiferenciasEnTotales = True
                Else
                    txtGravable.ForeColor = Color.Green
                    txtGravableDolar.ForeColor = Color.Green
                End If

                If _compra.MontoImpuesto <> Decimal.Round(impuesto, 2) Then
                    txtImpuesto.ForeColor = Color.Red
                    txtImpuestoDolar.ForeColor = Color.Red
                    _hayDiferenciasEnTotales = True
                Else
                    txtImpuesto.ForeColor = Color.Green
                    txtImpuestoDolar.ForeColor = Color.Green
                End If

                If _compra.Total <> Decimal.Round(total, 2) Then
                    txtTotal.ForeColor = Color.Red
                    txtTotalDolar.ForeColor = Color.Red
                    _hayDiferenciasEnTotales = True
                Else
                    txtTotal.ForeColor = Color.Green
                    txtTotalDolar.ForeColor = Color.Green
                End If

            End If
        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region "Metodos de Inicializacion"

    ''' <summary>
    ''' Applies the combo-cell behaviour to dgInventario before the rest of the setup. The form is
    ''' then locked and cleared, so nothing is editable until a purchase is created. Any exception
    ''' during setup is ignored.
    ''' </summary>
    Private Sub frmRecepcionMercancia2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Presentacion.Plantilla.CeldaComboValor.Aplicar(dgInventario)
        Try
            CargarUbicacionesEngridInventario()
            BloquearPantalla()
            LimpiarPantalla()
            ObtenerParametros()
            ObtenerValorAutomatico()
            HelpTopicID = 53
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Disables each container in turn. Each one is passed through a Control variable and then
    ''' assigned back to its field.
    ''' </summary>
    Private Sub BloquearPantalla()

        Dim pantalla As Control = dgDetalle
        UtilidadPlantilla.DesHabilitarControles(pantalla, True)
        dgDetalle = pantalla

        pantalla = dgInventario
        UtilidadPlantilla.DesHabilitarControles(pantalla, True)
        dgInventario = pantalla

        pantalla = tpCabecera
        UtilidadPlantilla.DesHabilitarControles(pantalla, True)
        tpCabecera = pantalla

        pantalla = MenuInsertarSuprimir1
        UtilidadPlantilla.DesHabilitarControles(pantalla, True)
        MenuInsertarSuprimir1 = pantalla

        pantalla = ToolStrip1
        UtilidadPlantilla.DesHabilitarControles(pantalla, True)
        ToolStrip1 = pantalla
        ' Set after all the disable calls, so no earlier call in this method can leave this button
        ' off.
        tsbAutomatico.Enabled = True

    End Sub

    Private Sub DesbloquearPantalla()

        Dim pantalla As Control = dgDetalle
        UtilidadPlantilla.HabilitarControles(pantalla, True)
        dgDetalle = pantalla

        pantalla = dgInventario
        UtilidadPlantilla.HabilitarControles(pantalla, True)
        dgInventario = pantalla

        pantalla = tpCabecera
        UtilidadPlantilla.HabilitarControles(pantalla, True)
        tpCabecera = pantalla

        pantalla = MenuInsertarSuprimir1
        UtilidadPlantilla.HabilitarControles(pantalla, True)
        MenuInsertarSuprimir1 = pantalla

        pantalla = ToolStrip1
        UtilidadPlantilla.HabilitarControles(pantalla, True)
        ToolStrip1 = pantalla

    End Sub

    ''' <summary>
    ''' Clears every container and then resets _listMontoManual to one empty CompraCab.
    ''' Mostrarcompra relies on that element at index 0.
    ''' </summary>
    Private Sub LimpiarPantalla()

        Dim pantalla As Control = dgDetalle
        UtilidadPlantilla.LimpiarControles(pantalla)
        dgDetalle = pantalla

        pantalla = dgInventario
        UtilidadPlantilla.LimpiarControles(pantalla)
        dgInventario = pantalla

        pantalla = tpCabecera
        UtilidadPlantilla.LimpiarControles(pantalla)
        tpCabecera = pantalla

        pantalla = MenuInsertarSuprimir1
        UtilidadPlantilla.LimpiarControles(pantalla)
        MenuInsertarSuprimir1 = pantalla

        pantalla = ToolStrip1
        UtilidadPlantilla.LimpiarControles(pantalla)
        ToolStrip1 = pantalla

        tsProveedor.Text = ""
        _listMontoManual = New List(Of EntidadNegocio.MMS.CompraCab)
        Dim vMoneda As EntidadNegocio.MMS.CompraCab = New EntidadNegocio.MMS.CompraCab
        _listMontoManual.Add(vMoneda)

    End Sub

#End Region

#Region "Metodos Transaccionales"

    ''' <summary>
    ''' Writes the editable header text back into _compra. The Id and discounts go through implicit
    ''' conversion, so non-numeric text raises an exception to the caller.
    ''' </summary>
    Private Sub AsociarDatosCompra()

        _compra.Id = txtId.Text
        _compra.NumeroFactura = txtFactura.Text
        _compra.NumeroControl = txtControl.Text
        _compra.Descuento = txtDescuento.Text
        _compra.DescuentoDolar = txtDescuentoDolar.Text

    End Sub

    Public Function ValidarFechaExp(ByVal Fecha As String) As Boolean
        ' Accepts a month 01–12 followed by a year 1900–2999, as in 052025. The pattern has no
        ' anchors, so IsMatch succeeds if such a run appears anywhere in the text.
        Return System.Text.RegularExpressions.Regex.IsMatch(Fecha, "(((0[123456789]|10|11|12)(([1][9][0-9][0-9])|([2][0-9][0-9][0-9]))))")
    End Function

    ''' <summary>
    ''' Expiry dates are checked only for suppliers that are not service suppliers. EndEdit commits
    ''' the cell being typed in so its value is the one validated. Exceptions are rethrown to the
    ''' caller.
    ''' </summary>
    Private Function ValidarFecha() As Boolean

        Try
            If _compra.Proveedor.Servicio = False Then
                dgInventario.EndEdit()
                For Each row As DataGridViewRow In dgInventario.Rows
                    ' A row with an empty expiry is skipped; the rows after it are still
                    ' examined.
                    If row.Cells("ColFechaExpira").Value = "" Then
                        Continue For
                    End If
                    ' The first row with a non-matching expiry stops the loop with a warning and
                    ' makes the result False.
                    If row.Cells("ColFechaExpira").Value <> "" And ValidarFechaExp(row.Cells("ColFechaExpira").Value) = False Then

                        MessageBox.Show("Dato invalido. La fecha  debe tener el formato: MMYYYY", "Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Return False
                    End If

                    ' The cell value is compared numerically under late binding, so a value that
                    ' converts to a number below 6 is rejected with the same format message.
                    If row.Cells("ColFechaExpira").Value < 6 Then

                        MessageBox.Show("Dato invalido. La fecha  debe tener el formato: MMYYYY ", "Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Return False
                    End If
                Next
            End If
            Return True
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Every row is visited, and the result is True if any bound CompraDet is selected. An unbound
    ''' grid has no rows and yields False.
    ''' </summary>
    Private Function Verificarchecks() As Boolean
        Dim checkmarcado As Boolean = False
        For Each Row As DataGridViewRow In dgDetalle.Rows
            Dim fila As CompraDet = Row.DataBoundItem
            If fila.Seleccionado = True Then
                checkmarcado = True
            End If
        Next
        Return checkmarcado
    End Function

    ''' <summary>
    ''' Sets the flag on the bound CompraDet objects themselves. Refresh then repaints the grid so
    ''' the checkboxes show the new values.
    ''' </summary>
    Private Sub MarcarLista(ByVal valor As Boolean)

        For Each row As DataGridViewRow In dgDetalle.Rows
            Dim fila As CompraDet = row.DataBoundItem
            fila.Seleccionado = valor
        Next

        dgDetalle.Refresh()

    End Sub
#End Region

#Region "Eventos"

    Private Sub MarcarTodosToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MarcarTodosToolStripMenuItem.Click
        ' Commits a pending checkbox edit first so it cannot overwrite the value MarcarLista sets.
        dgDetalle.EndEdit()
        MarcarLista(True)
    End Sub

    Private Sub DesmarcarTodosToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DesmarcarTodosToolStripMenuItem.Click
        dgDetalle.EndEdit()
        MarcarLista(False)
    End Sub
#End Region

    ''' <summary>
    ''' Clears the form and asks for a supplier. Only when the dialog returns OK is a purchase
    ''' created for that supplier, reloaded by its new id, shown and unlocked. On cancel the form
    ''' stays cleared and locked.
    ''' </summary>
    Private Sub MenuMaestro1_MenuNuevo(sender As Object, e As EventArgs) Handles MenuMaestro1.MenuNuevo
        Try
            LimpiarPantalla()
            ObtenerValorAutomatico()
            Dim compraId As Integer
            Dim ctrlCompra As New CtrlCompra
            Dim proveedor As Integer
            Dim catalogo As New frmCatalagoPlus(EntidadNegocio.General.EnumCatalago.Catalogo.Proveedor, 2, False, Nothing, Nothing, 0, Nothing)
            catalogo.ShowDialog()
            If catalogo.DialogResult = Windows.Forms.DialogResult.OK Then
                proveedor = catalogo.Proveedores(0).Id
                compraId = ctrlCompra.CrearCompra(proveedor)
                ObtenerCompra(compraId)
                Mostrarcompra()
                tsProveedor.Text = catalogo.Proveedores(0).Descripcion
                MenuMaestro1.ControlBotonesMenu(Presentacion.Plantilla.MenuMaestro.AccionMenu.AccionNuevo)
                DesbloquearPantalla()
                tsbOpciones.Enabled = False
                tslProveedor.Enabled = True
                Dim comportamiento As New List(Of Comportamiento)
                Dim proveed As New CtrlProveedor
                comportamiento = proveed.ObtenerComportamiento(_compra.Proveedor.Id)
                ' Purchase orders cannot be attached for service suppliers.
                If _compra.Proveedor.Servicio = True Then
                    tsbOrdenCompra.Enabled = False
                Else tsbOrdenCompra.Enabled = True
                End If
                ' The lots grid stays disabled after unlocking, and ConfirmarTotales runs last,
                ' once _compra and the header fields are filled.
                dgInventario.Enabled = False
                FichaProductoToolStripMenuItem.Enabled = False
                ConfirmarTotales()
            End If

        Catch ex As Exception

        End Try
    End Sub

End Class
