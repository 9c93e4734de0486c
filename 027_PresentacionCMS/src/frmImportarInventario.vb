' Imports a product inventory spreadsheet, turns each row into a product entity and shows the
' result in an editable grid before saving it in bulk. The import button reads the sheet into
' _tabla, and LlenarGrid matches each row by barcode against products already stored, copying
' stored data or building a new product from the sheet columns. ProductosExistentes then colours
' the rows. _lstProductos is both the grid's data source and the list handed to
' CtrlImportarInventario.Guardar, so grid row indexes and list indexes must stay aligned for the
' checkbox and provider handlers. Saving reports its progress back through the controller's
' Progreso event.
Imports LogicaNegocio.CMS
Imports LogicaNegocio.MMS
Imports EntidadNegocio.MMS
Imports EntidadNegocio.General
Public Class frmImportarInventario

#Region "Atributos"
    ''' <summary>
    ''' Raw rows of the last sheet read; it is replaced on each import and must have exactly 18
    ''' columns before LlenarGrid indexes into it.
    ''' </summary>
    Private _tabla As DataTable = New DataTable
    Private lstProductos As List(Of EntidadNegocio.MMS.Producto) = New List(Of EntidadNegocio.MMS.Producto)
    Private _ctrlTipo As CtrlTipoProducto
    Private _ctrlPresentacion As CtrlPresentacion
    Private _ctrlPrincActivo As CtrlPrincipioActivo
    Private _ctrlCategoria As CtrlCategoria
    Private _ctrlFabricante As CtrlFabricante
    Private _ctrlProveedor As CtrlProveedor
    Private _ctrlUbicacion As CtrlUbicacion
    Private _ctrlProducto As CtrlProducto
    ''' <summary>
    ''' Products built from the sheet, one per row, in sheet order; bound as the grid DataSource, so
    ''' grid row N is list item N, which CellContentClick, ComboProveedorChange and
    ''' ProductosExistentes all rely on.
    ''' </summary>
    Private _lstProductos As List(Of EntidadNegocio.MMS.Producto)
    ''' <summary>
    ''' Declared WithEvents so _ctrlImportarInv_Progreso receives the controller's progress while
    ''' Guardar runs.
    ''' </summary>
    Private WithEvents _ctrlImportarInv As CtrlImportarInventario
    ''' <summary>
    ''' Editing control currently hooked for the provider column; kept so its handler can be
    ''' detached before another editing control is shown, since the grid can hand back the same
    ''' control instance and handlers would otherwise stack.
    ''' </summary>
    Private _cellcombobox As DataGridViewComboBoxEditingControl

#End Region

#Region "Constructor"
    ''' <summary>
    ''' Catalog controllers are created here, before Load, because LlenarGrid and the combo fillers
    ''' use them on every import.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        _ctrlTipo = New CtrlTipoProducto
        _ctrlPresentacion = New CtrlPresentacion
        _ctrlPrincActivo = New CtrlPrincipioActivo
        _ctrlCategoria = New CtrlCategoria
        _ctrlFabricante = New CtrlFabricante
        _ctrlProveedor = New CtrlProveedor
        _ctrlUbicacion = New CtrlUbicacion
        _ctrlProducto = New CtrlProducto
        _lstProductos = New List(Of EntidadNegocio.MMS.Producto)
        _ctrlImportarInv = New CtrlImportarInventario
    End Sub

#End Region

#Region "Métodos Formulario"

    ''' <summary>
    ''' Also runs when MenuSalir calls Close; answering No cancels the close and keeps the imported
    ''' data.
    ''' </summary>
    Private Sub frmImportarInventario_FormClosing(ByVal sender As Object,
                                                  ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If MessageBox.Show("¿Está Seguro de Cerrar la Ventana?", "Salir", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' The legend labels take the same colours ProductosExistentes gives the rows: yellow for new
    ''' products, green for existing ones.
    ''' </summary>
    Private Sub frmImportarInventario_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Presentacion.Plantilla.CeldaComboValor.Aplicar(dgProductos)
        lblVerde.BackColor = Color.LightGreen
        lblAmarillo.BackColor = Color.Yellow
        Me.HelpTopicID = 80
    End Sub

    ''' <summary>
    ''' Returns an empty table when the dialog is cancelled or the file is missing, so
    ''' Button1_Click's row-count check skips the import; read errors come back wrapped in
    ''' ApplicationException.
    ''' </summary>
    Private Function ImportarPlantillaExcel() As DataTable
        Dim ruta As String = ""
        ' The sheet must be named Hoja1; any other name makes the read fail and surfaces as the
        ' ApplicationException below.
        Dim hoja As String = "Hoja1" ' OJO CON NOMBRE DE HOJA DEL EXCEL.
        Dim open As OpenFileDialog = New OpenFileDialog()
        Dim myTable As DataTable = New DataTable

        Try
            open.InitialDirectory = "c:\"
            open.Filter = "Excel (*.xls);(*.xlsx)|*.xls;*xlsx"
            open.FilterIndex = 2
            open.RestoreDirectory = True

            If open.ShowDialog() = DialogResult.OK Then

                If open.FileName.Length > 0 Then

                    txtArchivo.Text = open.FileName

                    ruta = open.FileName

                    ' A missing file is only reported; the empty table is still returned.
                    If IO.File.Exists(ruta) Then
                        Presentacion.Plantilla.UtilidadPlantilla.LlenarDesdeExcel(ruta, hoja, myTable)
                    Else
                        MsgBox("No se ha encontrado el archivo: " & ruta, MsgBoxStyle.Exclamation)
                    End If
                End If
            End If
        Catch ex As Exception
            ' Any read failure, including a wrong sheet name, is reported with the file path; the
            ' original error goes with it as the inner exception.
            Throw New System.ApplicationException("Ha ocurrido un error leyendo plantilla de convenio excel: " & ruta, ex)
        End Try
        Return myTable
    End Function

    ''' <summary>
    ''' Order matters: LlenarGrid binds the grid before ProductosExistentes colours its rows. An
    ''' empty sheet or a cancelled dialog does nothing and shows no message.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            _tabla = ImportarPlantillaExcel()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End Try
        If _tabla.Rows.Count > 0 Then
            ' LlenarGrid reads columns 0 to 17 by position, for example dr(17) as the manufacturer
            ' description, so a different column count is rejected here rather than failing
            ' mid-loop.
            If (_tabla.Columns.Count = 18) Then
                LlenarGrid()
                ProductosExistentes()
            Else
                MessageBox.Show("Formato de Archivo Inválido", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Gives every nested reference of the product a fresh object with id 0, so LlenarGrid can
    ''' assign sub-properties such as p.Tipo.Id without null checks; provider and location default
    ''' to id 1, and status to active.
    ''' </summary>
    Private Sub Inicializador(ByVal p As EntidadNegocio.MMS.Producto)
        p.CodigoBarras = 0
        p.Tipo = New EntidadNegocio.MMS.TipoProducto
        p.Tipo.Id = 0
        p.Presentacion = New EntidadNegocio.MMS.Presentacion
        p.Presentacion.IDPresentacion = 0
        p.PrincipioActivo = New EntidadNegocio.MMS.PrincipioActivo
        p.PrincipioActivo.IdPrincipio = 0

        p.Inventario = New EntidadNegocio.MMS.Inventario
        p.ProductoDet = New EntidadNegocio.MMS.ProductoDet
        p.Equivalentes = New List(Of EntidadNegocio.MMS.Producto)
        p.Detalle = New List(Of EntidadNegocio.MMS.ProductoDet)
        p.Categoria = New EntidadNegocio.MMS.Categoria()
        p.Categoria.Id = 0
        p.Fabricante = New EntidadNegocio.MMS.Fabricante()
        p.Fabricante.Id = 0

        p.Proveedores = New List(Of EntidadNegocio.MMS.Proveedor)
        p.Proveedor = New EntidadNegocio.MMS.Proveedor()
        p.Proveedor.Id = 1 'Proveedor Mayorista

        p.Atributos = New List(Of Atributo)
        p.Iva = New Iva()
        p.Iva.Id = 0
        p.Inventario.Ubicacion = New EntidadNegocio.MMS.Ubicacion()
        p.Inventario.UbicacionId = 1
        p.Genericos = New List(Of EntidadNegocio.MMS.Producto)
        p.Inventario.TipoFalla = EntidadNegocio.General.EnumTipos.TipoFalla.Cliente
        p.Inventario.TipoReposicion = EntidadNegocio.General.EnumTipos.TipoReposicion.Mayorista
        p.Estatus = EntidadNegocio.General.EnumEstatus.Registro.Activo
    End Sub

    ''' <summary>
    ''' Loads all stored products once with an empty barcode search and matches each sheet row in
    ''' memory. A failed row check shows a message, disposes the form and exits, so no partial list
    ''' is kept.
    ''' </summary>
    Private Sub LlenarGrid()
        ' Sequential code for new products without a code in column 1: the first such row gets 1,
        ' the second 2, and the count restarts on every import.
        Dim Contador As Integer = 0
        Dim Product As New List(Of EntidadNegocio.MMS.Producto)
        dgProductos.DataSource = Nothing
        _lstProductos.Clear()
        Product = _ctrlProducto.ObtenerItemsLight("", EntidadNegocio.General.EnumBuscarPor.Producto.CodigoBarras) 'BUSCAR POR CODIGO DE BARRAS

        pbrProgreso.Value = 0
        pbrProgreso.Visible = True
        ' The bar advances once per sheet row, before that row is checked.
        pbrProgreso.Maximum = _tabla.Rows.Count

        For Each dr As DataRow In _tabla.Rows
            pbrProgreso.Value += 1
            Dim p As New EntidadNegocio.MMS.Producto

            ' When lot validation is on in the configuration, column 13 (lot code) and column 14
            ' (expiry) are required on every row.
            If (EntidadNegocio.CMS.Configuracion.ValidaLote = True) Then
                If ((IsDBNull(dr(13)) = True Or IsDBNull(dr(14)) = True)) Then
                    MessageBox.Show("Formato de Archivo Inválido. Existen Productos Sin Datos del Lote", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Me.Dispose()
                    Exit Sub
                End If
            End If
            ' A quantity in column 15 requires a gross cost in column 11.
            If (((IsDBNull(dr(15)) = False) And (IsDBNull(dr(11)) = True))) Then
                MessageBox.Show("Formato de Archivo Inválido. Existen Productos Sin Costo Bruto", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.Dispose()
                Exit Sub
            End If

            Inicializador(p)
            ' A row without a barcode keeps only the Inicializador defaults; none of its other
            ' columns are read, yet it is still added at the end of the loop.
            If IsDBNull(dr(0)) = False Then
                p.CodigoBarras = dr(0)
                Dim pm As New List(Of EntidadNegocio.MMS.Producto)
                ' If several stored products share the barcode, the first one found is used.
                pm = (From prod In Product
                      Where prod.CodigoBarras = p.CodigoBarras
                      Select prod).ToList
                ' Existing product: identity, catalog ids and flags come from the stored record,
                ' and sheet columns 1 to 7, 10 and 17 are ignored. Edicion Modificacion makes the
                ' row green.
                If (pm.Count > 0) Then
                    p.Edicion = EnumEstatus.Edicion.Modificacion
                    p.Id = pm(0).Id
                    p.Codigo = pm(0).Codigo
                    p.Descripcion = pm(0).Descripcion
                    p.Tipo.Id = pm(0).Tipo.Id
                    p.Presentacion.IDPresentacion = pm(0).Presentacion.IDPresentacion
                    p.PrincipioActivo.IdPrincipio = pm(0).PrincipioActivo.IdPrincipio

                    p.Atributos = _ctrlProducto.ObtenerAtributos(p.Id)
                    ' This needs the product's attribute list to contain B_7 and B_8.
                    ' FindAll(...)(0) throws if either is missing; one never stored reads False.
                    p.Regulado = CBool(p.Atributos.FindAll(Function(b) b.Atributo.Contains("B_7"))(0).ValorConvertido)
                    p.Gravado = CBool(p.Atributos.FindAll(Function(b) b.Atributo.Contains("B_8"))(0).ValorConvertido)
                    ' Iva id 1 marks a taxed product; untaxed ones keep the default 0.
                    If (p.Gravado = True) Then
                        p.Iva.Id = 1
                    End If
                    p.Inventario.UnidadManejo = pm(0).Inventario.UnidadManejo

                    p.Categoria.Id = pm(0).Categoria.Id
                    p.Fabricante.Id = pm(0).Fabricante.Id
                    Dim l As New List(Of EntidadNegocio.MMS.Proveedor)
                    l = _ctrlProducto.ObtenerProveedoresAsociados(p.Id)

                    ' Only the first associated provider is kept; a product without one keeps the
                    ' default above.
                    If l.Count > 0 Then
                        p.Proveedor.Id = l(0).Id
                        p.Proveedor.Edicion = EnumEstatus.Edicion.Activo
                    End If
                Else
                    ' New product: a description in column 2 is required; the other catalog
                    ' columns are optional.
                    If (IsDBNull(dr(2))) Then
                        MessageBox.Show("Formato de Archivo Inválido. Existen Productos Sin Descripción", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Me.Dispose()
                        Exit Sub
                    End If
                    p.Edicion = EnumEstatus.Edicion.Registro
                    If IsDBNull(dr(0)) = False Then
                        p.CodigoBarras = dr(0)
                    End If
                    If IsDBNull(dr(1)) = True Then
                        Contador += 1
                        p.Codigo = Contador
                    Else
                        p.Codigo = dr(1)
                    End If
                    p.Descripcion = dr(2)
                    If IsDBNull(dr(3)) = False Then
                        ' The type is looked up by code; no match leaves id 0. The lookup runs
                        ' twice, once to test and once to read.
                        If (_ctrlTipo.ObtenerItems(dr(3), EnumBuscarPor.TipoProducto.Codigo).Count > 0) Then
                            p.Tipo.Id = _ctrlTipo.ObtenerItems(dr(3), EnumBuscarPor.TipoProducto.Codigo)(0).Id
                        End If

                    End If
                    If IsDBNull(dr(4)) = False Then
                        ' The presentation must match the description exactly; otherwise its id
                        ' stays 0.
                        Dim pr = _ctrlPresentacion.ObtenerItems()
                        Dim pre As List(Of EntidadNegocio.MMS.Presentacion) = (From pre1 In pr
                                                                               Where pre1.Descripcion = dr(4)
                                                                               Select pre1).ToList
                        If (pre.Count > 0) Then
                            p.Presentacion.IDPresentacion = (From pre1 In _ctrlPresentacion.ObtenerItems()
                                                             Where pre1.Descripcion = dr(4)
                                                             Select pre1).ToList()(0).IDPresentacion
                        End If
                    End If
                    If IsDBNull(dr(5)) = False Then
                        ' The active principle is matched the same way, by exact description,
                        ' defaulting to id 0.
                        Dim prin = _ctrlPrincActivo.ObtenerItems()
                        Dim pri As List(Of EntidadNegocio.MMS.PrincipioActivo) = (From pri1 In prin
                                                                                  Where pri1.Descripcion = dr(5)
                                                                                  Select pri1).ToList
                        If (pri.Count > 0) Then
                            p.PrincipioActivo.IdPrincipio = (From pri1 In _ctrlPrincActivo.ObtenerItems()
                                                             Where pri1.Descripcion = dr(5)
                                                             Select pri1).ToList()(0).IdPrincipio
                        End If
                    End If
                    ' New products start from the default attribute set, which must contain B_3,
                    ' D_1 and D_2, and B_7 or B_8 when flagged, for the lines below.
                    p.Atributos = _ctrlProducto.ObtenerAtributos()
                    ' Only the exact text SI sets the flag; any other value leaves the product
                    ' unregulated, with B_7 as the default set has it.
                    If IsDBNull(dr(6)) = False Then
                        If dr(6) = "SI" Then
                            p.Regulado = True
                            p.Atributos.FindAll(Function(b) b.Atributo.Contains("B_7"))(0).Valor = 1 'REGULADO = 1
                        End If
                    End If
                    If IsDBNull(dr(7)) = False Then
                        If dr(7) = "SI" Then
                            p.Gravado = True
                            p.Iva.Id = 1
                            p.Atributos.FindAll(Function(b) b.Atributo.Contains("B_8"))(0).Valor = 1 'GRAVADO = 1
                        End If
                    End If
                    ' Column 10 is read only for new products; existing ones keep their stored
                    ' handling unit.
                    If IsDBNull(dr(10)) = False Then
                        p.Inventario.UnidadManejo = dr(10)
                    End If
                    ' The manufacturer is matched by description in column 17; no match leaves id
                    ' 0.
                    If IsDBNull(dr(17)) = False Then
                        If (_ctrlFabricante.ObtenerItems(dr(17), EnumBuscarPor.Fabricante.Descripcion).Count > 0) Then
                            p.Fabricante.Id = _ctrlFabricante.ObtenerItems(dr(17), EnumBuscarPor.Fabricante.Descripcion)(0).Id
                        End If
                    End If
                    ' The provider entry is marked as new, so ComboProveedorChange never switches
                    ' it to a modification.
                    p.Proveedor.Edicion = EnumEstatus.Edicion.Registro
                    p.Atributos.FindAll(Function(b) b.Atributo.Contains("B_3"))(0).Valor = 1 'ACTIVACION DE INVENTARIO = 1
                End If
                ' Stock limits, costs, lot and quantity below apply to both new and existing
                ' products.
                If IsDBNull(dr(8)) = False Then
                    p.Inventario.StockMinimo = dr(8)

                End If
                If IsDBNull(dr(9)) = False Then
                    p.Inventario.StockMaximo = dr(9)
                End If
                If IsDBNull(dr(11)) = False Then
                    p.ProductoDet.CostoBruto = dr(11)
                End If
                ' Net cost falls back to gross cost: column 11 = 100 with column 12 empty gives
                ' CostoNeto 100; both empty leave it unset.
                If (IsDBNull(dr(12)) = False) Then
                    p.ProductoDet.CostoNeto = dr(12)
                ElseIf (IsDBNull(dr(11)) = False) Then
                    p.ProductoDet.CostoNeto = dr(11)
                End If
                ' Regulated products get D_1 and D_2 set to 0; the others take the configured
                ' discount and profit. For existing products Regulado comes from B_7.
                If p.Regulado = True Then
                    p.Atributos.FindAll(Function(b) b.Atributo.Contains("D_1"))(0).Valor = 0
                    p.Atributos.FindAll(Function(b) b.Atributo.Contains("D_2"))(0).Valor = 0
                Else
                    p.Atributos.FindAll(Function(b) b.Atributo.Contains("D_1"))(0).Valor = EntidadNegocio.CMS.Configuracion.DescuentoProducto
                    p.Atributos.FindAll(Function(b) b.Atributo.Contains("D_2"))(0).Valor = EntidadNegocio.CMS.Configuracion.GananciaProducto
                End If
                ' A missing lot code becomes "10x" and a missing expiry becomes today's date as
                ' dd/MM/yyyy text. Only possible when lot validation is off, since otherwise the
                ' row was rejected above.
                p.Inventario.LoteCodigo = (IIf(IsDBNull(dr(13)), "10x", dr(13)))
                p.Inventario.LoteFechaExpiracion = (IIf(IsDBNull(dr(14)), Format(Date.Now, "dd/MM/yyyy"), dr(14)))
                If IsDBNull(dr(15)) = False Then
                    p.Inventario.Cantidad = (dr(15))
                End If
                ' The single provider gets the product code as its reference and becomes
                ' Proveedores(0), the entry ComboProveedorChange marks.
                p.Proveedor.ProductoAsociadoReferencia = p.Codigo
                p.Proveedores.Add(p.Proveedor)
            End If
            ' Added even without a barcode, keeping one list item per sheet row and per grid row.
            _lstProductos.Add(p)
        Next
        ' The combo columns are filled before binding so each bound id can resolve to its display
        ' text.
        LlenarComboTipos()
        LlenarComboPresentacion()
        LlenarComboPrincipioActivo()
        LlenarComboUbicacion()
        LlenarComboCategoria()
        LlenarComboFabricante()
        LlenarComboProveedor()
        ' With autogeneration off the designer's columns are used, and indexes 3, 4, 5, 16, 19 and
        ' 20 in the combo and grid handlers refer to those.
        dgProductos.AutoGenerateColumns = False
        dgProductos.DataSource = _lstProductos
        pbrProgreso.Visible = False
        lblTotalProd.Text = _lstProductos.Count & " Producto(s) Importado(s)"
    End Sub

    ''' <summary>
    ''' Relies on grid row index matching _lstProductos index; Registro rows are new (yellow), all
    ''' others are existing (green).
    ''' </summary>
    Private Sub ProductosExistentes()
        If (dgProductos.RowCount > 0) Then
            For Each dr As DataGridViewRow In dgProductos.Rows
                If (_lstProductos(dr.Index).Edicion = EnumEstatus.Edicion.Registro) Then
                    dr.DefaultCellStyle.BackColor = Color.Yellow
                Else
                    dr.DefaultCellStyle.BackColor = Color.LightGreen
                End If
            Next
            dgProductos.Refresh()
        End If
    End Sub

#End Region

#Region "Métodos MenuGuardarCancelar"
    ''' <summary>
    ''' EndEdit first commits any pending cell edit into the bound list. A False result from Guardar
    ''' shows nothing and keeps the form open; exceptions are shown and the data stays for another
    ''' try.
    ''' </summary>
    Private Sub MenuGuardarCancelar1_MenuGuardar(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuGuardarCancelar1.MenuGuardar
        Try
            dgProductos.EndEdit()
            If MessageBox.Show("¿Está seguro de guardar la información?", "Guardar información", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                pbrProgreso.Value = 0
                pbrProgreso.Visible = True
                If (_ctrlImportarInv.Guardar(_lstProductos)) Then
                    MessageBox.Show("Información guardada con exito", "Guardar información", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Me.Dispose()
                    pbrProgreso.Value = 0
                    pbrProgreso.Visible = False
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Only the grid, list and labels are cleared; _tabla keeps the old sheet until the next import
    ''' replaces it.
    ''' </summary>
    Private Sub MenuGuardarCancelar1_MenuCancelar(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuGuardarCancelar1.MenuCancelar
        dgProductos.DataSource = Nothing
        _lstProductos.Clear()
        txtArchivo.Text = ""
        lblTotalProd.Text = ""
    End Sub


    ''' <summary>
    ''' Closing goes through FormClosing, so the user still gets the confirmation.
    ''' </summary>
    Private Sub MenuGuardarCancelar1_MenuSalir(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuGuardarCancelar1.MenuSalir
        Me.Close()
    End Sub


#End Region

#Region "Métodos Keydown"
    ''' <summary>
    ''' Key presses are passed to the menu control, which maps them to its save, cancel and exit
    ''' actions.
    ''' </summary>
    Private Sub frmExportarDatos_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        MenuGuardarCancelar1.TeclaPresionada(e.KeyCode)
    End Sub
#End Region

#Region "Métodos Combo"
    ''' <summary>
    ''' Each combo column shows one field and stores the id; an id not in the list raises DataError,
    ''' which dgProductos_DataError cancels, so rows with id 0 still display.
    ''' </summary>
    Private Sub LlenarComboTipos()
        Try
            Dim colTipo As DataGridViewComboBoxColumn = dgProductos.Columns(3)
            colTipo.DataSource = _ctrlTipo.ObtenerItems()
            colTipo.DisplayMember = "Codigo"
            colTipo.ValueMember = "Id"
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub LlenarComboPresentacion()
        Try
            Dim colPresentacion As DataGridViewComboBoxColumn = dgProductos.Columns(4)
            colPresentacion.DataSource = _ctrlPresentacion.ObtenerItems()
            colPresentacion.DisplayMember = "Descripcion"
            colPresentacion.ValueMember = "IdPresentacion"
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub LlenarComboPrincipioActivo()
        Try
            Dim colPrincipioActivo As DataGridViewComboBoxColumn = dgProductos.Columns(5)
            colPrincipioActivo.DataSource = _ctrlPrincActivo.ObtenerItems()
            colPrincipioActivo.DisplayMember = "Descripcion"
            colPrincipioActivo.ValueMember = "IdPrincipio"
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub LlenarComboUbicacion()
        Try
            Dim colUbicacion As DataGridViewComboBoxColumn = dgProductos.Columns(16)
            colUbicacion.DataSource = _ctrlUbicacion.ObtenerItems()
            colUbicacion.DisplayMember = "Descripcion"
            colUbicacion.ValueMember = "Id"
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub LlenarComboCategoria()

    End Sub

    Private Sub LlenarComboFabricante()
        Try
            Dim colFabricante As DataGridViewComboBoxColumn = dgProductos.Columns(19)
            colFabricante.DataSource = _ctrlFabricante.ObtenerItems()
            colFabricante.DisplayMember = "Descripcion"
            colFabricante.ValueMember = "Id"
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub LlenarComboProveedor()
        Try
            Dim colProveedor As DataGridViewComboBoxColumn = dgProductos.Columns(20)
            ' Providers are loaded with an empty search, giving the full light list.
            colProveedor.DataSource = _ctrlProveedor.ObtenerItemsLight("", EnumBuscarPor.Proveedor.Descripcion)
            colProveedor.DisplayMember = "Descripcion"
            colProveedor.ValueMember = "Id"
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


#End Region

#Region "Métodos Grid"
    ''' <summary>
    ''' Cancelling keeps the grid from reporting cells whose value is missing from their combo list.
    ''' </summary>
    Private Sub dgProductos_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles dgProductos.DataError
        e.Cancel = True
    End Sub

    ''' <summary>
    ''' EndEdit commits the clicked checkbox so CurrentCell.Value holds the new state. Column 6
    ''' updates B_7; column 7 updates B_8 and the Iva id. D_1 and D_2 are not recalculated here, so
    ''' they keep the values set at import.
    ''' </summary>
    Private Sub dgProductos_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgProductos.CellContentClick
        dgProductos.EndEdit()
        Select Case dgProductos.CurrentCell.ColumnIndex
            Case 6
                If (dgProductos.CurrentCell.Value = True) Then
                    _lstProductos(dgProductos.CurrentRow.Index).Atributos.FindAll(Function(b) b.Atributo.Contains("B_7"))(0).Valor = 1 'REGULADO = 1
                Else
                    _lstProductos(dgProductos.CurrentRow.Index).Atributos.FindAll(Function(b) b.Atributo.Contains("B_7"))(0).Valor = 0 'NO REGULADO = 0
                End If
            Case 7
                If (dgProductos.CurrentCell.Value = True) Then
                    _lstProductos(dgProductos.CurrentRow.Index).Iva.Id = 1
                    _lstProductos(dgProductos.CurrentRow.Index).Atributos.FindAll(Function(b) b.Atributo.Contains("B_8"))(0).Valor = 1 'GRAVADO = 1
                Else
                    _lstProductos(dgProductos.CurrentRow.Index).Iva.Id = 0
                    _lstProductos(dgProductos.CurrentRow.Index).Atributos.FindAll(Function(b) b.Atributo.Contains("B_8"))(0).Valor = 0 'NO GRAVADO = 0
                End If
            Case Else
        End Select
    End Sub

    ''' <summary>
    ''' Only stored products switch their provider to a modification; new ones keep Registro so the
    ''' save treats them as inserts.
    ''' </summary>
    Private Sub ComboProveedorChange()
        If (_lstProductos(dgProductos.CurrentRow.Index).Edicion <> EnumEstatus.Edicion.Registro) Then
            _lstProductos(dgProductos.CurrentRow.Index).Proveedores(0).Edicion = EnumEstatus.Edicion.Modificacion
        End If
    End Sub

    Private Sub ComboProveedor_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ComboProveedorChange()
    End Sub

    ''' <summary>
    ''' Any previous handler is removed first, so each editing session has at most one; only column
    ''' 20, the provider, is hooked.
    ''' </summary>
    Private Sub dgProductos_EditingControlShowing(ByVal sender As Object, ByVal e As DataGridViewEditingControlShowingEventArgs) Handles dgProductos.EditingControlShowing
        Dim i As Integer = dgProductos.CurrentCell.ColumnIndex 'DEVUELVE EL INDICE DE LA CELDA EN EDICION
        If _cellcombobox IsNot Nothing Then
            RemoveHandler _cellcombobox.SelectedIndexChanged, AddressOf ComboProveedor_SelectedIndexChanged
        End If
        Select Case i
            Case 20 'PROVEEDOR
                _cellcombobox = TryCast(e.Control, DataGridViewComboBoxEditingControl)
                AddHandler _cellcombobox.SelectedIndexChanged, AddressOf ComboProveedor_SelectedIndexChanged
        End Select
    End Sub

#End Region

#Region "Métodos Controlador"
    ''' <summary>
    ''' The controller supplies both maximum and current value, so the bar fits however many steps
    ''' Guardar reports.
    ''' </summary>
    Private Sub _ctrlImportarInv_Progreso(max As Integer, value As Integer) Handles _ctrlImportarInv.Progreso
        pbrProgreso.Maximum = max
        pbrProgreso.Value = value
    End Sub
#End Region


End Class
