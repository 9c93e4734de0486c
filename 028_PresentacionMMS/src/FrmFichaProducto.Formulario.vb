' Product record form: on load it fills the lookup lists and combos, reads a cost parameter that
' decides whether the cost columns of both price-list grids can be edited, passes the tab pages
' and grids to LimpiarControles and DesHabilitarControles, and opens a product at once when the
' constructor received an id. A product is chosen either through the catalog dialog or by that id.
' BuscarProductoBD loads it with its behaviour, suppliers, equivalents and prices into the shared
' _producto. MostrarProducto copies _producto into the controls and AsociarDatosProducto copies
' the controls back. Price-list edits go through CtrlProducto.CalcularPrecioLista and the list is
' then rebound.
Imports EntidadNegocio.MMS
Imports EntidadNegocio.General
Imports LogicaNegocio.MMS
Imports EntidadNegocio
Imports EntidadNegocio.RALBETO
Imports LogicaNegocio.RALBETO
Imports Presentacion.Plantilla
Imports Presentacion.Plantilla.UtilidadPlantilla
Imports Utilidad.Excepcion
Imports LogicaNegocio.SDS
Imports LogicaNegocio.CMS
Imports EntidadNegocio.CMS
Imports Utilidad.JSON
Imports Presentacion.RALBETO
Imports LogicaNegocio.General
Imports EntidadNegocio.SDS
Partial Public Class FrmFichaProducto
    Inherits Presentacion.Plantilla.FrmPlantilla

#Region "Atributos"
    Private WithEvents _catalago As Presentacion.Plantilla.frmCatalogo
    ''' <summary>
    ''' Product currently shown; it is replaced only when BuscarProductoBD finds a match, and its
    ''' ListaPrecio is reassigned after every price recalculation.
    ''' </summary>
    Dim _producto As New Producto
    Dim _listaProductos As New List(Of EntidadNegocio.MMS.Producto)
    Dim _listaFabricantes As New List(Of Fabricante)
    Dim _listaPresentaciones As New List(Of EntidadNegocio.MMS.Presentacion)
    Dim _listaPrincipiosA As New List(Of PrincipioActivo)
    Dim _listaTipos As New List(Of TipoProducto)
    Dim _listaCategorias As New List(Of Categoria)
    Dim _listaIvas As New List(Of Iva)
    Dim _listaUbicaciones As New List(Of Ubicacion)

    Dim _ctrlProducto As New CtrlProducto
    Dim _ctrlFabricantes As New CtrlFabricante
    Dim _ctrlPresentaciones As New CtrlPresentacion
    Dim _ctrlPrincipiosA As New CtrlPrincipioActivo
    Dim _ctrlTipos As New CtrlTipoProducto
    Dim _ctrlCategoria As New CtrlCategoria
    Dim _ctrlIvas As New CtrlIva

    ''' <summary>
    ''' Product id from the second constructor; a value above zero makes Load open that product, and
    ''' the default 0 starts the form empty.
    ''' </summary>
    Dim _productoBusqueda As Integer = 0
    Dim _listParametro As New List(Of Parametro)
    ''' <summary>
    ''' Parameter code read on load; a parameter with this code and Valor 1 unlocks the cost
    ''' columns.
    ''' </summary>
    Private _codigo As String = "COSTO_FARMACIA"
    ''' <summary>
    ''' Set only after a catalog search, so a product opened through the constructor id leaves it at
    ''' 0 and the history menu then does nothing.
    ''' </summary>
    Private _idproducto As Integer = 0

    ''' <summary>
    ''' Letter code for CalcularPrecioLista: "C", "P" or "R" for a single edited cell, and "CP" for
    ''' the full refresh from the context menu.
    ''' </summary>
    Dim _campoEditado As String = ""
    Dim _listaRolUsuario As New List(Of RolUsuario)
#End Region

#Region "Constructor"
    Public Sub New()
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' Stores the id only; the search runs later, at the end of Load, once the combos are filled.
    ''' </summary>
    Public Sub New(ByVal _productoB As Integer)
        InitializeComponent()
        _productoBusqueda = _productoB
    End Sub
#End Region

#Region "Eventos Formulario"
    ''' <summary>
    ''' Each combo's list is fetched before it is shown, and the parameter before it is tested.
    ''' Controls are cleared and disabled before any product search so the product's values are not
    ''' overwritten. Any exception from these steps skips the rest of them and is shown in a message
    ''' box.
    ''' </summary>
    Private Sub FrmFichaProducto_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ObtenerFabricantes()
            MostrarFabricantes()
            ObtenerPresentaciones()
            MostrarPresentaciones()
            ObtenerPrincipios()
            MostrarPrincipios()
            ObtenerTipos()
            MostrarTipos()
            ObtenerCategorias()
            MostrarCategorias()
            ObtenerIvas()
            MostrarIvas()
            CargarComboTipoFalla()
            CargarComboUbicacion()
            ObtenerValorParametro(_codigo)
            ValidarParametroCosto()
            obtenerUsuarioLogin()
            LimpiarControles(tabProducto)
            Inhabilitar()
            HelpTopicID = 49
            If _productoBusqueda > 0 Then
                BuscarProductoBD(_productoBusqueda)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Errors are swallowed here, so a failed lookup leaves _listParametro as it was; on load that
    ''' is the empty initial list, which keeps the cost columns read-only.
    ''' </summary>
    Sub ObtenerValorParametro(_codigo As String)
        Try
            Dim _ctrlListaPrecio As New CtrlListaPrecio
            _listParametro = _ctrlListaPrecio.ObtenerValorParametro(_codigo)
        Catch ex As Exception
        End Try
    End Sub
    Sub ValidarParametroCosto()
        Try
            ' Example: a returned entry with Codigo "COSTO_FARMACIA" and Valor 1 makes both cost
            ' columns editable; Valor 0, or no such entry, locks them.
            If _listParametro.Exists(Function(x) x.Codigo = _codigo And x.Valor = 1) Then
                dgListaPrecio.Columns("ColCosto").ReadOnly = False
                dgListaPrecioDolar.Columns("ColCostoD").ReadOnly = False
            Else
                dgListaPrecio.Columns("ColCosto").ReadOnly = True
                dgListaPrecioDolar.Columns("ColCostoD").ReadOnly = True
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub dgListaPrecio_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgListaPrecio.CellEndEdit
        Try
            dgListaPrecio.EndEdit()
            Dim _fila As New ListaPrecio
            ' The edited row's bound ListaPrecio object; ProductoDolarizado is cleared on it
            ' before the recalculation reads the list.
            _fila = dgListaPrecio.CurrentRow.DataBoundItem
            _fila.ProductoDolarizado = False
            ' Columns 2, 3 and 4 are cost, price and margin. The letter tells CalcularPrecioLista
            ' which of them drove the edit. The list is bound again, and the focus moved, once the
            ' grid has finished the key that ended the edit (Tab, Enter): Mono's grid does not
            ' survive a new binding in between.
            If e.ColumnIndex = 2 Then 'Cambiar en el costo
                _campoEditado = "C"
                _producto.ListaPrecio = _ctrlProducto.CalcularPrecioLista(_campoEditado, _producto.ListaPrecio)
                BeginInvoke(New Action(AddressOf MostrarListadeprecios))
            End If
            If e.ColumnIndex = 3 Then 'Cambio en el precio
                _campoEditado = "P"
                _producto.ListaPrecio = _ctrlProducto.CalcularPrecioLista(_campoEditado, _producto.ListaPrecio)
                BeginInvoke(New Action(AddressOf MostrarListadeprecios))
            End If
            If e.ColumnIndex = 4 Then 'Cambio en la rentabilidad
                ' A margin typed above 99, say 120, is stored as 99 before CalcularPrecioLista
                ' sees it.
                If _fila.RentProducto > 99 Then
                    _fila.RentProducto = 99
                End If
                _campoEditado = "R"
                _producto.ListaPrecio = _ctrlProducto.CalcularPrecioLista(_campoEditado, _producto.ListaPrecio)
                BeginInvoke(New Action(AddressOf MostrarListadeprecios))
            End If
            ' The position is saved for MoverACeldaSiguiente, which is queued after
            ' MostrarListadeprecios so it runs on the rebound rows; edits in other columns only
            ' move the focus.
            _regresarAFilaActual = True
            _filaAtual = e.RowIndex
            _celdaAtual = e.ColumnIndex
            BeginInvoke(New Action(AddressOf MoverACeldaSiguiente))
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Focus moves one column to the right of the edited cell, once the list is bound again; if
    ''' the edited column is the last one, the index is out of range and the empty Catch leaves the
    ''' focus where it is.
    ''' </summary>
    Private Sub MoverACeldaSiguiente()
        Try
            dgListaPrecio.CurrentCell = dgListaPrecio.Rows(_filaAtual).Cells(_celdaAtual + 1)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Commits pending edits in both grids, then recalculates the whole list with "CP" and
    ''' redisplays it at once rather than deferred; with no price list loaded nothing happens and no
    ''' message appears.
    ''' </summary>
    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Try
            dgListaPrecio.EndEdit()
            dgListaPrecioDolar.EndEdit()
            If Not IsNothing(_producto.ListaPrecio) Then
                _campoEditado = "CP"
                _producto.ListaPrecio = _ctrlProducto.CalcularPrecioLista(_campoEditado, _producto.ListaPrecio)
                MostrarListadeprecios()
                MessageBox.Show("Datos Actualizados", "Actualizar Información", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Only the cost, price and margin columns get the three-decimal numeric editing format; other
    ''' columns keep the default editor.
    ''' </summary>
    Private Sub dgListaPrecio_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgListaPrecio.EditingControlShowing
        Try
            If dgListaPrecio.Columns(dgListaPrecio.CurrentCell.ColumnIndex).Name = "ColCosto" Then
                FormatoCeldaGrid(dgListaPrecio, e, dgListaPrecio.CurrentCell.ColumnIndex, TipoFormato.Numerico3Deci)
            End If
            If dgListaPrecio.Columns(dgListaPrecio.CurrentCell.ColumnIndex).Name = "ColPrecioF" Then
                FormatoCeldaGrid(dgListaPrecio, e, dgListaPrecio.CurrentCell.ColumnIndex, TipoFormato.Numerico3Deci)
            End If
            If dgListaPrecio.Columns(dgListaPrecio.CurrentCell.ColumnIndex).Name = "ColRent" Then
                FormatoCeldaGrid(dgListaPrecio, e, dgListaPrecio.CurrentCell.ColumnIndex, TipoFormato.Numerico3Deci)
            End If
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Opens the price history modally for the product found by the last catalog search; errors are
    ''' ignored.
    ''' </summary>
    Private Sub VerHistóricoListaDePrecioToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VerHistóricoListaDePrecioToolStripMenuItem.Click
        Try
            If _idproducto > 0 Then
                Dim frm As New frmHistoricoListaPrecio(_idproducto)
                frm.ShowDialog()
            End If

        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Every close, however triggered, asks for confirmation; answering No cancels it.
    ''' </summary>
    Private Sub FrmFichaProducto_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If MessageBox.Show("¿Está Seguro de Cerrar la Ventana?", "Salir", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
            e.Cancel = True
        End If
    End Sub
#End Region


    ''' <summary>
    ''' Acts on the same four tab pages and two grids as Inhabilitar, so the two stay symmetric.
    ''' </summary>
    Private Sub Habilitar()
        HabilitarControles(tpGenerales, True)
        HabilitarControles(tpInventario, True)
        HabilitarControles(tpEquivalencias, True)
        HabilitarControles(tpProveedores, True)
        HabilitarControles(dgListaPrecio, True)
        HabilitarControles(dgListaPrecioDolar, True)
    End Sub

    Private Sub Inhabilitar()
        DesHabilitarControles(tpGenerales, True)
        DesHabilitarControles(tpInventario, True)
        DesHabilitarControles(tpEquivalencias, True)
        DesHabilitarControles(tpProveedores, True)
        DesHabilitarControles(dgListaPrecio, True)
        DesHabilitarControles(dgListaPrecioDolar, True)
    End Sub

    Private Sub BuscarProductos()
        Try
            Dim _buscarProducto As New frmCatalagoPlus(General.EnumCatalago.Catalogo.Producto, 3, False, {7, 8}, Nothing, 0, Nothing)
            _buscarProducto.ShowDialog()

            ' An OK result with no selected product throws on Productos(0); the Catch shows that
            ' error and leaves the form unchanged.
            If _buscarProducto.DialogResult = System.Windows.Forms.DialogResult.OK Then
                ' Only the first selected product is used. _idproducto follows the product
                ' shown, which stays the previous one when BuscarProductoBD finds nothing.
                BuscarProductoBD(_buscarProducto.Productos(0).Id)
                _idproducto = _producto.Id
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Related collections are loaded into _producto before the controls are cleared and filled,
    ''' because MostrarProducto reads them. The grid check and menu button update come after the
    ''' display. Exceptions are not caught here and reach the Load or BuscarProductos handler.
    ''' </summary>
    Private Sub BuscarProductoBD(ByVal productobuscar As Integer)

        Dim _encontrado As Producto = _ctrlProducto.ObtenerItemFull(productobuscar)

        ' Id 0 means not found. _producto keeps the product the controls still show.
        If _encontrado.Id = 0 Then
            MessageBox.Show("Debe buscar el producto original", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        ' Assigned only after the Id check, so a failed lookup never replaces the product the
        ' controls show.
        _producto = _encontrado

        'Obtener los datos del comportamiento
        ObtenerComportamientos(_producto.Id)

        'Obtener la lista de proveedopres
        ObtenerProveedores(_producto.Id)

        'Obtener las Equivalencias
        ObtenerEquivalentes(_producto.Id)

        'Obtener la lista de precios
        ObtenerListaPrecioProducto(_producto.Id)

        'Limpiar control
        LimpiarControles(tabProducto)


        'Mostrar la información de la entidad en los controles
        MostrarProducto()

        'Validar el grid de la lista de precio
        ValidarGridListaPrecio()

        'Actualizar Botones
        MenuMaestro1.ControlBotonesMenu(MenuMaestro.AccionMenu.BuscarItem)

    End Sub

    ''' <summary>
    ''' Grid edits are committed first so bound objects hold the typed values before they are read.
    ''' Combos with no selection assign Nothing, and CDec or CInt throw on empty or non-numeric
    ''' discount, handling-unit or priority text, leaving _producto partly updated.
    ''' </summary>
    Private Sub AsociarDatosProducto()
        dgComportamiento.EndEdit()
        dgEquivalentes.EndEdit()
        dgProveedores.EndEdit()
        dgListaPrecio.EndEdit()
        dgListaPrecioDolar.EndEdit()
        _producto.CodigoBarras = txtCodbarras.Text
        _producto.Descripcion = txtDescripcionl.Text
        _producto.Fabricante = DirectCast(cmbFabricante.SelectedItem, Fabricante)
        _producto.Presentacion = DirectCast(cmbPresentacion.SelectedItem, EntidadNegocio.MMS.Presentacion)
        _producto.PrincipioActivo = DirectCast(cmbPrincipio.SelectedItem, PrincipioActivo)
        _producto.Tipo = DirectCast(cmbTipo.SelectedItem, TipoProducto)
        _producto.Categoria = DirectCast(cmbCategoria.SelectedItem, Categoria)
        _producto.Iva = DirectCast(cmbIva.SelectedItem, Iva)
        _producto.Estatus = chkActivo.Checked
        _producto.DctoVenta = CDec(txtDctoVenta.Text)
        _producto.HastaDctoVenta = DctoHasta.Value
        _producto.Inventario.StockMinimo = Convert.ToInt32(nudMin.Value)
        _producto.Inventario.StockMaximo = Convert.ToInt32(nudMax.Value)
        _producto.Inventario.TipoFalla = CType(Me.cmbTipoFalla.SelectedValue, EnumTipos.TipoFalla)
        _producto.Ubicacion = DirectCast(cmbUbicacion.SelectedItem, Ubicacion)
        _producto.Inventario.UnidadManejo = CInt(txtUnidadManejo.Text)
        _producto.DescripcionDetalle = txtDescProdDetallado.Text
        _producto.IUnidadDetallado = Convert.ToInt32(nudUnidadDetallado.Value)
        _producto.Prioridad = CInt(cmbPrioridad.Text)
        _producto.PorcentajeDetalladoAuto = cmbPorcentajeDetalladoAuto.SelectedItem
        _producto.RentabilidadDetallado = nudRentabilidad.Value
        _producto.BInvFarmacia = chkInvFar.Checked
        _producto.BInvProveedor = ChkInvProv.Checked
        ' An empty inventory box is written back as 0 and stored as 0; any other text must parse
        ' as an integer.
        If txtInvFar.Text = "" Then
            txtInvFar.Text = 0
            _producto.InvFarmacia = CInt(txtInvFar.Text)
        Else
            _producto.InvFarmacia = CInt(txtInvFar.Text)
        End If
        If txtInvProv.Text = "" Then
            txtInvProv.Text = 0
            _producto.InvProveedor = CInt(txtInvProv.Text)
        Else
            _producto.InvProveedor = CInt(txtInvProv.Text)
        End If
    End Sub

    ''' <summary>
    ''' A product whose Edicion is Ninguno is treated as new: code box disabled, discount date set
    ''' to now, modification date blank. Otherwise the code is read-only but enabled and the stored
    ''' dates appear. Errors stop the display part-way and are shown in a message box.
    ''' </summary>
    Private Sub MostrarProducto()
        Try
            txtCodigo.Text = _producto.Id
            If _producto.Edicion = EnumEstatus.Edicion.Ninguno Then
                txtCodigo.Enabled = False
                DctoHasta.Value = DateTime.Now
            Else
                txtCodigo.ReadOnly = True

                txtCodigo.Enabled = True
                DctoHasta.Value = _producto.HastaDctoVenta
            End If

            txtDescripcionl.Text = _producto.Descripcion
            txtCodbarras.Text = _producto.CodigoBarras
            chkActivo.Checked = _producto.Estatus
            cmbPrioridad.Text = _producto.Prioridad
            ' Convert.ToInt32 rounds to an integer, so a stored discount of 12.5 shows as 12 and
            ' 13.5 as 14.
            txtDctoVenta.Text = Convert.ToInt32(_producto.DctoVenta)
            ' The lookup combos are set only for a saved product; a new one keeps whatever the
            ' cleared combos hold, except IVA, which gets id 1.
            If _producto.Id <> 0 Then
                cmbFabricante.SelectedValue = _producto.Fabricante.Id
                cmbPresentacion.SelectedValue = _producto.Presentacion.IDPresentacion
                cmbPrincipio.SelectedValue = _producto.PrincipioActivo.IdPrincipio
                cmbTipo.SelectedValue = _producto.Tipo.Id
                cmbCategoria.SelectedValue = _producto.Categoria.Id
                cmbUbicacion.SelectedValue = _producto.Ubicacion.Id
            End If
            If _producto.Id = 0 Then
                cmbIva.SelectedValue = 1
            Else
                cmbIva.SelectedValue = _producto.Iva.Id
            End If

            If _producto.Edicion = EnumEstatus.Edicion.Ninguno Then
                txtFechaM.Text = ""
            Else
                txtFechaM.Text = _producto.FechaModificacion
            End If
            txtFechaM.Enabled = True

            'Mostrar Comportamiento
            MostrarComportamientos()

            'Mostrar Inventario
            nudMin.Value = _producto.Inventario.StockMinimo
            nudMax.Value = _producto.Inventario.StockMaximo
            ' GetHashCode on the enum yields its underlying integer, which is what the combo's
            ' values hold.
            cmbTipoFalla.SelectedValue = _producto.Inventario.TipoFalla.GetHashCode
            txtUnidadManejo.Text = _producto.Inventario.UnidadManejo
            txtDescProdDetallado.Text = _producto.DescripcionDetalle
            nudUnidadDetallado.Value = _producto.IUnidadDetallado
            cmbPorcentajeDetalladoAuto.Text = _producto.PorcentajeDetalladoAuto
            nudRentabilidad.Value = _producto.RentabilidadDetallado
            txtCantidad.Text = _producto.CantidadInv
            chkInvFar.Checked = _producto.BInvFarmacia
            ChkInvProv.Checked = _producto.BInvProveedor
            txtInvFar.Text = _producto.InvFarmacia
            txtInvProv.Text = _producto.InvProveedor
            Precioetallado()
            'Mostrar Proveedores
            MostrarProveedores()

            'Mostrar Equivalentes
            MostrarEquivalentes()

            'Mostrar Lista de Precio
            MostrarListadeprecios()
            tabProducto.SelectTab(0)
            ' The inventory quantity boxes are always disabled after a display, whatever their
            ' check boxes say.
            txtInvFar.Enabled = False
            txtInvProv.Enabled = False
            txtCodigo.Focus()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#Region "Listas y Autocompletar"

#Region "Fabricantes"
    ''' <summary>
    ''' Keeps only active manufacturers sorted by description, then appends a fixed entry with Id 1,
    ''' which therefore always sits last. The descriptions feed the combo's autocomplete. Errors are
    ''' rethrown to the Load handler, which stops loading the remaining lists.
    ''' </summary>
    Sub ObtenerFabricantes()
        Try
            _listaFabricantes = _ctrlFabricantes.ObtenerItems.FindAll(Function(f) f.Estatus = EnumEstatus.Registro.Activo).OrderBy(Function(f) f.Descripcion).ToList
            Dim _fabricante As New Fabricante
            _fabricante.Id = 1
            _fabricante.Descripcion = "NO DEFINIDO"
            _listaFabricantes.Add(_fabricante)
            listaAutocompletar(_listaFabricantes.Select(Function(a) a.Descripcion).ToList, cmbFabricante)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
#End Region

#End Region

End Class
