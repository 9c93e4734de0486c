' Shows products in the dgPrecios grid so a user can adjust their profitability, discount and gain
' percentages, then saves the selected ones through CtrlProducto. The form has two modes. The
' parameterless constructor loads the filter combos, and the user searches with btnCargar. The
' purchase-id constructor loads that purchase's products, locks the filters and sets _llamadadesde
' to 1. _lstProductos is the shared state: bulk-edit handlers change its items, OrdenarGrid
' rebinds the grid to a filtered, sorted list built from it, and VerificarValores recolours column
' 10 against Configuracion.RentabilidadMinima after each change.
Imports EntidadNegocio.MMS
Imports LogicaNegocio.MMS
Imports EntidadNegocio.General
Imports Presentacion.Plantilla
Imports EntidadNegocio.CMS

Public Class frmRentabilidad

#Region "Propiedades"

    ''' <summary>
    ''' Products behind the grid. It stays Nothing until a search or the purchase constructor fills
    ''' it, and most handlers check for Nothing before using it.
    ''' </summary>
    Private _lstProductos As List(Of ProductoDet)
    ''' <summary>
    ''' One controller instance serves both the loading queries and the save call.
    ''' </summary>
    Private _ctrlProducto As New CtrlProducto
    ''' <summary>
    ''' Filter lists filled only by the parameterless constructor, active items sorted by
    ''' description.
    ''' </summary>
    Private _fabricantes As List(Of Fabricante)
    Private _tipos As List(Of TipoProducto)
    Private _categorias As List(Of Categoria)
    Private _subcategorias As List(Of Categoria)
    ''' <summary>
    ''' 0 for the search mode and 1 for the purchase mode. With 1, closing asks no confirmation,
    ''' Load disposes the form when the purchase has no products, and a successful save closes the
    ''' form.
    ''' </summary>
    Private _llamadadesde As Integer = 0

#End Region

#Region "Constructor"
    ''' <summary>
    '''    Constructor de la clase
    ''' </summary>
    Public Sub New(ByVal _idCompra As Integer)

        Me.InitializeComponent()
        ' In purchase mode the filter group is disabled and only the grid stays editable.
        UtilidadPlantilla.DesHabilitarControles(Me.gbFiltro, True)
        UtilidadPlantilla.HabilitarControles(Me.dgPrecios, True)
        ' The list must be loaded before chkSelecTodos is checked below, because that handler does
        ' nothing while the list is Nothing.
        Me._lstProductos = Me._ctrlProducto.ObtenerRentabilidadProductosCompra(_idCompra)
        MostrarProducto()
        ' Checking the box fires chkSelecTodos_CheckedChanged, which marks every loaded product as
        ' Seleccionado. The box is then disabled, so in this mode all of the purchase's products
        ' are sent on save.
        Me.chkSelecTodos.Checked = True
        Me.chkSelecTodos.Enabled = False
        Me.txtBuscar.Enabled = False
        Me.TableLayoutPanel1.Enabled = False
        Me.TableLayoutPanel3.Enabled = False

        ' Set last; Load and the closing and save handlers read it.
        Me._llamadadesde = 1


    End Sub
    Public Sub New()

        Me.InitializeComponent()
        ' Each combo is bound and then left with no selection, so BuscarProductos passes 0 for any
        ' filter the user does not choose.
        CargarTipos()
        CargarFabricantes()
        CargarCategorias()
        CargarSubcategorias()

    End Sub

#End Region

#Region "Eventos"
    ''' <summary>
    '''     Evento Shown del formulario que ocurre cuando el formulario se muestra por primera vez
    ''' </summary>
    Private Sub frmRentabilidad_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Locking runs in Shown because the grid rows exist by then. It matches list index i to
        ' grid row i, which holds while the grid is still bound straight to _lstProductos.
        BloquearRegulados()
    End Sub
    Private Sub frmRentabilidad_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        ' Only the search mode asks; answering No cancels the close.
        If Me._llamadadesde = 0 AndAlso MessageBox.Show("¿Está Seguro de Cerrar la Ventana?", "Salir", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.No Then
            ' Set the Cancel argument to True, so the dialog doesn't close.
            e.Cancel = True
        End If

    End Sub

    Private Sub frmRentabilidad_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        MenuGuardarCancelar1.TeclaPresionada(e.KeyCode)
    End Sub


    ''' <summary>
    '''     Evento Load del Formulario que ocure cuando se carga el formulario, ejecuta las tareas necesarias
    '''     para que el formulario cargue los datos necesarios.
    ''' </summary>
    Private Sub frmRentabilidad_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load

        ' The sort combo is built from the grid's columns, so the designer columns must exist
        ' before Load.
        llenarComboOrdenar()

        Me.HelpTopicID = 30

        ' A purchase with no products disposes the form during Load, so it never shows.
        If Me._llamadadesde = 1 AndAlso Me._lstProductos.Count = 0 Then
            Me.Dispose()
        End If


    End Sub

    Private Sub BloquearRegulados()
        If Not IsNothing(Me._lstProductos) Then
            'Verifico si el Producto es Regulado
            For i As Integer = 0 To Me._lstProductos.Count - 1
                ' A regulated product gets every cell of its row set to read only.
                If Me._lstProductos(i).Producto.Regulado = True Then
                    For c As Integer = 0 To Me.dgPrecios.ColumnCount - 1
                        Me.dgPrecios.Rows(i).Cells(c).ReadOnly = True
                    Next
                End If
            Next
        End If
    End Sub

    ''' <summary>
    '''     Metodo que permite buscar los productos de acuerdo al filtro ingresado
    ''' </summary>
    Private Sub BuscarProductos()
        Try
            ' The list is reset before the query, so if the query throws it stays empty rather
            ' than keeping the old results.
            Me._lstProductos = New List(Of ProductoDet)
            ' Any combo with no selection contributes 0.
            Dim _idTipoP, _idFabricante, _idCategoria, _idSubcategoria As Integer
            _idCategoria = 0
            _idFabricante = 0
            _idSubcategoria = 0
            _idTipoP = 0
            If Not IsNothing(Me.cmbTipoProducto.SelectedItem) Then
                _idTipoP = DirectCast(Me.cmbTipoProducto.SelectedItem, TipoProducto).Id
            End If
            If Not IsNothing(Me.cmbFabricante.SelectedItem) Then
                _idFabricante = DirectCast(Me.cmbFabricante.SelectedItem, Fabricante).Id
            End If

            If Not IsNothing(Me.cmbCategoria.SelectedItem) Then
                _idCategoria = DirectCast(Me.cmbCategoria.SelectedItem, Categoria).Id
            End If

            If Not IsNothing(Me.cmbSubcategoria.SelectedItem) Then
                _idSubcategoria = DirectCast(Me.cmbSubcategoria.SelectedItem, Categoria).Id
            End If

            ' Only active products are kept, ordered by description.
            Me._lstProductos = Me._ctrlProducto.ObtenerRentabilidadProductos(_idTipoP, _idFabricante, _idCategoria, _idSubcategoria).FindAll(Function(f) f.Producto.Estatus = EnumEstatus.Registro.Activo).OrderBy(Function(f) f.Producto.Descripcion).ToList


            'Verifico si el Producto es Regulado
            Me._lstProductos = Me._lstProductos.Where(Function(A) A.Producto.Regulado = False).ToList

            ' In the empty case the grid is not rebound; only the message is shown.
            If Me._lstProductos.Count = 0 Then
                MessageBox.Show("No Existen Productos que Cumplan el Filtro a Buscar", "Analisis de Rentabilidad", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                Call MostrarProducto()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub MostrarProducto()

        ' With column generation off, only the designer columns appear. Setting DataSource to
        ' Nothing first makes the grid rebind even when it gets the same list instance.
        Me.dgPrecios.AutoGenerateColumns = False
        Me.dgPrecios.DataSource = Nothing
        Me.dgPrecios.DataSource = Me._lstProductos

        'Rehacemos el proceso de verificar si algun producto posee una rentabilidad menor a la Minima
        VerificarValores()

    End Sub

    Public Sub CargarFabricantes()

        Dim _ctrlFabricante As New CtrlFabricante
        ' Only active manufacturers are kept, sorted by description, before binding.
        Me._fabricantes = _ctrlFabricante.ObtenerItems.FindAll(Function(f) f.Estatus = EnumEstatus.Registro.Activo).OrderBy(Function(f) f.Descripcion).ToList
        Call MostrarFabricantes()
    End Sub
    Public Sub MostrarFabricantes()
        Me.cmbFabricante.ValueMember = "Id"
        Me.cmbFabricante.DisplayMember = "Descripcion"
        Me.cmbFabricante.DataSource = Me._fabricantes
        ' Clearing the selection after binding leaves the combo empty instead of on its first
        ' item.
        Me.cmbFabricante.SelectedItem = Nothing
    End Sub

    Public Sub CargarTipos()
        Dim _ctrlTipo As New CtrlTipoProducto
        ' Only active product types are kept, sorted by description.
        Me._tipos = _ctrlTipo.ObtenerItems.FindAll(Function(f) f.Estatus = EnumEstatus.Registro.Activo).OrderBy(Function(f) f.Descripcion).ToList
        Call MostrarTipos()
    End Sub
    Public Sub MostrarTipos()
        Me.cmbTipoProducto.ValueMember = "Id"
        Me.cmbTipoProducto.DisplayMember = "Descripcion"
        Me.cmbTipoProducto.DataSource = Me._tipos
        Me.cmbTipoProducto.SelectedItem = Nothing
    End Sub

    Public Sub CargarCategorias()
        Dim _ctrlCategoria As New CtrlCategoria
        ' Only active categories are kept, sorted by description.
        Me._categorias = _ctrlCategoria.ObtenerItems.FindAll(Function(f) f.Estatus = EnumEstatus.Registro.Activo).OrderBy(Function(f) f.Descripcion).ToList
        Call MostrarCategorias()
    End Sub
    Public Sub MostrarCategorias()
        Me.cmbCategoria.ValueMember = "Id"
        Me.cmbCategoria.DisplayMember = "Descripcion"
        Me.cmbCategoria.DataSource = Me._categorias
        Me.cmbCategoria.SelectedItem = Nothing
    End Sub


    Public Sub CargarSubcategorias()

    End Sub
    Public Sub MostrarSubcategorias()
        Me.cmbSubcategoria.ValueMember = "Id"
        Me.cmbSubcategoria.DisplayMember = "Descripcion"
        Me.cmbSubcategoria.DataSource = Me._subcategorias
        Me.cmbSubcategoria.SelectedItem = Nothing
    End Sub



    ''' <summary>
    '''     Evento del Datagridview que ocurre cuando se finaliza de editar un celda, se utiliza para calcular cuando el usuario
    '''     cambia el precio de un producto.
    ''' </summary>
    Private Sub dgPrecios_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles dgPrecios.CellEndEdit

        ' The edited value is recoloured first. The warning then reads column 10 of the current
        ' row, the same column VerificarValores checks. For example, with a minimum of 10 and a
        ' cell value of 8, the cell turns salmon and the message appears. Edits in column 0 never
        ' show the warning.
        Me.dgPrecios.Refresh()

        VerificarValores()

        If Me.dgPrecios.CurrentCell.ColumnIndex > 0 Then
            If Me.dgPrecios.CurrentRow.Cells(10).Value < Configuracion.RentabilidadMinima Then
                MessageBox.Show("Porcentaje de rentabilidad invalido", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If


    End Sub

    ''' <summary>
    ''' After the search, the box is forced to False and then True. Assigning True to an already
    ''' checked box would not raise CheckedChanged, so the newly loaded products would stay
    ''' unselected. In between, OrdenarGrid rebinds the results with the current sort column,
    ''' direction and search text.
    ''' </summary>
    Private Sub btnCargar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCargar.Click
        BuscarProductos()
        Me.chkSelecTodos.Checked = False
        OrdenarGrid()

        Me.chkSelecTodos.Checked = True
    End Sub


    Private Sub rbTodos_CheckedChanged(sender As Object, e As EventArgs) Handles rbTodos.CheckedChanged

        ' Choosing "all" marks every product as selected and copies the three bulk values onto
        ' each one.
        If Not IsNothing(Me._lstProductos) AndAlso rbTodos.Checked Then
            For Each pro As EntidadNegocio.MMS.ProductoDet In Me._lstProductos
                'marcamos la fila
                pro.Seleccionado = True
                ' A zero or empty field leaves that value unchanged on each product. Only
                ' positive entries are copied.
                If Me.txtDescuento.Text <> "" AndAlso CDec(Me.txtDescuento.Text) > 0 Then
                    ' The text is converted implicitly to the property's type. For example, "5"
                    ' sets Dcto to 5 on every product.
                    pro.Dcto = Me.txtDescuento.Text
                End If

                If Me.txtRentabilidad.Text <> "" AndAlso CDec(Me.txtRentabilidad.Text) > 0 Then
                    pro.Rentabilidad = Me.txtRentabilidad.Text
                End If

                If Me.txtGanancia.Text <> "" AndAlso CDec(Me.txtGanancia.Text) > 0 Then
                    pro.Ganancia = Me.txtGanancia.Text
                End If

            Next
            VerificarValores()
            Me.dgPrecios.Refresh()
        End If

    End Sub

    Private Sub rbSeleccionados_CheckedChanged(sender As Object, e As EventArgs) Handles rbSeleccionados.CheckedChanged
        ' Unlike rbTodos, this changes only products that are already selected, and it leaves the
        ' selection as it is.
        If Not IsNothing(Me._lstProductos) AndAlso rbSeleccionados.Checked Then
            For Each pro As EntidadNegocio.MMS.ProductoDet In Me._lstProductos.Where(Function(s) s.Seleccionado = True).ToList
                If Me.txtDescuento.Text <> "" AndAlso CDec(Me.txtDescuento.Text) > 0 Then
                    pro.Dcto = Me.txtDescuento.Text
                End If

                If Me.txtRentabilidad.Text <> "" AndAlso CDec(Me.txtRentabilidad.Text) > 0 Then
                    pro.Rentabilidad = Me.txtRentabilidad.Text
                End If

                If Me.txtGanancia.Text <> "" AndAlso CDec(Me.txtGanancia.Text) > 0 Then
                    pro.Ganancia = Me.txtGanancia.Text
                End If

            Next
            VerificarValores()
            Me.dgPrecios.Refresh()
        End If
    End Sub

    Private Sub txtRentabilidad_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtRentabilidad.KeyPress

        ' The key is passed to UtilidadPlantilla.FormatoNumeroDecimal before the Enter check.
        UtilidadPlantilla.FormatoNumeroDecimal(e, Me.txtRentabilidad)

        ' Chr("13") converts the string to code 13, which is Enter. Enter applies the value only
        ' when the text is not empty, products are loaded and either radio button is checked.
        ' Unlike the radio handlers, a value of 0 is copied too.
        If e.KeyChar = Chr("13") And Me.txtRentabilidad.Text <> "" AndAlso (Not IsNothing(Me._lstProductos) And (rbTodos.Checked Or rbSeleccionados.Checked)) Then
            ' Even with rbTodos checked, only products already marked Seleccionado are changed.
            For Each pro As EntidadNegocio.MMS.ProductoDet In Me._lstProductos.Where(Function(s) s.Seleccionado = True).ToList
                'marcamos la fila
                pro.Seleccionado = True
                pro.Rentabilidad = Me.txtRentabilidad.Text
            Next
            VerificarValores()
            Me.dgPrecios.Refresh()
        End If


    End Sub

    Private Sub txtDescuento_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtDescuento.KeyPress
        UtilidadPlantilla.FormatoNumeroDecimal(e, Me.txtDescuento)

        ' Same rule as the profitability field: on Enter, the discount text is copied to every
        ' selected product, including 0.
        If e.KeyChar = Chr("13") And Me.txtDescuento.Text <> "" AndAlso (Not IsNothing(Me._lstProductos) And (rbTodos.Checked Or rbSeleccionados.Checked)) Then
            For Each pro As EntidadNegocio.MMS.ProductoDet In Me._lstProductos.Where(Function(s) s.Seleccionado = True).ToList
                pro.Dcto = Me.txtDescuento.Text
            Next
            VerificarValores()
            Me.dgPrecios.Refresh()

        End If

    End Sub


    Private Sub txtGanancia_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtGanancia.KeyPress

        UtilidadPlantilla.FormatoNumeroDecimal(e, Me.txtGanancia)

        ' Same rule for gain: on Enter, the text is copied to every selected product, including 0.
        If e.KeyChar = Chr("13") And Me.txtGanancia.Text <> "" AndAlso (Not IsNothing(Me._lstProductos) And (rbTodos.Checked Or rbSeleccionados.Checked)) Then
            For Each pro As EntidadNegocio.MMS.ProductoDet In Me._lstProductos.Where(Function(s) s.Seleccionado = True).ToList
                pro.Ganancia = Me.txtGanancia.Text
            Next
            VerificarValores()
            Me.dgPrecios.Refresh()
        End If

    End Sub

    ''' <summary>
    '''     Evento que marca o desmarca todas las filas de la lista en base al estado del Checkbox de seleccionar todos
    ''' </summary>
    Private Sub chkSelecTodos_CheckedChanged(sender As Object, e As EventArgs) Handles chkSelecTodos.CheckedChanged
        ' Every product in the list is updated, not just the rows the search text currently shows.
        If Not IsNothing(Me._lstProductos) Then
            For Each pro As EntidadNegocio.MMS.ProductoDet In Me._lstProductos
                If chkSelecTodos.Checked Then
                    'marcamos la fila
                    pro.Seleccionado = True
                Else
                    pro.Seleccionado = False
                End If
            Next
            ' EndEdit commits any open cell edit, so the Refresh shows the new checkbox states.
            Me.dgPrecios.EndEdit()
            Me.dgPrecios.Refresh()
        End If
    End Sub

    ''' <summary>
    '''     Metodo que verifica si hubiese un producto que tenga una rentabilidad menor a la minima
    ''' </summary>
    Private Sub VerificarValores()

        'Se marca la celda de rentabilidad de cada producto que tenga una rentabilidad menor a la minima
        For Each dgrow As DataGridViewRow In Me.dgPrecios.Rows

            ' Each grid row is compared on its own. With a minimum of 15, a value of 12 turns
            ' salmon and 15 stays white. Only rows currently bound to the grid are recoloured.
            If dgrow.Cells(10).Value < Configuracion.RentabilidadMinima Then
                dgrow.Cells.Item(10).Style.BackColor = Color.Salmon
            Else
                dgrow.Cells.Item(10).Style.BackColor = Color.White

            End If
        Next

    End Sub

    Private Sub MenuGuardarCancelar1_MenuGuardar(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuGuardarCancelar1.MenuGuardar
        Try

            Dim _lstProductosAGuardar As New List(Of ProductoDet)

            ' Committing the pending edit first lets the value of the cell being edited reach its
            ' product before the selection is read.
            Me.dgPrecios.EndEdit()

            ' Only selected products are sent. In purchase mode that is all of them, because the
            ' select-all box is checked and disabled.
            _lstProductosAGuardar = Me._lstProductos.Where(Function(p) p.Seleccionado = True).Select(Function(p) p).ToList


            ' When the controller returns False, nothing is shown and the inputs are kept.
            If Me._ctrlProducto.ActualizarRentabilidadProductos(_lstProductosAGuardar) Then
                MessageBox.Show("Información guardada con exito", "Guardar información", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' On success the cancel handler resets the inputs and unchecks select-all, which
                ' clears Seleccionado on every product. In purchase mode the form then closes
                ' without the confirmation prompt.
                Me.MenuGuardarCancelar1_MenuCancelar(Me.MenuGuardarCancelar1.mstpItemCancelar, Nothing)
                If Me._llamadadesde = 1 Then
                    Me.Close()
                End If

            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try


    End Sub

    Private Sub MenuGuardarCancelar1_MenuCancelar(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuGuardarCancelar1.MenuCancelar
        ' The three bulk fields and the count label are set to "0" through implicit conversion.
        UtilidadPlantilla.LimpiarControles(Me.tblpGeneral)
        Me.txtRentabilidad.Text = 0
        Me.txtDescuento.Text = 0
        Me.txtGanancia.Text = 0
        Me.lblCant.Text = 0
        ' If the box was checked, its handler unselects every product. In purchase mode it stays
        ' disabled but still unchecks.
        Me.chkSelecTodos.Checked = False

    End Sub

    Private Sub MenuGuardarCancelar1_MenuSalir(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuGuardarCancelar1.MenuSalir
        Me.Close()
    End Sub

    ''' <summary>
    ''' Switching direction raises CheckedChanged on both radio buttons, so OrdenarGrid runs twice;
    ''' the second run sees the final state.
    ''' </summary>
    Private Sub rbAscendente_CheckedChanged(sender As Object, e As EventArgs) Handles rbAscendente.CheckedChanged
        OrdenarGrid()
    End Sub

    Private Sub rbDescendente_CheckedChanged(sender As Object, e As EventArgs) Handles rbDescendente.CheckedChanged
        OrdenarGrid()
    End Sub

    ''' <summary>
    ''' Picking a sort column rebinds the grid at once.
    ''' </summary>
    Private Sub cmbOrdenar_SelectedValueChanged(sender As Object, e As EventArgs) Handles cmbOrdenar.SelectedValueChanged
        OrdenarGrid()
    End Sub


    ''' <summary>
    '''     Metodo que ordena el DataGridview de acuerdo a la columna seleccionada
    ''' </summary>
    Private Sub OrdenarGrid()
        ' Does nothing until products are loaded. A search that matched nothing leaves the grid
        ' without rows, so the next search text still filters the loaded list.
        If Not IsNothing(Me._lstProductos) Then
            ' Each case binds a new list: products whose description starts with the search text
            ' (an empty text keeps all of them), sorted by the chosen column. The case labels must
            ' match the grid header texts placed in cmbOrdenar. Any other header sorts by
            ' Rentabilidad. For example, "C.N" ascending puts the lowest CostoNeto first.
            If rbAscendente.Checked Then
                Select Case cmbOrdenar.Text

                    Case "Descripción"
                        Me.dgPrecios.DataSource = Me._lstProductos.FindAll(Function(f) f.Descripcion.StartsWith(Me.txtBuscar.Text)).OrderBy(Function(q) q.Descripcion).ToList

                    Case "C.B"
                        Me.dgPrecios.DataSource = Me._lstProductos.FindAll(Function(f) f.Descripcion.StartsWith(Me.txtBuscar.Text)).OrderBy(Function(q) q.CostoBruto).ToList

                    Case "C.N"
                        Me.dgPrecios.DataSource = Me._lstProductos.FindAll(Function(f) f.Descripcion.StartsWith(Me.txtBuscar.Text)).OrderBy(Function(q) q.CostoNeto).ToList

                    Case "% G"
                        Me.dgPrecios.DataSource = Me._lstProductos.FindAll(Function(f) f.Descripcion.StartsWith(Me.txtBuscar.Text)).OrderBy(Function(q) q.Ganancia).ToList

                    Case "P.V.P-ANT"
                        Me.dgPrecios.DataSource = Me._lstProductos.FindAll(Function(f) f.Descripcion.StartsWith(Me.txtBuscar.Text)).OrderBy(Function(q) q.PVP_ANT).ToList

                    Case "P.V.P"
                        Me.dgPrecios.DataSource = Me._lstProductos.FindAll(Function(f) f.Descripcion.StartsWith(Me.txtBuscar.Text)).OrderBy(Function(q) q.PVP_ACT).ToList

                    Case "% Dcto"
                        Me.dgPrecios.DataSource = Me._lstProductos.FindAll(Function(f) f.Descripcion.StartsWith(Me.txtBuscar.Text)).OrderBy(Function(q) q.Dcto).ToList

                    Case "P.V.F"
                        Me.dgPrecios.DataSource = Me._lstProductos.FindAll(Function(f) f.Descripcion.StartsWith(Me.txtBuscar.Text)).OrderBy(Function(q) q.PVF).ToList

                    Case Else
                        Me.dgPrecios.DataSource = Me._lstProductos.FindAll(Function(f) f.Descripcion.StartsWith(Me.txtBuscar.Text)).OrderBy(Function(q) q.Rentabilidad).ToList
                End Select

            ElseIf rbDescendente.Checked Then
                ' Same cases in descending order. If neither radio button is checked, the binding
                ' stays as it was, but the count and colours are still refreshed.
                Select Case cmbOrdenar.Text

                    Case "Descripción"
                        Me.dgPrecios.DataSource = Me._lstProductos.FindAll(Function(f) f.Descripcion.StartsWith(Me.txtBuscar.Text)).OrderByDescending(Function(q) q.Descripcion).ToList

                    Case "C.B"
                        Me.dgPrecios.DataSource = Me._lstProductos.FindAll(Function(f) f.Descripcion.StartsWith(Me.txtBuscar.Text)).OrderByDescending(Function(q) q.CostoBruto).ToList

                    Case "C.N"
                        Me.dgPrecios.DataSource = Me._lstProductos.FindAll(Function(f) f.Descripcion.StartsWith(Me.txtBuscar.Text)).OrderByDescending(Function(q) q.CostoNeto).ToList

                    Case "% G"
                        Me.dgPrecios.DataSource = Me._lstProductos.FindAll(Function(f) f.Descripcion.StartsWith(Me.txtBuscar.Text)).OrderByDescending(Function(q) q.Ganancia).ToList

                    Case "P.V.P-ANT"
                        Me.dgPrecios.DataSource = Me._lstProductos.FindAll(Function(f) f.Descripcion.StartsWith(Me.txtBuscar.Text)).OrderByDescending(Function(q) q.PVP_ANT).ToList

                    Case "P.V.P"
                        Me.dgPrecios.DataSource = Me._lstProductos.FindAll(Function(f) f.Descripcion.StartsWith(Me.txtBuscar.Text)).OrderByDescending(Function(q) q.PVP_ACT).ToList

                    Case "% Dcto"
                        Me.dgPrecios.DataSource = Me._lstProductos.FindAll(Function(f) f.Descripcion.StartsWith(Me.txtBuscar.Text)).OrderByDescending(Function(q) q.Dcto).ToList

                    Case "P.V.F"
                        Me.dgPrecios.DataSource = Me._lstProductos.FindAll(Function(f) f.Descripcion.StartsWith(Me.txtBuscar.Text)).OrderByDescending(Function(q) q.PVF).ToList

                    Case Else
                        Me.dgPrecios.DataSource = Me._lstProductos.FindAll(Function(f) f.Descripcion.StartsWith(Me.txtBuscar.Text)).OrderByDescending(Function(q) q.Rentabilidad).ToList
                End Select
            End If


            ' The label counts the rows now shown, after the search-text filter.
            Me.lblCant.Text = Me.dgPrecios.Rows.Count

            Call VerificarValores()
        End If
    End Sub

    Private Sub llenarComboOrdenar()

        ' The combo is filled only once, with the headers of visible columns. The column bound to
        ' Seleccionado is left out, so the checkbox is never a sort option.
        If Me.cmbOrdenar.Items.Count = 0 Then
            For Each col As DataGridViewColumn In Me.dgPrecios.Columns

                If col.DataPropertyName <> "Seleccionado" Then
                    If col.Visible Then
                        Me.cmbOrdenar.Items.Add(col.HeaderText)
                    End If

                End If

            Next
        End If

        ' The first header becomes the default sort. This needs at least one visible column
        ' besides the checkbox, or indexing item 0 throws.
        Me.cmbOrdenar.Text = Me.cmbOrdenar.Items.Item(0).ToString

    End Sub

    Private Sub txtBuscar_TextChanged(sender As Object, e As EventArgs) Handles txtBuscar.TextChanged
        ' Every keystroke refilters and re-sorts the grid from the full _lstProductos.
        OrdenarGrid()
    End Sub

#End Region

End Class
