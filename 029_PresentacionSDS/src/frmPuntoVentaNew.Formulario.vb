' Sets up the point-of-sale window in sale, budget or price-check mode and keeps sales and budgets
' behind a chain of register checks. The constructor stores the mode and the main window's status
' controls, then builds an empty document and the business controllers. Load hides the menu
' options each mode does not offer, reads the day's dollar rate and clears the sale. Shown then
' runs ValidarCaja, prepares the customer display and reloads the register's open order;
' price-check mode skips all of this. _caja and _aperturacaja are set only by ValidarCaja, and the
' display helpers test _caja before using it.
Imports EntidadNegocio.CMS
Imports EntidadNegocio.FMS
Imports EntidadNegocio.General
Imports EntidadNegocio.MMS
Imports EntidadNegocio.SDS
Imports LogicaNegocio.FMS
Imports LogicaNegocio.SDS
Imports Presentacion.Plantilla

''' <summary>
''' The window itself: how the main window opens it (sale, budget or price check), the checks made
''' before a sale can start, the keys and the customer display.
''' </summary>
Partial Class frmPuntoVentaNew
    Inherits Presentacion.Plantilla.FrmPlantilla

#Region "Constructor"
    ''' <summary>
    ''' The status strip and label are the main window's print-queue indicator; the old shell passes
    ''' Nothing for both. The mode decides what the window does with the products it finds.
    ''' </summary>
    Public Sub New(ByVal _control As StatusStrip, ByVal _contrllbl As ToolStripLabel, ByVal _modo As EnumTipos.TipoModoPuntodeVenta)
        InitializeComponent()
        _status = _control
        _label = _contrllbl
        _modoModulo = _modo

        ' Builds the same empty document as LimpiarVenta, so code that reads
        ' _FacturaCab.FacturaDet.Count before Load has run finds zero lines rather than Nothing.
        _FacturaCab = New FacturaCab
        _FacturaCab.FacturaDet = New List(Of FacturaDet)
        _FacturaCab.Cliente = New Cliente
        _listcatalogoproductos = New List(Of ProductoDet)
        _listfacturapago = New List(Of FacturaPago)
        _ctrlproducto = New LogicaNegocio.MMS.CtrlProducto
        _ctrlcaja = New CtrlCaja
        _ctrlaperturacaja = New CtrlAperturaCaja
        _ctrlImpresora = New CtrlImpresora
        _ctrlcliente = New CtrlCliente
        _cliente = New Cliente
        _criterioBusqueda = EnumBuscarPor.Producto.Todo
        strUltimoProducto = ""
    End Sub
#End Region

#Region "Eventos del formulario"
    Private Sub frmPuntoVentaNew_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' With KeyPreview on, every key reaches frmPuntoVentaNew_KeyDown before the focused
            ' control gets it. That is how F1 to F4 and Esc work from the search box or either
            ' grid.
            Me.KeyPreview = True
            ' Both grids show only the columns set in the designer. Auto-generation would add a
            ' column for each property of the bound entities.
            dgProductos.AutoGenerateColumns = False
            dgCatalogo.AutoGenerateColumns = False
            MenuPuntoVenta1.ModoVentana(_modoModulo)
            MenuPuntoVenta1.ActivarDelivery(False, False, False)
            ' Read once each time the window loads. CargarOrden divides each line's gross price by
            ' this rate to get PrecioDolares, and skips that step when the rate is zero or less.
            _tasaCambioDolar = New CtrlTipoPago().ObtenerTasaDelDia()

            Select Case _modoModulo
                ' Budget mode keeps Facturar, whose handler saves the budget instead of invoicing.
                Case EnumTipos.TipoModoPuntodeVenta.Presupuesto
                    Me.Text = "Presupuesto"
                    OcultarOpcion(MenuPuntoVenta1.mstpItemPausar)
                    OcultarOpcion(MenuPuntoVenta1.mstpItemActivar)
                    OcultarOpcion(MenuPuntoVenta1.mstpItemPresupuesto)
                Case EnumTipos.TipoModoPuntodeVenta.ConsultaDePrecio
                    ' Only the catalogue: no sale lines, totals or documents.
                    GroupBox1.Visible = False
                    TableLayoutPanel2.Visible = False
                    OcultarOpcion(MenuPuntoVenta1.mstpItemPausar)
                    OcultarOpcion(MenuPuntoVenta1.mstpItemActivar)
                    OcultarOpcion(MenuPuntoVenta1.mstpItemPresupuesto)
                    OcultarOpcion(MenuPuntoVenta1.mstpItemFacturar)
                    OcultarOpcion(ReimprimirFacturaToolStripMenuItem)
                    OcultarOpcion(ReimprimirNotaDeEntregaToolStripMenuItem)
                    ' In price-check mode, lines can be neither inserted into nor removed from the
                    ' sale.
                    MenuInsertarSuprimir1.mstpItemInsert.Enabled = False
                    MenuInsertarSuprimir1.mstpItemSupr.Enabled = False
            End Select

            ' Resets the document and search box and puts the focus in the box. Shown may later
            ' replace this empty document with the register's open order.
            LimpiarVenta()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' A sale or a budget needs this station's register opened today by this user, with the
    ''' station's date equal to the server's; each failure says why and closes the window. A
    ''' sale left open on the register comes back.
    ''' </summary>
    Private Sub frmPuntoVentaNew_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Try
            ' Price check needs no register, so _caja stays Nothing. MostrarMensajeInicialDisplay
            ' and FormClosed both test for that.
            If _modoModulo <> EnumTipos.TipoModoPuntodeVenta.ConsultaDePrecio Then
                If Not ValidarCaja() Then
                    ' Each failed check has already shown its own message, so the window just goes
                    ' away.
                    Me.Dispose()
                    Exit Sub
                End If
                AbrirPuertoSerialDisplay()
                ConfigurarModeloDisplay()
                MostrarMensajeInicialDisplay(_caja.MensajeInicialDisplay1, _caja.MensajeInicialDisplay2)
                ' Must follow ValidarCaja, because the open EnPedido order is looked up by the
                ' register number that call put in _caja.
                ValidarSiExisteOrdenDeDespacho()
            End If
            MenuInsertarSuprimir1.txtBuscar.Focus()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Dispose()
        End Try
    End Sub

    Private Sub frmPuntoVentaNew_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Try
            ' _caja is Nothing in price-check mode or when validation stopped before the register
            ' was found. Any error from closing the port is swallowed, so closing the window
            ' carries on.
            If _caja IsNot Nothing AndAlso _caja.UsaDisplay Then Call New CtrlDisplay().CerrarPuertoSerial(_caja.TipoDisplay)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' F1 to F4 search the catalogue; Enter in the catalogue takes the product; Delete on a sale
    ''' line removes it; Esc leaves a search, or else the window. The sale keys go to the menu.
    ''' </summary>
    Private Sub frmPuntoVentaNew_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.F1
                    BuscarEquivalentes()
                Case Keys.F2
                    BuscarProducto(EnumBuscarPor.Producto.Todo)
                Case Keys.F3
                    BuscarProducto(EnumBuscarPor.Producto.Descripcion)
                Case Keys.F4
                    BuscarProducto(EnumBuscarPor.Producto.PrincipioActivo)
                Case Keys.Enter
                    ' Enter acts only in the catalogue grid. SuppressKeyPress keeps the grid from
                    ' also handling the key and moving to the next row.
                    If Me.ActiveControl Is dgCatalogo Then
                        AgregarProductoSeleccionado()
                        e.SuppressKeyPress = True
                    End If
                Case Keys.Insert
                    ' While the user is typing in the search box, Insert is left to the box.
                    If Not MenuInsertarSuprimir1.txtBuscar.Focused Then MenuInsertarSuprimir1.TeclaPresionada(e.KeyCode)
                Case Keys.Delete
                    If Me.ActiveControl Is dgProductos Then MenuInsertarSuprimir1.TeclaPresionada(e.KeyCode)
                Case Keys.Escape
                    ' Esc first ends an open catalogue search. Only when no search is open does
                    ' the key go on to the sale menu.
                    If bolBuscar Then
                        CancelarBusquedaCatalogo()
                    Else
                        MenuPuntoVenta1.TeclaPresionada(e.KeyCode)
                    End If
                Case Else
                    ' Every other key is passed to the sale menu, which matches it against its
                    ' options.
                    MenuPuntoVenta1.TeclaPresionada(e.KeyCode)
            End Select
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub tmrMensaje_Tick(sender As Object, e As EventArgs) Handles tmrMensaje.Tick
        ' The timer turns itself off, so each message is hidden once, one interval after it was
        ' shown.
        tmrMensaje.Enabled = False
        tlpMensaje.Visible = False
    End Sub
#End Region

#Region "Validaciones de caja"
    ''' <summary>
    ''' The match is on the form's Name, ignoring case, not on its type.
    ''' </summary>
    Private Function FormularioCuadreCajaEstaCargado() As Boolean
        For Each _form As Form In Application.OpenForms
            If UCase(_form.Name) = "FRMCUADRECAJA" Then Return True
        Next
        Return False
    End Function

    Private Function ValidarCaja() As Boolean
        ' This check runs first, so an open register-closing window blocks sales before any
        ' database lookup.
        If FormularioCuadreCajaEstaCargado() Then
            MessageBox.Show("El Cuadre de Caja esta Activo. La Facturación No Procede", "Punto de Venta", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        ' The register is found by this machine's name. The name is compared again, ignoring case,
        ' so a record whose station name differs counts as not configured.
        _caja = _ctrlcaja.ObtenerCajaPorEstacion(My.Computer.Name)
        If IsNothing(_caja) OrElse UCase(_caja.NombreEstacion) <> UCase(My.Computer.Name) Then
            MessageBox.Show("Estación No Configurada Para Punto De Venta.!", "Punto de Venta", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        _aperturacaja = _ctrlaperturacaja.ObtenerUltimaApertura(_caja.NumeroCaja)
        ' An opening with status "CE" gets the same message as having no opening at all.
        If IsNothing(_aperturacaja) OrElse _aperturacaja.Status = "CE" Then
            MessageBox.Show("No Existe Apertura de Caja.!" & vbCr & "Debe Aperturar la Caja para Facturar.", "Punto de Venta", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        If _aperturacaja.Status = "BL" Then
            MessageBox.Show("Apertura de Caja Bloqueada.!", "Punto de Venta", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        ' Dates are compared as yyyyMMdd, so the time of day is ignored. An opening made at 23:50
        ' is refused at 00:05 the next day.
        If Format(_aperturacaja.FechaApertura, "yyyyMMdd") <> Format(Date.Now, "yyyyMMdd") Then
            MessageBox.Show("Fecha Apertura de Caja no Corresponde con la Fecha del Sistema.!", "Punto de Venta", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        ' A second date check, against the server's clock. Both dates are compared as short dates
        ' in the station's culture.
        Dim dtmfecha As Date = New LogicaNegocio.CMS.CtrlConfiguracion().ObtenerFechaServidor()
        If FormatDateTime(Date.Now, DateFormat.ShortDate) <> FormatDateTime(dtmfecha, DateFormat.ShortDate) Then
            MessageBox.Show("La Fecha de la Estación es Diferente a la Fecha del Servidor.!" & vbCr &
                            "Se Recomienda Configurar la Fecha de la Estación." & vbCr &
                            "Fecha del Servidor:" & dtmfecha, "Apertura de Caja", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        ' Only the cashier who opened the register may sell on it. The message names that cashier,
        ' or shows no name if the user record is not found.
        If _aperturacaja.UsuarioCajero.Codigo <> Configuracion.Usuario.Codigo Then
            Dim cajero As EntidadNegocio.RALBETO.Usuario = New LogicaNegocio.RALBETO.CtrlUsuario().ObtenerItem(_aperturacaja.UsuarioCajero.Codigo)
            MessageBox.Show("Existe una Apertura Activa del Usuario:" & vbCr & If(cajero Is Nothing, "", cajero.Nombre), "Punto de Venta", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        Return True
    End Function
#End Region

#Region "Display"
    Private Sub AbrirPuertoSerialDisplay()
        If _caja.UsaDisplay Then Call New CtrlDisplay().AbrirPuertoSerial(_caja.TipoDisplay, _caja.PuertoDisplay)
    End Sub

    Private Sub ConfigurarModeloDisplay()
        ' Val reads the leading number of ModeloDisplay, so "2 lineas" gives 2 and text with no
        ' leading digits gives 0.
        If _caja.UsaDisplay Then Call New CtrlDisplay().ConfigurarModelo(_caja.TipoDisplay, CInt(Val(_caja.ModeloDisplay)))
    End Sub

    Private Sub MostrarMensajeInicialDisplay(linea1 As String, linea2 As String)
        ' Does nothing before ValidarCaja has set _caja or when the register has no display.
        ' Otherwise the display is cleared and each text is written from column 1 of its line.
        If _caja Is Nothing OrElse Not _caja.UsaDisplay Then Exit Sub
        Dim _ctrldisplay As New CtrlDisplay
        _ctrldisplay.LimpiarDisplay(_caja.TipoDisplay)
        _ctrldisplay.EnviarTextoDisplay(_caja.TipoDisplay, linea1, 1, 1)
        _ctrldisplay.EnviarTextoDisplay(_caja.TipoDisplay, linea2, 2, 1)
    End Sub

    Private Sub MostrarClienteDisplay(cliente As String, cambio As Double)
        ' The second line shows the change. In a culture that groups with commas, 1234.5 appears
        ' as "CAMBIO: 1,234.50" and 0.5 as "CAMBIO: 0.50".
        MostrarMensajeInicialDisplay(cliente, "CAMBIO: " & Format(cambio, "###,###0.00"))
    End Sub
#End Region

    Private Sub OcultarOpcion(ByVal opcion As ToolStripItem)
        ' Load uses this for each option a mode does not offer, so that option is both disabled
        ' and hidden.
        opcion.Enabled = False
        opcion.Visible = False
    End Sub

End Class
