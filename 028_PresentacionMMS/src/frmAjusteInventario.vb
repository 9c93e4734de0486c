' Windows form that builds and saves inventory adjustment lines, and that loads a saved adjustment
' so it can be printed. Every line lives in the Ajustes list of the single header held in _ajuste.
' The grid is rebound to filtered copies of that list that hold only active lines, so removing a
' line changes only its status. Lines come from the inventory catalog, the new-inventory dialog,
' the Detallar and move dialogs, or the second constructor. Detallar and move lock both the source
' line and the new line, which blocks edits to their motive and adjustment and makes removal
' cascade between a product and its detailed product. Saving validates the grid and sends the
' active lines to the controller, while Buscar replaces the lines with a saved adjustment's detail
' and switches the form to a read-only print mode.
Imports Entidad.MBaseEntidades
Imports Logica.MBaseLogica
Imports EntidadNegocio.MMS
Imports EntidadNegocio.General
Imports EntidadNegocio.RALBETO
Imports LogicaNegocio.MMS
Imports LogicaNegocio.RALBETO
Imports Presentacion.Plantilla

Public Class frmAjusteInventario
    Private _ubicaciones As New List(Of Ubicacion)
    Private _ctrlAjusteInventario As New CtrlAjusteInventario( _
    )
    ''' <summary>
    ''' Header whose Ajustes list holds every line of the form, including lines marked Suprimido.
    ''' Lines are never taken out of the list one by one; it is emptied only by Clear or replaced by
    ''' Buscar.
    ''' </summary>
    Private _ajuste As AjusteInventarioCab
    Private WithEvents frmInventario As frmCatalogo
    Private _inventario As New List(Of Inventario)
    Private _ctrlProducto As New CtrlProducto
    ''' <summary>
    ''' Set by Nuevo and by Buscar. Each of them tests it right after setting it, so it always
    ''' passes at that point.
    ''' </summary>
    Private _nuevo As Boolean = False
    Private ajusteDet As New AjusteInventarioDet
    Private _listaParametro As New List(Of Parametro)
    Private _ctrlParametro As New ctrlParametro
    ''' <summary>
    ''' Holds the report folder read by ObtenerParametros; Imprimir builds the report path from its
    ''' Valor.
    ''' </summary>
    Private _parametro As New Parametro
    ''' <summary>
    ''' Saved adjustment header picked in Buscar. Imprimir needs it to be loaded with an Id above
    ''' zero before it prints.
    ''' </summary>
    Private _ajusteCab As AjusteInventarioCab
    Public Sub New()
        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        ' Manual origin with an empty list, so Load leaves the group box disabled until Nuevo is
        ' pressed.
        _ajuste = New AjusteInventarioCab(EnumTipos.OrigenAjuste.Manual)
        _ajuste.Ajustes = New List(Of AjusteInventarioDet)
    End Sub

    ''' <summary>
    ''' The parameter _inventario hides the field of the same name, so the loop reads the list
    ''' passed in and the field stays empty. The lines are shown on Load to be given a motive, and
    ''' Guardar stores them with the origin given.
    ''' </summary>
    Public Sub New(ByVal _inventario As List(Of Inventario), _origen As EnumTipos.OrigenAjuste)
        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        ' Lines copied here get no Estatus or MotivoID from this code, so they keep whatever
        ' defaults AjusteInventarioDet gives them.
        _ajuste = New AjusteInventarioCab(_origen)
        _ajuste.Ajustes = New List(Of AjusteInventarioDet)
        For Each inv As Inventario In _inventario
            Dim invp As New AjusteInventarioDet
            With invp
                .Producto = inv.Producto
                .ProductoDescripcion = inv.Producto.Descripcion
                .Lote = inv.Lote
                .UbicacionDestino = inv.UbicacionDestino
                .Ubicacion = inv.Ubicacion
                .Precio = inv.Precio
                .PrecioLote = inv.Precio
                .Cantidad = inv.Cantidad
            End With
            _ajuste.Ajustes.Add(invp)
        Next
    End Sub
    ''' <summary>
    ''' Load fills the motive combo column before any rows are bound, so motive ids on incoming
    ''' lines can resolve to descriptions. It then disables the group box and hides Modificar and
    ''' Eliminar. For a non-Manual origin it switches at once to the editing state that Nuevo would
    ''' give.
    ''' </summary>
    Private Sub frmAjusteInventario_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load, MenuInsertarSuprimir1.Load
        Presentacion.Plantilla.CeldaComboValor.Aplicar(dgInventario)
        Try
            ' Must come before MostrarAjusteInventario below, because the combo column needs its
            ' DataSource before it can show each bound row's MotivoID.
            ObtenerMotivoAjuste()
            UtilidadPlantilla.DesHabilitarControles(Me.gbAjuste, True)
            Me.MenuMaestro1.mstpItemModificar.Visible = False
            Me.MenuMaestro1.mstpItemEliminar.Visible = False
            ObtenerParametros()
            Me.StatusStrip1.Visible = False
            ' Sets the help topic id that the form shows for help.
            Me.HelpTopicID = 55
            If _ajuste.Origen <> EnumTipos.OrigenAjuste.Manual Then
                UtilidadPlantilla.HabilitarControles(Me.gbAjuste, True)
                MenuMaestro1.ControlBotonesMenu(Plantilla.MenuMaestro.AccionMenu.Nuevo)
                ' Only the lines handed in are saved, so none can be added to them.
                MenuInsertarSuprimir1.Enabled = False
                Me.dgInventario.ContextMenuStrip = Nothing
                ' Only the motive and adjustment columns remain editable for the lines handed in.
                BloquearColumnas()
                MostrarAjusteInventario()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the adjustment motives into the celMotivo combo column, with Id as the stored value
    ''' and Descripcion as the shown text. Motives described as COMPRA, VENTA or CARGA MASIVA are
    ''' dropped so they cannot be picked by hand. Any failure is shown to the user, and the column
    ''' is then left without a list.
    ''' </summary>
    Private Sub ObtenerMotivoAjuste()
        Try
            Dim _motivoAjuste As List(Of MotivoAjuste) = New List(Of MotivoAjuste)
            Dim motivos = _ctrlAjusteInventario.ObtenerMotivoAjuste()
            _motivoAjuste = motivos.FindAll(Function(x) x.Descripcion <> "COMPRA" _
                                                          And x.Descripcion <> "VENTA" _
                                                          And x.Descripcion <> "CARGA MASIVA")
            With CType(dgInventario.Columns("celMotivo"), DataGridViewComboBoxColumn)
                .DataSource = _motivoAjuste
                .DisplayMember = "Descripcion"
                .ValueMember = "Id"
            End With
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub

    ''' <summary>
    ''' Rebinds the grid to a new list built by FindAll over the active lines. Lines added with
    ''' AsociarDatos or marked Suprimido show or vanish only when this runs again, which is why
    ''' every add and remove path calls it afterwards.
    ''' </summary>
    Private Sub MostrarAjusteInventario()
        Me.dgInventario.AutoGenerateColumns = False
        ' Clearing the DataSource first makes the grid drop its old binding before it takes the
        ' newly built list.
        Me.dgInventario.DataSource = Nothing
        Me.dgInventario.DataSource = Me._ajuste.Ajustes.FindAll(Function(b) b.Estatus = EnumEstatus.Registro.Activo)
    End Sub

    ''' <summary>
    ''' Turns an Inventario returned by a catalog or dialog into a new active adjustment line and
    ''' appends it to _ajuste.Ajustes. Callers must then call MostrarAjusteInventario for the line
    ''' to appear.
    ''' </summary>
    Private Sub AsociarDatos(_inv As Inventario, Bloqueado As Boolean)
        Dim _inventario As New AjusteInventarioDet
        ' Producto, Ubicacion and Lote start as empty objects; the flat Id, description and code
        ' properties carry the values the grid binds to.
        _inventario.Producto = New Producto
        _inventario.ProductoTroquelado = _inv.ProductoTroquelado
        _inventario.ProductoId = _inv.ProductoId
        _inventario.ProductoDescripcion = _inv.ProductoDescripcion
        ' Copying both detailed-product fields is what lets removal find the paired product line
        ' later.
        _inventario.Producto.IdProductoDetallado = _inv.Producto.IdProductoDetallado
        _inventario.Producto.ProductoDetallado = _inv.Producto.ProductoDetallado
        _inventario.Ubicacion = New Ubicacion
        _inventario.UbicacionId = _inv.UbicacionId
        _inventario.UbicacionDescripcion = _inv.UbicacionDescripcion

        _inventario.Lote = New Lote
        _inventario.LoteId = _inv.LoteId
        _inventario.LoteCodigo = _inv.LoteCodigo
        _inventario.PrecioLote = _inv.PrecioLote
        _inventario.LoteFechaExpiracion = _inv.LoteFechaExpiracion
        _inventario.Cantidad = _inv.Cantidad
        _inventario.AjusteCantidad = _inv.AjusteCantidad
        _inventario.MotivoID = _inv.MotivoID
        _inventario.Estatus = EnumEstatus.Registro.Activo
        ' True for lines made by Detallar and MoverA, which CellClick then keeps from editing
        ' motive and adjustment.
        _inventario.Bloqueado = Bloqueado
        _inventario.Observacion = _inv.Observacion
        _ajuste.Ajustes.Add(_inventario)
    End Sub

    ''' <summary>
    ''' Handler for the inventory catalog's BuscarDato event, returning the rows through the ByRef
    ''' binding. An empty search text loads every item. Otherwise the column index picks the search
    ''' field in the order the catalog columns are built in MenuInsert: 0 Producto, 1 Ubicacion, 2
    ''' Lote, 3 Fecha, 4 Cantidad. Any other index leaves binding unchanged, and so does an error,
    ''' after it is shown.
    ''' </summary>
    Public Sub ObtenerBindingCatalogoGeneral(ByVal valorBuscado As String, ByRef binding As Object, ByVal columnaBuscada As Integer)
        Try
            If valorBuscado = String.Empty Then
                binding = _ctrlAjusteInventario.ObtenerItemsInv
            Else
                Select Case columnaBuscada
                    Case 0
                        binding = _ctrlAjusteInventario.ObtenerItemsInventario(valorBuscado, EnumBuscarPor.Inventario.Producto)
                    Case 1
                        binding = _ctrlAjusteInventario.ObtenerItemsInventario(valorBuscado, EnumBuscarPor.Inventario.Ubicacion)
                    Case 2
                        binding = _ctrlAjusteInventario.ObtenerItemsInventario(valorBuscado, EnumBuscarPor.Inventario.Lote)
                    Case 3
                        binding = _ctrlAjusteInventario.ObtenerItemsInventario(valorBuscado, EnumBuscarPor.Inventario.Fecha)
                    Case 4
                        binding = _ctrlAjusteInventario.ObtenerItemsInventario(valorBuscado, EnumBuscarPor.Inventario.Cantidad)

                End Select
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub

    ''' <summary>
    ''' Handler for the saved-adjustment catalog opened by Buscar. An empty text lists every header,
    ''' and only column index 0 runs a filtered search. Any other index, or an error, leaves binding
    ''' as it was.
    ''' </summary>
    Public Sub ObtenerCatalogoAjusteInvCab(ByVal valorBuscado As String, ByRef binding As Object, ByVal columnaBuscada As Integer)
        Try
            If valorBuscado = String.Empty Then
                binding = _ctrlAjusteInventario.ObtenerItemsAjusteInvCab
            Else
                Select Case columnaBuscada
                    Case 0
                        binding = _ctrlAjusteInventario.ObtenerItemsAjusteCab(valorBuscado, EnumBuscarPor.Inventario.Producto)
                End Select
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub

    ''' <summary>
    ''' Asks for confirmation on every close, including the one started by Salir; answering No
    ''' cancels the close.
    ''' </summary>
    Private Sub frmAjusteInventario_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If MessageBox.Show("¿Está Seguro de Cerrar la Ventana?", "Salir", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.No Then
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' A handled DataError stops the DataGridView from showing its default error dialog when a cell
    ''' value cannot be formatted or parsed, for example a combo value that is not in the motive
    ''' list.
    ''' </summary>
    Private Sub dgInventario_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgInventario.DataError
        'No retirar esta suscripción
    End Sub

    ''' <summary>
    ''' Sends each key to both menu controls, so their keyboard shortcuts work from anywhere on the
    ''' form.
    ''' </summary>
    Private Sub frmAjusteInventario_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            Me.MenuMaestro1.TeclaPresionada(e.KeyCode)
            Me.MenuInsertarSuprimir1.TeclaPresionada(e.KeyCode)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub

    ''' <summary>
    ''' Sets Seleccionado on the line behind each grid row. Only the rows shown are touched, so with
    ''' a search filter active the hidden lines keep their mark. Refresh repaints the check cells
    ''' from the changed items.
    ''' </summary>
    Private Sub MarcarListaAjusteInventario(ByVal valor As Boolean)
        For Each item As DataGridViewRow In Me.dgInventario.Rows
            CType(item.DataBoundItem, AjusteInventarioDet).Seleccionado = valor
        Next
        dgInventario.Refresh()
    End Sub

    ''' <summary>
    ''' Checks the rows in grid order and stops at the first failure with a message. A row fails
    ''' when its motive is 0 (none picked), or when both the adjustment and the quantity are 0, or
    ''' when its price is 0. For example, Cantidad 12 with Ajuste 0 passes, but Cantidad 0 with
    ''' Ajuste 0 fails. An empty grid passes the loop and is refused by the row count check after
    ''' it.
    ''' </summary>
    Private Function ValidarGrid() As Boolean
        Try
            For Each item As DataGridViewRow In Me.dgInventario.Rows
                If item.Cells("celMotivo").Value = 0 Then
                    MessageBox.Show("Seleccione un motivo de ajuste", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    item.Cells("celMotivo").Selected = True
                    Return False
                ElseIf item.Cells("celAjuste").Value = 0 And item.Cells("colCantidad").Value = 0 Then
                    MessageBox.Show("Introduzca una cantidad para Ajustar", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    item.Cells("celAjuste").Selected = True
                    Return False
                ElseIf item.Cells("colPrecio").Value = 0 Then
                    MessageBox.Show("No Puede Ajustar Productos sin Precio", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If
            Next

            If Me.dgInventario.RowCount = 0 Then
                MessageBox.Show("No existen datos por guardar", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If

            Return True

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Hand)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Returns True when any shown row's line is marked Seleccionado. It scans every row rather
    ''' than stopping at the first match.
    ''' </summary>
    Private Function Verificarchecks() As Boolean
        Dim valor As Boolean = False
        For Each item As DataGridViewRow In dgInventario.Rows
            If CType(item.DataBoundItem, AjusteInventarioDet).Seleccionado Then
                valor = True
            End If
        Next
        Return valor
    End Function

    ''' <summary>
    ''' Loads all parameters with an empty filter and keeps the RUTA_REPORTE value as the report
    ''' folder. If that code is absent, Find returns Nothing and reading Valor throws, which is
    ''' shown as a warning and leaves _parametro.Valor unset.
    ''' </summary>
    Private Sub ObtenerParametros()
        Try
            _listaParametro = _ctrlParametro.ObtenerParametros("")

            _parametro.Valor = _listaParametro.Find(Function(x) x.Codigo = "RUTA_REPORTE").Valor

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Atención", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    ''' <summary>
    ''' Makes the descriptive columns read-only. This leaves motive and adjustment as the editable
    ''' columns, and CellClick then switches those two per row according to Bloqueado.
    ''' </summary>
    Private Sub BloquearColumnas()
        dgInventario.Columns("colTroquelado").ReadOnly = True
        dgInventario.Columns("colProducto").ReadOnly = True
        dgInventario.Columns("colUbicacion").ReadOnly = True
        dgInventario.Columns("colLote").ReadOnly = True
        dgInventario.Columns("colPrecio").ReadOnly = True
        dgInventario.Columns("colFecha").ReadOnly = True
        dgInventario.Columns("colCantidad").ReadOnly = True
    End Sub

    ''' <summary>
    ''' Starts a new adjustment. It clears and enables the group box, empties the lines, shows the
    ''' editing menu items, hides Imprimir and the header status strip, and enables MoverA.
    ''' </summary>
    Private Sub MenuMaestro1_MenuNuevo(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuMaestro1.MenuNuevo
        UtilidadPlantilla.LimpiarControles(Me.gbAjuste)
        UtilidadPlantilla.HabilitarControles(Me.gbAjuste, True)
        MenuMaestro1.ControlBotonesMenu(Plantilla.MenuMaestro.AccionMenu.Nuevo)
        _ajuste.Ajustes.Clear()
        _nuevo = True

        If _nuevo Then
            Me.MarcarTodosToolStripMenuItem.Visible = True
            Me.DesmarcarTodosToolStripMenuItem.Visible = True
            Me.CrearInventarioToolStripMenuItem.Visible = True
            Me.DetallarToolStripMenuItem.Visible = True
            Me.ImprimirToolStripMenuItem.Visible = False
            Me.StatusStrip1.Visible = False
            Me.MoverAToolStripMenuItem.Enabled = True
        End If

        ' Buscar leaves the whole grid read-only, so it is made editable again here and the
        ' descriptive columns are locked once more.
        Me.dgInventario.ReadOnly = False
        BloquearColumnas()
    End Sub

    Private Sub MenuMaestro1_MenuGuardar(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuMaestro1.MenuGuardar
        Try
            ' Commits any cell still being edited, so ValidarGrid and the save see the value just
            ' typed.
            Me.dgInventario.EndEdit()
            If ValidarGrid() Then
                ' Only Registro lines are sent. If Aceptar returns False, the lines stay in memory
                ' so the save can be retried. Lines handed in by another screen go through Incluir,
                ' which writes the fields they carry.
                Dim lineas As List(Of AjusteInventarioDet) = Me._ajuste.Ajustes.FindAll(Function(x) x.Estatus = EnumEstatus.Registro.Activo).ToList()
                ' The If operator evaluates only the branch chosen, so exactly one of Aceptar or
                ' Incluir is called for the list.
                If If(_ajuste.Origen = EnumTipos.OrigenAjuste.Manual,
                      _ctrlAjusteInventario.Aceptar(lineas, _ajuste.Origen),
                      _ctrlAjusteInventario.Incluir(lineas, _ajuste.Origen)) Then
                    MessageBox.Show("Información guardada con exito", "Guardar información", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    ' After a successful save the form returns to its disabled idle state with no
                    ' lines, as it was after Load.
                    UtilidadPlantilla.LimpiarControles(Me.gbAjuste)
                    _ajuste.Ajustes.Clear()
                    MenuMaestro1.ControlBotonesMenu(Plantilla.MenuMaestro.AccionMenu.Guardar)
                    UtilidadPlantilla.DesHabilitarControles(Me.gbAjuste, True)
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub

    ''' <summary>
    ''' Discards the current work: empties the grid and the line list, clears the search text, hides
    ''' the header status strip and disables the group box.
    ''' </summary>
    Private Sub MenuMaestro1_MenuCancelar(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuMaestro1.MenuCancelar
        Try
            UtilidadPlantilla.LimpiarControles(Me.dgInventario)
            UtilidadPlantilla.DesHabilitarControles(Me.gbAjuste, True)
            Me._ajuste.Ajustes.Clear()
            Me.MenuInsertarSuprimir1.txtBuscar.Text = ""
            Me.StatusStrip1.Visible = False
            MenuMaestro1.ControlBotonesMenu(Plantilla.MenuMaestro.AccionMenu.Cancelar)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub

    Private Sub MenuMaestro1_MenuSalir(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuMaestro1.MenuSalir
        Me.Close()
    End Sub

    ''' <summary>
    ''' Opens a catalog of saved adjustment headers, with columns Id and Fecha, fed by
    ''' ObtenerCatalogoAjusteInvCab. frmCatalogo.ValorBuscar, read through the class name, holds the
    ''' header picked. Its detail lines replace the whole Ajustes list, and the form then switches
    ''' to print mode. In that mode insert is off, the editing menu items are hidden, Imprimir is
    ''' shown, the status strip shows the header's id and date, the grid is read-only and MoverA is
    ''' disabled.
    ''' </summary>
    Private Sub MenuMaestro1_MenuBuscar(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuMaestro1.MenuBuscar
        Try
            Dim frmInventario As New frmCatalogo

            AddHandler frmInventario.BuscarDato, AddressOf ObtenerCatalogoAjusteInvCab

            Dim col1 As New DataGridViewTextBoxColumn
            Dim col2 As New DataGridViewTextBoxColumn

            col1.HeaderText = "Ajuste"
            col1.DataPropertyName = "Id"
            col1.Width = 60
            col1.Name = "Ajuste"
            col1.ReadOnly = True
            ' A Tag of "/Buscar = S" is what this form sets on the catalog columns meant for
            ' searching; the Fecha column has no such Tag.
            col1.Tag = "/Buscar = S"

            col2.HeaderText = "Fecha"
            col2.DataPropertyName = "Fecha"
            col2.Width = 150
            col2.Name = "Fecha"
            col2.ReadOnly = True


            frmInventario.Columnas = {col1, col2}
            frmInventario.EstablecerColumnas()
            frmInventario.SeleccionMultiple = False

            frmInventario.MarcarTodo = False
            frmInventario.EliTodo = False


            frmInventario.ShowDialog()

            If Not frmCatalogo.ValorBuscar Is String.Empty And frmCatalogo.ValorBuscar IsNot Nothing Then
                _ajusteCab = frmCatalogo.ValorBuscar
                ' If a line from the same adjustment Id is already loaded, the list is kept and
                ' only a warning is shown; the switch to print mode below still runs.
                If Not _ajuste.Ajustes.Exists(Function(x) x.IdAjuste = _ajusteCab.Id) Then
                    ' Assigns a new list instead of adding to the old one, so any lines entered
                    ' before are dropped.
                    _ajuste.Ajustes = _ctrlAjusteInventario.ObtenerAjusteInvDet(_ajusteCab.Id)
                    MostrarAjusteInventario()
                Else
                    MessageBox.Show("El Ajuste: " + _ajusteCab.Id.ToString + " ya está incluido para imprimir", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If

                MenuMaestro1.ControlBotonesMenu(Plantilla.MenuMaestro.AccionMenu.Buscar)

                UtilidadPlantilla.HabilitarControles(Me.gbAjuste, True)
                MenuInsertarSuprimir1.Enabled = False
                _nuevo = True

                If _nuevo Then
                    Me.MarcarTodosToolStripMenuItem.Visible = False
                    Me.DesmarcarTodosToolStripMenuItem.Visible = False
                    Me.CrearInventarioToolStripMenuItem.Visible = False
                    Me.DetallarToolStripMenuItem.Visible = False
                    Me.ImprimirToolStripMenuItem.Visible = True
                    Me.lblInfoAjuste.Text = _ajusteCab.Id
                    Me.lblInfoFecha.Text = _ajusteCab.Fecha

                    Me.StatusStrip1.Visible = True
                End If

                Dim ajusteInv As New AjusteInventarioDet
                ' Locks only the line behind the current grid row; the other loaded lines keep the
                ' Bloqueado value they came with.
                CType(Me.dgInventario.CurrentRow.DataBoundItem, AjusteInventarioDet).Bloqueado = True
                Me.dgInventario.ReadOnly = True
                Me.MoverAToolStripMenuItem.Enabled = False
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the inventory catalog with five columns fed by ObtenerBindingCatalogoGeneral, where
    ''' the first four carry the search Tag. Adds the picked item as an unlocked line unless an
    ''' active line already matches it.
    ''' </summary>
    Private Sub MenuInsertarSuprimir1_MenuInsert(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuInsertarSuprimir1.MenuInsert
        Try

            Dim frmInventario As New frmCatalogo
            AddHandler frmInventario.BuscarDato, AddressOf ObtenerBindingCatalogoGeneral

            Dim col1 As New DataGridViewTextBoxColumn
            Dim col2 As New DataGridViewTextBoxColumn
            Dim col3 As New DataGridViewTextBoxColumn
            Dim col4 As New DataGridViewTextBoxColumn
            Dim col5 As New DataGridViewTextBoxColumn

            col1.HeaderText = "Producto"
            col1.DataPropertyName = "ProductoDescripcion"
            col1.Width = 390
            col1.Name = "Producto"
            col1.ReadOnly = True
            col1.Tag = "/Buscar = S"

            col2.HeaderText = "Ubicación"
            col2.DataPropertyName = "UbicacionDescripcion"
            col2.Width = 130
            col2.Name = "Ubicacion"
            col2.ReadOnly = True
            col2.Tag = "/Buscar = S"

            col3.HeaderText = "Lote"
            col3.DataPropertyName = "LoteCodigo"
            col3.Width = 60
            col3.Name = "Lote"
            col3.ReadOnly = True
            col3.Tag = "/Buscar = S"

            col4.HeaderText = "Fecha Expiración"
            col4.DataPropertyName = "LoteFechaExpiracion"
            col4.Width = 100
            col4.Name = "FechadeExpiracion"
            col4.ReadOnly = True
            col4.Tag = "/Buscar = S"

            col5.HeaderText = "Cantidad"
            col5.DataPropertyName = "Cantidad"
            col5.Width = 60
            col5.Name = "Cantidad"
            col5.ReadOnly = False


            frmInventario.Columnas = {col1, col2, col3, col4, col5}
            frmInventario.EstablecerColumnas()
            frmInventario.SeleccionMultiple = False

            frmInventario.MarcarTodo = False
            frmInventario.EliTodo = False


            frmInventario.ShowDialog()

            If Not frmCatalogo.ValorBuscar Is String.Empty And frmCatalogo.ValorBuscar IsNot Nothing Then
                Dim _invent As Inventario = frmCatalogo.ValorBuscar
                ' A line counts as a duplicate only when description, location id, lot code and
                ' expiry date all match on an active line. The same product from another lot or
                ' location is accepted, and a suppressed line does not block adding it again.
                If Not _ajuste.Ajustes.Exists(Function(x) x.ProductoDescripcion = _invent.ProductoDescripcion _
                                              And x.UbicacionId = _invent.UbicacionId _
                                              And x.LoteCodigo = _invent.LoteCodigo _
                                              And x.LoteFechaExpiracion = _invent.LoteFechaExpiracion _
                                              And x.Estatus = EnumEstatus.Registro.Activo) Then
                    AsociarDatos(_invent, False)
                    MostrarAjusteInventario()
                Else
                    MessageBox.Show("El Producto: " + _invent.ProductoDescripcion + " ya está incluido para ajuste", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub

    ''' <summary>
    ''' Marks lines Suprimido instead of removing them from the list. If any active line is checked,
    ''' every checked line is suppressed; otherwise only the current row's line is. A locked line
    ''' also takes its paired lines with it, in both directions. For example, removing a locked line
    ''' with ProductoId 5 and Producto.IdProductoDetallado 7 also suppresses lines with ProductoId
    ''' 7. Removing a locked line whose product is flagged ProductoDetallado and has ProductoId 7
    ''' suppresses lines whose Producto.IdProductoDetallado is 7.
    ''' </summary>
    Private Sub MenuInsertarSuprimir1_MenuSuprimir(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuInsertarSuprimir1.MenuSuprimir
        Try
            ' Commits a pending checkbox edit, so Seleccionado is current before the list is
            ' searched.
            Me.dgInventario.EndEdit()
            If Me.dgInventario.RowCount > 0 Then
                If Me._ajuste.Ajustes.Exists(Function(x) x.Seleccionado And x.Estatus = EnumEstatus.Registro.Activo) Then
                    For Each i As AjusteInventarioDet In Me._ajuste.Ajustes.FindAll(Function(x) x.Seleccionado)
                        With i

                            .Estatus = EnumEstatus.Suprimido

                            If .Producto.IdProductoDetallado > 0 And i.Bloqueado Then
                                For Each q As AjusteInventarioDet In Me._ajuste.Ajustes.FindAll(Function(x) x.ProductoId = i.Producto.IdProductoDetallado)
                                    q.Estatus = EnumEstatus.Suprimido
                                Next
                            End If

                            If .Producto.ProductoDetallado And i.Bloqueado Then
                                For Each q As AjusteInventarioDet In Me._ajuste.Ajustes.FindAll(Function(x) x.Producto.IdProductoDetallado = i.ProductoId)
                                    q.Estatus = EnumEstatus.Suprimido
                                Next
                            End If

                        End With
                    Next
                Else
                    CType(Me.dgInventario.CurrentRow.DataBoundItem, AjusteInventarioDet).Estatus = EnumEstatus.Suprimido
                    If CType(Me.dgInventario.CurrentRow.DataBoundItem, AjusteInventarioDet).Producto.IdProductoDetallado > 0 And CType(Me.dgInventario.CurrentRow.DataBoundItem, AjusteInventarioDet).Bloqueado Then
                        For Each dg As AjusteInventarioDet In _ajuste.Ajustes.FindAll(Function(x) x.ProductoId = CType(Me.dgInventario.CurrentRow.DataBoundItem, AjusteInventarioDet).Producto.IdProductoDetallado)
                            dg.Estatus = EnumEstatus.Suprimido
                        Next
                    End If
                    If CType(Me.dgInventario.CurrentRow.DataBoundItem, AjusteInventarioDet).Producto.ProductoDetallado And CType(Me.dgInventario.CurrentRow.DataBoundItem, AjusteInventarioDet).Bloqueado Then
                        For Each dgf As AjusteInventarioDet In _ajuste.Ajustes.FindAll(Function(x) x.Producto.IdProductoDetallado = CType(Me.dgInventario.CurrentRow.DataBoundItem, AjusteInventarioDet).ProductoId)
                            dgf.Estatus = EnumEstatus.Suprimido
                        Next
                    End If
                End If
            End If

            ' Rebinding leaves out the suppressed lines, so they disappear from the grid.
            MostrarAjusteInventario()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub

    ''' <summary>
    ''' Filters the shown lines by the search text while keeping only active ones. The text is
    ''' upper-cased before String.Contains, which is case-sensitive, so a description matches only
    ''' where it holds the search text in upper case.
    ''' </summary>
    Private Sub MenuInsertarSuprimir1_MenuTextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuInsertarSuprimir1.MenuTextChanged
        Try
            Me.dgInventario.AutoGenerateColumns = False
            Me.dgInventario.DataSource = Nothing
            Me.dgInventario.DataSource = Me._ajuste.Ajustes.FindAll(Function(x) x.ProductoDescripcion.Contains(MenuInsertarSuprimir1.txtBuscar.Text.ToUpper) And x.Estatus = EnumEstatus.Registro.Activo)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub

    Private Sub MarcarTodosToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles MarcarTodosToolStripMenuItem.Click
        MarcarListaAjusteInventario(True)
    End Sub

    Private Sub DesmarcarTodosToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles DesmarcarTodosToolStripMenuItem.Click
        MarcarListaAjusteInventario(False)
    End Sub

    ''' <summary>
    ''' Opens frmDatosInventario with a blank Inventario and the current lines. On OK the object
    ''' that dialog filled is added as an unlocked line.
    ''' </summary>
    Private Sub CrearInventarioToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CrearInventarioToolStripMenuItem.Click
        Try
            Dim inv As New Inventario
            Dim frmdatosInv As New frmDatosInventario(inv, Me._ajuste.Ajustes)
            frmdatosInv.ShowDialog()
            If frmdatosInv.DialogResult = Windows.Forms.DialogResult.OK Then
                AsociarDatos(inv, False)
                MostrarAjusteInventario()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub

    ''' <summary>
    ''' Splits the current line through frmDetallar. It refuses when the list is empty, when a line
    ''' with a ProductoId has no detailed product, or when such a line has Cantidad 0. Lines with
    ''' ProductoId 0 skip the last two checks. On OK the source line is locked, and the Inventario
    ''' that frmDetallar filled is added as a locked line.
    ''' </summary>
    Private Sub DetallarToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles DetallarToolStripMenuItem.Click
        Dim ajusteDet As New AjusteInventarioDet
        Dim inventario As New Inventario
        Try
            If Me._ajuste.Ajustes.Count = 0 Then
                MessageBox.Show("Seleccione un producto a detallar", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return
            End If
            ajusteDet = Me.dgInventario.CurrentRow.DataBoundItem

            'No permite que detalle un producto que no tiene configurado un detallado en el maestro productos
            If ajusteDet.ProductoId <> 0 And ajusteDet.Producto.IdProductoDetallado = 0 Then
                MessageBox.Show("El producto seleccionado no tiene producto detallado", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return
            End If

            If ajusteDet.ProductoId <> 0 And ajusteDet.Producto.IdProductoDetallado <> 0 And ajusteDet.Cantidad = 0 Then
                MessageBox.Show("El producto seleccionado no tiene cantidad suficiente para detallar", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return
            End If

            Dim frmDetallar As New frmDetallar(ajusteDet, Me._ajuste.Ajustes, inventario)
            frmDetallar.ShowDialog()
            If frmDetallar.DialogResult = Windows.Forms.DialogResult.OK Then
                ajusteDet.Bloqueado = True
                AsociarDatos(inventario, True)
                MostrarAjusteInventario()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' ReadOnly applies to a whole column, so it is set again on each click from the clicked row's
    ''' line. Motive and adjustment end up editable only on unlocked lines. Errors, such as a click
    ''' with no current row, are ignored.
    ''' </summary>
    Private Sub dgInventario_CellClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgInventario.CellClick
        Try
            Dim index As Integer = Me.dgInventario.CurrentCell.ColumnIndex
            Dim nombre As String = dgInventario.Columns(index).Name.ToString
            Dim ajusteInv As New AjusteInventarioDet
            ajusteInv = Me.dgInventario.CurrentRow.DataBoundItem
            If nombre = "celMotivo" Then
                If ajusteInv.Bloqueado Then
                    dgInventario.Columns.Item(nombre).ReadOnly = True
                Else
                    dgInventario.Columns.Item(nombre).ReadOnly = False
                End If
            ElseIf nombre = "celAjuste" Then
                If ajusteInv.Bloqueado Then
                    dgInventario.Columns.Item(nombre).ReadOnly = True
                Else
                    dgInventario.Columns.Item(nombre).ReadOnly = False
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ImprimirToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ImprimirToolStripMenuItem.Click
        If _ajusteCab IsNot Nothing AndAlso _ajusteCab.Id > 0 Then
            With New frmReporte
                .PathSource = _parametro.Valor & "\" & "RptAjusteInventario.rpt"
                .DisplayGroupTree = False
                .Parametros.Add(.AddParametrosInt("@IAJUSTE", _ajusteCab.Id))
                .Show()
            End With
        End If
    End Sub

    ''' <summary>
    ''' Opens frmMoverInventario for the current line with a blank Inventario. It refuses when any
    ''' line of the same product already has MotivoID 10. On OK the source line is locked, and the
    ''' filled Inventario is added as a locked line.
    ''' </summary>
    Private Sub MoverAToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles MoverAToolStripMenuItem.Click
        Try
            If Me._ajuste.Ajustes.Count > 0 Then
                Dim ajust As New AjusteInventarioDet
                ajust = Me.dgInventario.CurrentRow.DataBoundItem
                If Me._ajuste.Ajustes.Exists(Function(x) x.ProductoId = ajust.ProductoId And x.MotivoID = 10) Then
                    MessageBox.Show("Producto ya se encuentra en proceso de movilizacion", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return
                End If
                Dim _inv As New Inventario
                Dim moverInv As Form = New frmMoverInventario(ajust, _inv)
                moverInv.ShowDialog()
                If moverInv.DialogResult = Windows.Forms.DialogResult.OK Then
                    ajust.Bloqueado = True
                    AsociarDatos(_inv, True)
                    MostrarAjusteInventario()
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' When an edit in the column at index 8 ends with empty text, the line's AjusteCantidad is
    ''' reset to 0 instead of being left blank.
    ''' </summary>
    Private Sub dgInventario_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgInventario.CellEndEdit
        Try
            If (e.ColumnIndex = 8) Then
                If dgInventario.CurrentCell.EditedFormattedValue.ToString = "" Then
                    CType(dgInventario.CurrentRow.DataBoundItem, AjusteInventarioDet).AjusteCantidad = 0
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' For the column at index 8, empty or non-integer text sets both the cell and AjusteCantidad
    ''' to 0 rather than cancelling the edit. For example, "abc" and "" both become 0, while "-5"
    ''' parses and is kept. e.Cancel is never set, so leaving the cell is never blocked.
    ''' </summary>
    Private Sub dgInventario_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles dgInventario.CellValidating
        Try
            If (e.ColumnIndex = 8) Then
                If e.FormattedValue.ToString.Length > 0 Then
                    Dim ingreso As Integer
                    If Not Integer.TryParse(e.FormattedValue.ToString, ingreso) Then
                        dgInventario.CurrentCell.Value = 0
                        CType(dgInventario.CurrentRow.DataBoundItem, AjusteInventarioDet).AjusteCantidad = 0
                        Me.dgInventario.Refresh()
                    End If
                Else
                    dgInventario.CurrentCell.Value = 0
                    CType(dgInventario.CurrentRow.DataBoundItem, AjusteInventarioDet).AjusteCantidad = 0
                    Me.dgInventario.Refresh()
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' While a celAjuste cell is being edited, UtilidadPlantilla.FormatoCeldaGrid applies its
    ''' Entero format to the editing control. Errors are ignored.
    ''' </summary>
    Private Sub dgInventario_EditingControlShowing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgInventario.EditingControlShowing
        Try
            Dim index As Integer = Me.dgInventario.CurrentCell.ColumnIndex
            Dim NameCampo As String = Me.dgInventario.Columns(index).Name.ToString
            If NameCampo = "celAjuste" Then
                UtilidadPlantilla.FormatoCeldaGrid(Me.dgInventario, e, 8, UtilidadPlantilla.TipoFormato.Entero)
            End If
        Catch ex As Exception

        End Try

    End Sub
End Class
