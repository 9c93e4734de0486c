Partial Class frmOrdenCompra2
    Inherits Presentacion.Plantilla.FrmPlantilla

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOrdenCompra2))
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.MenuInsertarSuprimir1 = New Presentacion.Plantilla.MenuInsertarSuprimir()
        Me.gpProductos = New System.Windows.Forms.GroupBox()
        Me.dgProductos = New System.Windows.Forms.DataGridView()
        Me.Column5 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column15 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colPrecioProveedor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCantidadOC = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColD = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cstpMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MarcarTodosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DesmarcarTodosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ComprarAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FichaProveedorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FichaProductoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.TSLblFallas = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSLblExistencias = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.TSTBxPromdioDias = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.lbldiassug = New System.Windows.Forms.ToolStripLabel()
        Me.TSTBxDiasSugerido = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSBtnSugerir = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSplitButton1 = New System.Windows.Forms.ToolStripSplitButton()
        Me.ImprimirToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.gpCabecera = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TxtNumeroOrden = New System.Windows.Forms.TextBox()
        Me.TxtFechaOrden = New System.Windows.Forms.TextBox()
        Me.TxtEstatus = New System.Windows.Forms.TextBox()
        Me.TxtProductos = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TxtMonto = New System.Windows.Forms.TextBox()
        Me.gpProveedores = New System.Windows.Forms.GroupBox()
        Me.dgProveedores = New System.Windows.Forms.DataGridView()
        Me.conSeleccionado = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.colDesProd = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colPrecio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCantidad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colProveedorId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cstpMenuProveedor = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MarcarTodosToolStripMenuProveedorItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DesmarcarTodosToolStripMenuProveedorItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FichaProveedorToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuMaestro1 = New Presentacion.Plantilla.MenuMaestro()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.gpProductos.SuspendLayout()
        CType(Me.dgProductos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cstpMenu.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.gpCabecera.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.gpProveedores.SuspendLayout()
        CType(Me.dgProveedores, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cstpMenuProveedor.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 200.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.MenuInsertarSuprimir1, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.gpProductos, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.ToolStrip1, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.gpCabecera, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.gpProveedores, 0, 3)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 24)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 4
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(984, 523)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'MenuInsertarSuprimir1
        '
        Me.MenuInsertarSuprimir1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.MenuInsertarSuprimir1.Location = New System.Drawing.Point(3, 335)
        Me.MenuInsertarSuprimir1.MinimumSize = New System.Drawing.Size(400, 40)
        Me.MenuInsertarSuprimir1.Name = "MenuInsertarSuprimir1"
        Me.MenuInsertarSuprimir1.Size = New System.Drawing.Size(778, 40)
        Me.MenuInsertarSuprimir1.TabIndex = 0
        '
        'gpProductos
        '
        Me.gpProductos.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.TableLayoutPanel1.SetColumnSpan(Me.gpProductos, 2)
        Me.gpProductos.Controls.Add(Me.dgProductos)
        Me.gpProductos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gpProductos.Location = New System.Drawing.Point(3, 3)
        Me.gpProductos.Name = "gpProductos"
        Me.gpProductos.Size = New System.Drawing.Size(978, 326)
        Me.gpProductos.TabIndex = 0
        Me.gpProductos.TabStop = False
        Me.gpProductos.Text = "Detalle"
        '
        'dgProductos
        '
        Me.dgProductos.AllowUserToAddRows = False
        Me.dgProductos.AllowUserToResizeColumns = False
        Me.dgProductos.AllowUserToResizeRows = False
        Me.dgProductos.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgProductos.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgProductos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgProductos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column5, Me.Column15, Me.Column6, Me.Column7, Me.Column9, Me.colPrecioProveedor, Me.Column8, Me.Column13, Me.Column11, Me.Column12, Me.colCantidadOC, Me.Column16, Me.Column14, Me.ColD})
        Me.dgProductos.ContextMenuStrip = Me.cstpMenu
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgProductos.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgProductos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgProductos.Location = New System.Drawing.Point(3, 16)
        Me.dgProductos.MultiSelect = False
        Me.dgProductos.Name = "dgProductos"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgProductos.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dgProductos.RowHeadersVisible = False
        Me.dgProductos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgProductos.Size = New System.Drawing.Size(972, 307)
        Me.dgProductos.TabIndex = 0
        '
        'Column5
        '
        Me.Column5.DataPropertyName = "Seleccionado"
        Me.Column5.HeaderText = ""
        Me.Column5.Name = "Column5"
        Me.Column5.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Column5.Width = 30
        '
        'Column15
        '
        Me.Column15.DataPropertyName = "EsNuevo"
        Me.Column15.HeaderText = "N"
        Me.Column15.Name = "Column15"
        Me.Column15.ReadOnly = True
        Me.Column15.Width = 30
        '
        'Column6
        '
        Me.Column6.DataPropertyName = "ProveedorDescripcion"
        Me.Column6.HeaderText = "Proveedor"
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        '
        'Column7
        '
        Me.Column7.DataPropertyName = "ProductoDescripcion"
        Me.Column7.HeaderText = "Producto"
        Me.Column7.Name = "Column7"
        Me.Column7.ReadOnly = True
        Me.Column7.Width = 200
        '
        'Column9
        '
        Me.Column9.DataPropertyName = "Costo"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle4.Format = "#,##0.00"
        DataGridViewCellStyle4.NullValue = Nothing
        Me.Column9.DefaultCellStyle = DataGridViewCellStyle4
        Me.Column9.HeaderText = "CostoP"
        Me.Column9.Name = "Column9"
        Me.Column9.Width = 90
        '
        'colPrecioProveedor
        '
        Me.colPrecioProveedor.DataPropertyName = "PrecioProveedor"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle5.Format = "#,##0.00"
        Me.colPrecioProveedor.DefaultCellStyle = DataGridViewCellStyle5
        Me.colPrecioProveedor.HeaderText = "PrecioS"
        Me.colPrecioProveedor.Name = "colPrecioProveedor"
        Me.colPrecioProveedor.ReadOnly = True
        Me.colPrecioProveedor.Width = 90
        '
        'Column8
        '
        Me.Column8.DataPropertyName = "Precio"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle6.Format = "#,##0.00"
        DataGridViewCellStyle6.NullValue = Nothing
        Me.Column8.DefaultCellStyle = DataGridViewCellStyle6
        Me.Column8.HeaderText = "PrecioF"
        Me.Column8.Name = "Column8"
        Me.Column8.ReadOnly = True
        Me.Column8.Width = 90
        '
        'Column13
        '
        Me.Column13.DataPropertyName = "Existencia"
        DataGridViewCellStyle7.Format = "N0"
        DataGridViewCellStyle7.NullValue = Nothing
        Me.Column13.DefaultCellStyle = DataGridViewCellStyle7
        Me.Column13.HeaderText = "Existencia"
        Me.Column13.Name = "Column13"
        Me.Column13.ReadOnly = True
        Me.Column13.Width = 70
        '
        'Column11
        '
        Me.Column11.DataPropertyName = "CantidadSugerida"
        DataGridViewCellStyle8.Format = "N0"
        Me.Column11.DefaultCellStyle = DataGridViewCellStyle8
        Me.Column11.HeaderText = "Sugerido"
        Me.Column11.Name = "Column11"
        Me.Column11.ReadOnly = True
        Me.Column11.Width = 65
        '
        'Column12
        '
        Me.Column12.DataPropertyName = "CantidadTransito"
        DataGridViewCellStyle9.Format = "N0"
        Me.Column12.DefaultCellStyle = DataGridViewCellStyle9
        Me.Column12.HeaderText = "Transito"
        Me.Column12.Name = "Column12"
        Me.Column12.ReadOnly = True
        Me.Column12.Width = 65
        '
        'colCantidadOC
        '
        Me.colCantidadOC.DataPropertyName = "Cantidad"
        DataGridViewCellStyle10.Format = "N0"
        Me.colCantidadOC.DefaultCellStyle = DataGridViewCellStyle10
        Me.colCantidadOC.HeaderText = "Cantidad"
        Me.colCantidadOC.Name = "colCantidadOC"
        Me.colCantidadOC.Width = 65
        '
        'Column16
        '
        Me.Column16.DataPropertyName = "Descuento"
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle11.Format = "#,##0.00"
        DataGridViewCellStyle11.NullValue = Nothing
        Me.Column16.DefaultCellStyle = DataGridViewCellStyle11
        Me.Column16.HeaderText = "Dcto"
        Me.Column16.Name = "Column16"
        Me.Column16.ReadOnly = True
        Me.Column16.Visible = False
        '
        'Column14
        '
        Me.Column14.DataPropertyName = "MontoNeto"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle12.Format = "#,##0.00"
        DataGridViewCellStyle12.NullValue = Nothing
        Me.Column14.DefaultCellStyle = DataGridViewCellStyle12
        Me.Column14.HeaderText = "Subtotal"
        Me.Column14.Name = "Column14"
        Me.Column14.ReadOnly = True
        Me.Column14.Width = 120
        '
        'ColD
        '
        Me.ColD.DataPropertyName = "Id"
        Me.ColD.HeaderText = "Id"
        Me.ColD.Name = "ColD"
        Me.ColD.Visible = False
        '
        'cstpMenu
        '
        Me.cstpMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MarcarTodosToolStripMenuItem, Me.DesmarcarTodosToolStripMenuItem, Me.ComprarAToolStripMenuItem, Me.FichaProveedorToolStripMenuItem, Me.FichaProductoToolStripMenuItem})
        Me.cstpMenu.Name = "ContextMenuStrip1"
        Me.cstpMenu.Size = New System.Drawing.Size(166, 114)
        '
        'MarcarTodosToolStripMenuItem
        '
        Me.MarcarTodosToolStripMenuItem.Name = "MarcarTodosToolStripMenuItem"
        Me.MarcarTodosToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.MarcarTodosToolStripMenuItem.Text = "Marcar Todos"
        '
        'DesmarcarTodosToolStripMenuItem
        '
        Me.DesmarcarTodosToolStripMenuItem.Name = "DesmarcarTodosToolStripMenuItem"
        Me.DesmarcarTodosToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.DesmarcarTodosToolStripMenuItem.Text = "Desmarcar Todos"
        '
        'ComprarAToolStripMenuItem
        '
        Me.ComprarAToolStripMenuItem.Name = "ComprarAToolStripMenuItem"
        Me.ComprarAToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.ComprarAToolStripMenuItem.Text = "Comprar a"
        '
        'FichaProveedorToolStripMenuItem
        '
        Me.FichaProveedorToolStripMenuItem.Name = "FichaProveedorToolStripMenuItem"
        Me.FichaProveedorToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.FichaProveedorToolStripMenuItem.Text = "Ficha Proveedor"
        '
        'FichaProductoToolStripMenuItem
        '
        Me.FichaProductoToolStripMenuItem.Name = "FichaProductoToolStripMenuItem"
        Me.FichaProductoToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.FichaProductoToolStripMenuItem.Text = "Ficha Producto"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSLblFallas, Me.ToolStripSeparator5, Me.TSLblExistencias, Me.ToolStripSeparator1, Me.ToolStripLabel1, Me.TSTBxPromdioDias, Me.ToolStripSeparator2, Me.lbldiassug, Me.TSTBxDiasSugerido, Me.ToolStripSeparator3, Me.TSBtnSugerir, Me.ToolStripSeparator4, Me.ToolStripSeparator7, Me.ToolStripSplitButton1})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 378)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip1.Size = New System.Drawing.Size(784, 25)
        Me.ToolStrip1.TabIndex = 3
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'TSLblFallas
        '
        Me.TSLblFallas.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TSLblFallas.Name = "TSLblFallas"
        Me.TSLblFallas.Size = New System.Drawing.Size(36, 22)
        Me.TSLblFallas.Text = "Fallas"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 25)
        '
        'TSLblExistencias
        '
        Me.TSLblExistencias.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TSLblExistencias.Name = "TSLblExistencias"
        Me.TSLblExistencias.Size = New System.Drawing.Size(65, 22)
        Me.TSLblExistencias.Text = "Reposicion"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(32, 22)
        Me.ToolStripLabel1.Text = "Dias:"
        '
        'TSTBxPromdioDias
        '
        Me.TSTBxPromdioDias.BackColor = System.Drawing.Color.White
        Me.TSTBxPromdioDias.Enabled = False
        Me.TSTBxPromdioDias.Name = "TSTBxPromdioDias"
        Me.TSTBxPromdioDias.ReadOnly = True
        Me.TSTBxPromdioDias.Size = New System.Drawing.Size(50, 25)
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'lbldiassug
        '
        Me.lbldiassug.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lbldiassug.Name = "lbldiassug"
        Me.lbldiassug.Size = New System.Drawing.Size(55, 22)
        Me.lbldiassug.Text = "Dias Sug:"
        '
        'TSTBxDiasSugerido
        '
        Me.TSTBxDiasSugerido.BackColor = System.Drawing.Color.White
        Me.TSTBxDiasSugerido.Enabled = False
        Me.TSTBxDiasSugerido.Name = "TSTBxDiasSugerido"
        Me.TSTBxDiasSugerido.ReadOnly = True
        Me.TSTBxDiasSugerido.Size = New System.Drawing.Size(50, 25)
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'TSBtnSugerir
        '
        Me.TSBtnSugerir.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TSBtnSugerir.Image = CType(resources.GetObject("TSBtnSugerir.Image"), System.Drawing.Image)
        Me.TSBtnSugerir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSBtnSugerir.Name = "TSBtnSugerir"
        Me.TSBtnSugerir.Size = New System.Drawing.Size(48, 22)
        Me.TSBtnSugerir.Text = "Sugerir"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripSplitButton1
        '
        Me.ToolStripSplitButton1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ToolStripSplitButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripSplitButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ImprimirToolStripMenuItem})
        Me.ToolStripSplitButton1.Image = CType(resources.GetObject("ToolStripSplitButton1.Image"), System.Drawing.Image)
        Me.ToolStripSplitButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripSplitButton1.Name = "ToolStripSplitButton1"
        Me.ToolStripSplitButton1.Size = New System.Drawing.Size(73, 22)
        Me.ToolStripSplitButton1.Text = "Opciones"
        '
        'ImprimirToolStripMenuItem
        '
        Me.ImprimirToolStripMenuItem.Name = "ImprimirToolStripMenuItem"
        Me.ImprimirToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.ImprimirToolStripMenuItem.Text = "Imprimir"
        '
        'gpCabecera
        '
        Me.gpCabecera.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.gpCabecera.Controls.Add(Me.TableLayoutPanel2)
        Me.gpCabecera.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gpCabecera.Location = New System.Drawing.Point(787, 335)
        Me.gpCabecera.Name = "gpCabecera"
        Me.TableLayoutPanel1.SetRowSpan(Me.gpCabecera, 3)
        Me.gpCabecera.Size = New System.Drawing.Size(194, 185)
        Me.gpCabecera.TabIndex = 5
        Me.gpCabecera.TabStop = False
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.TableLayoutPanel2.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Inset
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.Label1, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label2, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label3, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.TxtNumeroOrden, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.TxtFechaOrden, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.TxtEstatus, 1, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.TxtProductos, 1, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.Label4, 0, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.Label5, 0, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.TxtMonto, 1, 4)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(6, 19)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 5
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(181, 138)
        Me.TableLayoutPanel2.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(7, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "NroOrden"
        '
        'Label2
        '
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(23, 35)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(37, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Fecha"
        '
        'Label3
        '
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(18, 62)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(42, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Estatus"
        '
        'TxtNumeroOrden
        '
        Me.TxtNumeroOrden.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtNumeroOrden.BackColor = System.Drawing.Color.White
        Me.TxtNumeroOrden.Enabled = False
        Me.TxtNumeroOrden.Location = New System.Drawing.Point(68, 5)
        Me.TxtNumeroOrden.Name = "TxtNumeroOrden"
        Me.TxtNumeroOrden.Size = New System.Drawing.Size(108, 20)
        Me.TxtNumeroOrden.TabIndex = 4
        '
        'TxtFechaOrden
        '
        Me.TxtFechaOrden.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtFechaOrden.BackColor = System.Drawing.Color.White
        Me.TxtFechaOrden.Enabled = False
        Me.TxtFechaOrden.Location = New System.Drawing.Point(68, 32)
        Me.TxtFechaOrden.Name = "TxtFechaOrden"
        Me.TxtFechaOrden.Size = New System.Drawing.Size(108, 20)
        Me.TxtFechaOrden.TabIndex = 5
        '
        'TxtEstatus
        '
        Me.TxtEstatus.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtEstatus.BackColor = System.Drawing.Color.White
        Me.TxtEstatus.Enabled = False
        Me.TxtEstatus.Location = New System.Drawing.Point(68, 59)
        Me.TxtEstatus.Name = "TxtEstatus"
        Me.TxtEstatus.Size = New System.Drawing.Size(108, 20)
        Me.TxtEstatus.TabIndex = 6
        '
        'TxtProductos
        '
        Me.TxtProductos.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtProductos.BackColor = System.Drawing.Color.White
        Me.TxtProductos.Enabled = False
        Me.TxtProductos.Location = New System.Drawing.Point(68, 86)
        Me.TxtProductos.Name = "TxtProductos"
        Me.TxtProductos.Size = New System.Drawing.Size(108, 20)
        Me.TxtProductos.TabIndex = 7
        '
        'Label4
        '
        Me.Label4.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(23, 116)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(37, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Monto"
        '
        'Label5
        '
        Me.Label5.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(5, 89)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(55, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Productos"
        '
        'TxtMonto
        '
        Me.TxtMonto.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtMonto.BackColor = System.Drawing.Color.White
        Me.TxtMonto.Enabled = False
        Me.TxtMonto.Location = New System.Drawing.Point(68, 113)
        Me.TxtMonto.Name = "TxtMonto"
        Me.TxtMonto.Size = New System.Drawing.Size(108, 20)
        Me.TxtMonto.TabIndex = 9
        '
        'gpProveedores
        '
        Me.gpProveedores.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.gpProveedores.Controls.Add(Me.dgProveedores)
        Me.gpProveedores.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gpProveedores.Location = New System.Drawing.Point(3, 406)
        Me.gpProveedores.Name = "gpProveedores"
        Me.gpProveedores.Size = New System.Drawing.Size(778, 114)
        Me.gpProveedores.TabIndex = 4
        Me.gpProveedores.TabStop = False
        Me.gpProveedores.Text = "Proveedores"
        '
        'dgProveedores
        '
        Me.dgProveedores.AllowUserToAddRows = False
        Me.dgProveedores.AllowUserToDeleteRows = False
        Me.dgProveedores.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgProveedores.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.dgProveedores.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgProveedores.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.conSeleccionado, Me.colDesProd, Me.Column1, Me.Column2, Me.colPrecio, Me.colCantidad, Me.colProveedorId})
        Me.dgProveedores.ContextMenuStrip = Me.cstpMenuProveedor
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgProveedores.DefaultCellStyle = DataGridViewCellStyle14
        Me.dgProveedores.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgProveedores.Location = New System.Drawing.Point(3, 16)
        Me.dgProveedores.Name = "dgProveedores"
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle15.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgProveedores.RowHeadersDefaultCellStyle = DataGridViewCellStyle15
        Me.dgProveedores.RowHeadersVisible = False
        Me.dgProveedores.Size = New System.Drawing.Size(772, 95)
        Me.dgProveedores.TabIndex = 0
        '
        'conSeleccionado
        '
        Me.conSeleccionado.DataPropertyName = "Seleccionado"
        Me.conSeleccionado.HeaderText = ""
        Me.conSeleccionado.Name = "conSeleccionado"
        Me.conSeleccionado.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.conSeleccionado.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.conSeleccionado.Width = 30
        '
        'colDesProd
        '
        Me.colDesProd.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colDesProd.DataPropertyName = "ProveedorDescripcion"
        Me.colDesProd.HeaderText = "Proveedor"
        Me.colDesProd.Name = "colDesProd"
        Me.colDesProd.ReadOnly = True
        '
        'Column1
        '
        Me.Column1.DataPropertyName = "CostoBruto"
        DataGridViewCellStyle16.Format = "#,##0.00"
        Me.Column1.DefaultCellStyle = DataGridViewCellStyle16
        Me.Column1.HeaderText = "CostoBruto"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        '
        'Column2
        '
        Me.Column2.DataPropertyName = "Dcto"
        DataGridViewCellStyle17.Format = "#,##0.00"
        Me.Column2.DefaultCellStyle = DataGridViewCellStyle17
        Me.Column2.HeaderText = "Dcto"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        '
        'colPrecio
        '
        Me.colPrecio.DataPropertyName = "Precio"
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle18.Format = "#,##0.00"
        Me.colPrecio.DefaultCellStyle = DataGridViewCellStyle18
        Me.colPrecio.HeaderText = "CostoNeto"
        Me.colPrecio.Name = "colPrecio"
        Me.colPrecio.ReadOnly = True
        '
        'colCantidad
        '
        Me.colCantidad.DataPropertyName = "Cantidad"
        DataGridViewCellStyle19.Format = "n0"
        Me.colCantidad.DefaultCellStyle = DataGridViewCellStyle19
        Me.colCantidad.HeaderText = "Inventario"
        Me.colCantidad.Name = "colCantidad"
        Me.colCantidad.ReadOnly = True
        '
        'colProveedorId
        '
        Me.colProveedorId.DataPropertyName = "ProveedorId"
        Me.colProveedorId.HeaderText = "ProveedorID"
        Me.colProveedorId.Name = "colProveedorId"
        Me.colProveedorId.Visible = False
        '
        'cstpMenuProveedor
        '
        Me.cstpMenuProveedor.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MarcarTodosToolStripMenuProveedorItem, Me.DesmarcarTodosToolStripMenuProveedorItem, Me.FichaProveedorToolStripMenuItem1})
        Me.cstpMenuProveedor.Name = "cstpMenu"
        Me.cstpMenuProveedor.Size = New System.Drawing.Size(166, 70)
        '
        'MarcarTodosToolStripMenuProveedorItem
        '
        Me.MarcarTodosToolStripMenuProveedorItem.Name = "MarcarTodosToolStripMenuProveedorItem"
        Me.MarcarTodosToolStripMenuProveedorItem.Size = New System.Drawing.Size(165, 22)
        Me.MarcarTodosToolStripMenuProveedorItem.Text = "Marcar Todos"
        '
        'DesmarcarTodosToolStripMenuProveedorItem
        '
        Me.DesmarcarTodosToolStripMenuProveedorItem.Name = "DesmarcarTodosToolStripMenuProveedorItem"
        Me.DesmarcarTodosToolStripMenuProveedorItem.Size = New System.Drawing.Size(165, 22)
        Me.DesmarcarTodosToolStripMenuProveedorItem.Text = "Desmarcar Todos"
        '
        'FichaProveedorToolStripMenuItem1
        '
        Me.FichaProveedorToolStripMenuItem1.Name = "FichaProveedorToolStripMenuItem1"
        Me.FichaProveedorToolStripMenuItem1.Size = New System.Drawing.Size(165, 22)
        Me.FichaProveedorToolStripMenuItem1.Text = "Ficha Proveedor"
        '
        'MenuMaestro1
        '
        Me.MenuMaestro1.BackColor = System.Drawing.Color.LightSteelBlue
        Me.MenuMaestro1.Dock = System.Windows.Forms.DockStyle.Top
        Me.MenuMaestro1.Location = New System.Drawing.Point(0, 0)
        Me.MenuMaestro1.Name = "MenuMaestro1"
        Me.MenuMaestro1.Size = New System.Drawing.Size(984, 24)
        Me.MenuMaestro1.TabIndex = 0
        '
        'frmOrdenCompra2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(984, 547)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.MenuMaestro1)
        Me.MinimumSize = New System.Drawing.Size(1000, 585)
        Me.Name = "frmOrdenCompra2"
        Me.Text = "Orden Compra"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.gpProductos.ResumeLayout(False)
        CType(Me.dgProductos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cstpMenu.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.gpCabecera.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.gpProveedores.ResumeLayout(False)
        CType(Me.dgProveedores, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cstpMenuProveedor.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
