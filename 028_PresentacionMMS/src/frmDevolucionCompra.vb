' Drives a supplier purchase return. A catalog pick loads either a purchase, which starts a new
' return, or a saved return for editing. The pick fills the `_devCompra` header first, and its
' `Id` is then used to fetch the product lines into `_lstProductos`. That list is the data source
' of `dgProductos` and also becomes the header's detail. The discount and lot grids follow the
' current product row. Line, header and label totals are recomputed after each edit, and
' `ProcessCmdKey` checks quantities on Enter or Tab. Processing copies label totals into the
' header, saves it, runs an inventory adjustment for edited returns and then clears the form.
Imports System.Drawing
Imports System.Windows.Forms
Imports Presentacion.Plantilla
Public Class frmDevolucionCompra
    Inherits Presentacion.Plantilla.FrmPlantilla
    ''' <summary>
    ''' Header of the return being built or edited. Every catalog pick replaces it, and its `Id` is
    ''' the purchase key passed to the product queries and the product catalog.
    ''' </summary>
    Private _devCompra As New EntidadNegocio.MMS.DevolucionCompraCab
    Private _proveedor As New EntidadNegocio.MMS.Proveedor
    ''' <summary>
    ''' Return lines shown in `dgProductos`. Grid row indexes are used directly as indexes into this
    ''' list (`LlenarGridInventario`, `ProcessCmdKey`, `MenuSuprimir`), so the grid must stay bound
    ''' to it unsorted.
    ''' </summary>
    Private _lstProductos As List(Of EntidadNegocio.MMS.DevolucionCompraDet)
    Private _ctrlDevolucionCompra As New LogicaNegocio.MMS.CtrlDevolucionCompra
    Private _ctrlProveedor As New LogicaNegocio.MMS.CtrlProveedor

    ''' <summary>
    ''' Last text editor shown by either grid. `ProcessCmdKey` reads and resets its text, so it
    ''' always refers to whichever cell was edited most recently. It becomes Nothing when a combo
    ''' cell is edited.
    ''' </summary>
    Private cellTextBox As DataGridViewTextBoxEditingControl
    ''' <summary>
    ''' Combo editor of the destination-warehouse column (7) of `dgInventario`, captured so its
    ''' selection can filter the location column.
    ''' </summary>
    Private cellComboBox As ComboBox

    Private WithEvents _catalogo As Presentacion.Plantilla.frmCatalogo
    ''' <summary>
    ''' Kept in a field so the same delegate is removed and re-added each time the warehouse combo
    ''' is shown, leaving at most one subscription on the reused editor.
    ''' </summary>
    Private manejadorCambioAlmacen As EventHandler = AddressOf ChangeComboBoxIndex


#Region "INIT"
    ''' <summary>
    ''' The list starts empty rather than Nothing, so the LINQ sums and loops below work before any
    ''' purchase is loaded.
    ''' </summary>
    Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        _lstProductos = New List(Of EntidadNegocio.MMS.DevolucionCompraDet)

        ' Establecer la pantalla en toda la region de trabajo
        Me.Height = My.Computer.Screen.WorkingArea.Height - 55
        Me.Width = My.Computer.Screen.WorkingArea.Width - 5

    End Sub
    ''' <summary>
    ''' Every close path, including the Salir menu, passes through this confirmation. Answering No
    ''' cancels the close.
    ''' </summary>
    Private Sub frmDevolucionCompra_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If MessageBox.Show("¿Está Seguro de Cerrar la Ventana?", "Salir", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
            e.Cancel = True
        End If
    End Sub
    ''' <summary>
    ''' Forwards each key to both menu controls so their shortcut keys work while the form has
    ''' focus.
    ''' </summary>
    Private Sub frmDevolucionCompra_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Me.MenuDevoluciones1.TeclaPresionada(e.KeyCode)
        Me.MenuInsertarSuprimir1.TeclaPresionada(e.KeyCode)

    End Sub
    ''' <summary>
    ''' The data, product and lot group boxes stay locked until a purchase or a return is loaded.
    ''' </summary>
    Private Sub frmDevolucionCompra_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        Presentacion.Plantilla.CeldaComboValor.Aplicar(dgInventario, dgProductos)
        Me.StartPosition = FormStartPosition.CenterParent
        Me.WindowState = FormWindowState.Maximized

        UtilidadPlantilla.DesHabilitarControles(Me.gbDatos, True)
        UtilidadPlantilla.DesHabilitarControles(Me.gbProductos, True)
        UtilidadPlantilla.DesHabilitarControles(Me.gbInventario, True)
        txtNroFactura.Focus()
        Me.HelpTopicID = 54
    End Sub

#End Region

#Region "CARGAR"
    ''' <summary>
    ''' Starts a new return from a picked purchase. Only the first selected purchase is used. If no
    ''' line can still be returned, the header has already been replaced but nothing is shown and
    ''' the form stays locked.
    ''' </summary>
    Private Sub btnCatalogoFact_Click(sender As System.Object, e As System.EventArgs) Handles btnCatalogoFact.Click
        Try
            Dim catalogo As New Presentacion.Plantilla.frmCatalagoPlus(EntidadNegocio.General.EnumCatalago.Catalogo.CatalogoDevolucionesPorProveedor, 1, False, Nothing, "Devolucion", 0, Nothing)
            catalogo.ShowDialog()
            If catalogo.DialogResult = Windows.Forms.DialogResult.OK Then
                'Verificamos si los productos tienen disponibilidad de devolucion
                ConvertirObjetoCabecera(catalogo.ComprasCab(0))
                ' Keeps only lines with stock left to return. For example, received 10 and
                ' returned 10 is dropped, while received 10 and returned 4 is kept with 6
                ' available.
                _lstProductos = _ctrlDevolucionCompra.ObtenerProductosCompra(Me._devCompra.Id).Where(Function(d) d.CantidadRecibida > d.CantidadDevuelta).Select(Function(d) d).ToList
                If _lstProductos.Count > 0 Then
                    cargarDatosCompra()
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Loads a saved return. Marking it `Actualizar` is what makes processing run `RealizarAjuste`
    ''' after a successful save. Its lines are fetched by return number together with the purchase
    ''' `Id`.
    ''' </summary>
    Private Sub btnCatalogoDev_Click(sender As System.Object, e As System.EventArgs) Handles btnCatalogoDev.Click
        Try
            Dim catalogo As New Presentacion.Plantilla.frmCatalagoPlus(EntidadNegocio.General.EnumCatalago.Catalogo.CatalogoDevolucionesCompra, 1, False, Nothing, Nothing, 0, Nothing)
            catalogo.ShowDialog()
            If catalogo.DialogResult = Windows.Forms.DialogResult.OK Then
                Me._devCompra = catalogo.DevComprasCab(0)
                Me._devCompra.Edicion = EntidadNegocio.General.EnumEstatus.Edicion.Actualizar
                _lstProductos = Me._ctrlDevolucionCompra.ObtenerProductosDev(Me._devCompra.NumeroDevolucion, Me._devCompra.Id)
                If Me._lstProductos.Count > 0 Then
                    cargarDatosDevolucion()
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Enter (character 13) in the invoice box runs the same load as `btnCatalogoFact`, passing the
    ''' typed text to the catalog instead of a fixed value.
    ''' </summary>
    Private Sub txtNroFactura_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtNroFactura.KeyPress
        If e.KeyChar = Chr(13) Then
            Try
                Dim catalogo As New Presentacion.Plantilla.frmCatalagoPlus(EntidadNegocio.General.EnumCatalago.Catalogo.CatalogoDevolucionesPorProveedor, 1, False, Nothing, txtNroFactura.Text, 0, Nothing)
                catalogo.ShowDialog()
                If catalogo.DialogResult = Windows.Forms.DialogResult.OK Then
                    'Verificamos si los productos tienen disponibilidad de devolucion
                    ConvertirObjetoCabecera(catalogo.ComprasCab(0))
                    _lstProductos = _ctrlDevolucionCompra.ObtenerProductosCompra(Me._devCompra.Id).Where(Function(d) d.CantidadRecibida > d.CantidadDevuelta).Select(Function(d) d).ToList
                    If _lstProductos.Count > 0 Then
                        cargarDatosCompra()
                    End If
                End If
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If

    End Sub
    ''' <summary>
    ''' Enter in the note box runs the same load as `btnCatalogoDev`, passing the typed note number
    ''' to the catalog.
    ''' </summary>
    Private Sub txtNroNota_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtNroNota.KeyPress
        If e.KeyChar = Chr(13) Then
            Try
                Dim catalogo As New Presentacion.Plantilla.frmCatalagoPlus(EntidadNegocio.General.EnumCatalago.Catalogo.CatalogoDevolucionesCompra, 1, False, Nothing, txtNroNota.Text, 0, Nothing)
                catalogo.ShowDialog()
                If catalogo.DialogResult = Windows.Forms.DialogResult.OK Then
                    Me._devCompra = catalogo.DevComprasCab(0)
                    Me._devCompra.Edicion = EntidadNegocio.General.EnumEstatus.Edicion.Actualizar
                    _lstProductos = Me._ctrlDevolucionCompra.ObtenerProductosDev(Me._devCompra.NumeroDevolucion, Me._devCompra.Id)
                    If Me._lstProductos.Count > 0 Then
                        cargarDatosDevolucion()
                    End If
                End If
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Prepares the form for a new return. The combos are filled before `LlenarGrid` so the reason
    ''' column has its list when rows bind. Status is fixed to the `Actualizar` name and locked, and
    ''' the return date is today.
    ''' </summary>
    Private Sub cargarDatosCompra()
        Try
            UtilidadPlantilla.HabilitarControles(Me.gbDatos, True)
            UtilidadPlantilla.HabilitarControles(Me.gbProductos, True)
            UtilidadPlantilla.HabilitarControles(Me.gbDescuentos, True)
            UtilidadPlantilla.HabilitarControles(Me.gbInventario, True)
            txtNroFactura.ReadOnly = True
            LlenarComboMotivos()
            LlenarComboEstatus()

            txtNroFactura.Text = Me._devCompra.NumeroFactura
            txtFechaFactura.Text = Format(Me._devCompra.FechaFactura, "dd/MM/yyyy")
            txtProveedor.Text = Me._devCompra.Proveedor.Descripcion
            txtFechaDev.Text = Date.Today
            ' Setting `Text` selects the matching item by its display name, which comes from the
            ' enum names loaded just above.
            cmbStatus.Text = System.Enum.GetName(GetType(EntidadNegocio.General.EnumEstatus.EstadoDevolucion), EntidadNegocio.General.EnumEstatus.EstadoDevolucion.Actualizar)
            cmbStatus.Enabled = False

            LlenarGrid()


        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Shows a saved return. Totals are recomputed from its lines rather than read from the header.
    ''' `cmbStatus` is set before the enabling block, so that block overrides whatever
    ''' `cmbStatus_SelectedIndexChanged` enabled. The lot group is always locked here.
    ''' </summary>
    Private Sub cargarDatosDevolucion()
        Try
            LlenarComboMotivos()
            LlenarComboEstatus()


            txtNroFactura.Text = Me._devCompra.NumeroFactura
            txtFechaFactura.Text = Me._devCompra.FechaFactura
            txtProveedor.Text = Me._devCompra.Proveedor.Descripcion
            txtNroDev.Text = Me._devCompra.NumeroDevolucion
            txtFechaDev.Text = Me._devCompra.FechaDevolucion
            txtNroNota.Text = Me._devCompra.NumeroNota
            dtpFechaNota.Value = Me._devCompra.FechaNota
            ' All locations are loaded before the grid binds, so the stored location `Id`s of the
            ' lots can be displayed.
            LlenarComboGridUbicacionInventario()
            LlenarGrid()
            TotalizarFactura()
            CargarTotalesDevolucion()
            cmbStatus.Text = System.Enum.GetName(GetType(EntidadNegocio.General.EnumEstatus.EstadoDevolucion), Me._devCompra.EstatusDev)

            txtNroFactura.ReadOnly = True
            UtilidadPlantilla.DesHabilitarControles(Me.gbInventario, True)
            ' Only a return still in `Actualizar` status lets products and discounts be changed.
            ' Any other status leaves just the data group editable.
            If Me._devCompra.EstatusDev = EntidadNegocio.General.EnumEstatus.EstadoDevolucion.Actualizar Then
                UtilidadPlantilla.HabilitarControles(Me.gbDatos, True)
                UtilidadPlantilla.HabilitarControles(Me.gbProductos, True)
                UtilidadPlantilla.HabilitarControles(Me.gbDescuentos, True)
            Else
                UtilidadPlantilla.HabilitarControles(Me.gbDatos, True)
                UtilidadPlantilla.DesHabilitarControles(Me.gbProductos, True)
                UtilidadPlantilla.DesHabilitarControles(Me.gbDescuentos, True)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Copies header, supplier and total fields from the picked purchase into a fresh return
    ''' header.
    ''' </summary>
    Private Sub ConvertirObjetoCabecera(_compraCab As EntidadNegocio.MMS.CompraCab)
        Dim _ctrlCompra As New LogicaNegocio.MMS.CtrlCompra
        ' A new return takes the purchase's Id. ObtenerProductosCompra and the product catalog then
        ' use it as the purchase key.
        Me._devCompra = New EntidadNegocio.MMS.DevolucionCompraCab
        Me._devCompra.Id = _compraCab.Id
        Me._devCompra.NumeroFactura = _compraCab.NumeroFactura
        Me._devCompra.FechaFactura = _compraCab.FechaFactura
        Me._devCompra.NumeroControl = _compraCab.NumeroControl
        ' A new `Proveedor` object is created, so later changes to the return's supplier do not
        ' touch the purchase's own object.
        Me._devCompra.Proveedor = New EntidadNegocio.MMS.Proveedor
        Me._devCompra.Proveedor.Id = _compraCab.Proveedor.Id
        Me._devCompra.Proveedor.Descripcion = _compraCab.Proveedor.Descripcion
        Me._devCompra.Total = _compraCab.Total
        Me._devCompra.SubtotalGravado = _compraCab.SubtotalGravado
        Me._devCompra.SubtotalExento = _compraCab.SubtotalExento
        Me._devCompra.MontoImpuesto = _compraCab.MontoImpuesto


    End Sub
    ''' <summary>
    ''' Appends each purchase line picked in the product catalog as a return line, keeping its
    ''' product, costs, tax rate, lots and discounts.
    ''' </summary>
    Private Sub ConvertirObjetoDetalle(_lstcompraDet As List(Of EntidadNegocio.MMS.CompraDet))

        For Each _productoCompra As EntidadNegocio.MMS.CompraDet In _lstcompraDet

            Dim _prodDevDet As New EntidadNegocio.MMS.DevolucionCompraDet
            _prodDevDet.Producto = New EntidadNegocio.MMS.Producto()
            _prodDevDet.Producto.Id = _productoCompra.Producto.Id
            _prodDevDet.Producto.Codigo = _productoCompra.Producto.Codigo
            _prodDevDet.Producto.Descripcion = _productoCompra.Producto.Descripcion
            _prodDevDet.Producto.Gravado = _productoCompra.Producto.Gravado
            _prodDevDet.Producto.Precio = _productoCompra.Producto.Precio

            _prodDevDet.Inventarios = _productoCompra.Inventarios
            _prodDevDet.CantidadRecibida = _productoCompra.CantidadRecibida
            'Calculamos la cantidad que hemos devuelto para ese producto
            Dim _idProducto As Integer = _productoCompra.Producto.Id
            ' Quantities already on this return for the same product count as returned, so the
            ' available check in `ProcessCmdKey` allows for them. For example, 2 returned before
            ' plus 3 on this form gives 5.
            _prodDevDet.CantidadDevuelta = _productoCompra.CantidadDevuelta + (From prod In _lstProductos
                                                                               Where prod.Producto.Id = _idProducto
                                                                               Select prod.CantidadDevolucion).Sum


            _prodDevDet.CostoBruto = _productoCompra.CostoBruto
            _prodDevDet.CostoNeto = _productoCompra.CostoNeto
            _prodDevDet.Iva = New EntidadNegocio.MMS.Iva
            _prodDevDet.Iva.Valor = _productoCompra.Iva.Valor
            _prodDevDet.Descuentos = _productoCompra.Descuentos

            _lstProductos.Add(_prodDevDet)

        Next

    End Sub
    ''' <summary>
    ''' Rebinds the product grid to `_lstProductos`. A `List(Of T)` raises no change events, so
    ''' clearing `DataSource` and setting it again is what makes the grid show added or removed
    ''' lines.
    ''' </summary>
    Private Sub LlenarGrid()
        LlenarComboGrid()
        dgProductos.AutoGenerateColumns = False
        dgProductos.DataSource = Nothing
        dgProductos.DataSource = Me._lstProductos

        dgProductos.Focus()
        ' Column 3 is the returned-quantity cell. It is selected only when row 0 exists.
        If dgProductos.Rows.Count > 0 Then
            dgProductos.CurrentCell = dgProductos.Item(3, 0)
        End If
    End Sub

#End Region


#Region "COMBOS"
    ''' <summary>
    ''' Fills the per-line reason column (index 4) with the same concept list as `cmbMotivo`, so the
    ''' `IdMotivo` values written by `chkAplicar` match its item `Id`s.
    ''' </summary>
    Private Sub LlenarComboGrid()
        Try
            Dim Combo As DataGridViewComboBoxColumn = CType(dgProductos.Columns(4), DataGridViewComboBoxColumn)
            Combo.DataSource = _ctrlDevolucionCompra.ObtenerConceptos(EntidadNegocio.General.EnumTipos.TipoLista.MotivosDevolucionProveedor, "DSA_", String.Empty)
            Combo.DisplayMember = "Descripcion"
            Combo.ValueMember = "Id"
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Header reason list. `chkAplicar` copies the selected item's `Id` to every line.
    ''' </summary>
    Private Sub LlenarComboMotivos()
        Try
            cmbMotivo.DataSource = _ctrlDevolucionCompra.ObtenerConceptos(EntidadNegocio.General.EnumTipos.TipoLista.MotivosDevolucionProveedor, "DSA_", String.Empty)
            cmbMotivo.DisplayMember = "Descripcion"
            cmbMotivo.ValueMember = "Id"

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub LlenarComboEstatus()
        Try
            Dim listadoEstatus As New List(Of EntidadNegocio.General.EstatusRegistro)
            Dim estatusRegistro As EntidadNegocio.General.EstatusRegistro
            ' Status names come from the enum member names. The string checks in
            ' cmbStatus_SelectedIndexChanged and RealizarAjuste, and the Enum.Parse in
            ' CargarDatosProcesar, all depend on these names, so renaming a member breaks them.
            ' GetValues repeats a value once for each of its names, so each value is taken once.
            For Each estatus As Integer In [Enum].GetValues(GetType(EntidadNegocio.General.EnumEstatus.EstadoDevolucion)).Cast(Of Integer)().Distinct()
                estatusRegistro = New EntidadNegocio.General.EstatusRegistro()
                estatusRegistro.Descripcion = System.Enum.GetName(GetType(EntidadNegocio.General.EnumEstatus.EstadoDevolucion), estatus)
                estatusRegistro.Estatus = estatus
                listadoEstatus.Add(estatusRegistro)

            Next
            ' The combo shows each name and exposes the numeric status as `SelectedValue`.
            cmbStatus.DataSource = listadoEstatus
            cmbStatus.DisplayMember = "Descripcion"
            cmbStatus.ValueMember = "Estatus"
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Shows the discounts of the current product row. It throws when there is no current row,
    ''' which `dgProductos_SelectionChanged` absorbs.
    ''' </summary>
    Private Sub LlenarGridDescuentos()
        dgDescuentos.AutoGenerateColumns = False
        dgDescuentos.DataSource = Nothing
        dgDescuentos.DataSource = CType(dgProductos.CurrentRow.DataBoundItem, EntidadNegocio.MMS.CompraDet).Descuentos

    End Sub
    ''' <summary>
    ''' Shows the lots of the current product, taken from `_lstProductos` at the grid row index. The
    ''' warehouse column is filled first so lot values bind to a list.
    ''' </summary>
    Private Sub LlenarGridInventario()
        LlenarComboGridAlmacenInventario()
        dgInventario.AutoGenerateColumns = False
        dgInventario.DataSource = Nothing
        dgInventario.DataSource = Me._lstProductos.Item(dgProductos.CurrentRow.Index).Inventarios
    End Sub
    ''' <summary>
    ''' Destination-warehouse column (7). Its item `Id`s are what
    ''' `LlenarComboGridUbicacionInventarioPorAlmacen` reads back as the filter key.
    ''' </summary>
    Private Sub LlenarComboGridAlmacenInventario()
        Try
            Dim _ctrlAlmacen As New LogicaNegocio.MMS.CtrlAlmacen
            Dim Combo As DataGridViewComboBoxColumn = CType(dgInventario.Columns(7), DataGridViewComboBoxColumn)
            Combo.DataSource = _ctrlAlmacen.ObtenerItemsTipo(3)
            Combo.DisplayMember = "Descripcion"
            Combo.ValueMember = "Id"
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Location column (8) is loaded with an empty warehouse key. It is used when showing a saved
    ''' return, before any warehouse has been picked.
    ''' </summary>
    Private Sub LlenarComboGridUbicacionInventario()
        Try
            Dim _ctrlUbicacion As New LogicaNegocio.MMS.CtrlUbicacion
            Dim Combo As DataGridViewComboBoxColumn = CType(dgInventario.Columns(8), DataGridViewComboBoxColumn)
            Combo.DataSource = _ctrlUbicacion.ObtenerItems("", EntidadNegocio.General.EnumBuscarPor.Ubicacion.PorAlmacen)
            Combo.DisplayMember = "Descripcion"
            Combo.ValueMember = "Id"
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Replaces the location list with the locations of the warehouse chosen in `cellComboBox`. It
    ''' is reached only through `ChangeComboBoxIndex`, which first checks that an item is selected.
    ''' </summary>
    Private Sub LlenarComboGridUbicacionInventarioPorAlmacen()
        Try
            Dim _ctrlUbicacion As New LogicaNegocio.MMS.CtrlUbicacion
            Dim Combo As DataGridViewComboBoxColumn = CType(dgInventario.Columns(8), DataGridViewComboBoxColumn)
            Combo.DataSource = _ctrlUbicacion.ObtenerItems(CType(Me.cellComboBox.SelectedItem, EntidadNegocio.MMS.Almacen).Id, EntidadNegocio.General.EnumBuscarPor.Ubicacion.PorAlmacen)
            Combo.DisplayMember = "Descripcion"
            Combo.ValueMember = "Id"
            ' .NET hands a column's list to the cells the grid already has; Mono only to new ones.
            For Each fila As DataGridViewRow In dgInventario.Rows
                With CType(fila.Cells(8), DataGridViewComboBoxCell)
                    .DataSource = Combo.DataSource
                    .DisplayMember = Combo.DisplayMember
                    .ValueMember = Combo.ValueMember
                End With
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
#End Region


#Region "VALIDAR CAMPOS Y CALCULOS"


    ''' <summary>
    ''' Checked gives every line the header reason. Unchecked clears every line's reason to 0.
    ''' `Refresh` is needed because the list sends no change notice to the grid.
    ''' </summary>
    Private Sub chkAplicar_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkAplicar.CheckedChanged
        If Not IsNothing(Me._lstProductos) Then
            For Each Producto As EntidadNegocio.MMS.DevolucionCompraDet In Me._lstProductos
                If chkAplicar.Checked Then
                    Producto.IdMotivo = CType(cmbMotivo.SelectedItem, EntidadNegocio.General.Atributo).Id
                Else
                    Producto.IdMotivo = 0
                End If
            Next
            dgProductos.Refresh()
        End If
    End Sub
    ''' <summary>
    ''' Decides editability from the status name: the four listed names lock products and discounts,
    ''' and any other name unlocks them. It also fires when code sets `Text` or the data source.
    ''' </summary>
    Private Sub cmbStatus_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbStatus.SelectedIndexChanged
        If cmbStatus.Text = "Transito" Or cmbStatus.Text = "Eliminado" Or cmbStatus.Text = "Rechazado" Or cmbStatus.Text = "Procesado" Then
            UtilidadPlantilla.HabilitarControles(gbDatos, True)
            UtilidadPlantilla.DesHabilitarControles(gbProductos, True)
            UtilidadPlantilla.DesHabilitarControles(gbDescuentos, True)

        Else
            UtilidadPlantilla.HabilitarControles(gbDatos, True)
            UtilidadPlantilla.HabilitarControles(gbProductos, True)
            UtilidadPlantilla.HabilitarControles(gbDescuentos, True)

        End If
    End Sub
    ''' <summary>
    ''' Recomputes in dependency order: line totals, then header totals from the lines, then labels
    ''' from the header. Errors, such as editing before a load, are discarded.
    ''' </summary>
    Private Sub dgProductos_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles dgProductos.CellEndEdit
        Try
            CargarTotalRenglon()
            TotalizarFactura()
            CargarTotalesDevolucion()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Recomputes header totals from the current lines after making them the header's detail. The
    ''' global discount passes through `lblDescuentoGlobal` and is parsed back with `CDbl`. For
    ''' example, exempt 100, taxable 200, discount 30 and tax 24 give a total of 294.
    ''' </summary>
    Private Sub TotalizarFactura()

        Me._devCompra.DetalleDevolucion = Me._lstProductos
        Me._devCompra.SubtotalExento = Me._devCompra.CalcularTotalExentoDevolucion
        Me._devCompra.SubtotalGravado = Me._devCompra.CalcularTotalGrabableDevolucion
        lblDescuentoGlobal.Text = Me._devCompra.CalcularDescuentoGlobal(Me._devCompra.DetalleDevolucion)
        Me._devCompra.MontoImpuesto = Me._devCompra.CalcularTotalImpuesto(Me._devCompra.DetalleDevolucion)
        Me._devCompra.Total = Me._devCompra.SubtotalExento + Me._devCompra.SubtotalGravado - CDbl(lblDescuentoGlobal.Text) + Me._devCompra.MontoImpuesto 'TOTAL FACTURA
    End Sub
    ''' <summary>
    ''' The grid reuses its editor control, so the digit filter is removed first and then re-added
    ''' only for column 3. This stops handlers from stacking on repeated edits.
    ''' </summary>
    Private Sub dgProductos_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs) Handles dgProductos.EditingControlShowing

        Me.cellTextBox = TryCast(e.Control, DataGridViewTextBoxEditingControl)
        If Me.cellTextBox IsNot Nothing Then
            RemoveHandler cellTextBox.KeyPress, AddressOf Me.OnlyNumbers_KeyPress
        End If
        Dim col As Integer
        col = Me.dgProductos.CurrentCell.ColumnIndex
        Select Case col
            Case 3

                AddHandler cellTextBox.KeyPress, AddressOf Me.OnlyNumbers_KeyPress

        End Select

    End Sub
    Private Sub dgProductos_SelectionChanged(sender As Object, e As EventArgs) Handles dgProductos.SelectionChanged
        ' Moving to another product reloads the discount and lot grids for that row. The grid's
        ' empty new row, current before any purchase is loaded, has no product to show.
        Try
            LlenarGridDescuentos()
            LlenarGridInventario()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same editor handling for the lot grid: column 6 (quantity to take out) gets the digit
    ''' filter, and column 7 captures the warehouse combo.
    ''' </summary>
    Private Sub dgInventario_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs) Handles dgInventario.EditingControlShowing
        Me.cellTextBox = TryCast(e.Control, DataGridViewTextBoxEditingControl)
        If Me.cellTextBox IsNot Nothing Then
            RemoveHandler cellTextBox.KeyPress, AddressOf Me.OnlyNumbers_KeyPress
        End If

        Select Case Me.dgInventario.CurrentCell.ColumnIndex
            Case 6

                AddHandler cellTextBox.KeyPress, AddressOf Me.OnlyNumbers_KeyPress
            Case 7

                ' Only the destination-warehouse column captures the combo. The location list for
                ' column 8 is then filtered by the warehouse picked, and at once by the one the combo
                ' opens on (Mono's combo may open on the only item, so picking it changes nothing).
                Me.cellComboBox = TryCast(e.Control, ComboBox)
                ' Remove followed by add keeps one subscription even when the grid hands back the
                ' same combo instance.
                RemoveHandler cellComboBox.SelectedIndexChanged, Me.manejadorCambioAlmacen
                AddHandler cellComboBox.SelectedIndexChanged, Me.manejadorCambioAlmacen
                ChangeComboBoxIndex()
        End Select
    End Sub
    ''' <summary>
    ''' `And` does not short-circuit, so `cellComboBox` must already be set. This holds because the
    ''' handler is wired only after the combo is captured.
    ''' </summary>
    Private Sub ChangeComboBoxIndex()
        If dgInventario.CurrentCell.ColumnIndex = 7 And Not IsNothing(cellComboBox.SelectedItem) Then
            LlenarComboGridUbicacionInventarioPorAlmacen()
        End If
    End Sub
    ''' <summary>
    ''' Line totals for the current product row. For example, `CostoNeto` 12.5 times
    ''' `CantidadDevolucion` 4 gives `TotalNeto` 50. The line's tax comes from its own calculation.
    ''' `Refresh` shows the new values.
    ''' </summary>
    Private Sub CargarTotalRenglon()

        If Not dgProductos.CurrentCell Is Nothing Then
            Dim _prodComDet As EntidadNegocio.MMS.DevolucionCompraDet
            _prodComDet = CType(dgProductos.CurrentRow.DataBoundItem, EntidadNegocio.MMS.DevolucionCompraDet)
            _prodComDet.TotalNeto = _prodComDet.CostoNeto * _prodComDet.CantidadDevolucion
            _prodComDet.MontoImpuesto = _prodComDet.CalcularMontoImpuesto(CType(dgProductos.CurrentRow.DataBoundItem, EntidadNegocio.MMS.DevolucionCompraDet))
            dgProductos.Refresh()
            _prodComDet = Nothing
        End If

    End Sub
    ''' <summary>
    ''' Item count and tax are summed over lines with a quantity above 0, while exempt, taxable and
    ''' total come from the header. With comma grouping, the format turns 1234.5 into "1,234.50".
    ''' `lblImpuesto` and `lblTotalDev` are read back when processing.
    ''' </summary>
    Private Sub CargarTotalesDevolucion()
        lblNumArticulos.Text = (From p As EntidadNegocio.MMS.DevolucionCompraDet In Me._lstProductos
                                Where p.CantidadDevolucion > 0).Select(Function(p) p.CantidadDevolucion).Sum
        lblExento.Text = Format(Me._devCompra.SubtotalExento, "###,###0.00")
        lblGravable.Text = Format(Me._devCompra.SubtotalGravado, "###,###0.00")
        lblImpuesto.Text = Format((From p As EntidadNegocio.MMS.DevolucionCompraDet In Me._lstProductos
                                   Where p.CantidadDevolucion > 0).Select(Function(p) p.MontoImpuesto).Sum, "###,###0.00")
        lblTotalDev.Text = Format(Me._devCompra.Total, "###,###0.00")
    End Sub
    ''' <summary>
    ''' Allows digits and Backspace only, so typed quantities are whole and non-negative.
    ''' </summary>
    Private Sub OnlyNumbers_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs)

        If Not Char.IsDigit(e.KeyChar) AndAlso e.KeyChar <> ControlChars.Back Then
            e.Handled = True

        End If


    End Sub
    ''' <summary>
    ''' Validates a grid cell when Enter or Tab is pressed while it is being edited. Returning True
    ''' consumes the key, so the editor keeps focus with a corrected value. Other keys go straight
    ''' to the base handling.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.Enter Or keyData = Keys.Tab Then
            If Me.dgProductos.IsCurrentCellInEditMode Then
                '###################VALIDAMOS CELDA CANTIDAD A DEVOLVER########################################################
                If Me.dgProductos.CurrentRow.Cells(3).Selected Then
                    msg = New System.Windows.Forms.Message
                    ' The available quantity is column 1 minus column 2 of the row. With 10 and 4,
                    ' typing 7 is rejected and reset to 6, while typing 5 is committed and
                    ' totalled. `Val` of empty text is 0.
                    If Val(Me.cellTextBox.Text) <= (dgProductos.CurrentRow.Cells(1).Value - dgProductos.CurrentRow.Cells(2).Value) Then
                        Me.dgProductos.EndEdit()

                        CargarTotalRenglon()
                        TotalizarFactura()
                        CargarTotalesDevolucion()

                        ' Focus moves on to the reason column only when something is actually
                        ' being returned.
                        If Val(Me.cellTextBox.Text) > 0 Then
                            Me.dgProductos.CurrentCell = Me.dgProductos.Item(4, Me.dgProductos.CurrentRow.Index)
                        End If
                    Else
                        MessageBox.Show("Cantidad a Devolver Excede la Cantidad Disponible", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Me.cellTextBox.Focus()
                        Me.cellTextBox.Text = dgProductos.CurrentRow.Cells(1).Value - dgProductos.CurrentRow.Cells(2).Value

                        Me.cellTextBox.SelectAll()
                        Return True
                    End If

                    '##############################################################################################'
                    '                                   VALIDAMOS EL MOTIVO                                       '
                    '##############################################################################################'
                ElseIf Me.dgProductos.CurrentRow.Cells(4).Selected Then
                    ' From the reason column, focus jumps to the quantity column of the first lot,
                    ' if the product has any lots.
                    If Me.dgInventario.Rows.Count > 0 Then
                        Me.dgInventario.Focus()
                        dgInventario.CurrentCell = dgInventario.Item(6, 0)
                    End If
                End If

            ElseIf Me.dgInventario.IsCurrentCellInEditMode Then
                If Me.dgInventario.CurrentRow.Cells(6).Selected Then
                    msg = New System.Windows.Forms.Message
                    ' The edit is committed before the checks, so the lot sum below already
                    ' includes the value just typed.
                    Me.dgInventario.EndEdit()
                    If Val(Me.cellTextBox.Text) <= dgProductos.CurrentRow.Cells(3).Value Then
                        ' The lot quantities may not add up to more than the return quantity. For
                        ' example, a return of 5 with lots of 3 and 3 sums to 6, so the value is
                        ' rejected and reset to 5.
                        If (From i In Me._lstProductos.Item(dgProductos.CurrentRow.Index).Inventarios
                            Where i.CantASacar > 0).Select(Function(i) i.CantASacar).Sum > dgProductos.CurrentRow.Cells(3).Value Then
                            MessageBox.Show("Cantidad a Egresar Excede la Cantidad a Devolver del Producto", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Me.cellTextBox.Focus()
                            Me.cellTextBox.Text = dgProductos.CurrentRow.Cells(3).Value
                            Me.cellTextBox.SelectAll()
                            Return True
                        Else
                            dgInventario.CurrentCell = dgInventario.Item(7, dgInventario.CurrentRow.Index)
                        End If

                    Else
                        'CANTIDAD MAYOR AL DISPONIBLE
                        MessageBox.Show("Cantidad a Egresar Excede la Cantidad Existente", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Me.cellTextBox.Focus()
                        Me.cellTextBox.Text = dgProductos.CurrentRow.Cells(3).Value
                        Me.cellTextBox.SelectAll()
                        Return True
                    End If
                ElseIf Me.dgInventario.CurrentRow.Cells(7).Selected Then
                    ' From the warehouse column, focus moves to the location column of the same
                    ' lot row.
                    dgInventario.CurrentCell = dgInventario.Item(8, dgInventario.CurrentRow.Index)
                End If
            End If
        End If

        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
#End Region


#Region "MENU"
    ''' <summary>
    ''' Moves screen values into the header before saving. Edits are ended first so pending cell
    ''' values reach the lines.
    ''' </summary>
    Private Sub CargarDatosProcesar()
        Me.dgProductos.EndEdit()
        Me.dgInventario.EndEdit()
        Me._devCompra.IdOrigenAjuste = EntidadNegocio.General.EnumTipos.OrigenAjuste.DevolucionCompra
        'Cargamos el resumen de la factura
        Me._devCompra.SubTotal = CDec(Me.lblTotalDev.Text)
        ' Lines are split by tax amount. For example, cost 10 times 3 with tax 3.6 adds 30 to
        ' taxable, and cost 5 times 2 with no tax adds 10 to exempt. Lines with quantity 0 are
        ' ignored.
        Me._devCompra.SubtotalGravado = (From p As EntidadNegocio.MMS.DevolucionCompraDet In Me._lstProductos
                                         Where p.CantidadDevolucion > 0 And p.MontoImpuesto > 0).Select(Function(p) p.CostoNeto * p.CantidadDevolucion).Sum
        Me._devCompra.SubtotalExento = (From p As EntidadNegocio.MMS.DevolucionCompraDet In Me._lstProductos
                                        Where p.CantidadDevolucion > 0 And p.MontoImpuesto = 0).Select(Function(p) p.CostoNeto * p.CantidadDevolucion).Sum
        Me._devCompra.MontoImpuesto = Me.lblImpuesto.Text
        ' Parses the combo text back into the enum, so it must be one of the names loaded by
        ' `LlenarComboEstatus`.
        Me._devCompra.EstatusDev = [Enum].Parse(GetType(EntidadNegocio.General.EnumEstatus.EstadoDevolucion), Me.cmbStatus.Text)
        ' An empty note stores number 0 and the current time. Any other text is compared as a
        ' number. A non-zero note stores its number and date and forces `NotaCredito`, overriding
        ' the chosen status, while "0" leaves both fields as they were.
        If txtNroNota.Text = "" Then
            Me._devCompra.NumeroNota = 0
            Me._devCompra.FechaNota = Date.Now()

        ElseIf txtNroNota.Text <> 0 Then
            Me._devCompra.NumeroNota = txtNroNota.Text
            Me._devCompra.FechaNota = dtpFechaNota.Text
            Me._devCompra.EstatusDev = EntidadNegocio.General.EnumEstatus.EstadoDevolucion.NotaCredito
        End If


        Me._devCompra.DetalleDevolucion = Me._lstProductos
    End Sub

    ''' <summary>
    ''' Processing requires a displayed total above 0 and a confirmation. The form is cleared only
    ''' after a successful save. For a saved return being edited, inventory is adjusted first.
    ''' </summary>
    Private Sub MenuDevoluciones1_MenuProcesar(sender As Object, e As System.EventArgs) Handles MenuDevoluciones1.MenuProcesar
        If CDec(Me.lblTotalDev.Text) > 0 Then
            Try
                If MessageBox.Show("¿Está seguro de guardar la información?", "Guardar información", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    CargarDatosProcesar()
                    If Me._ctrlDevolucionCompra.Guardar(Me._devCompra) Then
                        MessageBox.Show("Información guardada con exito", "Guardar información", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        If Me._devCompra.Edicion = EntidadNegocio.General.EnumEstatus.Edicion.Actualizar Then
                            RealizarAjuste()
                        End If
                        Me.Cancelar()
                    End If
                End If
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        Else
            MessageBox.Show("Debe Indicar Los Productos a Devolver", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub
    ''' <summary>
    ''' Builds one inventory movement per line whose returned quantity changed since it was last
    ''' saved. For example, 3 changed to 5 moves 2 into the first lot's destination location, and 5
    ''' changed to 2 takes 3 out of that same location. Each line needs at least one lot, since only
    ''' lot 0 is read.
    ''' </summary>
    Private Sub RealizarAjuste()
        Dim _inventariosAjuste As New List(Of EntidadNegocio.MMS.Inventario)
        Dim inventarioAjuste As EntidadNegocio.MMS.Inventario
        Dim diferencia As Integer
        For Each producto As EntidadNegocio.MMS.DevolucionCompraDet In (From p In Me._lstProductos Select p).ToList
            inventarioAjuste = New EntidadNegocio.MMS.Inventario
            inventarioAjuste.Producto = producto.Producto
            inventarioAjuste.Precio = producto.Producto.Precio
            inventarioAjuste.Lote = producto.Inventarios.Item(0).Lote
            diferencia = producto.CantidadDevolucion - producto.CantidadDevAnterior
            ' With an Eliminado or Rechazado status and no quantity change, the whole returned
            ' quantity is reversed in the adjustment instead of nothing.
            If diferencia = 0 And (Me.cmbStatus.Text = "Eliminado" Or Me.cmbStatus.Text = "Rechazado") Then
                diferencia = producto.CantidadDevolucion * (-1)
            End If
            inventarioAjuste.Ubicacion = New EntidadNegocio.MMS.Ubicacion
            inventarioAjuste.UbicacionDestino = New EntidadNegocio.MMS.Ubicacion
            If diferencia > 0 Then
                inventarioAjuste.Cantidad = diferencia
                inventarioAjuste.UbicacionDestinoId = producto.Inventarios.Item(0).UbicacionDestinoId
            ElseIf diferencia < 0 Then
                inventarioAjuste.Cantidad = diferencia * (-1)
                inventarioAjuste.UbicacionOrigenId = producto.Inventarios.Item(0).UbicacionDestinoId
            End If
            If diferencia <> 0 Then
                _inventariosAjuste.Add(inventarioAjuste)

            End If

        Next
        ' The adjustment dialog opens only when at least one line produced a movement.
        If _inventariosAjuste.Count > 0 Then
            Dim _frmAjuste As New Presentacion.MMS.frmAjusteInventario(_inventariosAjuste, EntidadNegocio.General.EnumTipos.OrigenAjuste.DevolucionCompra)
            _frmAjuste.ShowDialog()
        End If
    End Sub
    Private Sub MenuDevoluciones1_MenuCancelar(sender As Object, e As System.EventArgs) Handles MenuDevoluciones1.MenuCancelar
        Cancelar()
    End Sub
    Private Sub MenuDevoluciones1_MenuSalir(sender As Object, e As System.EventArgs) Handles MenuDevoluciones1.MenuSalir
        Me.Close()
    End Sub
    ''' <summary>
    ''' Clears the screen, resets the totals and locks the form for a new search. `_devCompra` and
    ''' `_lstProductos` are left as they are until the next load replaces them.
    ''' </summary>
    Private Sub Cancelar()

        UtilidadPlantilla.LimpiarControles(Me.tblpGeneral)
        UtilidadPlantilla.LimpiarControles(Me.gbDescuentos)
        UtilidadPlantilla.LimpiarControles(Me.gbInventario)
        cmbStatus.Text = ""
        lblNumArticulos.Text = 0
        lblExento.Text = "0.00"
        lblGravable.Text = "0.00"
        lblDescuentoGlobal.Text = "0.00"
        lblImpuesto.Text = "0.00"
        lblTotalDev.Text = "0.00"
        UtilidadPlantilla.DesHabilitarControles(Me.gbDatos, True)
        UtilidadPlantilla.DesHabilitarControles(Me.gbProductos, True)
        UtilidadPlantilla.DesHabilitarControles(Me.gbInventario, True)
        txtNroFactura.ReadOnly = False
        txtNroFactura.Focus()
    End Sub
#End Region

    ''' <summary>
    ''' Handling the event keeps the grid's default error dialog from showing. For example, a
    ''' location `Id` missing from a list refiltered by warehouse is then ignored.
    ''' </summary>
    Private Sub dgInventario_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles dgInventario.DataError
        e.Cancel = True
    End Sub
    Private Sub dgDescuentos_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles dgDescuentos.DataError
        e.Cancel = True
    End Sub
    Private Sub dgProductos_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles dgProductos.DataError
        e.Cancel = True
    End Sub

    ''' <summary>
    ''' Leaving column 5 while the lot grid has focus runs the same checks as pressing Enter.
    ''' </summary>
    Private Sub dgInventario_CellLeave(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgInventario.CellLeave
        If e.ColumnIndex = 5 And Me.dgInventario.Focused Then
            Me.ProcessCmdKey(Nothing, Keys.Enter)
        End If
    End Sub
    ''' <summary>
    ''' Adds more lines of the same purchase, with multiple selection, and only when a loaded row is
    ''' current. After rebinding, the last row's quantity cell opens for editing.
    ''' </summary>
    Private Sub MenuInsertarSuprimir1_MenuInsert(sender As Object, e As System.EventArgs) Handles MenuInsertarSuprimir1.MenuInsert
        Try
            dgProductos.EndEdit()
            If Not IsNothing(Me.dgProductos.CurrentCell.Value) Then
                Dim catalogo As New Presentacion.Plantilla.frmCatalagoPlus(EntidadNegocio.General.EnumCatalago.Catalogo.CatalogoProductosDevolucion, 1, True, Nothing, Me._devCompra.Id, 0, Nothing)
                catalogo.ShowDialog()
                If catalogo.DialogResult = Windows.Forms.DialogResult.OK Then
                    ConvertirObjetoDetalle(catalogo.ComprasDet)
                End If
                LlenarGrid()
                Me.dgProductos.CurrentCell = Me.dgProductos.Rows(dgProductos.Rows.Count - 1).Cells(3)
                Me.dgProductos.BeginEdit(True)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Removes the list item at the current row index, then rebinds and recomputes the header and
    ''' labels. No line recalculation is needed because the removed line's totals leave with it.
    ''' </summary>
    Private Sub MenuInsertarSuprimir1_MenuSuprimir(sender As Object, e As System.EventArgs) Handles MenuInsertarSuprimir1.MenuSuprimir
        dgProductos.EndEdit()
        If Not IsNothing(Me.dgProductos.CurrentCell.Value) Then

            Me._lstProductos.RemoveAt(Me.dgProductos.CurrentRow.Index)

            LlenarGrid()
            Me.dgProductos.Refresh()
            TotalizarFactura()
            CargarTotalesDevolucion()
        End If
    End Sub
End Class
