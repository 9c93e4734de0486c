Imports EntidadNegocio.FMS
Imports EntidadNegocio.General
Imports EntidadNegocio.MMS
Imports EntidadNegocio.SDS
Imports LogicaNegocio.SDS
Imports Presentacion.Plantilla

''' <summary>
''' What MenuPuntoVenta1 asks of the sale: invoice it through frmPagoVenta and the print queue,
''' pause it and bring it back, save it as a budget or take a budget in, cancel it, and leave.
''' </summary>
Partial Class frmPuntoVentaNew
    Inherits Presentacion.Plantilla.FrmPlantilla

#Region "Documento"
    ''' <summary>
    ''' An empty document: no lines, no order, no customer.
    ''' </summary>
    Private Sub LimpiarVenta()
        _FacturaCab = New FacturaCab
        _FacturaCab.FacturaDet = New List(Of FacturaDet)
        _FacturaCab.Cliente = New Cliente
        _listfacturapago = New List(Of FacturaPago)
        _supago = 0
        _sucambio = 0
        _BaseIGTF = 0D
        _IGTF = 0D
        dgCatalogo.DataSource = Nothing
        _listcatalogoproductos = New List(Of ProductoDet)
        bolBuscar = False
        strUltimoProducto = ""
        MenuInsertarSuprimir1.txtBuscar.Text = ""
        tlpMensaje.Visible = False
        MostrarDetalle()
        MenuInsertarSuprimir1.txtBuscar.Focus()
    End Sub

    ''' <summary>
    ''' Brings back this register's open order (a sale, or a budget in budget mode) with its lines.
    ''' </summary>
    Private Sub ValidarSiExisteOrdenDeDespacho()
        Dim _orden As FacturaCab = New CtrlOrdenDespacho().ObtenerItemCab(_caja.NumeroCaja, EnumEstatus.EstadoOrdenDespacho.EnPedido,
            EnumBuscarPor.OrdenDespacho.Estatus, _modoModulo = EnumTipos.TipoModoPuntodeVenta.Presupuesto, True)
        If _orden IsNot Nothing Then CargarOrden(CInt(_orden.NumeroOrdendespacho))
    End Sub

    Private Sub CargarOrden(ByVal _numeroorden As Integer)
        Dim ctrlorden As New CtrlOrdenDespacho
        Dim _orden As FacturaCab = ctrlorden.ObtenerItemCab(_numeroorden, EnumBuscarPor.OrdenDespacho.Numero,
            _modoModulo = EnumTipos.TipoModoPuntodeVenta.Presupuesto, True)
        If _orden Is Nothing Then Exit Sub
        LimpiarVenta()
        _FacturaCab.NumeroOrdendespacho = _orden.NumeroOrdendespacho
        _FacturaCab.Observacion = _orden.Observacion
        If _orden.Cliente IsNot Nothing Then _FacturaCab.Cliente = _orden.Cliente
        _FacturaCab.FacturaDet = ctrlorden.ObtenerItemsDet(_numeroorden, True)
        For Each _det As FacturaDet In _FacturaCab.FacturaDet
            _det.Estatus = EnumEstatus.Registro.Activo
            If _tasaCambioDolar > 0 Then _det.PrecioDolares = Decimal.Round(_det.PrecioBruto / _tasaCambioDolar, 2, MidpointRounding.AwayFromZero)
        Next
        MostrarDetalle()
    End Sub

    Private Function HayProductos(ByVal mensaje As String) As Boolean
        If _FacturaCab.FacturaDet.Count > 0 Then Return True
        MessageBox.Show(mensaje, "Punto de Venta", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Return False
    End Function
#End Region

#Region "Facturar"
    ''' <summary>
    ''' In a sale: the payment dialog, then the invoice of the order, then its place in the print
    ''' queue, which numbers and prints it (and the order's delivery note, on a register that prints
    ''' tickets). In a budget: the budget is saved.
    ''' </summary>
    Private Sub MenuPuntoVenta1_MenuFacturar(sender As Object, e As EventArgs) Handles MenuPuntoVenta1.MenuFacturar
        Try
            If bolBuscar Then CancelarBusquedaCatalogo()
            Select Case _modoModulo
                Case EnumTipos.TipoModoPuntodeVenta.Presupuesto
                    If HayProductos("Debe Seleccionar un Producto Para Guardar el Presupuesto.!") Then GuardarPresupuesto()
                Case EnumTipos.TipoModoPuntodeVenta.ConsultaDePrecio
                Case Else
                    If HayProductos("Debe Seleccionar un Producto Para Facturar.!") Then Facturar()
            End Select
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub Facturar()
        Dim _numeroorden As Integer = CInt(_FacturaCab.NumeroOrdendespacho)
        Dim _total As Decimal = TotalVenta()
        Using _frmpago As New frmPagoVenta(CDbl(_total), _FacturaCab.Cliente.Codigo, _delivery)
            _frmpago.ShowDialog(Me)
            ' Only an accepted payment leaves its list of payments.
            If _frmpago.Pagos Is Nothing OrElse _frmpago.Pagos.Count = 0 Then Exit Sub
            _listfacturapago = _frmpago.Pagos
            _cliente = _frmpago.Cliente
            _supago = _frmpago.SuPago
            _sucambio = _frmpago.SuCambio
            _BaseIGTF = _frmpago.BaseIGTFPantalla
            _IGTF = _frmpago.IGTFPantalla
        End Using

        Me.Cursor = Cursors.WaitCursor
        Dim ctrlorden As New CtrlOrdenDespacho
        If Not ctrlorden.ActualizarCab(_numeroorden, _cliente.Codigo, EnumBuscarPor.OrdenDespacho.NumeroCliente) Then
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        MostrarClienteDisplay(_cliente.Nombre, _sucambio)
        Dim ctrlfactura As New CtrlFactura
        If Not ctrlfactura.Guardar(_numeroorden, _aperturacaja.NumeroApertura, 0, _listfacturapago, _BaseIGTF, _IGTF) Then
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Dim _idfactura As Integer = ctrlfactura.ObtenerIDFactura(_numeroorden)
        EnviarAColaImpresion(EnumTipos.EnumTipoColaImpresion.Factura, _idfactura, _cliente.Nombre)
        If _caja.EsPullTicket AndAlso _caja.DescripcionTik <> "" Then EnviarAColaImpresion(EnumTipos.EnumTipoColaImpresion.TicketNotaEntrega, _numeroorden, _cliente.Nombre)
        Me.Cursor = Cursors.Default

        Dim frmmensajeventa As New frmMensajeVenta(_cliente.Nombre, _idfactura, CDbl(_total), _supago, _sucambio, False)
        LimpiarVenta()
        frmmensajeventa.ShowDialog(Me)
        frmmensajeventa.Dispose()
        MostrarMensajeInicialDisplay("GRACIAS POR SU", "COMPRA")
    End Sub

    ''' <summary>
    ''' Puts a document in this register's print queue; the queue prints it on the register's
    ''' printer and stores the number it gets.
    ''' </summary>
    Private Function EnviarAColaImpresion(ByVal _tipo As EnumTipos.EnumTipoColaImpresion, ByVal _numero As Integer, ByVal _nombrecliente As String) As Boolean
        Dim _cola As New ColaImpresion
        _cola.Caja = _caja.NumeroCaja.ToString
        _cola.Tipo = _tipo
        _cola.Cliente = _nombrecliente
        _cola.Numero = _numero
        _cola.NumeroAperturaCaja = _aperturacaja.NumeroApertura
        If _ctrlImpresora.GuardarDocumentoColaImpresion(_cola) Then
            _estadocolaImpresion = _cola
            RaiseEvent ComenzandoImpresion("Cola de Impresión", _cola.TipoDocumento & " " & _numero & " enviado a la cola de impresión")
            Return True
        End If
        Return False
    End Function

    Private Sub TSTxtReimprimirFactura_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TSTxtReimprimirFactura.KeyPress
        Reimprimir(TSTxtReimprimirFactura, e, EnumTipos.EnumTipoColaImpresion.ReimprimirFactura)
    End Sub

    Private Sub TSTxtReimprimirNota_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TSTxtReimprimirNota.KeyPress
        Reimprimir(TSTxtReimprimirNota, e, EnumTipos.EnumTipoColaImpresion.ReimprimirNotaEntrega)
    End Sub

    ''' <summary>
    ''' Mono's open drop-down takes Enter as a click of the box and closes, so the box only sees
    ''' the key come up: that Enter sends the number as the typed one does.
    ''' </summary>
    Private Sub TSTxtReimprimirFactura_KeyUp(sender As Object, e As KeyEventArgs) Handles TSTxtReimprimirFactura.KeyUp
        If e.KeyCode = Keys.Enter Then Reimprimir(TSTxtReimprimirFactura, New KeyPressEventArgs(ChrW(Keys.Enter)), EnumTipos.EnumTipoColaImpresion.ReimprimirFactura)
    End Sub

    Private Sub TSTxtReimprimirNota_KeyUp(sender As Object, e As KeyEventArgs) Handles TSTxtReimprimirNota.KeyUp
        If e.KeyCode = Keys.Enter Then Reimprimir(TSTxtReimprimirNota, New KeyPressEventArgs(ChrW(Keys.Enter)), EnumTipos.EnumTipoColaImpresion.ReimprimirNotaEntrega)
    End Sub

    ''' <summary>
    ''' Digits only; Enter sends the document of that number to the print queue again.
    ''' </summary>
    Private Sub Reimprimir(ByVal _texto As ToolStripTextBox, ByVal e As KeyPressEventArgs, ByVal _tipo As EnumTipos.EnumTipoColaImpresion)
        Try
            If e.KeyChar = ChrW(Keys.Enter) Then
                e.Handled = True
                Dim _numero As Integer
                If Integer.TryParse(_texto.Text, _numero) AndAlso _numero > 0 AndAlso _aperturacaja IsNot Nothing Then
                    If EnviarAColaImpresion(_tipo, _numero, String.Empty) Then MostrarMensaje("DOCUMENTO " & _numero & " ENVIADO A LA COLA DE IMPRESION.!")
                End If
                _texto.Text = ""
                ToolStripDropDownButton1.HideDropDown()
            ElseIf Not Char.IsDigit(e.KeyChar) AndAlso e.KeyChar <> ChrW(Keys.Back) Then
                e.Handled = True
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
#End Region

#Region "Pausar y activar"
    ''' <summary>
    ''' Sets the sale aside with an observation (the prompt's empty answer keeps it): the order
    ''' becomes Pausada and the window starts a new sale.
    ''' </summary>
    Private Sub MenuPuntoVenta1_MenuPausar(sender As Object, e As EventArgs) Handles MenuPuntoVenta1.MenuPausar
        Try
            If _modoModulo <> EnumTipos.TipoModoPuntodeVenta.PuntoDeVenta Then Exit Sub
            If bolBuscar Then CancelarBusquedaCatalogo()
            If Not HayProductos("Debe Seleccionar un Producto Para Pausar La Venta.!") Then Exit Sub
            Dim strObservacion As String = UCase(InputBox("Ingrese alguna Observación para Pausar la Venta", "Pausar Venta", _FacturaCab.Observacion))
            If strObservacion = "" Then Exit Sub
            Dim ctrlorden As New CtrlOrdenDespacho
            Dim _numeroorden As Integer = CInt(_FacturaCab.NumeroOrdendespacho)
            If ctrlorden.ActualizarCab(_numeroorden, strObservacion, EnumBuscarPor.OrdenDespacho.Observacion) AndAlso
               ctrlorden.ActualizarCab(_numeroorden, EnumEstatus.EstadoOrdenDespacho.Pausada, EnumBuscarPor.OrdenDespacho.Estatus) Then
                LimpiarVenta()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Chooses one of the sales paused in this opening and brings it back as the current sale.
    ''' </summary>
    Private Sub MenuPuntoVenta1_MenuActivar(sender As Object, e As EventArgs) Handles MenuPuntoVenta1.MenuActivar
        Try
            If _modoModulo <> EnumTipos.TipoModoPuntodeVenta.PuntoDeVenta Then Exit Sub
            If _FacturaCab.FacturaDet.Count > 0 Then
                MessageBox.Show("Debe Pausar o Cancelar la Venta Actual.!", "Punto de Venta", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
            Dim _orden As FacturaCab = ElegirOrden("Ventas Pausadas", AddressOf ObtenerVentasPausadas)
            If _orden Is Nothing Then Exit Sub
            If New CtrlOrdenDespacho().ActualizarCab(CInt(_orden.NumeroOrdendespacho), EnumEstatus.EstadoOrdenDespacho.EnPedido, EnumBuscarPor.OrdenDespacho.Estatus) Then
                CargarOrden(CInt(_orden.NumeroOrdendespacho))
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' The catalogue's search: everything paused in this opening, or by number, customer name or
    ''' observation (the catalogue's columns in that order).
    ''' </summary>
    Private Sub ObtenerVentasPausadas(ByVal valorBuscado As String, ByRef binding As Object, ByVal columnaBuscada As Integer)
        Try
            Dim ctrlorden As New CtrlOrdenDespacho
            If valorBuscado = String.Empty Then
                binding = ctrlorden.ObtenerItemsCabPausada(_aperturacaja.NumeroApertura, EnumEstatus.EstadoOrdenDespacho.Pausada, EnumBuscarPor.OrdenDespacho.Estatus, True, _caja.NumeroCaja)
            Else
                binding = ctrlorden.ObtenerItemsCabPausada(_aperturacaja.NumeroApertura, valorBuscado, BuscarOrdenPor(columnaBuscada), True, _caja.NumeroCaja)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Function BuscarOrdenPor(ByVal columnaBuscada As Integer) As EnumBuscarPor.OrdenDespacho
        Select Case columnaBuscada
            Case 1
                Return EnumBuscarPor.OrdenDespacho.Nombre
            Case 2
                Return EnumBuscarPor.OrdenDespacho.Observacion
            Case Else
                Return EnumBuscarPor.OrdenDespacho.Numero
        End Select
    End Function

    ''' <summary>
    ''' The orders catalogue (number, customer, observation) listing what buscar answers; returns
    ''' the order chosen, or Nothing.
    ''' </summary>
    Private Function ElegirOrden(ByVal titulo As String, ByVal buscar As frmCatalogo.BuscarDatoEventHandler) As FacturaCab
        _catalago = New frmCatalogo
        Try
            AddHandler _catalago.BuscarDato, buscar
            _catalago.Text = titulo
            _catalago.Columnas = {ColumnaCatalogo("numero", "Número", "NumeroOrdendespacho"),
                                  ColumnaCatalogo("cliente", "Cliente", "ClienteNombre"),
                                  ColumnaCatalogo("observacion", "Observación", "Observacion")}
            _catalago.SeleccionMultiple = False
            _catalago.Precargado = True
            If _catalago.ShowDialog(Me) = DialogResult.OK Then Return TryCast(frmCatalogo.ValorBuscar, FacturaCab)
            Return Nothing
        Finally
            _catalago.Dispose()
            _catalago = Nothing
        End Try
    End Function

    Private Function ColumnaCatalogo(ByVal nombre As String, ByVal titulo As String, ByVal propiedad As String) As DataGridViewColumn
        Dim columna As New DataGridViewTextBoxColumn
        columna.Name = nombre
        columna.HeaderText = titulo
        columna.DataPropertyName = propiedad
        columna.AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        columna.Tag = "/Buscar = S"
        columna.ReadOnly = True
        Return columna
    End Function
#End Region

#Region "Presupuesto"
    ''' <summary>
    ''' A budget is the order its lines were written to, left EnProceso; its number is what the
    ''' sale asks for to take it in.
    ''' </summary>
    Private Sub GuardarPresupuesto()
        Dim _numeroorden As Integer = CInt(_FacturaCab.NumeroOrdendespacho)
        If New CtrlOrdenDespacho().ActualizarCab(_numeroorden, Nothing, EnumEstatus.EstadoOrdenDespacho.EnProceso, Nothing) Then
            MessageBox.Show("Presupuesto Nro. " & _numeroorden & " Guardado.!", "Presupuesto", MessageBoxButtons.OK, MessageBoxIcon.Information)
            LimpiarVenta()
        End If
    End Sub

    ''' <summary>
    ''' Takes a budget into the sale: after its changes of price and stock are shown and
    ''' accepted, it becomes this opening's sale at today's prices.
    ''' </summary>
    Private Sub MenuPuntoVenta1_MenuPresupuesto(sender As Object, e As EventArgs) Handles MenuPuntoVenta1.MenuPresupuesto
        Try
            If _modoModulo <> EnumTipos.TipoModoPuntodeVenta.PuntoDeVenta Then Exit Sub
            If _FacturaCab.FacturaDet.Count > 0 Then
                MessageBox.Show("Debe Pausar o Cancelar la Venta Actual.!", "Punto de Venta", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
            Dim _orden As FacturaCab = ElegirOrden("Presupuestos", AddressOf ObtenerPresupuestos)
            If _orden Is Nothing Then Exit Sub
            _frmvariacionenpresupuesto = New frmVariacionEnPresupuesto(CInt(_orden.NumeroOrdendespacho))
            Try
                If _frmvariacionenpresupuesto.ShowDialog(Me) <> DialogResult.OK Then Exit Sub
            Finally
                _frmvariacionenpresupuesto.Dispose()
                _frmvariacionenpresupuesto = Nothing
            End Try
            If New CtrlOrdenDespacho().CargarPresupuesto(CInt(_orden.NumeroOrdendespacho), _aperturacaja.NumeroApertura) Then
                CargarOrden(CInt(_orden.NumeroOrdendespacho))
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub ObtenerPresupuestos(ByVal valorBuscado As String, ByRef binding As Object, ByVal columnaBuscada As Integer)
        Try
            If valorBuscado = String.Empty Then
                binding = New CtrlOrdenDespacho().ObtenerItemsCabPresupuesto(EnumEstatus.EstadoOrdenDespacho.EnProceso, EnumBuscarPor.OrdenDespacho.Estatus, True)
            Else
                binding = New CtrlOrdenDespacho().ObtenerItemsCabPresupuesto(valorBuscado, BuscarOrdenPor(columnaBuscada), True)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
#End Region

#Region "Cancelar y salir"
    ''' <summary>
    ''' After confirmation the order is annulled with its lines and the window starts over.
    ''' </summary>
    Private Sub MenuPuntoVenta1_MenuCancelar(sender As Object, e As EventArgs) Handles MenuPuntoVenta1.MenuCancelar
        Try
            If _FacturaCab.FacturaDet.Count > 0 Then
                If MessageBox.Show("¿Desea Cancelar la Operación?", "Punto de Venta", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub
                If _FacturaCab.NumeroOrdendespacho > 0 Then
                    If Not New CtrlOrdenDespacho().Anular(CInt(_FacturaCab.NumeroOrdendespacho), True) Then Exit Sub
                End If
            End If
            LimpiarVenta()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Leaves the window; a sale in progress stays on the register's order and comes back when
    ''' the window is opened again.
    ''' </summary>
    Private Sub MenuPuntoVenta1_MenuSalir(sender As Object, e As EventArgs) Handles MenuPuntoVenta1.MenuSalir
        Me.Close()
    End Sub
#End Region

End Class
