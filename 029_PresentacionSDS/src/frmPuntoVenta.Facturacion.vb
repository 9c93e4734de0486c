' Runs the invoicing side of the point-of-sale form: startup checks, running totals, pausing a
' sale and turning the pending dispatch order into an invoice. The Shown handler checks the
' station, register opening, dates and cashier, then prepares the customer display and reloads any
' pending order into the lines grid. While the sale is edited, TotalBixolon and the grid handlers
' refresh the labels, and the selected line drives the catalogue, equivalents and generics grids.
' Facturar and the pause menu both re-read the same pending order by register number and status,
' update it, then reset the screen through CancelarOperacion. The shared state is _FacturaCab,
' _caja, _aperturacaja and the bolBuscar flag.
Imports EntidadNegocio
Imports LogicaNegocio
Imports EntidadNegocio.MMS
Imports LogicaNegocio.MMS
Imports EntidadNegocio.SDS
Imports LogicaNegocio.SDS
Imports System.Threading
Imports EntidadNegocio.CMS
Imports EntidadNegocio.FMS
Imports LogicaNegocio.FMS

Partial Public Class frmPuntoVenta

    Inherits Presentacion.Plantilla.FrmPlantilla


#Region "ATRIBUTOS"

    ''' <summary>
    ''' Fiscal printer controller used by Facturar only when Configuracion.UsaImpresorafiscal is
    ''' set; Facturar sets it to Nothing when it runs to the end without an exception.
    ''' </summary>
    Private WithEvents _ctrlimpresorafiscal As LogicaNegocio.SDS.CtrlImpresoraFiscal

#End Region

    ''' <summary>
    ''' Any exception is shown to the cashier; labels set before the failing step keep their new values and
    ''' the rest keep their old ones. Counts by kind come from _FacturaCab.FacturaDet, not from the
    ''' grid.
    ''' </summary>
    Private Sub TotalBixolon()
        Try
            ' Sums every grid row, the empty entry row included; an empty cell converts to 0, and
            ' the Double sum is rounded to Integer on assignment, so 1.5 plus 1 gives 2.
            Dim intnumeroitems As Integer = Aggregate x In dgProductos.Rows.Cast(Of DataGridViewRow)()
                                            Into Sum(CDbl(x.Cells("Cantidad").Value))
            lblNumeroArticulos.Text = intnumeroitems


            ' Discount is per unit, so it is multiplied by quantity: 2 units with 1.50 off each
            ' add 3.00.
            Dim dbldescuento As Double = Aggregate x In dgProductos.Rows.Cast(Of DataGridViewRow)()
                                         Into Sum(CDbl(x.Cells("DescuentoUnitario").Value) * CDbl(x.Cells("Cantidad").Value))
            lblDescuento.Text = Format(dbldescuento, "###,###0.00")

            Dim dblsubtotal As Double = Aggregate x In dgProductos.Rows.Cast(Of DataGridViewRow)()
                                        Into Sum(CDbl(x.Cells("Precio").Value) * CDbl(x.Cells("Cantidad").Value))
            lblSubTotal.Text = Format(dblsubtotal, "###,###0.00")

            Dim dblimpuesto As Double = Aggregate x In dgProductos.Rows.Cast(Of DataGridViewRow)()
                                        Into Sum(CDbl(x.Cells("Impuesto").Value))
            lblImpuesto.Text = Format(dblimpuesto, "###,###0.00")

            Dim dbltotal As Double = Aggregate x In dgProductos.Rows.Cast(Of DataGridViewRow)()
                                     Into Sum(CDbl(x.Cells("Total").Value))
            ' Total to pay is rebuilt from the formatted subtotal and discount labels, so both
            ' enter rounded to two places: 100.00 minus 3.00 plus 15.50 tax gives 112.50.
            lblTotalAPagar.Text = Format(CDbl(lblSubTotal.Text) - CDbl(lblDescuento.Text) + dblimpuesto, "###,###0.00")

            'MOSTRAR CANTIDADES DE ARTICULOS POR TIPOS
            Dim intCantidadControlados As Integer = Aggregate _fact In _FacturaCab.FacturaDet
                                                        Where _fact.Producto.Controlado
                                                        Into Sum(_fact.Cantidad)
            lblControlados.Text = intCantidadControlados

            Dim intCantidadPsicotropicos As Integer = Aggregate _fact In _FacturaCab.FacturaDet
                                                      Where _fact.Producto.Psicotropico
                                                      Into Sum(_fact.Cantidad)
            lblPsicotropicos.Text = intCantidadPsicotropicos

            ' Contains is a case-sensitive substring match on the type description.
            ' A line read back from its dispatch order has no type and counts in none.
            Dim intCantidadMiscelaneos As Integer = Aggregate _fact In _FacturaCab.FacturaDet
                                                    Where _fact.Producto.Tipo IsNot Nothing AndAlso _fact.Producto.Tipo.Descripcion.Contains("Miscelaneos")
                                                    Into Sum(_fact.Cantidad)
            lblMiscelaneos.Text = intCantidadMiscelaneos

            Dim intCantidadMedicinas As Integer = Aggregate _fact In _FacturaCab.FacturaDet
                                                  Where _fact.Producto.Tipo IsNot Nothing AndAlso _fact.Producto.Tipo.Descripcion.Contains("Medicinas")
                                                  Into Sum(_fact.Cantidad)
            lblMedicinas.Text = intCantidadMedicinas

            Dim intCantidadNaturales As Integer = Aggregate _fact In _FacturaCab.FacturaDet
                                                  Where _fact.Producto.Tipo IsNot Nothing AndAlso _fact.Producto.Tipo.Descripcion.Contains("Naturales")
                                                  Into Sum(_fact.Cantidad)
            lblNaturales.Text = intCantidadNaturales

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    ''' <summary>
    ''' Only the article count is refreshed when rows go; the money labels keep their values until
    ''' TotalBixolon runs again.
    ''' </summary>
    Private Sub dgProductos_RowsRemoved(sender As Object, e As DataGridViewRowsRemovedEventArgs) Handles dgProductos.RowsRemoved
        Try

            Dim intnumeroitems As Integer = Aggregate x In dgProductos.Rows.Cast(Of DataGridViewRow)()
                                        Into Sum(CDbl(x.Cells("Cantidad").Value))
            lblNumeroArticulos.Text = intnumeroitems

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub dgProductos_SelectionChanged(sender As Object, e As EventArgs) Handles dgProductos.SelectionChanged
        CargarSeleccionDeProductosEnCatalogo()


    End Sub
    ''' <summary>
    ''' Fills the catalogue with the products matching the selected line, looked up by the values in
    ''' columns 0 and 3, so the grid's column order matters.
    ''' </summary>
    Private Sub CargarSeleccionDeProductosEnCatalogo()
        Try
            ' The last row is the entry row, which has no product yet; a null CurrentRow throws
            ' here and ends in the error message.
            If dgProductos.CurrentRow.Index < dgProductos.RowCount - 1 Then
                _listcatalogoproductos = _ctrlproducto.ObtenerItemsLightPorPrecio(dgProductos.CurrentRow.Cells(0).Value, dgProductos.CurrentRow.Cells(3).Value)
                If _listcatalogoproductos.Count > 0 Then
                    dgCatalogo.DataSource = Nothing
                    dgCatalogo.DataSource = _listcatalogoproductos
                    ' After rebinding, the catalogue's current row is normally its first, so the
                    ' detail panels show that product.
                    CargarDatosSeleccion(dgCatalogo.CurrentRow.Index)
                Else
                    dgCatalogo.DataSource = Nothing
                End If
                bolBuscar = False
            Else
                ' On the entry row only the location grid is cleared; the catalogue keeps what it
                ' showed.
                dgUbicacion.DataSource = Nothing
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    ''' <summary>
    ''' Case-insensitive scan of the open forms for one named FRMCUADRECAJA; true on the first
    ''' match.
    ''' </summary>
    Private Function FormularioCuadreCajaEstaCargado() As Boolean
        ' Busca la instancia por el nombre de la clase 
        Dim NumeroDeFormulario As Integer
        For NumeroDeFormulario = 0 To Application.OpenForms.Count - 1
            If UCase(Application.OpenForms.Item(NumeroDeFormulario).Name) = "FRMCUADRECAJA" Then
                Return True
            End If
        Next NumeroDeFormulario
        Return False
    End Function
    ''' <summary>
    ''' Runs the startup checks in order, and the first one that fails shows a warning, disposes the
    ''' form and stops; only when all pass are the display and the pending sale prepared.
    ''' </summary>
    Private Sub frmPuntoVenta_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Try

            If FormularioCuadreCajaEstaCargado() Then
                MessageBox.Show("El Cuadre de Caja esta Activo. La Facturación No Procede", "Punto de Venta", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Me.Dispose()
                Exit Sub
            End If
            'Obtiene la Caja asociada a la computadora que esta ejecutando el aplicativo
            _caja = _ctrlcaja.ObtenerCajaPorEstacion(My.Computer.Name)
            If IsNothing(_caja) Then
                MessageBox.Show("Estación No Configurada Para Punto De Venta.!", "Punto de Venta", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Me.Dispose()
                Exit Sub
            End If

            ' The register was found by station name, but the name is compared again, without
            ' regard to case, before it is used.
            If UCase(_caja.NombreEstacion) <> UCase(My.Computer.Name) Then
                MessageBox.Show("Estación no Configurada para Punto de Venta.!", "Punto de Venta", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Me.Dispose()
                Exit Sub
            End If

            'Obtiene la ultima Apertura de la caja

            _aperturacaja = _ctrlaperturacaja.ObtenerUltimaApertura(_caja.NumeroCaja)
            If IsNothing(_aperturacaja) Then
                MessageBox.Show("No Existe Apertura de Caja.!" & vbCr & "Debe Aperturar la Caja para Facturar.", "Punto de Venta", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Me.Dispose()
                Exit Sub
            Else
                ' Status BL means a blocked opening and CE a closed one; both stop invoicing.
                If _aperturacaja.Status = "BL" Then
                    MessageBox.Show("Apertura de Caja Bloqueada.!", "Punto de Venta", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Me.Dispose()
                    Exit Sub
                End If
            End If

            If _aperturacaja.Status = "CE" Then
                MessageBox.Show("No Existe Apertura de Caja.!" & vbCr & "Debe Aperturar la Caja para Facturar.", "Punto de Venta", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Me.Dispose()
                Exit Sub
            End If

            ' Opening date is compared with the station clock as yyyyMMdd text; with the server
            ' check that follows, the opening has to match the server's day too.
            If Format(_aperturacaja.FechaApertura, "yyyyMMdd") <> Format(Date.Now, "yyyyMMdd") Then
                MessageBox.Show("Fecha Apertura de Caja no Corresponde con la Fecha del Sistema.!", "Punto de Venta", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Me.Dispose()
                Exit Sub
            End If
            Dim dtmfecha As Date = New LogicaNegocio.CMS.CtrlConfiguracion().ObtenerFechaServidor()
            If FormatDateTime(Date.Now, DateFormat.ShortDate) <> FormatDateTime(dtmfecha, DateFormat.ShortDate) Then
                MessageBox.Show("La Fecha de la Estación es Diferente a la Fecha del Servidor.!" & vbCr & _
                                "Se Recomienda Configurar la Fecha de la Estación." & vbCr & _
                                "Fecha del Servidor:" & dtmfecha, "Apertura de Caja", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Me.Dispose()
                Exit Sub
            End If

            ' An opening held by another user stops the form; that user's record is loaded only to
            ' put their name in the message.
            If Not _aperturacaja.UsuarioCajero.Codigo = EntidadNegocio.CMS.Configuracion.USUARIO.Codigo Then
                Dim ctrlusuario As New LogicaNegocio.RALBETO.CtrlUsuario
                _aperturacaja.UsuarioCajero = ctrlusuario.ObtenerItem(_aperturacaja.UsuarioCajero.Codigo)
                ctrlusuario = Nothing
                MessageBox.Show("Existe una Apertura Activa del Usuario:" & vbCr & _
                                _aperturacaja.UsuarioCajero.Nombre, "Punto de Venta", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Me.Dispose()
                Exit Sub
            End If
            cellTextBox.Focus()
            ' The serial port is opened before the model is set and before any text is sent.
            AbrirPuertoSerialDisplay()
            ConfigurarModeloDisplay()
            MostrarMensajeInicialDisplay(_caja.MensajeInicialDisplay1, _caja.MensajeInicialDisplay2)

            'Busca si hay una Ordendespacho sin facturar mas reciente y la muestra en el puntode venta, una ves mostrada se procede a facturar

            ValidarSiExisteOrdenDeDespacho()
            MostrarAutoServicio()

        Catch ex As Exception
            ' Any exception during startup also closes the form.
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Dispose()
        End Try

    End Sub


#Region "PAGAR FACTURAS"

    ''' <summary>
    ''' Invoices the pending order: saves the customer on it, prints on the fiscal printer if one is
    ''' used, saves the invoice with the payments and resets the screen. If the printer is off or
    ''' printing fails, nothing is saved and the sale stays on screen without a message.
    ''' </summary>
    Private Sub Facturar()
        Try
            Dim impresoraPrendida As Boolean
            Dim imprimioFactura As Boolean
            Dim intNumeroFactura As Integer
            Me.Cursor = Cursors.WaitCursor

            Dim ctrlOrdenDespacho As New LogicaNegocio.SDS.CtrlOrdenDespacho
            Dim _FacturaCabAnt As New FacturaCab
            ' The order header is re-read by register and EnPedido status; its lines are then
            ' taken from memory rather than reloaded. If no order is found, the next line throws
            ' and the catch shows it.
            _FacturaCabAnt = ctrlOrdenDespacho.ObtenerItemCab(_caja.NumeroCaja, EntidadNegocio.General.EnumEstatus.EstadoOrdenDespacho.EnPedido, EntidadNegocio.General.EnumBuscarPor.OrdenDespacho.Estatus, False, True)
            _FacturaCabAnt.FacturaDet = _FacturaCab.FacturaDet
            ' If writing the customer code to the order fails, the method does nothing else.
            If ctrlOrdenDespacho.ActualizarCab(CInt(_FacturaCabAnt.NumeroOrdendespacho), _FacturaCab.Cliente.Codigo, EntidadNegocio.General.EnumBuscarPor.OrdenDespacho.NumeroCliente) Then
                'PUNTO DE INTEGRACION
                impresoraPrendida = True
                If Configuracion.UsaImpresorafiscal Then
                    impresoraPrendida = _ctrlimpresorafiscal.ImpresoraEstaPrendida(EntidadNegocio.General.EnumImpresoras.Impresoras.ImpresoraFiscal)
                End If
                If impresoraPrendida Then
                    _FacturaCabAnt.Cliente = _FacturaCab.Cliente
                    If Configuracion.UsaImpresorafiscal Then
                        ' Invoice number is the printer's last invoice plus one, read before the
                        ' new one is printed.
                        intNumeroFactura = _ctrlimpresorafiscal.ObtenerUltimaFactura(_caja.TipoImpresoraFiscal) + 1
                        SendKeys.Send(Keys.Enter)
                        imprimioFactura = _ctrlimpresorafiscal.ImprimirFacturaFiscal(_caja.TipoImpresoraFiscal, _FacturaCabAnt, _listfacturapago, 0, False)
                    Else
                        ' Without a fiscal printer the number is the sum of day, month, year,
                        ' hour, minute and second: a clock sum, not a sequence.
                        intNumeroFactura = Date.Now.Day + Date.Now.Month + Date.Now.Year + Date.Now.Hour + Date.Now.Minute + Date.Now.Second
                        imprimioFactura = True
                    End If
                    ' The display shows the customer and the change before the invoice is saved.
                    MostrarClienteDisplay(_FacturaCabAnt.ClienteNombre, _sucambio)
                    If imprimioFactura Then
                        If New CtrlFactura().Guardar(CInt(_FacturaCabAnt.NumeroOrdendespacho), _aperturacaja.NumeroApertura, intNumeroFactura, _listfacturapago, 0, 0) = True Then
                            ' The dialog is built before CancelarOperacion because it reads the
                            ' customer name and total, which the reset replaces with a new empty
                            ' document.
                            Dim frmmensajeventa As New frmMensajeVenta(_FacturaCab.Cliente.Nombre, intNumeroFactura, lblTotalAPagar.Text, _supago, _sucambio, False)
                            CancelarOperacion()
                            frmmensajeventa.ShowDialog(Me)
                            frmmensajeventa.Dispose()

                            MostrarAutoServicio()
                            MostrarMensajeInicialDisplay("GRACIAS POR SU", "COMPRA")
                            ' Blocks the UI thread for three seconds so the thank-you text stays
                            ' on the display before the welcome lines return.
                            Threading.Thread.Sleep(3000)
                            MostrarMensajeInicialDisplay(_caja.MensajeInicialDisplay1, _caja.MensajeInicialDisplay2)

                        End If
                    End If
                End If
            End If
            _FacturaCabAnt = Nothing
            _ctrlimpresorafiscal = Nothing
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            ' The wait cursor is restored on failure too.
            Me.Cursor = Cursors.Default
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

    Private Sub MenuPuntoVenta1_MenuPausar(sender As Object, e As EventArgs) Handles MenuPuntoVenta1.MenuPausar
        ' More than one row means at least one product line besides the entry row.
        If dgProductos.Rows.Count > 1 Then
            ' An open catalogue search is ended first so the entry cell gets its text back.
            If bolBuscar Then
                CancelarBusquedaCatalogo()
            End If
            ' The prompt starts with the current observation, and the reply is uppercased; Cancel
            ' or an empty reply returns an empty string, and nothing is changed.
            Dim strObservacion As String = UCase(InputBox("Ingrese alguna Observación para Pausar la Venta", "Pausar Venta", _FacturaCab.Observacion))
            If strObservacion <> "" Then
                Dim ctrlOrdenDespacho As New LogicaNegocio.SDS.CtrlOrdenDespacho
                Dim _FacturaCabAnt As New FacturaCab
                _FacturaCabAnt = ctrlOrdenDespacho.ObtenerItemCab(_caja.NumeroCaja, EntidadNegocio.General.EnumEstatus.EstadoOrdenDespacho.EnPedido, EntidadNegocio.General.EnumBuscarPor.OrdenDespacho.Estatus, False, True)
                ' AndAlso: the order is set to Pausada only after its observation has been saved,
                ' and the screen is cleared only when both updates succeed.
                If ctrlOrdenDespacho.ActualizarCab(CInt(_FacturaCabAnt.NumeroOrdendespacho), strObservacion, EntidadNegocio.General.EnumBuscarPor.OrdenDespacho.Observacion) AndAlso _
                   ctrlOrdenDespacho.ActualizarCab(CInt(_FacturaCabAnt.NumeroOrdendespacho), EntidadNegocio.General.EnumEstatus.EstadoOrdenDespacho.Pausada, EntidadNegocio.General.EnumBuscarPor.OrdenDespacho.Estatus) Then
                    CancelarOperacion()
                    MostrarAutoServicio()
                    dgProductos.Focus()
                    dgProductos.BeginEdit(True)
                    cellTextBox.Focus()
                End If
                ctrlOrdenDespacho = Nothing
                _FacturaCabAnt = Nothing
            End If
        Else
            MessageBox.Show("Debe Seleccionar un Producto Para Pausar La Venta.!", "Presupuesto", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub

#Region "Pantalla y catálogo"

    ''' <summary>
    ''' Shows the equivalents, generics, active ingredient and flags of the catalogue row given.
    ''' </summary>
    Private Sub CargarDatosSeleccion(fila As Long)
        Try
            ' Product id is read from column 0 of the given catalogue row.
            Dim _idproducto As Integer = CType(dgCatalogo.Rows(CInt(fila)).Cells(0).Value, Integer)
            _listequivalencias = _ctrlproducto.ObtenerEquivalentesPorPrecio(_idproducto)
            dgEquivalencias.DataSource = Nothing
            dgEquivalencias.DataSource = _listequivalencias
            _listgenericos = _ctrlproducto.ObtenerGenericosPorPrecio(_idproducto)
            dgGenericos.DataSource = Nothing
            dgGenericos.DataSource = _listgenericos
            Dim producto As Producto = _ctrlproducto.ObtenerItemFull(_idproducto)
            ' If the product has no active ingredient this throws after the equivalents and
            ' generics grids were already refilled.
            txtPrincipioActivo.Text = producto.PrincipioActivo.Descripcion
            lblRecipe.Visible = producto.NecesitaRecipe
            lblPsicotropico.Visible = producto.Controlado
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Ends a catalogue search and puts the typed text back in the entry cell.
    ''' </summary>
    Private Sub CancelarBusquedaCatalogo()
        Try
            dgCatalogo.DataSource = Nothing
            cellTextBox.Text = strUltimoProducto
            cellTextBox.SelectionStart = 0
            ' Selecting all the restored text lets the next keystroke replace it.
            cellTextBox.SelectionLength = cellTextBox.Text.Length
            cellTextBox.Focus()
            bolBuscar = False
            ' The message panel is hidden and the category strip shown again; any error here is
            ' swallowed without a message.
            tlpMensaje.Visible = False
            sstRubros.Visible = True
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Clears the sale: lines, catalogue and a new empty document with its entry row.
    ''' </summary>
    Private Sub CancelarOperacion()
        Try
            dgProductos.Rows.Clear()
            strUltimoProducto = ""
            dgCatalogo.DataSource = Nothing
            ' The new document gets an empty customer and an empty line list, so the tallies in
            ' TotalBixolon come out as zero rather than failing on Nothing.
            _FacturaCab = New FacturaCab
            _FacturaCab.Cliente = New Cliente
            _FacturaCab.FacturaDet = New List(Of FacturaDet)
            bolBuscar = False
            MostrarDetalle()
            dgProductos.BeginEdit(True)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Brings back this register's open dispatch order (a sale not yet invoiced) with its lines.
    ''' </summary>
    Private Sub ValidarSiExisteOrdenDeDespacho()
        ' There is no Try here: an exception goes to the caller, and in the Shown handler that
        ' closes the form.
        Dim ctrlOrdenDespacho As New CtrlOrdenDespacho
        Dim _orden As FacturaCab = ctrlOrdenDespacho.ObtenerItemCab(_caja.NumeroCaja, EntidadNegocio.General.EnumEstatus.EstadoOrdenDespacho.EnPedido, EntidadNegocio.General.EnumBuscarPor.OrdenDespacho.Estatus, False, True)
        If _orden Is Nothing Then Exit Sub
        _orden.FacturaDet = ctrlOrdenDespacho.ObtenerItemsDet(CInt(_orden.NumeroOrdendespacho), True)
        ' An order without lines is not restored and the current screen is kept.
        If _orden.FacturaDet Is Nothing OrElse _orden.FacturaDet.Count = 0 Then Exit Sub
        ' The screen is cleared before the order is assigned, since CancelarOperacion itself
        ' replaces _FacturaCab.
        CancelarOperacion()
        _FacturaCab = _orden
        ' Later code reads the customer's fields, so a missing customer is replaced with an empty
        ' one.
        If _FacturaCab.Cliente Is Nothing Then _FacturaCab.Cliente = New Cliente
        MostrarDetalle()
        dgProductos.BeginEdit(True)
    End Sub

    ''' <summary>
    ''' A self-service station (Configuracion.PuntoDeVentaAutoServicio) shows only the sale: the
    ''' product information is hidden and the entry cell takes the focus.
    ''' </summary>
    Private Sub MostrarAutoServicio()
        GroupBox2.Visible = Not Configuracion.PuntoDeVentaAutoServicio
        If dgProductos.RowCount > 0 Then
            ' Puts the current cell in column 1 of the last row, the entry row, and opens it for
            ' editing; with no rows nothing moves.
            dgProductos.CurrentCell = dgProductos.Rows(dgProductos.RowCount - 1).Cells(1)
            dgProductos.BeginEdit(True)
        End If
    End Sub

    Private Sub AbrirPuertoSerialDisplay()
        ' Each display call builds its own CtrlDisplay and does nothing when the register has no
        ' display.
        If _caja.UsaDisplay Then Call New CtrlDisplay().AbrirPuertoSerial(_caja.TipoDisplay, _caja.PuertoDisplay)
    End Sub

    Private Sub ConfigurarModeloDisplay()
        ' Val reads the leading number of the model text: "2A" gives 2, and text with no leading
        ' digits gives 0.
        If _caja.UsaDisplay Then Call New CtrlDisplay().ConfigurarModelo(_caja.TipoDisplay, CInt(Val(_caja.ModeloDisplay)))
    End Sub

    Private Sub MostrarMensajeInicialDisplay(linea1 As String, linea2 As String)
        If Not _caja.UsaDisplay Then Exit Sub
        Dim _ctrldisplay As New CtrlDisplay
        ' The display is cleared, then each text is written at column 1 of rows 1 and 2.
        _ctrldisplay.LimpiarDisplay(_caja.TipoDisplay)
        _ctrldisplay.EnviarTextoDisplay(_caja.TipoDisplay, linea1, 1, 1)
        _ctrldisplay.EnviarTextoDisplay(_caja.TipoDisplay, linea2, 2, 1)
    End Sub

    Private Sub MostrarClienteDisplay(cliente As String, cambio As Double)
        ' The second row carries the change, e.g. 12.5 shows as "CAMBIO: 12.50".
        MostrarMensajeInicialDisplay(cliente, "CAMBIO: " & Format(cambio, "###,###0.00"))
    End Sub

#End Region

End Class
