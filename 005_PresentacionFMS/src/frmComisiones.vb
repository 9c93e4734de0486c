''' <summary>
''' Edits commission schemes: a header with a description, validity dates and a status, plus detail
''' rows split by type across five tabs (product type, product, category, subcategory,
''' manufacturer). The header lives in _comisionActiva, and each tab page's Name holds the numeric
''' EnumTipoComision value. LlenarGrid uses that value to filter Detalle into _lstDetalle, and
''' cargarDatosDetalle stamps it on rows added from the catalog dialogs. _dgComisiones follows the
''' grid of the selected tab, so a tab change rebinds it and refills its status combo column.
''' Search, new, duplicate, modify, delete and save come from MenuMaestro events, which set the
''' Estatus and Edicion flags before the header goes to CtrlComision.Guardar.
''' </summary>
Public Class frmComisiones
    Inherits Plantilla.FrmPlantilla

    ''' <summary>
    ''' Search dialog for headers. A new one is built on every search, and its BuscarDato event is
    ''' wired with AddHandler to ObtenerBindingCatalogoGeneral.
    ''' </summary>
    Dim WithEvents _catalago As Plantilla.frmCatalogo
    Private _ctrlComisiones As New LogicaNegocio.FMS.CtrlComision
    Private _comisionActiva As New EntidadNegocio.FMS.ComisionCab
    ''' <summary>
    ''' The instance created here is replaced in Load by dgTipoProducto. From then on it points at
    ''' the grid of the selected tab, and every grid-wide call (EndEdit, binding, combo filling,
    ''' delete) goes through it.
    ''' </summary>
    Private _dgComisiones As New DataGridView
    ''' <summary>
    ''' Detail rows of the selected tab, in grid row order. It is Nothing until LlenarGrid first
    ''' runs, and the CellEndEdit handlers index it by the grid's current row.
    ''' </summary>
    Private _lstDetalle As List(Of EntidadNegocio.FMS.ComisionDet)


    Public Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        ' Gives the form a header with an empty Detalle list before any event handler can touch
        ' _comisionActiva.
        NuevaComision()

    End Sub
    ''' <summary>
    ''' A new, empty header. Detalle exists from the start so cargarDatosDetalle can add to it
    ''' before any search. The form opens with it and Nuevo starts again from it.
    ''' </summary>
    Private Sub NuevaComision()
        _comisionActiva = New EntidadNegocio.FMS.ComisionCab
        _comisionActiva.Detalle = New List(Of EntidadNegocio.FMS.ComisionDet)
    End Sub

    Private Sub frmComisiones_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Also runs when MenuSalir calls Close. Answering No cancels the close and leaves the form
        ' and its data as they were.
        If MessageBox.Show("¿Está Seguro de Cerrar la Ventana?", "Salir", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
            e.Cancel = True
        End If
    End Sub
    Private Sub frmComisiones_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Must come before LlenarComboGrid, which reads column 4 of whichever grid _dgComisiones
        ' holds.
        _dgComisiones = dgTipoProducto
        LlenarComboGrid()
        ' Tab indexes 0 to 4 are tied to the five types here. Reordering the pages in the designer
        ' would attach the wrong type to each grid's rows.
        tabComisiones.TabPages(0).Name = CInt(EntidadNegocio.FMS.EnumTipoComision.TipoProducto).ToString
        tabComisiones.TabPages(1).Name = CInt(EntidadNegocio.FMS.EnumTipoComision.Producto).ToString
        tabComisiones.TabPages(2).Name = CInt(EntidadNegocio.FMS.EnumTipoComision.Categoria).ToString
        tabComisiones.TabPages(3).Name = CInt(EntidadNegocio.FMS.EnumTipoComision.SubCategoria).ToString
        tabComisiones.TabPages(4).Name = CInt(EntidadNegocio.FMS.EnumTipoComision.Fabricante).ToString
        ' The form opens cleared and disabled, so nothing can be edited until Buscar or Nuevo
        ' runs.
        BloquearControles()
        Plantilla.UtilidadPlantilla.LimpiarControles(tblpComisiones)
        Plantilla.UtilidadPlantilla.DesHabilitarControles(tblpComisiones, True)
        Me.HelpTopicID = 29
    End Sub
    Private Sub frmComisiones_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        MenuMaestro1.TeclaPresionada(e.KeyCode)
        MenuInsertarSuprimir1.TeclaPresionada(e.KeyCode)
    End Sub
    ''' <summary>
    ''' Fills the status combo (column 4 of the current grid) with one name/value pair per
    ''' EnumEstatus.Registro member. Each grid's column 4 must be a DataGridViewComboBoxColumn;
    ''' otherwise the cast throws and the error is shown in a message box.
    ''' </summary>
    Private Sub LlenarComboGrid()
        Try
            Dim cbxEstatus As DataGridViewComboBoxColumn = CType(_dgComisiones.Columns(4), DataGridViewComboBoxColumn)
            Dim lst As New List(Of EntidadNegocio.General.EstatusRegistro)
            Dim itemEstatus As EntidadNegocio.General.EstatusRegistro

            For Each objetoEnum As Integer In [Enum].GetValues(GetType(EntidadNegocio.General.EnumEstatus.Registro))
                itemEstatus = New EntidadNegocio.General.EstatusRegistro
                itemEstatus.Descripcion = [Enum].GetName(GetType(EntidadNegocio.General.EnumEstatus.Registro), objetoEnum)
                itemEstatus.Estatus = objetoEnum
                lst.Add(itemEstatus)
            Next

            cbxEstatus.DataSource = lst
            cbxEstatus.DisplayMember = "Descripcion"
            cbxEstatus.ValueMember = "Estatus"
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Handler for the catalog's BuscarDato event, which returns its rows through the ByRef
    ''' binding. An empty search text lists every header. Otherwise, column indexes 0, 1 and 2
    ''' search by description, start date and end date, matching the column order built in
    ''' CatalogoComisionesGeneral. Any other index leaves binding as it was.
    ''' </summary>
    Public Sub ObtenerBindingCatalogoGeneral(valorBuscado As String, ByRef binding As Object, columnaBuscada As Integer)
        Try
            If valorBuscado = String.Empty Then
                binding = _ctrlComisiones.ObtenerItemsCab()
            Else
                Select Case columnaBuscada
                    Case 0
                        binding = _ctrlComisiones.ObtenerItems(valorBuscado, EntidadNegocio.General.EnumBuscarPor.Comision.BuscarPorDescripcion)
                    Case 1
                        binding = _ctrlComisiones.ObtenerItems(valorBuscado, EntidadNegocio.General.EnumBuscarPor.Comision.BuscarPorFechaDesde)
                    Case 2
                        binding = _ctrlComisiones.ObtenerItems(valorBuscado, EntidadNegocio.General.EnumBuscarPor.Comision.BuscarPorFechaHasta)
                End Select

            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    'Private sub metodos
    Private Sub CatalogoComisionesGeneral()
        Try
            ' A fresh dialog and handler on every search. The dialog shows three read-only columns
            ' bound to the header's Descripcion, FechaDesde and FechaHasta.
            _catalago = New Plantilla.frmCatalogo
            Dim colDescripcion As New DataGridViewTextBoxColumn
            Dim colFechaDesde As New DataGridViewTextBoxColumn
            Dim colFechaHasta As New DataGridViewTextBoxColumn
            AddHandler _catalago.BuscarDato, AddressOf ObtenerBindingCatalogoGeneral

            'Coumna Descripcion
            colDescripcion.Name = "descripcion"
            colDescripcion.HeaderText = "Descripcion"
            colDescripcion.AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
            colDescripcion.DataPropertyName = "Descripcion"
            colDescripcion.Tag = "/Buscar = S"
            colDescripcion.ReadOnly = True

            'colimna FechaDesde
            colFechaDesde.Name = "fechadesde"
            colFechaDesde.HeaderText = "Fecha Desde"
            colFechaDesde.AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
            colFechaDesde.DataPropertyName = "FechaDesde"
            colFechaDesde.Tag = "/Buscar = S"
            colFechaDesde.ReadOnly = True

            'Coumna Fecha Hasta
            colFechaHasta.Name = "fechahasta"
            colFechaHasta.HeaderText = "Fecha Hasta"
            colFechaHasta.AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
            colFechaHasta.DataPropertyName = "FechaHasta"
            colFechaHasta.Tag = "/Buscar = S"
            colFechaHasta.ReadOnly = True


            _catalago.Columnas = New DataGridViewColumn() {colDescripcion,
                colFechaDesde, colFechaHasta}
            _catalago.SeleccionMultiple = False
            _catalago.MarcarTodo = False
            _catalago.EliTodo = False

            _catalago.ShowDialog()

            ' The selection comes back through the shared ValorBuscar. Closing the dialog without
            ' choosing leaves the form untouched.
            If Not (Plantilla.frmCatalogo.ValorBuscar Is String.Empty) And Plantilla.frmCatalogo.ValorBuscar IsNot Nothing Then
                ' The chosen catalog row is only used for its Id. The full header, with its
                ' Detalle, is fetched again by Id, and the first result becomes the active scheme.
                _comisionActiva = _ctrlComisiones.ObtenerItems(CType(Plantilla.frmCatalogo.ValorBuscar, EntidadNegocio.FMS.ComisionCab).Id.ToString, EntidadNegocio.General.EnumBuscarPor.Comision.BuscarPorId)(0)
                txtDescripcion.Text = _comisionActiva.Descripcion
                dtpDesde.Value = _comisionActiva.FechaDesde
                dtpHasta.Value = _comisionActiva.FechaHasta
                chkEstatus.Checked = CBool(_comisionActiva.Estatus)
                LlenarGrid()
                MenuMaestro1.ControlBotonesMenu(Plantilla.MenuMaestro.AccionMenu.Buscar)
                ' An inactive scheme loads read-only: Modificar, Guardar and Eliminar stay
                ' disabled after the Buscar button state is applied.
                If Not chkEstatus.Checked Then
                    MenuMaestro1.mstpItemModificar.Enabled = False
                    MenuMaestro1.mstpItemGuardar.Enabled = False
                    MenuMaestro1.mstpItemEliminar.Enabled = False
                End If
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Filters Detalle to the rows whose IdTipo equals the selected tab's number. For example, on
    ''' the Categoria tab only rows stamped with CInt(EnumTipoComision.Categoria) appear. Setting
    ''' DataSource to Nothing first forces the grid to rebind to the new list even when it already
    ''' shows a list.
    ''' </summary>
    Private Sub LlenarGrid()
        _lstDetalle = (From D In _comisionActiva.Detalle
                Where D.IdTipo = CInt(tabComisiones.SelectedTab.Name) Select D).ToList

        _dgComisiones.AutoGenerateColumns = False
        _dgComisiones.DataSource = Nothing
        _dgComisiones.DataSource = _lstDetalle
    End Sub
    Private Sub tabComiciones_SelectedIndexChanged(sender As Object, e As EventArgs) Handles tabComisiones.SelectedIndexChanged
        ' Commits any pending cell edit on the grid being left, before _dgComisiones is moved to
        ' the new tab's grid.
        _dgComisiones.EndEdit()
        If tabComisiones.SelectedTab Is TipoProducto Then
            _dgComisiones = dgTipoProducto
            LlenarComboGrid()
        ElseIf tabComisiones.SelectedTab Is Producto Then
            _dgComisiones = dgProductos
            LlenarComboGrid()
        ElseIf tabComisiones.SelectedTab Is Categoria Then
            _dgComisiones = dgCategorias
            LlenarComboGrid()
        ElseIf tabComisiones.SelectedTab Is Subcategoria Then
            _dgComisiones = dgSubcategorias
            LlenarComboGrid()
        ElseIf tabComisiones.SelectedTab Is Fabricante Then
            _dgComisiones = dgFabricantes
            LlenarComboGrid()
        End If

        LlenarGrid()
    End Sub
    Private Sub MenuInsertarSuprimir1_MenuInsert(sender As Object, e As EventArgs) Handles MenuInsertarSuprimir1.MenuInsert
        Dim objResultado As Object = Nothing
        ' Each tab opens the matching multi-select catalog and, on OK, passes the chosen items to
        ' cargarDatosDetalle.
        If tabComisiones.SelectedTab.Name = CInt(EntidadNegocio.FMS.EnumTipoComision.TipoProducto).ToString Then
            objResultado = New Plantilla.frmCatalagoPlus(EntidadNegocio.General.EnumCatalago.Catalogo.TipoProducto, 2, True, Nothing, Nothing, 0, Nothing)
            objResultado.ShowDialog()
            If objResultado.DialogResult = System.Windows.Forms.DialogResult.OK Then
                cargarDatosDetalle(objResultado.TipoProductos)
            End If
        ElseIf tabComisiones.SelectedTab.Name = CInt(EntidadNegocio.FMS.EnumTipoComision.Producto).ToString Then
            objResultado = New Plantilla.frmCatalagoPlus(EntidadNegocio.General.EnumCatalago.Catalogo.Producto, 2, True, Nothing, Nothing, 0, Nothing)
            objResultado.ShowDialog()
            If objResultado.DialogResult = System.Windows.Forms.DialogResult.OK Then
                cargarDatosDetalle(objResultado.Productos)
            End If
        ElseIf tabComisiones.SelectedTab.Name = CInt(EntidadNegocio.FMS.EnumTipoComision.Categoria).ToString Then
            objResultado = New Plantilla.frmCatalagoPlus(EntidadNegocio.General.EnumCatalago.Catalogo.Categoria, 1, True, Nothing, Nothing, 0, Nothing)
            objResultado.ShowDialog()
            If objResultado.DialogResult = System.Windows.Forms.DialogResult.OK Then
                cargarDatosDetalle(objResultado.Categorias)
            End If
        ElseIf tabComisiones.SelectedTab.Name = CInt(EntidadNegocio.FMS.EnumTipoComision.SubCategoria).ToString Then
            objResultado = New Plantilla.frmCatalagoPlus(EntidadNegocio.General.EnumCatalago.Catalogo.SubCategoria, 1, True, Nothing, Nothing, 0, Nothing)
            objResultado.ShowDialog()
            If objResultado.DialogResult = System.Windows.Forms.DialogResult.OK Then
                cargarDatosDetalle(objResultado.SubCategorias)
            End If
        ElseIf tabComisiones.SelectedTab.Name = CInt(EntidadNegocio.FMS.EnumTipoComision.Fabricante).ToString Then
            objResultado = New Plantilla.frmCatalagoPlus(EntidadNegocio.General.EnumCatalago.Catalogo.Fabricantes, 1, True, Nothing, Nothing, 0, Nothing)
            objResultado.ShowDialog()
            If objResultado.DialogResult = System.Windows.Forms.DialogResult.OK Then
                cargarDatosDetalle(objResultado.Fabricantes)
            End If
        End If

        ' Runs even when the dialog was cancelled, so the grid is rebound either way.
        LlenarGrid()
    End Sub
    ''' <summary>
    ''' The parameter is untyped, so each item is read late-bound and must expose Id and
    ''' Descripcion. New rows get the selected tab's type, Activo status and Insercion. Nothing
    ''' checks for items already in Detalle, so picking the same item twice adds two rows.
    ''' </summary>
    Private Sub cargarDatosDetalle(_objeto)
        Dim obj As EntidadNegocio.FMS.ComisionDet

        For Each L In _objeto
            obj = New EntidadNegocio.FMS.ComisionDet
            obj.IdTipo = CInt(tabComisiones.SelectedTab.Name)
            obj.Codigo = L.Id
            obj.Descripcion = L.Descripcion
            obj.Estatus = EntidadNegocio.General.EnumEstatus.Registro.Activo
            obj.Edicion = EntidadNegocio.General.EnumEstatus.Edicion.Insercion
            _comisionActiva.Detalle.Add(obj)
            obj = Nothing
        Next
    End Sub
    ''' <summary>
    ''' Disables the data group box, the product type and product grids, and the insert/delete menu.
    ''' </summary>
    Private Sub BloquearControles()
        Plantilla.UtilidadPlantilla.DesHabilitarControles(gbDatos, True)
        Plantilla.UtilidadPlantilla.DesHabilitarControles(dgTipoProducto, True)
        Plantilla.UtilidadPlantilla.DesHabilitarControles(dgProductos, True)
        Plantilla.UtilidadPlantilla.DesHabilitarControles(MenuInsertarSuprimir1, True)
    End Sub
    Private Sub dgTipoProductos_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles dgTipoProducto.CellEndEdit
        If Not IsNothing(_lstDetalle) Then
            ' Rows added in this session stay Insercion when edited. Any other row is flagged
            ' Modificacion on its first edit.
            If _lstDetalle(dgTipoProducto.CurrentRow.Index).Edicion <> EntidadNegocio.General.EnumEstatus.Edicion.Insercion Then
                _lstDetalle(dgTipoProducto.CurrentRow.Index).Edicion = EntidadNegocio.General.EnumEstatus.Edicion.Modificacion
            End If

        End If
    End Sub
    Private Sub dgTipoProductos_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs) Handles dgTipoProducto.EditingControlShowing
        ' Applies the currency format to the cell editor as it opens.
        Plantilla.UtilidadPlantilla.FormatoCeldaGrid(dgTipoProducto, e, dgTipoProducto.CurrentCell.ColumnIndex, Plantilla.UtilidadPlantilla.TipoFormato.Moneda)
    End Sub
    Private Sub dgTipoProductos_DataError(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgTipoProducto.DataError
        ' Handling this event keeps the grid's default data error dialog from appearing. Setting
        ' Cancel stops the failing operation.
        e.Cancel = True
    End Sub


    Private Sub dgProductos_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles dgProductos.CellEndEdit
        ' Same Edicion rule as the product type grid. Here _lstDetalle is indexed without a
        ' Nothing check.
        If _lstDetalle(dgProductos.CurrentRow.Index).Edicion <> EntidadNegocio.General.EnumEstatus.Edicion.Insercion Then
            _lstDetalle(dgProductos.CurrentRow.Index).Edicion = EntidadNegocio.General.EnumEstatus.Edicion.Modificacion
        End If
    End Sub
    Private Sub dgProductos_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs) Handles dgProductos.EditingControlShowing
        Plantilla.UtilidadPlantilla.FormatoCeldaGrid(dgProductos, e, dgProductos.CurrentCell.ColumnIndex, Plantilla.UtilidadPlantilla.TipoFormato.Moneda)
    End Sub
    Private Sub dgProductos_DataError(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgProductos.DataError
        e.Cancel = True
    End Sub


    Private Sub dgCategorias_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles dgCategorias.CellEndEdit
        If _lstDetalle(dgCategorias.CurrentRow.Index).Edicion <> EntidadNegocio.General.EnumEstatus.Edicion.Insercion Then
            _lstDetalle(dgCategorias.CurrentRow.Index).Edicion = EntidadNegocio.General.EnumEstatus.Edicion.Modificacion
        End If
    End Sub
    Private Sub dgCategorias_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs) Handles dgCategorias.EditingControlShowing
        Plantilla.UtilidadPlantilla.FormatoCeldaGrid(dgCategorias, e, dgCategorias.CurrentCell.ColumnIndex, Plantilla.UtilidadPlantilla.TipoFormato.Moneda)
    End Sub
    Private Sub dgCategorias_DataError(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgCategorias.DataError
        e.Cancel = True
    End Sub


    Private Sub dgSubcategorias_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles dgSubcategorias.CellEndEdit
        If _lstDetalle(dgSubcategorias.CurrentRow.Index).Edicion <> EntidadNegocio.General.EnumEstatus.Edicion.Insercion Then
            _lstDetalle(dgSubcategorias.CurrentRow.Index).Edicion = EntidadNegocio.General.EnumEstatus.Edicion.Modificacion
        End If
    End Sub
    Private Sub dgSubcategorias_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs) Handles dgSubcategorias.EditingControlShowing
        Plantilla.UtilidadPlantilla.FormatoCeldaGrid(dgSubcategorias, e, dgSubcategorias.CurrentCell.ColumnIndex, Plantilla.UtilidadPlantilla.TipoFormato.Moneda)
    End Sub
    Private Sub dgSubcategorias_DataError(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgSubcategorias.DataError
        e.Cancel = True
    End Sub

    Private Sub dgFabricantes_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles dgFabricantes.CellEndEdit
        If _lstDetalle(dgFabricantes.CurrentRow.Index).Edicion <> EntidadNegocio.General.EnumEstatus.Edicion.Insercion Then
            _lstDetalle(dgFabricantes.CurrentRow.Index).Edicion = EntidadNegocio.General.EnumEstatus.Edicion.Modificacion
        End If
    End Sub
    Private Sub dgFabricantes_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs) Handles dgFabricantes.EditingControlShowing
        Plantilla.UtilidadPlantilla.FormatoCeldaGrid(dgFabricantes, e, dgFabricantes.CurrentCell.ColumnIndex, Plantilla.UtilidadPlantilla.TipoFormato.Moneda)
    End Sub
    Private Sub dgFabricantes_DataError(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgFabricantes.DataError
        e.Cancel = True
    End Sub


    ''' <summary>
    ''' HabilitarControles opens the whole panel, and BloquearControles then disables its listed
    ''' controls again before the search dialog opens.
    ''' </summary>
    Private Sub MenuMaestro1_MenuBuscar(sender As Object, e As EventArgs) Handles MenuMaestro1.MenuBuscar
        MenuMaestro1.ControlBotonesMenu(Plantilla.MenuMaestro.AccionMenu.Buscar)
        Plantilla.UtilidadPlantilla.HabilitarControles(tblpComisiones, True)
        BloquearControles()
        CatalogoComisionesGeneral()
    End Sub

    Private Sub MenuMaestro1_MenuNuevo(sender As Object, e As EventArgs) Handles MenuMaestro1.MenuNuevo
        MenuMaestro1.ControlBotonesMenu(Plantilla.MenuMaestro.AccionMenu.Nuevo)
        ' A new, empty header and cleared controls, as the form opens. Only Duplicar copies the
        ' scheme on screen.
        NuevaComision()
        Plantilla.UtilidadPlantilla.LimpiarControles(tblpComisiones)
        _comisionActiva.Estatus = EntidadNegocio.General.EnumEstatus.Registro.Activo
        chkEstatus.Checked = True
        _comisionActiva.Edicion = EntidadNegocio.General.EnumEstatus.Edicion.Insercion
        Plantilla.UtilidadPlantilla.HabilitarControles(tblpComisiones, True)
        Plantilla.UtilidadPlantilla.HabilitarControles(MenuInsertarSuprimir1, True)
        txtDescripcion.Focus()
    End Sub
    ''' <summary>
    ''' EndEdit commits the cell being edited, so its value is in the row before the header is
    ''' saved.
    ''' </summary>
    Private Sub MenuMaestro1_MenuGuardar(sender As Object, e As EventArgs) Handles MenuMaestro1.MenuGuardar
        Try
            MenuMaestro1.ControlBotonesMenu(Plantilla.MenuMaestro.AccionMenu.Guardar)
            _dgComisiones.EndEdit()
            _comisionActiva.Descripcion = txtDescripcion.Text
            _comisionActiva.FechaDesde = CDate(dtpDesde.Text)
            _comisionActiva.FechaHasta = CDate(dtpHasta.Text)
            ' Builds the end-of-day moment from the end date's text plus " 11:59:59 PM", so the
            ' scheme stays in force through its whole last day.
            _comisionActiva.FechaInactivo = CDate(CStr(_comisionActiva.FechaHasta) + " 11:59:59 PM")
            ' TipoComision is 1 when Configuracion.ModoComision is true and 0 otherwise. The
            ' message that follows tells the user whether the final calculation sums the product
            ' commissions (1) or takes the highest one (0).
            _comisionActiva.TipoComision = CInt(IIf(EntidadNegocio.CMS.Configuracion.ModoComision, 1, 0))
            If _comisionActiva.TipoComision = 1 Then
                MessageBox.Show("Recuerde Que Se Tomara En Cuenta La Suma del Valor de las Comisiones Por Producto Para El Calculo Definitivo", "Guardar información", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show("Recuerde Que Se Tomara En Cuenta La Comisión Con Mayor Valor Definido Para El Calculo Definitivo", "Guardar información", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            ' On success the controls are cleared and locked, but _comisionActiva keeps the saved
            ' header until the next Buscar or Nuevo.
            If _ctrlComisiones.Guardar(_comisionActiva) Then
                MessageBox.Show("Información guardada con exito", "Guardar información", MessageBoxButtons.OK, MessageBoxIcon.Information)
                LlenarGrid()
                Plantilla.UtilidadPlantilla.LimpiarControles(tblpComisiones)
                BloquearControles()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub MenuMaestro1_MenuModificar(sender As Object, e As EventArgs) Handles MenuMaestro1.MenuModificar
        Plantilla.UtilidadPlantilla.HabilitarControles(tblpComisiones, True)
        Plantilla.UtilidadPlantilla.HabilitarControles(MenuInsertarSuprimir1, True)
        ' Status can't be toggled while modifying; it only goes inactive through Eliminar.
        chkEstatus.Enabled = False
        _comisionActiva.Edicion = EntidadNegocio.General.EnumEstatus.Edicion.Modificacion
        MenuMaestro1.ControlBotonesMenu(Plantilla.MenuMaestro.AccionMenu.Modificar)
    End Sub

    ''' <summary>
    ''' Clears and disables the controls but does not reset _comisionActiva, which still holds the
    ''' last loaded or edited header.
    ''' </summary>
    Private Sub MenuMaestro1_MenuCancelar(sender As Object, e As EventArgs) Handles MenuMaestro1.MenuCancelar
        Plantilla.UtilidadPlantilla.LimpiarControles(tblpComisiones)
        BloquearControles()
        Plantilla.UtilidadPlantilla.DesHabilitarControles(tblpComisiones, True)
        MenuMaestro1.ControlBotonesMenu(Plantilla.MenuMaestro.AccionMenu.Cancelar)

    End Sub
    Private Sub MenuMaestro1_MenuEliminar(sender As Object, e As EventArgs) Handles MenuMaestro1.MenuEliminar
        MenuMaestro1.ControlBotonesMenu(Plantilla.MenuMaestro.AccionMenu.Eliminar)
        ' Applies only to a header that isn't a new, unsaved one. Deletion is logical: the header
        ' and every detail become Inactivo/Modificacion, FechaInactivo becomes the current time,
        ' and the header is saved straight away.
        If _comisionActiva.Edicion <> EntidadNegocio.General.EnumEstatus.Edicion.Insercion Then
            chkEstatus.Checked = False
            _comisionActiva.Estatus = EntidadNegocio.General.EnumEstatus.Registro.Inactivo
            _comisionActiva.Edicion = EntidadNegocio.General.EnumEstatus.Edicion.Modificacion
            _comisionActiva.FechaInactivo = DateTime.Now
            For Each detalle In (From D In _comisionActiva.Detalle)
                detalle.Estatus = EntidadNegocio.General.EnumEstatus.Registro.Inactivo
                detalle.Edicion = EntidadNegocio.General.EnumEstatus.Edicion.Modificacion
            Next
            If _ctrlComisiones.Guardar(_comisionActiva) Then
                MessageBox.Show("Información guardada con exito", "Guardar información", MessageBoxButtons.OK, MessageBoxIcon.Information)
                LlenarGrid()
                Plantilla.UtilidadPlantilla.LimpiarControles(tblpComisiones)
                BloquearControles()
            Else
                MessageBox.Show("Se produjo un error al guardar la información", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub
    Private Sub MenuMaestro1_MenuSalir(sender As Object, e As EventArgs) Handles MenuMaestro1.MenuSalir
        Me.Close()
    End Sub
    Private Sub MenuInsertarSuprimir1_MenuSuprimir(sender As Object, e As EventArgs) Handles MenuInsertarSuprimir1.MenuSuprimir
        Try
            ' A detail that already exists is only marked Inactivo/Modificacion and stays in the
            ' grid. A row added in this session is taken out of Detalle instead.
            If CType(_dgComisiones.CurrentRow.DataBoundItem, EntidadNegocio.FMS.ComisionDet).Edicion <> EntidadNegocio.General.EnumEstatus.Edicion.Insercion Then
                CType(_dgComisiones.CurrentRow.DataBoundItem, EntidadNegocio.FMS.ComisionDet).Estatus = EntidadNegocio.General.EnumEstatus.Registro.Inactivo
                CType(_dgComisiones.CurrentRow.DataBoundItem, EntidadNegocio.FMS.ComisionDet).Edicion = EntidadNegocio.General.EnumEstatus.Edicion.Modificacion
            Else
                _dgComisiones.EndEdit()
                ' Removal matches by Descripcion, so every detail with that description goes, on
                ' any tab. Errors in this handler, such as having no current row, are caught and
                ' ignored.
                _comisionActiva.Detalle.RemoveAll(Function(p) p.Descripcion = _lstDetalle(_dgComisiones.CurrentRow.Index).Descripcion)
                LlenarGrid()
            End If
            _dgComisiones.Refresh()

        Catch ex As Exception
        End Try
    End Sub

    Private Sub chkEstatus_CheckedChanged(sender As Object, e As EventArgs) Handles chkEstatus.CheckedChanged
        If chkEstatus.Checked Then
            chkEstatus.Text = "Activo"
        Else
            chkEstatus.Text = "Inactivo"
        End If
    End Sub

    ''' <summary>
    ''' Turns the loaded scheme into an unsaved copy. Id goes back to 0, and the header and every
    ''' detail are set to Activo/Insercion, while the description, dates and details on screen are
    ''' kept for editing before Guardar.
    ''' </summary>
    Private Sub btnDuplicar_Click(sender As Object, e As EventArgs) Handles btnDuplicar.Click
        MenuMaestro1.ControlBotonesMenu(Plantilla.MenuMaestro.AccionMenu.Nuevo)
        _comisionActiva.Id = 0
        _comisionActiva.Estatus = EntidadNegocio.General.EnumEstatus.Registro.Activo
        chkEstatus.Checked = True
        _comisionActiva.Edicion = EntidadNegocio.General.EnumEstatus.Edicion.Insercion
        For Each detalle In (From D In _comisionActiva.Detalle)
            detalle.Estatus = EntidadNegocio.General.EnumEstatus.Registro.Activo
            detalle.Edicion = EntidadNegocio.General.EnumEstatus.Edicion.Insercion
        Next
        Plantilla.UtilidadPlantilla.HabilitarControles(tblpComisiones, True)
        Plantilla.UtilidadPlantilla.HabilitarControles(MenuInsertarSuprimir1, True)
        txtDescripcion.Focus()
    End Sub

End Class
