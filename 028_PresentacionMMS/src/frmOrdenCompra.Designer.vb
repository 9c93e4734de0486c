Partial Class frmOrdenCompra
    Inherits Presentacion.Plantilla.FrmPlantilla

    Friend WithEvents dgProductos As System.Windows.Forms.DataGridView
    Friend WithEvents MenuMaestro1 As Presentacion.Plantilla.MenuMaestro
    Friend WithEvents MenuInsertarSuprimir1 As Presentacion.Plantilla.MenuInsertarSuprimir
    Friend WithEvents gpDescuentos As System.Windows.Forms.GroupBox
    Friend WithEvents dgDescuentos As System.Windows.Forms.DataGridView
    Friend WithEvents tlpPrincipal As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents InfoProducto As System.Windows.Forms.StatusStrip
    Friend WithEvents InfoTipoFalla As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents valorInfoTipoFalla As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents InfoTipoReposicion As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents valorInfoTipoReposicion As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TableLayoutPanel6 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents infoDescuento As System.Windows.Forms.StatusStrip
    Friend WithEvents InfoTipoDesc As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents valorInfoTipoDesc As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TabProductos As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents dgTransito As System.Windows.Forms.DataGridView
    Friend WithEvents infoItems As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents infoTransito As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents infoUniEmpaque As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents valorinfoUniEmpaque As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TableLayoutPanel7 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents dgOrdenes As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents tsmFallas As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmRefuerzo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmVentas As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents gpSugerir As System.Windows.Forms.GroupBox
    Friend WithEvents lblDiasDe As System.Windows.Forms.Label
    Friend WithEvents nudDias As System.Windows.Forms.NumericUpDown
    Friend WithEvents btnDias As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents dgTransitoCab As System.Windows.Forms.DataGridView
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel8 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents LiberarTransitoToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents lblDiasPromedioVentas As System.Windows.Forms.Label
    Friend WithEvents nudDiasPromedio As System.Windows.Forms.NumericUpDown
    Friend WithEvents tsmEspecial As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tlDatosOrden As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblSubTotal As System.Windows.Forms.Label

    ''' <summary>
    ''' Creates the order's controls: the order header, and the tabs of products with their
    ''' suppliers and discounts, of goods in transit, and of the orders by branch.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.dgProductos = New System.Windows.Forms.DataGridView()
        Me.MenuMaestro1 = New Presentacion.Plantilla.MenuMaestro()
        Me.MenuInsertarSuprimir1 = New Presentacion.Plantilla.MenuInsertarSuprimir()
        Me.gpDescuentos = New System.Windows.Forms.GroupBox()
        Me.dgDescuentos = New System.Windows.Forms.DataGridView()
        Me.tlpPrincipal = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.InfoProducto = New System.Windows.Forms.StatusStrip()
        Me.InfoTipoFalla = New System.Windows.Forms.ToolStripStatusLabel()
        Me.valorInfoTipoFalla = New System.Windows.Forms.ToolStripStatusLabel()
        Me.InfoTipoReposicion = New System.Windows.Forms.ToolStripStatusLabel()
        Me.valorInfoTipoReposicion = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel()
        Me.infoDescuento = New System.Windows.Forms.StatusStrip()
        Me.InfoTipoDesc = New System.Windows.Forms.ToolStripStatusLabel()
        Me.valorInfoTipoDesc = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TabProductos = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.dgTransito = New System.Windows.Forms.DataGridView()
        Me.infoItems = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.infoTransito = New System.Windows.Forms.ToolStripStatusLabel()
        Me.infoUniEmpaque = New System.Windows.Forms.ToolStripStatusLabel()
        Me.valorinfoUniEmpaque = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel7 = New System.Windows.Forms.TableLayoutPanel()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.dgOrdenes = New System.Windows.Forms.DataGridView()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.tsmFallas = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmRefuerzo = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmVentas = New System.Windows.Forms.ToolStripMenuItem()
        Me.gpSugerir = New System.Windows.Forms.GroupBox()
        Me.lblDiasDe = New System.Windows.Forms.Label()
        Me.nudDias = New System.Windows.Forms.NumericUpDown()
        Me.btnDias = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.dgTransitoCab = New System.Windows.Forms.DataGridView()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel8 = New System.Windows.Forms.TableLayoutPanel()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.LiberarTransitoToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.lblDiasPromedioVentas = New System.Windows.Forms.Label()
        Me.nudDiasPromedio = New System.Windows.Forms.NumericUpDown()
        Me.tsmEspecial = New System.Windows.Forms.ToolStripMenuItem()
        Me.tlDatosOrden = New System.Windows.Forms.TableLayoutPanel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblSubTotal = New System.Windows.Forms.Label()
        Me.lblTotal = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblNumeroOrden = New System.Windows.Forms.Label()
        Me.lblEstatus = New System.Windows.Forms.Label()
        Me.lblFechaOrden = New System.Windows.Forms.Label()
        Me.lblRenglones = New System.Windows.Forms.Label()
        Me.lblUnidades = New System.Windows.Forms.Label()
        Me.lblMonto = New System.Windows.Forms.Label()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column28 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.dgDetalleOrden = New System.Windows.Forms.DataGridView()
        Me.Column25 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column26 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column27 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.dgOrdenesProv = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column30 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column29 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Total = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column24 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column31 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TableLayoutPanel9 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel()
        Me.gpComprasProveedor = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel10 = New System.Windows.Forms.TableLayoutPanel()
        Me.dgProveedores = New System.Windows.Forms.DataGridView()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCantidadp = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.infoProveedor = New System.Windows.Forms.StatusStrip()
        Me.infoRefProducto = New System.Windows.Forms.ToolStripStatusLabel()
        Me.valorinfoRefProducto = New System.Windows.Forms.ToolStripStatusLabel()
        Me.btnDctoLote = New System.Windows.Forms.Button()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel11 = New System.Windows.Forms.TableLayoutPanel()
        Me.dgProveedorSede = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TableLayoutPanel12 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TbxProveedor = New System.Windows.Forms.TextBox()
        CType(Me.dgProductos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgDescuentos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgTransito, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgOrdenes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudDias, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgTransitoCab, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudDiasPromedio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgDetalleOrden, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgOrdenesProv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgProveedores, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgProveedorSede, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpDescuentos.SuspendLayout()
        Me.tlpPrincipal.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.InfoProducto.SuspendLayout()
        Me.TableLayoutPanel6.SuspendLayout()
        Me.infoDescuento.SuspendLayout()
        Me.TabProductos.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TableLayoutPanel7.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.gpSugerir.SuspendLayout()
        Me.TableLayoutPanel8.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.tlDatosOrden.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.TableLayoutPanel9.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        Me.gpComprasProveedor.SuspendLayout()
        Me.TableLayoutPanel10.SuspendLayout()
        Me.infoProveedor.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.TableLayoutPanel11.SuspendLayout()
        Me.TableLayoutPanel12.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgProductos
        '
        Me.dgProductos.AllowUserToAddRows = False
        Me.dgProductos.AllowUserToDeleteRows = False
        Me.dgProductos.RowHeadersVisible = False
        Me.dgProductos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgProductos.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgProductos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgProductos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column12, Me.Column14, Me.Column31, Me.Column3, Me.Column10, Me.Column13, Me.Column6, Me.Column7, Me.Column5})
        Me.dgProductos.Name = "dgProductos"
        Me.dgProductos.TabIndex = 0
        '
        'MenuMaestro1
        '
        Me.MenuMaestro1.Dock = System.Windows.Forms.DockStyle.Top
        Me.MenuMaestro1.Name = "MenuMaestro1"
        Me.MenuMaestro1.TabIndex = 1
        '
        'MenuInsertarSuprimir1
        '
        Me.MenuInsertarSuprimir1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.MenuInsertarSuprimir1.Name = "MenuInsertarSuprimir1"
        Me.MenuInsertarSuprimir1.TabIndex = 2
        '
        'gpDescuentos
        '
        Me.gpDescuentos.Controls.Add(Me.TableLayoutPanel2)
        Me.gpDescuentos.Text = "Descuentos"
        Me.gpDescuentos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gpDescuentos.Name = "gpDescuentos"
        Me.gpDescuentos.TabIndex = 3
        '
        'dgDescuentos
        '
        Me.dgDescuentos.AllowUserToAddRows = False
        Me.dgDescuentos.AllowUserToDeleteRows = False
        Me.dgDescuentos.RowHeadersVisible = False
        Me.dgDescuentos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgDescuentos.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgDescuentos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgDescuentos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column17, Me.Column18, Me.Column19, Me.Column20})
        Me.dgDescuentos.Name = "dgDescuentos"
        Me.dgDescuentos.TabIndex = 4
        '
        'tlpPrincipal
        '
        Me.tlpPrincipal.Controls.Add(Me.tlDatosOrden, 0, 0)
        Me.tlpPrincipal.Controls.Add(Me.TabProductos, 0, 1)
        Me.tlpPrincipal.ColumnCount = 1
        Me.tlpPrincipal.RowCount = 2
        Me.tlpPrincipal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpPrincipal.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpPrincipal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tlpPrincipal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpPrincipal.Name = "tlpPrincipal"
        Me.tlpPrincipal.TabIndex = 5
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.Controls.Add(Me.TableLayoutPanel1, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.GroupBox5, 1, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.GroupBox1, 0, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.TableLayoutPanel6, 1, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.StatusStrip1, 0, 2)
        Me.TableLayoutPanel4.ColumnCount = 2
        Me.TableLayoutPanel4.RowCount = 3
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 60.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel4.SetColumnSpan(Me.StatusStrip1, 2)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.TabIndex = 6
        '
        'InfoProducto
        '
        Me.InfoProducto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.InfoProducto.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.InfoTipoFalla, Me.valorInfoTipoFalla, Me.InfoTipoReposicion, Me.valorInfoTipoReposicion})
        Me.InfoProducto.Name = "InfoProducto"
        Me.InfoProducto.TabIndex = 7
        '
        'InfoTipoFalla
        '
        Me.InfoTipoFalla.Text = "Tipo Falla:"
        Me.InfoTipoFalla.Name = "InfoTipoFalla"
        '
        'valorInfoTipoFalla
        '
        Me.valorInfoTipoFalla.Name = "valorInfoTipoFalla"
        '
        'InfoTipoReposicion
        '
        Me.InfoTipoReposicion.Text = "Tipo Reposición:"
        Me.InfoTipoReposicion.Name = "InfoTipoReposicion"
        '
        'valorInfoTipoReposicion
        '
        Me.valorInfoTipoReposicion.Name = "valorInfoTipoReposicion"
        '
        'TableLayoutPanel6
        '
        Me.TableLayoutPanel6.Controls.Add(Me.gpComprasProveedor, 0, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.gpDescuentos, 0, 1)
        Me.TableLayoutPanel6.ColumnCount = 1
        Me.TableLayoutPanel6.RowCount = 2
        Me.TableLayoutPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 60.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        Me.TableLayoutPanel6.TabIndex = 8
        '
        'infoDescuento
        '
        Me.infoDescuento.Dock = System.Windows.Forms.DockStyle.Fill
        Me.infoDescuento.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.InfoTipoDesc, Me.valorInfoTipoDesc})
        Me.infoDescuento.Name = "infoDescuento"
        Me.infoDescuento.TabIndex = 9
        '
        'InfoTipoDesc
        '
        Me.InfoTipoDesc.Text = "Descuento:"
        Me.InfoTipoDesc.Name = "InfoTipoDesc"
        '
        'valorInfoTipoDesc
        '
        Me.valorInfoTipoDesc.Name = "valorInfoTipoDesc"
        '
        'TabProductos
        '
        Me.TabProductos.Controls.Add(Me.TabPage1)
        Me.TabProductos.Controls.Add(Me.TabPage2)
        Me.TabProductos.Controls.Add(Me.TabPage3)
        Me.TabProductos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabProductos.Name = "TabProductos"
        Me.TabProductos.TabIndex = 10
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.TableLayoutPanel4)
        Me.TabPage1.Text = "Productos"
        Me.TabPage1.UseVisualStyleBackColor = True
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.TabIndex = 11
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.TableLayoutPanel8)
        Me.TabPage2.Text = "Tránsito"
        Me.TabPage2.UseVisualStyleBackColor = True
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.TabIndex = 12
        '
        'dgTransito
        '
        Me.dgTransito.AllowUserToAddRows = False
        Me.dgTransito.AllowUserToDeleteRows = False
        Me.dgTransito.RowHeadersVisible = False
        Me.dgTransito.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgTransito.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgTransito.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgTransito.ReadOnly = True
        Me.dgTransito.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn6})
        Me.dgTransito.Name = "dgTransito"
        Me.dgTransito.TabIndex = 13
        '
        'infoItems
        '
        Me.infoItems.Text = "Items:"
        Me.infoItems.Name = "infoItems"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Controls.Add(Me.MenuStrip1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.gpSugerir, 1, 0)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel1.AutoSize = True
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.TabIndex = 14
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.infoItems, Me.ToolStripStatusLabel1, Me.infoTransito, Me.infoUniEmpaque, Me.valorinfoUniEmpaque})
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.TabIndex = 15
        '
        'infoTransito
        '
        Me.infoTransito.Text = "Tránsito:"
        Me.infoTransito.Name = "infoTransito"
        '
        'infoUniEmpaque
        '
        Me.infoUniEmpaque.Text = "Unidad de Empaque:"
        Me.infoUniEmpaque.Name = "infoUniEmpaque"
        '
        'valorinfoUniEmpaque
        '
        Me.valorinfoUniEmpaque.Name = "valorinfoUniEmpaque"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.TableLayoutPanel7)
        Me.TabPage3.Text = "Órdenes por Sede"
        Me.TabPage3.UseVisualStyleBackColor = True
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.TabIndex = 16
        '
        'TableLayoutPanel7
        '
        Me.TableLayoutPanel7.Controls.Add(Me.GroupBox2, 0, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.TableLayoutPanel3, 1, 0)
        Me.TableLayoutPanel7.ColumnCount = 2
        Me.TableLayoutPanel7.RowCount = 1
        Me.TableLayoutPanel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel7.Name = "TableLayoutPanel7"
        Me.TableLayoutPanel7.TabIndex = 17
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.dgOrdenes)
        Me.GroupBox2.Text = "Órdenes"
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabIndex = 18
        '
        'dgOrdenes
        '
        Me.dgOrdenes.AllowUserToAddRows = False
        Me.dgOrdenes.AllowUserToDeleteRows = False
        Me.dgOrdenes.RowHeadersVisible = False
        Me.dgOrdenes.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgOrdenes.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgOrdenes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgOrdenes.ReadOnly = True
        Me.dgOrdenes.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.Column28, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.Column11, Me.Column15})
        Me.dgOrdenes.Name = "dgOrdenes"
        Me.dgOrdenes.TabIndex = 19
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TableLayoutPanel5)
        Me.GroupBox1.Text = "Productos"
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabIndex = 20
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmFallas, Me.tsmRefuerzo, Me.tsmVentas, Me.tsmEspecial})
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.TabIndex = 21
        '
        'tsmFallas
        '
        Me.tsmFallas.Text = "Fallas"
        Me.tsmFallas.Name = "tsmFallas"
        '
        'tsmRefuerzo
        '
        Me.tsmRefuerzo.Text = "Refuerzo"
        Me.tsmRefuerzo.Name = "tsmRefuerzo"
        '
        'tsmVentas
        '
        Me.tsmVentas.Text = "Ventas"
        Me.tsmVentas.Name = "tsmVentas"
        '
        'gpSugerir
        '
        Me.gpSugerir.Controls.Add(Me.TableLayoutPanel9)
        Me.gpSugerir.Text = "Sugerir"
        Me.gpSugerir.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gpSugerir.Height = 50
        Me.gpSugerir.Name = "gpSugerir"
        Me.gpSugerir.TabIndex = 22
        '
        'lblDiasDe
        '
        Me.lblDiasDe.AutoSize = True
        Me.lblDiasDe.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblDiasDe.Text = "Dias de Ventas"
        Me.lblDiasDe.Name = "lblDiasDe"
        Me.lblDiasDe.TabIndex = 23
        '
        'nudDias
        '
        Me.nudDias.Maximum = New Decimal(New Integer() {365, 0, 0, 0})
        Me.nudDias.Name = "nudDias"
        Me.nudDias.TabIndex = 24
        '
        'btnDias
        '
        Me.btnDias.Text = "Sugerir"
        Me.btnDias.AutoSize = True
        Me.btnDias.Name = "btnDias"
        Me.btnDias.TabIndex = 25
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label7.Text = "Productos en Tránsito"
        Me.Label7.Name = "Label7"
        Me.Label7.TabIndex = 26
        '
        'dgTransitoCab
        '
        Me.dgTransitoCab.AllowUserToAddRows = False
        Me.dgTransitoCab.AllowUserToDeleteRows = False
        Me.dgTransitoCab.RowHeadersVisible = False
        Me.dgTransitoCab.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgTransitoCab.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgTransitoCab.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgTransitoCab.ReadOnly = True
        Me.dgTransitoCab.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column22, Me.Column23, Me.Column24})
        Me.dgTransitoCab.Name = "dgTransitoCab"
        Me.dgTransitoCab.TabIndex = 27
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label6.Text = "Órdenes en Tránsito"
        Me.Label6.Name = "Label6"
        Me.Label6.TabIndex = 28
        '
        'TableLayoutPanel8
        '
        Me.TableLayoutPanel8.Controls.Add(Me.ToolStrip1, 0, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.Label6, 0, 1)
        Me.TableLayoutPanel8.Controls.Add(Me.dgTransitoCab, 0, 2)
        Me.TableLayoutPanel8.Controls.Add(Me.Label7, 0, 3)
        Me.TableLayoutPanel8.Controls.Add(Me.dgTransito, 0, 4)
        Me.TableLayoutPanel8.ColumnCount = 1
        Me.TableLayoutPanel8.RowCount = 5
        Me.TableLayoutPanel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel8.Name = "TableLayoutPanel8"
        Me.TableLayoutPanel8.TabIndex = 29
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LiberarTransitoToolStripButton})
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.TabIndex = 30
        '
        'LiberarTransitoToolStripButton
        '
        Me.LiberarTransitoToolStripButton.Text = "Liberar Tránsito"
        Me.LiberarTransitoToolStripButton.Name = "LiberarTransitoToolStripButton"
        '
        'lblDiasPromedioVentas
        '
        Me.lblDiasPromedioVentas.AutoSize = True
        Me.lblDiasPromedioVentas.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblDiasPromedioVentas.Text = "Dias Promedio de Ventas"
        Me.lblDiasPromedioVentas.Name = "lblDiasPromedioVentas"
        Me.lblDiasPromedioVentas.TabIndex = 31
        '
        'nudDiasPromedio
        '
        Me.nudDiasPromedio.Maximum = New Decimal(New Integer() {365, 0, 0, 0})
        Me.nudDiasPromedio.Name = "nudDiasPromedio"
        Me.nudDiasPromedio.TabIndex = 32
        '
        'tsmEspecial
        '
        Me.tsmEspecial.Text = "Especial"
        Me.tsmEspecial.Name = "tsmEspecial"
        '
        'tlDatosOrden
        '
        Me.tlDatosOrden.Controls.Add(Me.Label1, 0, 0)
        Me.tlDatosOrden.Controls.Add(Me.lblNumeroOrden, 1, 0)
        Me.tlDatosOrden.Controls.Add(Me.Label2, 2, 0)
        Me.tlDatosOrden.Controls.Add(Me.lblEstatus, 3, 0)
        Me.tlDatosOrden.Controls.Add(Me.Label5, 4, 0)
        Me.tlDatosOrden.Controls.Add(Me.lblFechaOrden, 5, 0)
        Me.tlDatosOrden.Controls.Add(Me.Label4, 6, 0)
        Me.tlDatosOrden.Controls.Add(Me.lblRenglones, 7, 0)
        Me.tlDatosOrden.Controls.Add(Me.Label3, 8, 0)
        Me.tlDatosOrden.Controls.Add(Me.lblUnidades, 9, 0)
        Me.tlDatosOrden.Controls.Add(Me.lblSubTotal, 10, 0)
        Me.tlDatosOrden.Controls.Add(Me.lblMonto, 11, 0)
        Me.tlDatosOrden.Controls.Add(Me.lblTotal, 12, 0)
        Me.tlDatosOrden.ColumnCount = 10
        Me.tlDatosOrden.RowCount = 1
        Me.tlDatosOrden.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlDatosOrden.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tlDatosOrden.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tlDatosOrden.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tlDatosOrden.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tlDatosOrden.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tlDatosOrden.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tlDatosOrden.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tlDatosOrden.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tlDatosOrden.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tlDatosOrden.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tlDatosOrden.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tlDatosOrden.AutoSize = True
        Me.tlDatosOrden.ColumnCount = 13
        Me.tlDatosOrden.Name = "tlDatosOrden"
        Me.tlDatosOrden.TabIndex = 33
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1.Text = "Orden N°"
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 34
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label2.Text = "Estatus"
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 35
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label5.Text = "Fecha"
        Me.Label5.Name = "Label5"
        Me.Label5.TabIndex = 36
        '
        'lblSubTotal
        '
        Me.lblSubTotal.AutoSize = True
        Me.lblSubTotal.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblSubTotal.Text = "Monto"
        Me.lblSubTotal.Name = "lblSubTotal"
        Me.lblSubTotal.TabIndex = 37
        '
        'lblTotal
        '
        Me.lblTotal.AutoSize = True
        Me.lblTotal.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblTotal.Text = ""
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.TabIndex = 38
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label4.Text = "Renglones"
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 39
        '
        'lblNumeroOrden
        '
        Me.lblNumeroOrden.AutoSize = True
        Me.lblNumeroOrden.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblNumeroOrden.Text = "0"
        Me.lblNumeroOrden.Name = "lblNumeroOrden"
        Me.lblNumeroOrden.TabIndex = 40
        '
        'lblEstatus
        '
        Me.lblEstatus.AutoSize = True
        Me.lblEstatus.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblEstatus.Text = "0"
        Me.lblEstatus.Name = "lblEstatus"
        Me.lblEstatus.TabIndex = 41
        '
        'lblFechaOrden
        '
        Me.lblFechaOrden.AutoSize = True
        Me.lblFechaOrden.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblFechaOrden.Text = "0"
        Me.lblFechaOrden.Name = "lblFechaOrden"
        Me.lblFechaOrden.TabIndex = 42
        '
        'lblRenglones
        '
        Me.lblRenglones.AutoSize = True
        Me.lblRenglones.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblRenglones.Text = "0"
        Me.lblRenglones.Name = "lblRenglones"
        Me.lblRenglones.TabIndex = 43
        '
        'lblUnidades
        '
        Me.lblUnidades.AutoSize = True
        Me.lblUnidades.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblUnidades.Text = "0"
        Me.lblUnidades.Name = "lblUnidades"
        Me.lblUnidades.TabIndex = 44
        '
        'lblMonto
        '
        Me.lblMonto.AutoSize = True
        Me.lblMonto.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblMonto.Text = "0.00"
        Me.lblMonto.Name = "lblMonto"
        Me.lblMonto.TabIndex = 45
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.Controls.Add(Me.GroupBox4, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.GroupBox3, 0, 1)
        Me.TableLayoutPanel3.ColumnCount = 1
        Me.TableLayoutPanel3.RowCount = 2
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.TabIndex = 46
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.Controls.Add(Me.dgDescuentos, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.infoDescuento, 0, 1)
        Me.TableLayoutPanel2.ColumnCount = 1
        Me.TableLayoutPanel2.RowCount = 2
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.TabIndex = 47
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "Orden"
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "Id"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        '
        'Column28
        '
        Me.Column28.HeaderText = "Fecha"
        Me.Column28.DataPropertyName = "Fecha"
        Me.Column28.Name = "Column28"
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Proveedor"
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "ProveedorDescripcion"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "Sede"
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "SedeDescripcion"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        '
        'Column11
        '
        Me.Column11.HeaderText = "Unidades"
        Me.Column11.DataPropertyName = "TotalUnidades"
        Me.Column11.Name = "Column11"
        '
        'Column15
        '
        Me.Column15.HeaderText = "Total"
        Me.Column15.DataPropertyName = "Total"
        Me.Column15.Name = "Column15"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.dgDetalleOrden)
        Me.GroupBox3.Text = "Detalle de la Orden"
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.TabIndex = 48
        '
        'dgDetalleOrden
        '
        Me.dgDetalleOrden.AllowUserToAddRows = False
        Me.dgDetalleOrden.AllowUserToDeleteRows = False
        Me.dgDetalleOrden.RowHeadersVisible = False
        Me.dgDetalleOrden.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgDetalleOrden.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgDetalleOrden.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgDetalleOrden.ReadOnly = True
        Me.dgDetalleOrden.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column25, Me.Column26, Me.Column27})
        Me.dgDetalleOrden.Name = "dgDetalleOrden"
        Me.dgDetalleOrden.TabIndex = 49
        '
        'Column25
        '
        Me.Column25.HeaderText = "Código"
        Me.Column25.DataPropertyName = "ProductoCodigo"
        Me.Column25.Name = "Column25"
        '
        'Column26
        '
        Me.Column26.HeaderText = "Producto"
        Me.Column26.DataPropertyName = "ProductoDescripcion"
        Me.Column26.Name = "Column26"
        '
        'Column27
        '
        Me.Column27.HeaderText = "Cantidad"
        Me.Column27.DataPropertyName = "CantidadSolicitada"
        Me.Column27.Name = "Column27"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.dgOrdenesProv)
        Me.GroupBox4.Text = "Órdenes del Proveedor"
        Me.GroupBox4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.TabIndex = 50
        '
        'dgOrdenesProv
        '
        Me.dgOrdenesProv.AllowUserToAddRows = False
        Me.dgOrdenesProv.AllowUserToDeleteRows = False
        Me.dgOrdenesProv.RowHeadersVisible = False
        Me.dgOrdenesProv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgOrdenesProv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgOrdenesProv.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgOrdenesProv.ReadOnly = True
        Me.dgOrdenesProv.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn7, Me.Column30, Me.Column29, Me.Total})
        Me.dgOrdenesProv.Name = "dgOrdenesProv"
        Me.dgOrdenesProv.TabIndex = 51
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "Orden"
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "Id"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "Fecha"
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "Fecha"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        '
        'Column30
        '
        Me.Column30.HeaderText = "Proveedor"
        Me.Column30.DataPropertyName = "ProveedorDescripcion"
        Me.Column30.Name = "Column30"
        '
        'Column29
        '
        Me.Column29.HeaderText = "Sede"
        Me.Column29.DataPropertyName = "SedeDescripcion"
        Me.Column29.Name = "Column29"
        '
        'Total
        '
        Me.Total.HeaderText = "Total"
        Me.Total.DataPropertyName = "Total"
        Me.Total.Name = "Total"
        '
        'Column22
        '
        Me.Column22.HeaderText = "Orden"
        Me.Column22.DataPropertyName = "Id"
        Me.Column22.Name = "Column22"
        '
        'Column23
        '
        Me.Column23.HeaderText = "Fecha"
        Me.Column23.DataPropertyName = "Fecha"
        Me.Column23.Name = "Column23"
        '
        'Column24
        '
        Me.Column24.HeaderText = "Proveedor"
        Me.Column24.DataPropertyName = "ProveedorDescripcion"
        Me.Column24.Name = "Column24"
        '
        'Column1
        '
        Me.Column1.HeaderText = "Código"
        Me.Column1.DataPropertyName = "ProductoCodigo"
        Me.Column1.ReadOnly = True
        Me.Column1.Name = "Column1"
        '
        'Column12
        '
        Me.Column12.HeaderText = "Producto"
        Me.Column12.DataPropertyName = "ProductoDescripcion"
        Me.Column12.ReadOnly = True
        Me.Column12.Name = "Column12"
        '
        'Column14
        '
        Me.Column14.HeaderText = "Existencia"
        Me.Column14.DataPropertyName = "InventarioExistencia"
        Me.Column14.ReadOnly = True
        Me.Column14.Name = "Column14"
        '
        'Column31
        '
        Me.Column31.HeaderText = "Mínimo"
        Me.Column31.DataPropertyName = "InventarioStockMin"
        Me.Column31.ReadOnly = True
        Me.Column31.Name = "Column31"
        '
        'Column3
        '
        Me.Column3.HeaderText = "Máximo"
        Me.Column3.DataPropertyName = "InventarioStockMax"
        Me.Column3.ReadOnly = True
        Me.Column3.Name = "Column3"
        '
        'Column10
        '
        Me.Column10.HeaderText = "Sugerido"
        Me.Column10.DataPropertyName = "CantidadSugerida"
        Me.Column10.ReadOnly = True
        Me.Column10.Name = "Column10"
        '
        'Column13
        '
        Me.Column13.HeaderText = "Tránsito"
        Me.Column13.DataPropertyName = "CantidadTransito"
        Me.Column13.ReadOnly = True
        Me.Column13.Name = "Column13"
        '
        'Column6
        '
        Me.Column6.HeaderText = "Cantidad"
        Me.Column6.DataPropertyName = "CantidadSolicitada"
        Me.Column6.Name = "CantidadResumen"
        '
        'Column7
        '
        Me.Column7.HeaderText = "Costo Neto"
        Me.Column7.DataPropertyName = "CostoNeto"
        Me.Column7.ReadOnly = True
        Me.Column7.Name = "Column7"
        '
        'Column5
        '
        Me.Column5.HeaderText = "Total"
        Me.Column5.DataPropertyName = "TotalNeto"
        Me.Column5.ReadOnly = True
        Me.Column5.Name = "Column5"
        '
        'Column17
        '
        Me.Column17.HeaderText = "Descuento"
        Me.Column17.DataPropertyName = "Descripcion"
        Me.Column17.ReadOnly = True
        Me.Column17.Name = "Column17"
        '
        'Column18
        '
        Me.Column18.HeaderText = "Valor"
        Me.Column18.DataPropertyName = "Valor"
        Me.Column18.Name = "Column18"
        '
        'Column19
        '
        Me.Column19.HeaderText = "Monto"
        Me.Column19.DataPropertyName = "Monto"
        Me.Column19.ReadOnly = True
        Me.Column19.Name = "Column19"
        '
        'Column20
        '
        Me.Column20.HeaderText = "Código"
        Me.Column20.DataPropertyName = "CodigoDescuento"
        Me.Column20.ReadOnly = True
        Me.Column20.Name = "Column20"
        '
        'TableLayoutPanel9
        '
        Me.TableLayoutPanel9.Controls.Add(Me.lblDiasDe, 0, 0)
        Me.TableLayoutPanel9.Controls.Add(Me.nudDias, 1, 0)
        Me.TableLayoutPanel9.Controls.Add(Me.lblDiasPromedioVentas, 2, 0)
        Me.TableLayoutPanel9.Controls.Add(Me.nudDiasPromedio, 3, 0)
        Me.TableLayoutPanel9.Controls.Add(Me.btnDias, 4, 0)
        Me.TableLayoutPanel9.ColumnCount = 5
        Me.TableLayoutPanel9.RowCount = 1
        Me.TableLayoutPanel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel9.Name = "TableLayoutPanel9"
        Me.TableLayoutPanel9.TabIndex = 52
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label3.Text = "Unidades"
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 53
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.Controls.Add(Me.dgProductos, 0, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.InfoProducto, 0, 1)
        Me.TableLayoutPanel5.ColumnCount = 1
        Me.TableLayoutPanel5.RowCount = 2
        Me.TableLayoutPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.TabIndex = 54
        '
        'gpComprasProveedor
        '
        Me.gpComprasProveedor.Controls.Add(Me.TableLayoutPanel10)
        Me.gpComprasProveedor.Text = "Compras por Proveedor"
        Me.gpComprasProveedor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gpComprasProveedor.Name = "gpComprasProveedor"
        Me.gpComprasProveedor.TabIndex = 55
        '
        'TableLayoutPanel10
        '
        Me.TableLayoutPanel10.Controls.Add(Me.dgProveedores, 0, 0)
        Me.TableLayoutPanel10.Controls.Add(Me.infoProveedor, 0, 1)
        Me.TableLayoutPanel10.Controls.Add(Me.btnDctoLote, 0, 2)
        Me.TableLayoutPanel10.ColumnCount = 1
        Me.TableLayoutPanel10.RowCount = 3
        Me.TableLayoutPanel10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel10.Name = "TableLayoutPanel10"
        Me.TableLayoutPanel10.TabIndex = 56
        '
        'dgProveedores
        '
        Me.dgProveedores.AllowUserToAddRows = False
        Me.dgProveedores.AllowUserToDeleteRows = False
        Me.dgProveedores.RowHeadersVisible = False
        Me.dgProveedores.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgProveedores.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgProveedores.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgProveedores.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column4, Me.Column9, Me.colCantidadp, Me.Column8, Me.Column2, Me.Column16, Me.Column21})
        Me.dgProveedores.Name = "dgProveedores"
        Me.dgProveedores.TabIndex = 57
        '
        'Column4
        '
        Me.Column4.HeaderText = "Proveedor"
        Me.Column4.DataPropertyName = "ProveedorDescripcion"
        Me.Column4.ReadOnly = True
        Me.Column4.Name = "Column4"
        '
        'Column9
        '
        Me.Column9.HeaderText = "Sede"
        Me.Column9.DataPropertyName = "SedeDescripcion"
        Me.Column9.ReadOnly = True
        Me.Column9.Name = "Column9"
        '
        'colCantidadp
        '
        Me.colCantidadp.HeaderText = "Cantidad"
        Me.colCantidadp.DataPropertyName = "CantidadSolicitada"
        Me.colCantidadp.Name = "colCantidadp"
        '
        'Column8
        '
        Me.Column8.HeaderText = "Existencia"
        Me.Column8.DataPropertyName = "InventarioExistencia"
        Me.Column8.ReadOnly = True
        Me.Column8.Name = "Column8"
        '
        'Column2
        '
        Me.Column2.HeaderText = "Precio"
        Me.Column2.DataPropertyName = "InventarioPrecio"
        Me.Column2.ReadOnly = True
        Me.Column2.Name = "Column2"
        '
        'Column16
        '
        Me.Column16.HeaderText = "Precio Neto"
        Me.Column16.DataPropertyName = "PrecioNeto"
        Me.Column16.ReadOnly = True
        Me.Column16.Name = "Column16"
        '
        'Column21
        '
        Me.Column21.HeaderText = "Neto Empaque"
        Me.Column21.DataPropertyName = "PrecioNetoEmpaque"
        Me.Column21.ReadOnly = True
        Me.Column21.Name = "Column21"
        '
        'infoProveedor
        '
        Me.infoProveedor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.infoProveedor.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.infoRefProducto, Me.valorinfoRefProducto})
        Me.infoProveedor.Name = "infoProveedor"
        Me.infoProveedor.TabIndex = 58
        '
        'infoRefProducto
        '
        Me.infoRefProducto.Text = "Referencia:"
        Me.infoRefProducto.Name = "infoRefProducto"
        '
        'valorinfoRefProducto
        '
        Me.valorinfoRefProducto.Name = "valorinfoRefProducto"
        '
        'btnDctoLote
        '
        Me.btnDctoLote.Text = "Descuento por Lote"
        Me.btnDctoLote.AutoSize = True
        Me.btnDctoLote.Name = "btnDctoLote"
        Me.btnDctoLote.TabIndex = 59
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.TableLayoutPanel11)
        Me.GroupBox5.Text = "Proveedores por Sede"
        Me.GroupBox5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox5.Height = 120
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.TabIndex = 60
        '
        'TableLayoutPanel11
        '
        Me.TableLayoutPanel11.Controls.Add(Me.TableLayoutPanel12, 0, 0)
        Me.TableLayoutPanel11.Controls.Add(Me.dgProveedorSede, 0, 1)
        Me.TableLayoutPanel11.ColumnCount = 1
        Me.TableLayoutPanel11.RowCount = 2
        Me.TableLayoutPanel11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel11.Name = "TableLayoutPanel11"
        Me.TableLayoutPanel11.TabIndex = 61
        '
        'dgProveedorSede
        '
        Me.dgProveedorSede.AllowUserToAddRows = False
        Me.dgProveedorSede.AllowUserToDeleteRows = False
        Me.dgProveedorSede.RowHeadersVisible = False
        Me.dgProveedorSede.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgProveedorSede.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgProveedorSede.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgProveedorSede.ReadOnly = True
        Me.dgProveedorSede.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn5})
        Me.dgProveedorSede.Name = "dgProveedorSede"
        Me.dgProveedorSede.TabIndex = 62
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "Proveedor"
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "ProveedorDescripcion"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "Producto"
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "ProductoDescripcion"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        '
        'TableLayoutPanel12
        '
        Me.TableLayoutPanel12.Controls.Add(Me.Label8, 0, 0)
        Me.TableLayoutPanel12.Controls.Add(Me.TbxProveedor, 1, 0)
        Me.TableLayoutPanel12.ColumnCount = 2
        Me.TableLayoutPanel12.RowCount = 1
        Me.TableLayoutPanel12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel12.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel12.AutoSize = True
        Me.TableLayoutPanel12.Name = "TableLayoutPanel12"
        Me.TableLayoutPanel12.TabIndex = 63
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label8.Text = "Proveedor"
        Me.Label8.Name = "Label8"
        Me.Label8.TabIndex = 64
        '
        'TbxProveedor
        '
        Me.TbxProveedor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TbxProveedor.Name = "TbxProveedor"
        Me.TbxProveedor.TabIndex = 65
        '
        'frmOrdenCompra
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1000, 640)
        Me.KeyPreview = True
        Me.Text = "Orden de Compra"
        Me.Controls.Add(Me.tlpPrincipal)
        Me.Controls.Add(Me.MenuInsertarSuprimir1)
        Me.Controls.Add(Me.MenuMaestro1)
        Me.Name = "frmOrdenCompra"
        CType(Me.dgProductos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgDescuentos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgTransito, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgOrdenes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudDias, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgTransitoCab, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudDiasPromedio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgDetalleOrden, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgOrdenesProv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgProveedores, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgProveedorSede, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpDescuentos.ResumeLayout(False)
        Me.gpDescuentos.PerformLayout()
        Me.tlpPrincipal.ResumeLayout(False)
        Me.tlpPrincipal.PerformLayout()
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        Me.InfoProducto.ResumeLayout(False)
        Me.InfoProducto.PerformLayout()
        Me.TableLayoutPanel6.ResumeLayout(False)
        Me.TableLayoutPanel6.PerformLayout()
        Me.infoDescuento.ResumeLayout(False)
        Me.infoDescuento.PerformLayout()
        Me.TabProductos.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TableLayoutPanel7.ResumeLayout(False)
        Me.TableLayoutPanel7.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.gpSugerir.ResumeLayout(False)
        Me.gpSugerir.PerformLayout()
        Me.TableLayoutPanel8.ResumeLayout(False)
        Me.TableLayoutPanel8.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.tlDatosOrden.ResumeLayout(False)
        Me.tlDatosOrden.PerformLayout()
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.TableLayoutPanel9.ResumeLayout(False)
        Me.TableLayoutPanel9.PerformLayout()
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.TableLayoutPanel5.PerformLayout()
        Me.gpComprasProveedor.ResumeLayout(False)
        Me.gpComprasProveedor.PerformLayout()
        Me.TableLayoutPanel10.ResumeLayout(False)
        Me.TableLayoutPanel10.PerformLayout()
        Me.infoProveedor.ResumeLayout(False)
        Me.infoProveedor.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.TableLayoutPanel11.ResumeLayout(False)
        Me.TableLayoutPanel11.PerformLayout()
        Me.TableLayoutPanel12.ResumeLayout(False)
        Me.TableLayoutPanel12.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
