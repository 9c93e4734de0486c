Imports EntidadNegocio.CMS
Imports EntidadNegocio.FMS
Imports EntidadNegocio.General
Imports EntidadNegocio.MMS
Imports EntidadNegocio.SDS
Imports LogicaNegocio.SDS

''' <summary>
''' How the sale screen is driven: the text typed in the entry row is looked up in the catalogue,
''' the product chosen there becomes a line of this register's dispatch order, and the invoice
''' event pays and invoices that order.
''' </summary>
Partial Public Class frmPuntoVenta
    Inherits Presentacion.Plantilla.FrmPlantilla

#Region "Constructor y eventos del formulario"
    Public Sub New()
        InitializeComponent()
        _FacturaCab = New FacturaCab
        _FacturaCab.Cliente = New Cliente
        _FacturaCab.FacturaDet = New List(Of FacturaDet)
        _listfacturapago = New List(Of FacturaPago)
        _listcatalogoproductos = New List(Of EntidadNegocio.MMS.ProductoDet)
        _ctrlproducto = New LogicaNegocio.MMS.CtrlProducto
        _ctrlcaja = New CtrlCaja
        _ctrlaperturacaja = New CtrlAperturaCaja
        strUltimoProducto = ""
    End Sub

    ''' <summary>
    ''' The window opens on an empty sale with its entry row in edit, which the Shown checks give
    ''' the focus.
    ''' </summary>
    Private Sub frmPuntoVenta_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        CancelarOperacion()
    End Sub

    ''' <summary>
    ''' Enter in the entry row looks its text up, Enter during a search takes the product chosen
    ''' and Esc ends the search; Esc otherwise leaves, through the menu.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        Try
            Select Case keyData
                Case Keys.Enter
                    If bolBuscar Then
                        AgregarProductoSeleccionado()
                        Return True
                    End If
                    If dgProductos.IsCurrentCellInEditMode AndAlso dgProductos.CurrentCell.ColumnIndex = 1 Then
                        BuscarProducto()
                        Return True
                    End If
                Case Keys.Escape
                    If bolBuscar Then
                        CancelarBusquedaCatalogo()
                    Else
                        MenuPuntoVenta1.TeclaPresionada(keyData)
                    End If
                    Return True
            End Select
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    ''' <summary>
    ''' F7 pauses, F10 invoices and F12 cancels, through the menu; typed in a cell being edited
    ''' they come here once the edit has ended, so they act on the value typed.
    ''' </summary>
    Private Sub frmPuntoVenta_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyData = Keys.F7 OrElse e.KeyData = Keys.F10 OrElse e.KeyData = Keys.F12 Then MenuPuntoVenta1.TeclaPresionada(e.KeyData)
    End Sub

    Private Sub tmrMensaje_Tick(sender As Object, e As EventArgs) Handles tmrMensaje.Tick
        tmrMensaje.Enabled = False
        tlpMensaje.Visible = False
        sstRubros.Visible = True
    End Sub

    Private Sub MostrarMensaje(ByVal mensaje As String)
        lblMensaje.Text = mensaje
        tlpMensaje.Visible = True
        sstRubros.Visible = False
        tmrMensaje.Enabled = True
    End Sub
#End Region

#Region "Catálogo"
    ''' <summary>
    ''' Looks the entry row's text up by bar code with a reader, else by description; a sale lists
    ''' only products in stock. With a reader a single match goes straight into the sale.
    ''' </summary>
    Private Sub BuscarProducto()
        strUltimoProducto = Trim(cellTextBox.Text)
        If strUltimoProducto = "" Then Exit Sub
        _listcatalogoproductos = _ctrlproducto.ObtenerItemsLightPorPrecio(strUltimoProducto,
            If(Configuracion.UsaLectorBarra, EnumBuscarPor.Producto.CodigoBarras, EnumBuscarPor.Producto.Nombre), False)
        If _listcatalogoproductos.Count = 0 Then
            MostrarMensaje("NO HAY DATOS REGISTRADOS.!")
            cellTextBox.SelectAll()
            Exit Sub
        End If
        dgCatalogo.DataSource = Nothing
        dgCatalogo.DataSource = _listcatalogoproductos
        bolBuscar = True
        CargarDatosSeleccion(0)
        If Configuracion.UsaLectorBarra AndAlso _listcatalogoproductos.Count = 1 Then
            AgregarProductoSeleccionado()
        Else
            lblMensaje.Text = "(↑:Subir ↓:Bajar)  -  (DoubleClick|Enter : Seleccionar)  -  (Esc : Cancelar)"
            tlpMensaje.Visible = True
            sstRubros.Visible = False
            dgCatalogo.Focus()
        End If
    End Sub

    Private Sub dgCatalogo_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgCatalogo.CellDoubleClick
        Try
            If e.RowIndex >= 0 AndAlso bolBuscar Then AgregarProductoSeleccionado()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' During a search the product clicked shows its equivalents, active ingredient and flags.
    ''' </summary>
    Private Sub dgCatalogo_Click(sender As Object, e As EventArgs) Handles dgCatalogo.Click
        If bolBuscar AndAlso dgCatalogo.CurrentRow IsNot Nothing Then CargarDatosSeleccion(dgCatalogo.CurrentRow.Index)
    End Sub

    ''' <summary>
    ''' An emptied catalogue empties what it showed of its product.
    ''' </summary>
    Private Sub dgCatalogo_DataSourceChanged(sender As Object, e As EventArgs) Handles dgCatalogo.DataSourceChanged
        If dgCatalogo.DataSource IsNot Nothing Then Exit Sub
        dgEquivalencias.DataSource = Nothing
        dgGenericos.DataSource = Nothing
        txtPrincipioActivo.Text = ""
        lblRecipe.Visible = False
        lblPsicotropico.Visible = False
        picImagen.Image = picDefault.Image
    End Sub
#End Region

#Region "Detalle de la venta"
    ''' <summary>
    ''' The catalogue's product joins the sale with quantity 1 at its price and discount; taken
    ''' again at the same price it adds one to its line. The line is written to the register's
    ''' dispatch order before it is shown.
    ''' </summary>
    Private Sub AgregarProductoSeleccionado()
        If dgCatalogo.CurrentRow Is Nothing Then Exit Sub
        Dim _item As EntidadNegocio.MMS.ProductoDet = CType(dgCatalogo.CurrentRow.DataBoundItem, EntidadNegocio.MMS.ProductoDet)
        Dim _det As FacturaDet = _FacturaCab.FacturaDet.Find(Function(d) d.Producto.Id = _item.Id AndAlso d.PrecioBruto = _item.PVP)
        Dim _nuevo As Boolean = _det Is Nothing
        If _nuevo Then
            _det = New FacturaDet
            _det.Producto = _ctrlproducto.ObtenerItemFull(_item.Id)
            _det.PrecioBruto = _item.PVP
            _det.DescuentoFicha = _item.Dcto
            _det.Alicuota = _item.Alicuota
            _det.Estatus = EnumEstatus.Registro.Activo
            _det.Cantidad = 0
        End If
        _det.Cantidad += 1
        If ActualizarItemEnOrdenDespacho(_det) Then
            If _nuevo Then _FacturaCab.FacturaDet.Add(_det)
            strUltimoProducto = ""
        Else
            _det.Cantidad -= 1
        End If
        dgCatalogo.DataSource = Nothing
        bolBuscar = False
        tlpMensaje.Visible = False
        sstRubros.Visible = True
        MostrarDetalle()
        dgProductos.Focus()
        dgProductos.BeginEdit(True)
    End Sub

    ''' <summary>
    ''' Writes a line to this register's open sale order; the first line creates the order, whose
    ''' number the sale keeps.
    ''' </summary>
    Private Function ActualizarItemEnOrdenDespacho(ByVal _det As FacturaDet) As Boolean
        Try
            Dim _numeroorden As Integer = CInt(_FacturaCab.NumeroOrdendespacho)
            Dim _resultado As Boolean = New CtrlOrdenDespacho().ActualizarItem(_det, _aperturacaja, False, _numeroorden, _det.NumeroOrdenDet, _FacturaCab.Cliente.Codigo)
            _FacturaCab.NumeroOrdendespacho = _numeroorden
            Return _resultado
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' A line's cells in the grid's column order: code, description, quantity, price, discount %,
    ''' net unit price, tax, total, tax rate and unit discount.
    ''' </summary>
    Private Function ValoresDeLinea(ByVal _det As FacturaDet) As Object()
        Return {_det.Producto.Id, _det.Producto.Descripcion, _det.Cantidad, _det.PrecioBruto, _det.DescuentoFicha,
                _det.PrecioNeto, _det.Impuesto, _det.MontoTotal, _det.Alicuota, _det.Descuento}
    End Function

    ''' <summary>
    ''' The sale's lines, then the entry row for the next product (its quantity locked), and the
    ''' totals.
    ''' </summary>
    Private Sub MostrarDetalle()
        dgProductos.Rows.Clear()
        For Each _det As FacturaDet In _FacturaCab.FacturaDet
            dgProductos.Rows(dgProductos.Rows.Add(ValoresDeLinea(_det))).Cells(1).ReadOnly = True
        Next
        Dim _entrada As Integer = dgProductos.Rows.Add("", strUltimoProducto, "0", "0.00", "0.00", "0.00", "0.00", "0.00", "0.00", "0.00")
        dgProductos.Rows(_entrada).Cells(2).ReadOnly = True
        dgProductos.CurrentCell = dgProductos.Rows(_entrada).Cells(1)
        TotalBixolon()
    End Sub

    ''' <summary>
    ''' The entry row takes text in capitals; a quantity takes digits only. The grid reuses one
    ''' editor, so the digits filter is taken off before it is put on again.
    ''' </summary>
    Private Sub dgProductos_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs) Handles dgProductos.EditingControlShowing
        If cellTextBox IsNot Nothing Then RemoveHandler cellTextBox.KeyPress, AddressOf SoloNumeros_KeyPress
        cellTextBox = TryCast(e.Control, DataGridViewTextBoxEditingControl)
        If cellTextBox Is Nothing Then Exit Sub
        If dgProductos.CurrentCell.ColumnIndex = 2 Then
            cellTextBox.CharacterCasing = CharacterCasing.Normal
            AddHandler cellTextBox.KeyPress, AddressOf SoloNumeros_KeyPress
        Else
            cellTextBox.CharacterCasing = CharacterCasing.Upper
        End If
    End Sub

    Private Sub SoloNumeros_KeyPress(ByVal sender As Object, e As KeyPressEventArgs)
        If Not Char.IsDigit(e.KeyChar) AndAlso e.KeyChar <> ChrW(Keys.Back) Then e.Handled = True
    End Sub

    ''' <summary>
    ''' A line's quantity left empty or at 0 becomes 1.
    ''' </summary>
    Private Sub dgProductos_CellLeave(sender As Object, e As DataGridViewCellEventArgs) Handles dgProductos.CellLeave
        If e.ColumnIndex <> 2 OrElse e.RowIndex >= _FacturaCab.FacturaDet.Count Then Exit Sub
        dgProductos.EndEdit()
        If Val(CStr(dgProductos.Rows(e.RowIndex).Cells(2).Value)) < 1 Then dgProductos.Rows(e.RowIndex).Cells(2).Value = 1
    End Sub

    ''' <summary>
    ''' A new quantity on a line is written to the order; if the order refuses it the line keeps
    ''' the old one. The line's amounts and the totals follow.
    ''' </summary>
    Private Sub dgProductos_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles dgProductos.CellValueChanged
        Try
            If e.ColumnIndex <> 2 OrElse e.RowIndex < 0 OrElse e.RowIndex >= _FacturaCab.FacturaDet.Count Then Exit Sub
            Dim _det As FacturaDet = _FacturaCab.FacturaDet(e.RowIndex)
            Dim cantidad As Integer
            If Not Integer.TryParse(CStr(dgProductos.Rows(e.RowIndex).Cells(2).Value), cantidad) OrElse cantidad < 1 OrElse cantidad = _det.Cantidad Then Exit Sub
            Dim anterior As Integer = _det.Cantidad
            _det.Cantidad = cantidad
            If Not ActualizarItemEnOrdenDespacho(_det) Then _det.Cantidad = anterior
            Dim valores As Object() = ValoresDeLinea(_det)
            For c As Integer = 2 To valores.Length - 1
                dgProductos.Rows(e.RowIndex).Cells(c).Value = valores(c)
            Next
            TotalBixolon()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
#End Region

#Region "Facturar, cancelar y salir"
    ''' <summary>
    ''' The payment dialog takes the customer and the payments of the sale's total, then the order
    ''' is invoiced.
    ''' </summary>
    Private Sub MenuPuntoVenta1_MenuFacturar(sender As Object, e As EventArgs) Handles MenuPuntoVenta1.MenuFacturar
        Try
            If bolBuscar Then CancelarBusquedaCatalogo()
            If _FacturaCab.FacturaDet.Count = 0 Then
                MessageBox.Show("Debe Seleccionar un Producto Para Facturar.!", "Punto de Venta", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
            Dim _total As Decimal = _FacturaCab.FacturaDet.Sum(Function(d) d.MontoNeto + d.Impuesto)
            Using _frmpago As New frmPagoVenta(CDbl(_total), _FacturaCab.Cliente.Codigo, False)
                _frmpago.ShowDialog(Me)
                ' Only an accepted payment leaves its list of payments.
                If _frmpago.Pagos Is Nothing OrElse _frmpago.Pagos.Count = 0 Then Exit Sub
                _listfacturapago = _frmpago.Pagos
                _FacturaCab.Cliente = _frmpago.Cliente
                _supago = _frmpago.SuPago
                _sucambio = _frmpago.SuCambio
            End Using
            If Configuracion.UsaImpresorafiscal Then
                _ctrlimpresorafiscal = New CtrlImpresoraFiscal(_caja.TipoImpresoraFiscal, New CtrlImpresora().ObtenerImpresoraCaja(_caja).Puerto)
            End If
            Facturar()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' After confirmation the order is annulled with its lines and a new sale starts.
    ''' </summary>
    Private Sub MenuPuntoVenta1_MenuCancelar(sender As Object, e As EventArgs) Handles MenuPuntoVenta1.MenuCancelar
        Try
            If bolBuscar Then CancelarBusquedaCatalogo()
            If _FacturaCab.FacturaDet.Count > 0 Then
                If MessageBox.Show("¿Desea Cancelar la Operación?", "Punto de Venta", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub
                If _FacturaCab.NumeroOrdendespacho > 0 AndAlso Not New CtrlOrdenDespacho().Anular(CInt(_FacturaCab.NumeroOrdendespacho), True) Then Exit Sub
            End If
            CancelarOperacion()
            MostrarAutoServicio()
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
