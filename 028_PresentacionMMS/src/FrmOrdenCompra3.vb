' Windows Forms screen for creating, editing, sending and deleting one purchase order and its
' product lines, with every read and write going through the single CtrlOrdenCompra3 held in
' _ctrlOrden. The current header lives in _ordenCompra. Most actions reload its Detalle from the
' controller, rebind the products grid through MostrarDetalle and recompute the totals with
' RefrescarOrden. Moving to another product row loads that product's per-supplier inventory into
' the second grid. On load the form clears and locks itself, then reads the report path parameter,
' the web service supplier and the day's dollar rate, which later divides the order total. Saving
' an open order validates its lines, stores it as sent and pushes it to each of its suppliers by
' web service or by FTP.
Imports EntidadNegocio.MMS
Imports LogicaNegocio.MMS
Imports EntidadNegocio.General
Imports EntidadNegocio.RALBETO
Imports LogicaNegocio.RALBETO
Imports EntidadNegocio.SDS
Imports LogicaNegocio.SDS
Imports EntidadNegocio.TESORERIA
Imports EntidadNegocio.FMS
Imports LogicaNegocio.FMS
Imports Presentacion.Plantilla
Imports EntidadNegocio.CMS
Imports Logica.BO
Imports System.Xml.XPath

''' <summary>
''' All handlers work on the one order held in _ordenCompra, so opening or creating another order
''' replaces the previous one in place rather than opening a new form.
''' </summary>
Public Class frmOrdenCompra3

    ''' <summary>
    ''' True only while EliminarProducto runs, so the CellEndEdit raised by its EndEdit or
    ''' CancelEdit does not push a quantity update for a line that is about to be removed; the
    ''' Finally there resets it even when the deletion throws.
    ''' </summary>
    Private _eliminandoProducto As Boolean = False
    ''' <summary>
    ''' Current order header. Its Detalle list is the binding source of dgProductos and is replaced
    ''' wholesale by CargarDetalle, so line objects taken before a reload no longer belong to the
    ''' shown order.
    ''' </summary>
    Private _ordenCompra As OrdenCompraCab3
    ''' <summary>
    ''' One controller instance serves every read and write of the order header, its lines and the
    ''' supplier inventories.
    ''' </summary>
    Private _ctrlOrden As New CtrlOrdenCompra3
    ''' <summary>
    ''' Inventory of the current product at each supplier; rebuilt on every selection change of the
    ''' products grid and left as Nothing when there is nothing to show.
    ''' </summary>
    Private _inventarioProveedores As New List(Of InventarioProveedor2)
    Private _listaParametro As New List(Of Parametro)
    Private _ctrlParametro As New ctrlParametro
    ''' <summary>
    ''' Only its Valor is used, holding the report folder read from the RUTA_REPORTE parameter;
    ''' printing appends the report file name to it.
    ''' </summary>
    Private _parametro As New Reporte.Parametro
    ''' <summary>
    ''' Supplier set up for web service exchange; its UrlWebService must equal the order supplier's
    ''' Url before an order is sent from a database other than the one named in MenuGuardar.
    ''' </summary>
    Private _proveedorWebService As New ProveedorWebService
    ''' <summary>
    ''' Order supplier as loaded by CargarIntercambioElectronico; read only for its Url at send
    ''' time.
    ''' </summary>
    Private _proveedor As New Proveedor

    Dim _iProveedor As Integer

    'Manejo de la tasa en dólares
    Dim _ctrlTipoPago As New CtrlTipoPago
    ''' <summary>
    ''' Day's exchange rate; it stays 0 when the lookup throws, and it is the divisor of the dollar
    ''' total in RefrescarOrden.
    ''' </summary>
    Dim _tasaD As Decimal = 0

#Region "Inicio"

    ''' <summary>
    ''' Each of these steps catches its own errors, so a failing parameter, supplier or rate lookup
    ''' does not keep the following ones from running. The order matters only in that the screen is
    ''' empty and locked before any data is read.
    ''' </summary>
    Private Sub frmOrdenCompra_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try
            LimpiarPantalla()
            BloquearPantalla()
            ObtenerParametros()
            ObtenerProveedorWebService()
            TasaDolar()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Forwards each key pressed on the form to both menu controls so their shortcuts act on this
    ''' screen; anything they throw is ignored.
    ''' </summary>
    Private Sub frmOrdenCompra_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown

        Try
            MenuMaestro1.TeclaPresionada(e.KeyCode)
            MenuInsertarSuprimir1.TeclaPresionada(e.KeyCode)
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Needs _ordenCompra.Proveedor.Id to be set; loads that supplier by its code so MenuGuardar
    ''' can compare its Url with the web service one. On failure _proveedor keeps whatever it held
    ''' before.
    ''' </summary>
    Private Sub CargarIntercambioElectronico()
        Try
            Dim proveedorCtrl As New CtrlProveedor
            _proveedor = proveedorCtrl.ObtenerItemLight(_ordenCompra.Proveedor.Id, EntidadNegocio.General.EnumBuscarPor.Proveedor.Codigo)
        Catch ex As Exception
            MessageBox.Show("Se produjo un error al cargar la información", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Runs once at load; a failure leaves the default new ProveedorWebService in place, whose Url
    ''' is then compared at send time.
    ''' </summary>
    Private Sub ObtenerProveedorWebService()

        Try
            Dim _ctrl As New CtrlOrdenCompra3
            _proveedorWebService = _ctrl.ObtenerProveedorWebService()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Atención", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub

#End Region

#Region "Funciones Privadas"

    ''' <summary>
    ''' Replaces the order and inventory with new objects before clearing the controls, so later
    ''' handlers work on an unsaved order object rather than the last one shown.
    ''' </summary>
    Private Sub LimpiarPantalla()

        Try
            'Inventario Proveedores
            _ordenCompra = New OrdenCompraCab3
            _inventarioProveedores = New List(Of InventarioProveedor2)

            'Controles
            UtilidadPlantilla.LimpiarControles(gpProductos)
            UtilidadPlantilla.LimpiarControles(MenuInsertarSuprimir1)
            UtilidadPlantilla.LimpiarControles(gpProveedores)
            UtilidadPlantilla.LimpiarControles(gpCabecera)
            tslblProveedor.Text = ""
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Disables the products, line menu and suppliers areas and the suggestion and change-supplier
    ''' buttons; the header group is not touched here, while DesBloquearPantalla does enable it.
    ''' </summary>
    Private Sub BloquearPantalla()

        Try
            'Inventario Proveedores
            UtilidadPlantilla.DesHabilitarControles(gpProductos, True)
            UtilidadPlantilla.DesHabilitarControles(MenuInsertarSuprimir1, True)
            UtilidadPlantilla.DesHabilitarControles(gpProveedores, True)

            'Controles
            TSBtnSugerir.Enabled = False
            tsbProveedor.Enabled = False
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Counterpart of BloquearPantalla that also enables the header group; used when a new order is
    ''' created and when editing starts.
    ''' </summary>
    Private Sub DesBloquearPantalla()

        Try
            'Inventario Proveedores
            UtilidadPlantilla.HabilitarControles(gpProductos, True)
            UtilidadPlantilla.HabilitarControles(MenuInsertarSuprimir1, True)
            UtilidadPlantilla.HabilitarControles(gpProveedores, True)
            UtilidadPlantilla.HabilitarControles(gpCabecera, True)

            'Controles
            TSBtnSugerir.Enabled = True
            tsbProveedor.Enabled = True
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Copies the header fields into the read-only boxes and the status bar, then recomputes the
    ''' totals from whatever Detalle currently holds.
    ''' </summary>
    Private Sub MostrarOrden()
        TxtNumeroOrden.Text = _ordenCompra.Id
        TxtFechaOrden.Text = _ordenCompra.Fecha
        TxtEstatus.Text = _ordenCompra.EstatusDescripcion
        tslblProveedor.Text = _ordenCompra.Proveedor.Descripcion
        RefrescarOrden()
    End Sub
    ''' <summary>
    ''' Reads the day's rate from the payment type controller; on error _tasaD keeps its previous
    ''' value.
    ''' </summary>
    Public Sub TasaDolar()
        Try
            _tasaD = _ctrlTipoPago.ObtenerTasaDelDia
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Totals come from Detalle: TxtProductos counts distinct ProductoId, TxtMonto sums Subtotal,
    ''' and the dollar box divides that sum by _tasaD. Example: lines for products 10, 10 and 12
    ''' with subtotals 100, 50 and 25 give 2 products and 175.00; at a rate of 35 the dollar box
    ''' shows 5.00.
    ''' </summary>
    Private Sub RefrescarOrden()

        Try
            dgProductos.Refresh()
            ' Calling the selection handler directly reloads the supplier inventory for the
            ' current row even when the selection itself has not changed.
            dgProductos_SelectionChanged(Nothing, Nothing)
            TxtProductos.Text = ""
            TxtMonto.Text = ""
            txtMontoDolar.Text = ""
            ' With no lines the three total boxes stay blank instead of showing zero.
            If _ordenCompra.Detalle.Count > 0 Then
                TxtProductos.Text = _ordenCompra.Detalle.Select(Function(x) x.ProductoId).Distinct.Count.ToString
                TxtMonto.Text = _ordenCompra.Detalle.Sum(Function(x) x.Subtotal).ToString("N")
                txtMontoDolar.Text = Format(_ordenCompra.Detalle.Sum(Function(x) x.Subtotal).ToString("N") / Convert.ToDouble(_tasaD), "##,##0.00")
            End If

            TSBtnSugerir.Text = ""
            ' The suggestion button caption shows the order's Falla, Reposicion, PromedioDias and
            ' DiasSugerido values labelled F, R, DE and DS.
            TSBtnSugerir.Text = "Sugerido: F(" & _ordenCompra.Falla.ToString & ")  R(" & _ordenCompra.Reposicion.ToString & ")  DE(" & _ordenCompra.PromedioDias.ToString & ")  DS(" & _ordenCompra.DiasSugerido.ToString & ") "

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Binds the inventory list using the grid's designed columns. DataSource is cleared first so a
    ''' new list always rebinds, and an empty or missing list leaves the grid empty.
    ''' </summary>
    Private Sub MostrarInventarioProveedores()

        Try
            dgProveedores.AutoGenerateColumns = False
            dgProveedores.DataSource = Nothing

            If _inventarioProveedores.Count > 0 Then
                dgProveedores.DataSource = _inventarioProveedores
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Inventory is fetched only for an open order that has lines, using the product id of the
    ''' current products row; in every other case the list is left as Nothing and the suppliers grid
    ''' shows nothing.
    ''' </summary>
    Private Sub CargarInventarioProveedores()

        Try
            _inventarioProveedores = Nothing

            ' Checks the status description text rather than the Estatus value used by the other
            ' handlers, so it relies on the description reading exactly Abierta.
            If _ordenCompra.EstatusDescripcion = "Abierta" Then
                If _ordenCompra.Detalle.Count > 0 Then
                    Dim _idProducto As Integer = CType(dgProductos.CurrentRow.DataBoundItem, OrdenCompraDet3).ProductoId
                    _inventarioProveedores = _ctrlOrden.ObtenerInventarioProveedor(_idProducto)
                End If
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Replaces Detalle with a fresh copy from the controller, dropping unsaved edits on the old
    ''' line objects; on error the old list stays.
    ''' </summary>
    Private Sub CargarDetalle()

        Try
            _ordenCompra.Detalle = _ctrlOrden.ObtenerDetalle(_ordenCompra.Id)
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Binds either the full Detalle or the filtered list passed in by the search box, then styles
    ''' the rows. Both grids are unbound first, so the inventory grid is empty until a row is
    ''' selected again.
    ''' </summary>
    Private Sub MostrarDetalle(Optional _lista As List(Of OrdenCompraDet3) = Nothing)

        Try
            dgProveedores.DataSource = Nothing
            dgProductos.DataSource = Nothing

            dgProductos.AutoGenerateColumns = False
            dgProveedores.AutoGenerateColumns = False
            dgProveedores.Refresh()

            ' An empty list, whether the full Detalle or a filter result, leaves dgProductos
            ' unbound so no empty data rows are shown.
            If _lista Is Nothing Then
                If _ordenCompra.Detalle.Count > 0 Then
                    dgProductos.DataSource = _ordenCompra.Detalle
                End If
            Else
                If _lista.Count > 0 Then
                    dgProductos.DataSource = _lista
                End If
            End If


            ' Styling is applied cell by cell after binding: lines flagged Anomalia get red text,
            ' and rows at even indexes (0, 2, 4...) get a WhiteSmoke background for striping.
            For Each _fila As DataGridViewRow In dgProductos.Rows

                If CType(_fila.DataBoundItem, OrdenCompraDet3).Anomalia Then
                    For Each _celda As DataGridViewCell In _fila.Cells
                        _celda.Style.ForeColor = Color.Red
                    Next
                End If

                For Each _cell As DataGridViewCell In _fila.Cells
                    If _fila.Index Mod 2 = 0 Then
                        _cell.Style.BackColor = Color.WhiteSmoke
                    End If
                Next
            Next

        Catch ex As Exception

        End Try

    End Sub

#End Region

#Region "MenuMaestro"

    ''' <summary>
    ''' Creates the order at once: a supplier is picked from the catalog, a header with that
    ''' supplier is created in the store, and the stored order is reread so Id, date and status come
    ''' from there. Cancelling the catalog leaves the form cleared, with its lock state unchanged.
    ''' </summary>
    Private Sub MenuMaestro1_MenuNuevo(sender As Object, e As EventArgs) Handles MenuMaestro1.MenuNuevo

        Try
            LimpiarPantalla()

            Dim _buscarPor As EntidadNegocio.General.EnumCatalago.Catalogo = EntidadNegocio.General.EnumCatalago.Catalogo.Proveedor
            Dim _buscar As New frmCatalagoPlus(_buscarPor, 2, False, Nothing, Nothing, 0, Nothing)
            _buscar.ShowDialog()

            If _buscar.DialogResult = System.Windows.Forms.DialogResult.OK Then

                DesBloquearPantalla()

                'Inventario Proveedores
                _ordenCompra = New OrdenCompraCab3
                ' Only the first supplier returned by the catalog is used.
                _ordenCompra.Proveedor.Id = _buscar.Proveedores(0).Id
                ' CrearOrden returns the new Id, and rereading by that Id fills in the remaining
                ' header fields.
                _ordenCompra.Id = _ctrlOrden.CrearOrden(_ordenCompra)
                _ordenCompra = _ctrlOrden.ObtenerOrden(_ordenCompra.Id)
                MostrarOrden()
                MenuMaestro1.ControlBotonesMenu(Plantilla.MenuMaestro.AccionMenu.Nuevo)

            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Opens an existing order picked from the order catalog, called with the arguments shown here,
    ''' and shows it locked in read mode until Modificar is pressed.
    ''' </summary>
    Private Sub MenuMaestro1_MenuBuscar(sender As Object, e As EventArgs) Handles MenuMaestro1.MenuBuscar

        Try
            Dim _buscarPor As EntidadNegocio.General.EnumCatalago.Catalogo = EntidadNegocio.General.EnumCatalago.Catalogo.OrdenCompra
            Dim _buscar As New frmCatalagoPlus(_buscarPor, 3, False, {2, 5}, Nothing, 0, Nothing)
            _buscar.ShowDialog()

            If _buscar.DialogResult = System.Windows.Forms.DialogResult.OK Then

                LimpiarPantalla()
                BloquearPantalla()

                'Inventario Proveedores
                _ordenCompra = _ctrlOrden.ObtenerOrden(_buscar.OrdenesCompra(0).Id)
                MostrarOrden()

                'Detalle
                CargarDetalle()
                MostrarDetalle()
                RefrescarOrden()

                ' Focus goes to the search box so the user can filter or insert lines straight
                ' away.
                MenuInsertarSuprimir1.Focus()
                MenuInsertarSuprimir1.txtBuscar.Focus()
                MenuMaestro1.ControlBotonesMenu(Plantilla.MenuMaestro.AccionMenu.Buscar)

            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Only unlocks the controls; CellBeginEdit and the line handlers still check the status, so a
    ''' non-open order stays read-only in the grid.
    ''' </summary>
    Private Sub MenuMaestro1_MenuModificar(sender As Object, e As EventArgs) Handles MenuMaestro1.MenuModificar
        Try
            DesBloquearPantalla()
            MenuMaestro1.ControlBotonesMenu(Plantilla.MenuMaestro.AccionMenu.Modificar)
            MenuInsertarSuprimir1.Focus()
            MenuInsertarSuprimir1.txtBuscar.Focus()
        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' For an open order the lines are checked in this order: at least one line, quantity above
    ''' zero, cost above zero, nonzero subtotal; the first failure shows a message and returns
    ''' without clearing the form. For any other status the form just reports success and clears.
    ''' </summary>
    Private Sub MenuMaestro1_MenuGuardar(sender As Object, e As EventArgs) Handles MenuMaestro1.MenuGuardar

        Try
            If _ordenCompra.Estatus = EstadoOrdenCompra.Abierta Then
                'Validar
                If _ordenCompra.Detalle.Count = 0 Then
                    MessageBox.Show("Se produjo un error al guardar la información, debe tener al menos un articulo en la orden", "Guardar información", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If

                If _ordenCompra.Detalle.Exists(Function(d) d.Cantidad <= 0) Then
                    MessageBox.Show("Se produjo un error al guardar la información, todos los productos deben tener cantidad", "Guardar información", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If

                If _ordenCompra.Detalle.Exists(Function(d) d.CostoP <= 0) Then
                    MessageBox.Show("Se produjo un error al guardar la información, todos los productos deben tener costo", "Guardar información", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If

                If _ordenCompra.Detalle.Exists(Function(d) d.Subtotal = 0) Then
                    MessageBox.Show("Se produjo un error al guardar la información, todos los productos deben tener subtotal", "Guardar información", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If

                ' The anomaly check uses the lines stored for the order, not the in-memory
                ' Detalle. Any anomalous line with an empty ReferenciaProveedor blocks the save,
                ' and the grid is reloaded so those lines show in red.
                Dim _list = New List(Of OrdenCompraDet3)
                _list = _ctrlOrden.ObtenerDetalle(_ordenCompra.Id)
                If _list.Exists(Function(x) x.Anomalia) Then
                    If _list.Exists(Function(x) x.Anomalia And x.ReferenciaProveedor = "") Then
                        MessageBox.Show("Se produjo un error al guardar la información, Existen productos de Droguería sin la referencia de producto asociada", "Guardar información", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        CargarDetalle()
                        MostrarDetalle()
                        RefrescarOrden()
                        MenuInsertarSuprimir1.Focus()
                        MenuInsertarSuprimir1.txtBuscar.Focus()
                        Exit Sub
                    End If
                End If
                'Guardar Orden
                If MessageBox.Show("Esta la orden de compra lista para enviar?", "Guardar información", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

                    ' The status is stored as Enviada only right before the order is sent (the
                    ' sending takes the supplier's Enviada orders). A refused authorization or a
                    ' URL mismatch leaves the order open.

                    'Enviar Orden según lo Configurado
                    CargarIntercambioElectronico()
                    ' Two routes. On any database other than the one named here the user needs the
                    ' controlled-access authorization, and the supplier's Url must equal the web
                    ' service supplier's. On the named database the order is marked sent and sent
                    ' directly. An error on either route shows a generic message, and the form is
                    ' still cleared afterwards.
                    Try
                        If Configuracion.NombreBaseDato <> "OBVARIA" Then
                            Dim autorizacionCotrolada As New frmAccesoControlado("ENVIAROCDESDEOTRABASEDEDATOS", "", "")
                            autorizacionCotrolada.ShowDialog()
                            If (autorizacionCotrolada.AccionAutorizada) Then
                                If _proveedorWebService.UrlWebService = _proveedor.Url Then
                                    _ordenCompra.Estatus = EstadoOrdenCompra.Enviada
                                    _ctrlOrden.GrabarOrden(_ordenCompra.Id, _ordenCompra.Estatus)
                                    EnviarOrdenCompra()
                                    MessageBox.Show("Información guardada con exito", "Guardar información", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                Else
                                    MessageBox.Show("Ruta de Web Service para intercambio electronico del Proveedor Invalido. No se enviará la Orden", "Orden de Compra", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                End If
                            ElseIf (Not autorizacionCotrolada.AccionAutorizada And Not autorizacionCotrolada.AccionSalir) Then
                                MessageBox.Show("Usuario no autorizado para enviar ordenes de compras", "Orden de Compra", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            End If
                        Else
                            _ordenCompra.Estatus = EstadoOrdenCompra.Enviada
                            _ctrlOrden.GrabarOrden(_ordenCompra.Id, _ordenCompra.Estatus)
                            EnviarOrdenCompra()
                            MessageBox.Show("Información guardada con exito", "Guardar información", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                    Catch ex As Exception
                        MessageBox.Show("Error al Enviar Orden de Compra", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End Try
                End If

            Else
                MessageBox.Show("Información guardada con exito", "Guardar información", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

            ' Reached after every path that did not return early, including a refused or failed
            ' send, so the screen goes back to its empty, locked state.
            LimpiarPantalla()
            BloquearPantalla()
            MenuMaestro1.ControlBotonesMenu(Plantilla.MenuMaestro.AccionMenu.Guardar)

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
    ''' <summary>
    ''' Sends through the supplier services. The distinct ProveedorId values of the lines are
    ''' matched against CargarProveedores, with both sides compared as Double, and each match goes
    ''' by web service when WEBSERVICE is true, otherwise by FTP. Example: lines with suppliers 7, 7
    ''' and 9 give ids 7 and 9, and if only 7 is listed only 7 is sent. Errors end the loop
    ''' silently.
    ''' </summary>
    Public Sub EnviarOrdenCompra()
        Try
            Dim proveedor As New Entidad.Proveedor
            Dim accesoDatos As New Dato.Conexion.AccesoDatos
            ' The web service and main services get the same connection string and the same pair
            ' of service paths.
            Dim servicioPrincipal As New Logica.ServicioPrincipal(accesoDatos.CadenaConexion, "Seguridad/Autenticacion", "Venta/Pedido")
            Dim servicioWeb As New Logica.ServicioWeb(accesoDatos.CadenaConexion, "Seguridad/Autenticacion", "Venta/Pedido")
            Dim servicioFtp As New Logica.ServicioFTP(accesoDatos.CadenaConexion)

            Dim proveedores = servicioPrincipal.CargarProveedores
            Dim proveedorIds = _ordenCompra.Detalle.Select(Function(x) x.ProveedorId).Distinct().ToList()
            ' Join yields the supplier entity for each id that has a match and skips ids without
            ' one; each call receives the supplier, not this order.
            For Each proveedor In proveedorIds.Join(proveedores, Function(O) CDbl(O), Function(p) CDbl(p.IPROVEEDOR), Function(O, p) p).ToList()
                If (proveedor.WEBSERVICE.Equals(True)) Then
                    servicioWeb.EnviarOrdenesCompra(proveedor)
                Else
                    servicioFtp.EnvioPedidosFTP(proveedor)
                End If

            Next

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Deletion is allowed only for open or sent orders, after confirmation; any other status is
    ''' refused with a message. A successful delete clears and locks the screen.
    ''' </summary>
    Private Sub MenuMaestro1_MenuEliminar(sender As Object, e As EventArgs) Handles MenuMaestro1.MenuEliminar

        Try
            If _ordenCompra.Estatus = EstadoOrdenCompra.Abierta Or _ordenCompra.Estatus = EstadoOrdenCompra.Enviada Then
                Dim _result As Windows.Forms.DialogResult = MessageBox.Show("¿Está seguro de eliminar la información?", "Eliminar información", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

                If _result = Windows.Forms.DialogResult.Yes Then
                    'Eliminar
                    _ctrlOrden.EliminarOrden(_ordenCompra.Id)
                    LimpiarPantalla()
                    BloquearPantalla()
                    MenuMaestro1.ControlBotonesMenu(Plantilla.MenuMaestro.AccionMenu.Eliminar)

                    MessageBox.Show("Información eliminada con exito", "Eliminar información", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Else
                MessageBox.Show("Operación invalida. Estatus del Documento no Valido para la operación", "Eliminar información", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If


        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Discards the view only: nothing is deleted, so an order already created by Nuevo stays in
    ''' the store.
    ''' </summary>
    Private Sub MenuMaestro1_MenuCancelar(sender As Object, e As EventArgs) Handles MenuMaestro1.MenuCancelar

        Try
            LimpiarPantalla()
            BloquearPantalla()
            MenuMaestro1.ControlBotonesMenu(Plantilla.MenuMaestro.AccionMenu.Cancelar)

        Catch ex As Exception

        End Try

    End Sub

    Private Sub MenuMaestro1_MenuSalir(sender As Object, e As EventArgs) Handles MenuMaestro1.MenuSalir

        Me.Close()

    End Sub

#End Region

#Region "MenuInsertarSuprimir"

    ''' <summary>
    ''' Lines are added in frmAgregarProductoOC, which receives the order. Whatever that dialog
    ''' returns, the lines are reloaded, the search box is cleared and the current cell moves to the
    ''' quantity of the last row.
    ''' </summary>
    Private Sub MenuInsertarSuprimir1_MenuInsert(sender As Object, e As EventArgs) Handles MenuInsertarSuprimir1.MenuInsert

        Try
            If _ordenCompra.Estatus = EstadoOrdenCompra.Abierta Then
                Dim _agregar As New frmAgregarProductoOC(_ordenCompra)
                _agregar.ShowDialog()

                CargarDetalle()
                MostrarDetalle()

                'Limpiar
                MenuInsertarSuprimir1.txtBuscar.Text = ""

                'Colocarse al final
                If dgProductos.RowCount > 0 Then
                    dgProductos.CurrentCell = dgProductos.Rows(dgProductos.RowCount - 1).Cells(colCantidadOC.Index)
                End If

                RefrescarOrden()
            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub MenuInsertarSuprimir1_MenuTextKeyPress(sender As Object, e As KeyPressEventArgs) Handles MenuInsertarSuprimir1.MenuTextKeyPress

    End Sub

    ''' <summary>
    ''' Filters the in-memory lines by product description with a case-insensitive contains, without
    ''' reloading from the store; an empty box rebinds all lines. Example: typing ceta matches
    ''' PARACETAMOL because both sides are upper-cased.
    ''' </summary>
    Private Sub MenuInsertarSuprimir1_MenuTextChanged(sender As Object, e As EventArgs) Handles MenuInsertarSuprimir1.MenuTextChanged

        Try
            If MenuInsertarSuprimir1.txtBuscar.TextLength = 0 Then
                MostrarDetalle()
            Else
                MostrarDetalle(_ordenCompra.Detalle.FindAll(Function(x) x.ProductoDescripcion.ToUpper.Contains(MenuInsertarSuprimir1.txtBuscar.Text.ToString.ToUpper)))
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub MenuInsertarSuprimir1_MenuSuprimir(sender As Object, e As EventArgs) Handles MenuInsertarSuprimir1.MenuSuprimir

        Try
            If _ordenCompra.Estatus = EstadoOrdenCompra.Abierta Then
                EliminarProducto()
                MenuInsertarSuprimir1.txtBuscar.Text = ""
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Deletes every checked line when any has Seleccionado set, otherwise only the current row's
    ''' line, then reloads from the store. The pending cell edit is cancelled when the grid has one
    ''' row and committed otherwise, while _eliminandoProducto keeps CellEndEdit from saving it.
    ''' </summary>
    Private Sub EliminarProducto()

        Try
            If _ordenCompra.Estatus = EstadoOrdenCompra.Abierta Then
                _eliminandoProducto = True

                If dgProductos.RowCount = 1 Then
                    dgProductos.CancelEdit()
                Else
                    dgProductos.EndEdit()
                End If

                If _ordenCompra.Detalle.Exists(Function(x) x.Seleccionado) Then
                    _ctrlOrden.EliminarProductos(_ordenCompra.Detalle.FindAll(Function(x) x.Seleccionado))
                Else
                    _ctrlOrden.EliminarProducto(CType(dgProductos.CurrentRow.DataBoundItem, OrdenCompraDet3))
                End If

                CargarDetalle()
                MostrarDetalle()
                RefrescarOrden()
                _eliminandoProducto = False
            End If
        Catch ex As Exception

        Finally
            _eliminandoProducto = False
        End Try

    End Sub

    ''' <summary>
    ''' When the last line is gone but the grid still shows one row, the grid is unbound and cleared
    ''' so no leftover row stays.
    ''' </summary>
    Private Sub dgProductos_KeyUp(sender As Object, e As KeyEventArgs) Handles dgProductos.KeyUp

        Try
            If dgProductos.RowCount = 1 And _ordenCompra.Detalle.Count = 0 Then
                dgProductos.DataSource = Nothing
                dgProductos.Rows.Clear()
            End If
        Catch ex As Exception

        End Try

    End Sub

#End Region

#Region "Grid Productos"

    ''' <summary>
    ''' Each change of the current product row reloads and shows that product's inventory at each
    ''' supplier.
    ''' </summary>
    Private Sub dgProductos_SelectionChanged(sender As Object, e As EventArgs) Handles dgProductos.SelectionChanged

        Try
            CargarInventarioProveedores()
            MostrarInventarioProveedores()
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Cancels every cell edit while the order is not open, so a sent order's lines cannot be
    ''' changed in the grid.
    ''' </summary>
    Private Sub dgProductos_CellBeginEdit(sender As Object, e As DataGridViewCellCancelEventArgs) Handles dgProductos.CellBeginEdit

        Try
            If dgProductos.RowCount > 0 AndAlso _ordenCompra.Estatus <> EstadoOrdenCompra.Abierta Then
                e.Cancel = True
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Only the quantity column saves. A blank stored value or blank edited text becomes 0 on the
    ''' bound line, which is then written through ActualizarProducto. Example: clearing a quantity
    ''' of 5 and leaving the cell stores 0 for that product. Other columns only get the totals
    ''' refreshed.
    ''' </summary>
    Private Sub dgProductos_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles dgProductos.CellEndEdit

        Try
            ' The quantity column (colCantidadOC) is the one this, CellValidating,
            ' EditingControlShowing and the "Colocarse al final" steps act on.
            If Not _eliminandoProducto AndAlso e.ColumnIndex = colCantidadOC.Index Then
                If dgProductos.CurrentRow.Cells(colCantidadOC.Index).Value.ToString.Length = 0 Then
                    CType(dgProductos.CurrentRow.DataBoundItem, OrdenCompraDet3).Cantidad = 0
                End If

                If dgProductos.CurrentCell.EditedFormattedValue.ToString = "" Then
                    CType(dgProductos.CurrentRow.DataBoundItem, OrdenCompraDet3).Cantidad = 0
                End If

                _ctrlOrden.ActualizarProducto(_ordenCompra.Id, CType(dgProductos.CurrentRow.DataBoundItem, OrdenCompraDet3))
                RefrescarOrden()
            End If

            RefrescarOrden()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub dgProductos_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles dgProductos.DataError

    End Sub

    ''' <summary>
    ''' Non-integer or empty quantity text is turned into 0 on both the cell and the bound line
    ''' instead of cancelling the edit, so the user can always leave the cell. Example: 12a fails
    ''' Integer.TryParse and becomes 0, while 12 passes untouched.
    ''' </summary>
    Private Sub dgProductos_CellValidating(sender As Object, e As DataGridViewCellValidatingEventArgs) Handles dgProductos.CellValidating

        Try
            If e.ColumnIndex = colCantidadOC.Index Then
                If e.FormattedValue.ToString.Length > 0 Then
                    Dim _cantidad As Integer
                    If Not Integer.TryParse(e.FormattedValue.ToString, _cantidad) Then
                        dgProductos.CurrentCell.Value = 0
                        CType(dgProductos.CurrentRow.DataBoundItem, OrdenCompraDet3).Cantidad = 0
                        dgProductos.Refresh()
                    End If
                Else
                    dgProductos.CurrentCell.Value = 0
                    CType(dgProductos.CurrentRow.DataBoundItem, OrdenCompraDet3).Cantidad = 0
                    dgProductos.Refresh()
                End If
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Restricts the quantity editor to integer input through the template helper; other columns
    ''' keep their default editor.
    ''' </summary>
    Private Sub dgProductos_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs) Handles dgProductos.EditingControlShowing

        Try
            If dgProductos.CurrentCell.ColumnIndex = colCantidadOC.Index Then
                UtilidadPlantilla.FormatoCeldaGrid(dgProductos, e, dgProductos.CurrentCell.ColumnIndex, UtilidadPlantilla.TipoFormato.Entero)
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Marks every key press as handled, so the header and total boxes cannot be typed into.
    ''' </summary>
    Private Sub BloquearTextos(sender As Object, e As KeyPressEventArgs) Handles TxtNumeroOrden.KeyPress, TxtFechaOrden.KeyPress, TxtEstatus.KeyPress, TxtProductos.KeyPress, TxtMonto.KeyPress, txtMontoDolar.KeyPress
        e.Handled = True
    End Sub

#End Region

#Region "Marcar"

    Private Sub MarcarTodosToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MarcarTodosToolStripMenuItem.Click
        MarcarProducto(True)
    End Sub

    Private Sub DesmarcarTodosToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DesmarcarTodosToolStripMenuItem.Click
        MarcarProducto(False)
    End Sub

    ''' <summary>
    ''' Commits the pending cell edit before setting Seleccionado on the bound line of every row.
    ''' </summary>
    Private Sub MarcarProducto(valor As Boolean)

        Try
            dgProductos.EndEdit()

            For Each _fila As DataGridViewRow In dgProductos.Rows
                CType(_fila.DataBoundItem, OrdenCompraDet3).Seleccionado = valor
            Next

            dgProductos.Refresh()
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Checks the lines whose Manual flag is false; lines already checked stay checked.
    ''' </summary>
    Private Sub MarcarSugeridosToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MarcarSugeridosToolStripMenuItem.Click

        Try
            dgProductos.EndEdit()

            For Each _fila As DataGridViewRow In dgProductos.Rows
                If Not CType(_fila.DataBoundItem, OrdenCompraDet3).Manual Then
                    CType(_fila.DataBoundItem, OrdenCompraDet3).Seleccionado = True
                End If
            Next

            dgProductos.Refresh()
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Checks the zero-cost lines, which MenuGuardar would refuse on the cost rule; lines already
    ''' checked stay checked.
    ''' </summary>
    Private Sub MarcarCosToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MarcarCosToolStripMenuItem.Click

        Try
            dgProductos.EndEdit()

            For Each _fila As DataGridViewRow In dgProductos.Rows
                If CType(_fila.DataBoundItem, OrdenCompraDet3).CostoP = 0 Then
                    CType(_fila.DataBoundItem, OrdenCompraDet3).Seleccionado = True
                End If
            Next

            dgProductos.Refresh()
        Catch ex As Exception

        End Try

    End Sub

#End Region

#Region "Sugerido"

    ''' <summary>
    ''' Opens the suggestion dialog for an open order; only an OK result reloads the lines, moves to
    ''' the last row's quantity, refreshes totals and clears the search.
    ''' </summary>
    Private Sub TSBtnSugerir_Click(sender As Object, e As EventArgs) Handles TSBtnSugerir.Click

        Try
            If _ordenCompra.Estatus = EstadoOrdenCompra.Abierta Then
                Dim _sugerido As New frmOrdenCompraSugerir(_ordenCompra)
                _sugerido.ShowDialog()

                If _sugerido.DialogResult = System.Windows.Forms.DialogResult.OK Then
                    CargarDetalle()
                    MostrarDetalle()

                    'Colocarse al final
                    If dgProductos.RowCount > 0 Then
                        dgProductos.CurrentCell = dgProductos.Rows(dgProductos.RowCount - 1).Cells(colCantidadOC.Index)
                    End If

                    RefrescarOrden()
                    MenuInsertarSuprimir1.txtBuscar.Text = ""
                End If
            End If


        Catch ex As Exception


        End Try

    End Sub

    ''' <summary>
    ''' Passes the checked lines to frmComprarA and needs at least one checked line. EndEdit runs
    ''' first so a checkbox just ticked is counted. An OK result reloads all lines and moves to the
    ''' last row.
    ''' </summary>
    Private Sub ComprarAToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ComprarAToolStripMenuItem.Click

        Try
            dgProductos.EndEdit()

            If _ordenCompra.Estatus = EstadoOrdenCompra.Abierta Then

                If Not _ordenCompra.Detalle.Exists(Function(x) x.Seleccionado) Then
                    MessageBox.Show("Debe especificar al menos un producto", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If

                Dim _sugerido As New frmComprarA(_ordenCompra.Detalle.FindAll(Function(x) x.Seleccionado))
                _sugerido.ShowDialog()

                If _sugerido.DialogResult = System.Windows.Forms.DialogResult.OK Then

                    'Cargar todos los productos
                    CargarDetalle()
                    MostrarDetalle()

                    'Colocarse al final
                    If dgProductos.RowCount > 0 Then
                        dgProductos.CurrentCell = dgProductos.Rows(dgProductos.RowCount - 1).Cells(colCantidadOC.Index)
                    End If

                    RefrescarOrden()

                End If
            End If

        Catch ex As Exception


        End Try

    End Sub

#End Region

#Region "Ficha Producto"

    ''' <summary>
    ''' Opens the product record for the current row's ProductoId when the grid has rows.
    ''' </summary>
    Private Sub FichaProductoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FichaProductoToolStripMenuItem.Click

        Try
            If dgProductos.RowCount > 0 Then
                Dim _fichaProducto As New FrmFichaProducto(CType(dgProductos.CurrentRow.DataBoundItem, OrdenCompraDet3).ProductoId)
                _fichaProducto.ShowDialog()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

#End Region

#Region "Ficha Proveedor"

    ''' <summary>
    ''' Both menu items open the supplier record for the current row's ProveedorId; errors are
    ''' ignored.
    ''' </summary>
    Private Sub FichaProveedorToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FichaProveedorToolStripMenuItem.Click, FichaProveedorToolStripMenuItem1.Click

        Try
            If dgProductos.RowCount > 0 Then
                Dim _fichaProveedor As New frmProveedor(CType(dgProductos.CurrentRow.DataBoundItem, OrdenCompraDet3).ProveedorId)
                _fichaProveedor.ShowDialog()
            End If
        Catch ex As Exception

        End Try

    End Sub

#End Region

#Region "Cambiar Proveedor"

    ''' <summary>
    ''' Changes the supplier of an open order only when a different one is picked: the header gets
    ''' the new id and description and is passed to CrearOrden, then redisplayed.
    ''' </summary>
    Private Sub tsbProveedor_Click(sender As Object, e As EventArgs) Handles tsbProveedor.Click


        Try
            If _ordenCompra.Estatus = EstadoOrdenCompra.Abierta Then
                Dim _buscarPor As EntidadNegocio.General.EnumCatalago.Catalogo = EntidadNegocio.General.EnumCatalago.Catalogo.Proveedor
                Dim _buscar As New frmCatalagoPlus(_buscarPor, 2, False, Nothing, Nothing, 0, Nothing)
                _buscar.ShowDialog()

                If _buscar.DialogResult = System.Windows.Forms.DialogResult.OK Then
                    If _ordenCompra.Proveedor.Id <> _buscar.Proveedores(0).Id Then
                        _ordenCompra.Proveedor.Id = _buscar.Proveedores(0).Id
                        _ordenCompra.Proveedor.Descripcion = _buscar.Proveedores(0).Descripcion
                        _ctrlOrden.CrearOrden(_ordenCompra)
                        MostrarOrden()
                        RefrescarOrden()
                        MenuInsertarSuprimir1.Focus()
                        MenuInsertarSuprimir1.txtBuscar.Focus()
                    End If
                End If
            End If

        Catch ex As Exception

        End Try

    End Sub

#End Region

#Region "Parametros"

    ''' <summary>
    ''' Opens parameter maintenance with the ORDENCOMPRA group as its second argument.
    ''' </summary>
    Private Sub ParametrosToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ParametrosToolStripMenuItem.Click
        Try
            Dim _mantenimientoParametro As Presentacion.RALBETO.frmParametro = New Presentacion.RALBETO.frmParametro("", "ORDENCOMPRA")
            _mantenimientoParametro.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region "Impresion"

    Private Sub ImprimirToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ImprimirToolStripMenuItem.Click


        Try
            Dim reporte As frmReporte = New frmReporte()
            With reporte
                .PathSource = _parametro.Valor & "\RptOrdenCompra.rpt"
                .DisplayGroupTree = False

                .Parametros.Add(.AddParametrosInt("@ORDEN", _ordenCompra.Id))
            End With

            reporte.Show()

        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Loads all parameters and keeps the RUTA_REPORTE value. If that code is absent, Find returns
    ''' Nothing, the message box shows the error and the report path stays empty.
    ''' </summary>
    Private Sub ObtenerParametros()
        Try
            _listaParametro = _ctrlParametro.ObtenerParametros("")
            _parametro.Valor = _listaParametro.Find(Function(x) x.Codigo = "RUTA_REPORTE").Valor
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Atención", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

#End Region

End Class
