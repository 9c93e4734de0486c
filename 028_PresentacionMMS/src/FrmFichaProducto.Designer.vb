Partial Class FrmFichaProducto
    Inherits Plantilla.FrmPlantilla

    Friend WithEvents tpInventario As System.Windows.Forms.TabPage
    Friend WithEvents tpProveedores As System.Windows.Forms.TabPage
    Friend WithEvents TableLayoutPanel7 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents dgProveedores As System.Windows.Forms.DataGridView
    Friend WithEvents MenuMaestro1 As Presentacion.Plantilla.MenuMaestro
    Friend WithEvents tpEquivalencias As System.Windows.Forms.TabPage
    Friend WithEvents dgEquivalentes As System.Windows.Forms.DataGridView
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents gbEstatus As System.Windows.Forms.GroupBox
    Friend WithEvents chkActivo As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtDescProdDetallado As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel6 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents cmbTipoFalla As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents nudMin As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudMax As System.Windows.Forms.NumericUpDown
    Friend WithEvents TableLayoutPanel5 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents cmbUbicacion As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label120 As System.Windows.Forms.Label
    Friend WithEvents txtUnidadManejo As System.Windows.Forms.TextBox
    Friend WithEvents nudUnidadDetallado As System.Windows.Forms.NumericUpDown
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column14 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents MarcarTodosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DesmarcarTodosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ColProveedorAsociado As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColProductoAsociadoReferencia As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ContextMenuStrip2 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents gbAtributos As System.Windows.Forms.GroupBox
    Friend WithEvents dgComportamiento As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn1 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents txtCodbarras As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtCodigo As System.Windows.Forms.TextBox
    Friend WithEvents txtDescripcionl As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cmbFabricante As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cmbPresentacion As System.Windows.Forms.ComboBox

    ''' <summary>
    ''' Creates the card's controls: the tabs of general data, inventory, equivalents and suppliers
    ''' above, and the price lists in local currency and in dollars below.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.tpInventario = New System.Windows.Forms.TabPage()
        Me.tpProveedores = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel7 = New System.Windows.Forms.TableLayoutPanel()
        Me.dgProveedores = New System.Windows.Forms.DataGridView()
        Me.MenuMaestro1 = New Presentacion.Plantilla.MenuMaestro()
        Me.tpEquivalencias = New System.Windows.Forms.TabPage()
        Me.dgEquivalentes = New System.Windows.Forms.DataGridView()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.gbEstatus = New System.Windows.Forms.GroupBox()
        Me.chkActivo = New System.Windows.Forms.CheckBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.txtDescProdDetallado = New System.Windows.Forms.TextBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.cmbTipoFalla = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.nudMin = New System.Windows.Forms.NumericUpDown()
        Me.nudMax = New System.Windows.Forms.NumericUpDown()
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.cmbUbicacion = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label120 = New System.Windows.Forms.Label()
        Me.txtUnidadManejo = New System.Windows.Forms.TextBox()
        Me.nudUnidadDetallado = New System.Windows.Forms.NumericUpDown()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column14 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MarcarTodosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DesmarcarTodosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ColProveedorAsociado = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColProductoAsociadoReferencia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.gbAtributos = New System.Windows.Forms.GroupBox()
        Me.dgComportamiento = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewCheckBoxColumn1 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.txtCodbarras = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtCodigo = New System.Windows.Forms.TextBox()
        Me.txtDescripcionl = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cmbFabricante = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cmbPresentacion = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.cmbPrincipio = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.cmbTipo = New System.Windows.Forms.ComboBox()
        Me.cmbIva = New System.Windows.Forms.ComboBox()
        Me.txtFechaM = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.cmbCategoria = New System.Windows.Forms.ComboBox()
        Me.gbRentabilidad = New System.Windows.Forms.GroupBox()
        Me.dgListaPrecio = New System.Windows.Forms.DataGridView()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.cmbPrioridad = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.btnRptAjusteInventario = New System.Windows.Forms.Button()
        Me.VerHistóricoListaDePrecioToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmbPorcentajeDetalladoAuto = New System.Windows.Forms.ComboBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtPrecioDetallado = New System.Windows.Forms.TextBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.txtDctoVenta = New System.Windows.Forms.TextBox()
        Me.TableLayoutPanel8 = New System.Windows.Forms.TableLayoutPanel()
        Me.nudRentabilidad = New System.Windows.Forms.NumericUpDown()
        Me.dgListaPrecioDolar = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColCostoD = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColPrecioD = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColRentD = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.txtDolar = New System.Windows.Forms.TextBox()
        Me.lblDolar = New System.Windows.Forms.Label()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColCosto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColPrecioF = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColRent = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gbInventario = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel9 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblCantidad = New System.Windows.Forms.Label()
        Me.txtCantidad = New System.Windows.Forms.TextBox()
        Me.TableLayoutPanel10 = New System.Windows.Forms.TableLayoutPanel()
        Me.ChkInvProv = New System.Windows.Forms.CheckBox()
        Me.tabProducto = New System.Windows.Forms.TabControl()
        Me.tpGenerales = New System.Windows.Forms.TabPage()
        Me.chkInvFar = New System.Windows.Forms.CheckBox()
        Me.txtInvFar = New System.Windows.Forms.TextBox()
        Me.txtInvProv = New System.Windows.Forms.TextBox()
        Me.DctoHasta = New System.Windows.Forms.DateTimePicker()
        CType(Me.dgProveedores, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgEquivalentes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudMin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudMax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudUnidadDetallado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgComportamiento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgListaPrecio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudRentabilidad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgListaPrecioDolar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpInventario.SuspendLayout()
        Me.tpProveedores.SuspendLayout()
        Me.TableLayoutPanel7.SuspendLayout()
        Me.tpEquivalencias.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.gbEstatus.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.TableLayoutPanel6.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.ContextMenuStrip2.SuspendLayout()
        Me.gbAtributos.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.gbRentabilidad.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.TableLayoutPanel8.SuspendLayout()
        Me.gbInventario.SuspendLayout()
        Me.TableLayoutPanel9.SuspendLayout()
        Me.TableLayoutPanel10.SuspendLayout()
        Me.tabProducto.SuspendLayout()
        Me.tpGenerales.SuspendLayout()
        Me.SuspendLayout()
        '
        'tpInventario
        '
        Me.tpInventario.Controls.Add(Me.gbInventario)
        Me.tpInventario.Controls.Add(Me.GroupBox4)
        Me.tpInventario.Controls.Add(Me.GroupBox6)
        Me.tpInventario.Text = "Inventario"
        Me.tpInventario.UseVisualStyleBackColor = True
        Me.tpInventario.Name = "tpInventario"
        Me.tpInventario.TabIndex = 0
        '
        'tpProveedores
        '
        Me.tpProveedores.Controls.Add(Me.TableLayoutPanel7)
        Me.tpProveedores.Text = "Proveedores"
        Me.tpProveedores.UseVisualStyleBackColor = True
        Me.tpProveedores.Name = "tpProveedores"
        Me.tpProveedores.TabIndex = 1
        '
        'TableLayoutPanel7
        '
        Me.TableLayoutPanel7.Controls.Add(Me.dgProveedores, 0, 0)
        Me.TableLayoutPanel7.ColumnCount = 1
        Me.TableLayoutPanel7.RowCount = 1
        Me.TableLayoutPanel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel7.Name = "TableLayoutPanel7"
        Me.TableLayoutPanel7.TabIndex = 2
        '
        'dgProveedores
        '
        Me.dgProveedores.AllowUserToAddRows = False
        Me.dgProveedores.AllowUserToDeleteRows = False
        Me.dgProveedores.RowHeadersVisible = False
        Me.dgProveedores.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgProveedores.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgProveedores.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgProveedores.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColProveedorAsociado, Me.Column1, Me.ColProductoAsociadoReferencia})
        Me.dgProveedores.ContextMenuStrip = Me.ContextMenuStrip1
        Me.dgProveedores.Name = "dgProveedores"
        Me.dgProveedores.TabIndex = 3
        '
        'MenuMaestro1
        '
        Me.MenuMaestro1.Dock = System.Windows.Forms.DockStyle.Top
        Me.MenuMaestro1.Name = "MenuMaestro1"
        Me.MenuMaestro1.TabIndex = 4
        '
        'tpEquivalencias
        '
        Me.tpEquivalencias.Controls.Add(Me.dgEquivalentes)
        Me.tpEquivalencias.Text = "Equivalencias"
        Me.tpEquivalencias.UseVisualStyleBackColor = True
        Me.tpEquivalencias.Name = "tpEquivalencias"
        Me.tpEquivalencias.TabIndex = 5
        '
        'dgEquivalentes
        '
        Me.dgEquivalentes.AllowUserToAddRows = False
        Me.dgEquivalentes.AllowUserToDeleteRows = False
        Me.dgEquivalentes.RowHeadersVisible = False
        Me.dgEquivalentes.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgEquivalentes.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgEquivalentes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgEquivalentes.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column7, Me.Column8, Me.Column14})
        Me.dgEquivalentes.Name = "dgEquivalentes"
        Me.dgEquivalentes.TabIndex = 6
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Controls.Add(Me.tabProducto, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.gbRentabilidad, 0, 1)
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 62.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 38.0!))
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.TabIndex = 7
        '
        'gbEstatus
        '
        Me.gbEstatus.Controls.Add(Me.chkActivo)
        Me.gbEstatus.Text = "Estatus"
        Me.gbEstatus.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbEstatus.Name = "gbEstatus"
        Me.gbEstatus.TabIndex = 8
        '
        'chkActivo
        '
        Me.chkActivo.Text = "Activo"
        Me.chkActivo.AutoSize = True
        Me.chkActivo.Location = New System.Drawing.Point(12, 20)
        Me.chkActivo.Name = "chkActivo"
        Me.chkActivo.TabIndex = 9
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.TableLayoutPanel3)
        Me.GroupBox2.Text = "Producto Detallado"
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabIndex = 10
        '
        'txtDescProdDetallado
        '
        Me.txtDescProdDetallado.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtDescProdDetallado.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtDescProdDetallado.Name = "txtDescProdDetallado"
        Me.txtDescProdDetallado.TabIndex = 11
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.TableLayoutPanel6)
        Me.GroupBox6.Text = "Existencias"
        Me.GroupBox6.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox6.Height = 110
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.TabIndex = 12
        '
        'TableLayoutPanel6
        '
        Me.TableLayoutPanel6.Controls.Add(Me.Label3, 0, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.nudMin, 1, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.Label11, 0, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.nudMax, 1, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.Label13, 0, 2)
        Me.TableLayoutPanel6.Controls.Add(Me.cmbTipoFalla, 1, 2)
        Me.TableLayoutPanel6.ColumnCount = 2
        Me.TableLayoutPanel6.RowCount = 3
        Me.TableLayoutPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        Me.TableLayoutPanel6.TabIndex = 13
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label3.Text = "Stock Mínimo"
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 14
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label11.Text = "Stock Máximo"
        Me.Label11.Name = "Label11"
        Me.Label11.TabIndex = 15
        '
        'cmbTipoFalla
        '
        Me.cmbTipoFalla.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbTipoFalla.Name = "cmbTipoFalla"
        Me.cmbTipoFalla.TabIndex = 16
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label13.Text = "Tipo de Falla"
        Me.Label13.Name = "Label13"
        Me.Label13.TabIndex = 17
        '
        'nudMin
        '
        Me.nudMin.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudMin.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.nudMin.Name = "nudMin"
        Me.nudMin.TabIndex = 18
        '
        'nudMax
        '
        Me.nudMax.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudMax.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.nudMax.Name = "nudMax"
        Me.nudMax.TabIndex = 19
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.Controls.Add(Me.GroupBox1, 0, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.gbEstatus, 1, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.gbAtributos, 1, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.GroupBox7, 0, 2)
        Me.TableLayoutPanel5.Controls.Add(Me.GroupBox2, 1, 2)
        Me.TableLayoutPanel5.ColumnCount = 2
        Me.TableLayoutPanel5.RowCount = 3
        Me.TableLayoutPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 55.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 45.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.TableLayoutPanel5.SetRowSpan(Me.GroupBox1, 2)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.TabIndex = 20
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.TableLayoutPanel4)
        Me.GroupBox4.Text = "Ubicación"
        Me.GroupBox4.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox4.Height = 84
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.TabIndex = 21
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.Controls.Add(Me.Label7, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.cmbUbicacion, 1, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.Label12, 0, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.txtUnidadManejo, 1, 1)
        Me.TableLayoutPanel4.ColumnCount = 2
        Me.TableLayoutPanel4.RowCount = 2
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.TabIndex = 22
        '
        'cmbUbicacion
        '
        Me.cmbUbicacion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbUbicacion.Name = "cmbUbicacion"
        Me.cmbUbicacion.TabIndex = 23
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label7.Text = "Ubicación"
        Me.Label7.Name = "Label7"
        Me.Label7.TabIndex = 24
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label14.Text = "Descripción"
        Me.Label14.Name = "Label14"
        Me.Label14.TabIndex = 25
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label12.Text = "Unidad de Manejo"
        Me.Label12.Name = "Label12"
        Me.Label12.TabIndex = 26
        '
        'Label120
        '
        Me.Label120.AutoSize = True
        Me.Label120.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label120.Text = "Unidades"
        Me.Label120.Name = "Label120"
        Me.Label120.TabIndex = 27
        '
        'txtUnidadManejo
        '
        Me.txtUnidadManejo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtUnidadManejo.Name = "txtUnidadManejo"
        Me.txtUnidadManejo.TabIndex = 28
        '
        'nudUnidadDetallado
        '
        Me.nudUnidadDetallado.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudUnidadDetallado.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.nudUnidadDetallado.Name = "nudUnidadDetallado"
        Me.nudUnidadDetallado.TabIndex = 29
        '
        'Column7
        '
        Me.Column7.HeaderText = "Código"
        Me.Column7.DataPropertyName = "Id"
        Me.Column7.ReadOnly = True
        Me.Column7.Name = "Column7"
        '
        'Column8
        '
        Me.Column8.HeaderText = "Descripción"
        Me.Column8.DataPropertyName = "Descripcion"
        Me.Column8.ReadOnly = True
        Me.Column8.Name = "Column8"
        '
        'Column14
        '
        Me.Column14.HeaderText = "Seleccionado"
        Me.Column14.DataPropertyName = "Seleccionado"
        Me.Column14.Name = "Column14"
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MarcarTodosToolStripMenuItem, Me.DesmarcarTodosToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        '
        'MarcarTodosToolStripMenuItem
        '
        Me.MarcarTodosToolStripMenuItem.Text = "Marcar Todos"
        Me.MarcarTodosToolStripMenuItem.Name = "MarcarTodosToolStripMenuItem"
        '
        'DesmarcarTodosToolStripMenuItem
        '
        Me.DesmarcarTodosToolStripMenuItem.Text = "Desmarcar Todos"
        Me.DesmarcarTodosToolStripMenuItem.Name = "DesmarcarTodosToolStripMenuItem"
        '
        'ColProveedorAsociado
        '
        Me.ColProveedorAsociado.HeaderText = "Asociado"
        Me.ColProveedorAsociado.DataPropertyName = "ProveedorAsociado"
        Me.ColProveedorAsociado.Name = "ColProveedorAsociado"
        '
        'Column1
        '
        Me.Column1.HeaderText = "Proveedor"
        Me.Column1.DataPropertyName = "Descripcion"
        Me.Column1.ReadOnly = True
        Me.Column1.Name = "Column1"
        '
        'ColProductoAsociadoReferencia
        '
        Me.ColProductoAsociadoReferencia.HeaderText = "Referencia del Producto"
        Me.ColProductoAsociadoReferencia.DataPropertyName = "ProductoAsociadoReferencia"
        Me.ColProductoAsociadoReferencia.Name = "ColProductoAsociadoReferencia"
        '
        'ContextMenuStrip2
        '
        Me.ContextMenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.VerHistóricoListaDePrecioToolStripMenuItem})
        Me.ContextMenuStrip2.Name = "ContextMenuStrip2"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Text = "Actualizar Precios"
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        '
        'gbAtributos
        '
        Me.gbAtributos.Controls.Add(Me.dgComportamiento)
        Me.gbAtributos.Text = "Comportamiento"
        Me.gbAtributos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbAtributos.Name = "gbAtributos"
        Me.gbAtributos.TabIndex = 30
        '
        'dgComportamiento
        '
        Me.dgComportamiento.AllowUserToAddRows = False
        Me.dgComportamiento.AllowUserToDeleteRows = False
        Me.dgComportamiento.RowHeadersVisible = False
        Me.dgComportamiento.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgComportamiento.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgComportamiento.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgComportamiento.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewCheckBoxColumn1})
        Me.dgComportamiento.Name = "dgComportamiento"
        Me.dgComportamiento.TabIndex = 31
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "Comportamiento"
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "Descripcion"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        '
        'DataGridViewCheckBoxColumn1
        '
        Me.DataGridViewCheckBoxColumn1.HeaderText = "Valor"
        Me.DataGridViewCheckBoxColumn1.DataPropertyName = "Valor"
        Me.DataGridViewCheckBoxColumn1.Name = "DataGridViewCheckBoxColumn1"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TableLayoutPanel2)
        Me.GroupBox1.Text = "Producto"
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabIndex = 32
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.Controls.Add(Me.Label1, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.txtCodigo, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label5, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.txtCodbarras, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label2, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.txtDescripcionl, 1, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Label6, 0, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.cmbFabricante, 1, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.Label8, 0, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.cmbPresentacion, 1, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.Label9, 0, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.cmbPrincipio, 1, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.Label10, 0, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.cmbTipo, 1, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.Label17, 0, 7)
        Me.TableLayoutPanel2.Controls.Add(Me.cmbCategoria, 1, 7)
        Me.TableLayoutPanel2.Controls.Add(Me.Label18, 0, 8)
        Me.TableLayoutPanel2.Controls.Add(Me.cmbIva, 1, 8)
        Me.TableLayoutPanel2.Controls.Add(Me.Label4, 0, 9)
        Me.TableLayoutPanel2.Controls.Add(Me.cmbPrioridad, 1, 9)
        Me.TableLayoutPanel2.Controls.Add(Me.Label19, 0, 10)
        Me.TableLayoutPanel2.Controls.Add(Me.txtFechaM, 1, 10)
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.RowCount = 11
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel2.AutoScroll = True
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.TabIndex = 33
        '
        'txtCodbarras
        '
        Me.txtCodbarras.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtCodbarras.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCodbarras.Name = "txtCodbarras"
        Me.txtCodbarras.TabIndex = 34
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label5.Text = "Código de Barras"
        Me.Label5.Name = "Label5"
        Me.Label5.TabIndex = 35
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1.Text = "Código"
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 36
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label2.Text = "Descripción"
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 37
        '
        'txtCodigo
        '
        Me.txtCodigo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtCodigo.Name = "txtCodigo"
        Me.txtCodigo.TabIndex = 38
        '
        'txtDescripcionl
        '
        Me.txtDescripcionl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtDescripcionl.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtDescripcionl.Name = "txtDescripcionl"
        Me.txtDescripcionl.TabIndex = 39
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label6.Text = "Fabricante"
        Me.Label6.Name = "Label6"
        Me.Label6.TabIndex = 40
        '
        'cmbFabricante
        '
        Me.cmbFabricante.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbFabricante.Name = "cmbFabricante"
        Me.cmbFabricante.TabIndex = 41
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label8.Text = "Presentación"
        Me.Label8.Name = "Label8"
        Me.Label8.TabIndex = 42
        '
        'cmbPresentacion
        '
        Me.cmbPresentacion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbPresentacion.Name = "cmbPresentacion"
        Me.cmbPresentacion.TabIndex = 43
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label9.Text = "Principio Activo"
        Me.Label9.Name = "Label9"
        Me.Label9.TabIndex = 44
        '
        'cmbPrincipio
        '
        Me.cmbPrincipio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbPrincipio.Name = "cmbPrincipio"
        Me.cmbPrincipio.TabIndex = 45
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label10.Text = "Tipo"
        Me.Label10.Name = "Label10"
        Me.Label10.TabIndex = 46
        '
        'cmbTipo
        '
        Me.cmbTipo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbTipo.Name = "cmbTipo"
        Me.cmbTipo.TabIndex = 47
        '
        'cmbIva
        '
        Me.cmbIva.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbIva.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbIva.Name = "cmbIva"
        Me.cmbIva.TabIndex = 48
        '
        'txtFechaM
        '
        Me.txtFechaM.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtFechaM.Name = "txtFechaM"
        Me.txtFechaM.TabIndex = 49
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label19.Text = "Fecha Modificación"
        Me.Label19.Name = "Label19"
        Me.Label19.TabIndex = 50
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label18.Text = "IVA"
        Me.Label18.Name = "Label18"
        Me.Label18.TabIndex = 51
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label17.Text = "Categoría"
        Me.Label17.Name = "Label17"
        Me.Label17.TabIndex = 52
        '
        'cmbCategoria
        '
        Me.cmbCategoria.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbCategoria.Name = "cmbCategoria"
        Me.cmbCategoria.TabIndex = 53
        '
        'gbRentabilidad
        '
        Me.gbRentabilidad.Controls.Add(Me.TableLayoutPanel8)
        Me.gbRentabilidad.Text = "Lista de Precio"
        Me.gbRentabilidad.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbRentabilidad.Name = "gbRentabilidad"
        Me.gbRentabilidad.TabIndex = 54
        '
        'dgListaPrecio
        '
        Me.dgListaPrecio.AllowUserToAddRows = False
        Me.dgListaPrecio.AllowUserToDeleteRows = False
        Me.dgListaPrecio.RowHeadersVisible = False
        Me.dgListaPrecio.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgListaPrecio.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgListaPrecio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgListaPrecio.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column2, Me.DataGridViewTextBoxColumn3, Me.ColCosto, Me.ColPrecioF, Me.ColRent, Me.DataGridViewTextBoxColumn7, Me.DataGridViewTextBoxColumn8, Me.DataGridViewTextBoxColumn9, Me.DataGridViewTextBoxColumn10})
        Me.dgListaPrecio.ContextMenuStrip = Me.ContextMenuStrip2
        Me.dgListaPrecio.Name = "dgListaPrecio"
        Me.dgListaPrecio.TabIndex = 55
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.dgListaPrecioDolar)
        Me.GroupBox3.Text = "Precio en Dólares"
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.TabIndex = 56
        '
        'BackgroundWorker1
        '
        '
        'cmbPrioridad
        '
        Me.cmbPrioridad.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbPrioridad.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPrioridad.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.cmbPrioridad.Name = "cmbPrioridad"
        Me.cmbPrioridad.TabIndex = 57
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label4.Text = "Prioridad"
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 58
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.nudRentabilidad)
        Me.GroupBox5.Text = "Rentabilidad Detallado"
        Me.GroupBox5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox5.Height = 44
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.TabIndex = 59
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.Controls.Add(Me.Label14, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.txtDescProdDetallado, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Label120, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.nudUnidadDetallado, 1, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.Label16, 0, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.cmbPorcentajeDetalladoAuto, 1, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.Label20, 0, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.txtPrecioDetallado, 1, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.lblDolar, 0, 4)
        Me.TableLayoutPanel3.Controls.Add(Me.txtDolar, 1, 4)
        Me.TableLayoutPanel3.Controls.Add(Me.GroupBox5, 0, 5)
        Me.TableLayoutPanel3.ColumnCount = 2
        Me.TableLayoutPanel3.RowCount = 6
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel3.AutoScroll = True
        Me.TableLayoutPanel3.SetColumnSpan(Me.GroupBox5, 2)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.TabIndex = 60
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label15.Text = "Descuento (%) / Hasta"
        Me.Label15.Name = "Label15"
        Me.Label15.TabIndex = 61
        '
        'btnRptAjusteInventario
        '
        Me.btnRptAjusteInventario.Text = "Ajustes de Inventario"
        Me.btnRptAjusteInventario.AutoSize = True
        Me.btnRptAjusteInventario.Name = "btnRptAjusteInventario"
        Me.btnRptAjusteInventario.TabIndex = 62
        '
        'VerHistóricoListaDePrecioToolStripMenuItem
        '
        Me.VerHistóricoListaDePrecioToolStripMenuItem.Text = "Ver Histórico Lista de Precio"
        Me.VerHistóricoListaDePrecioToolStripMenuItem.Name = "VerHistóricoListaDePrecioToolStripMenuItem"
        '
        'cmbPorcentajeDetalladoAuto
        '
        Me.cmbPorcentajeDetalladoAuto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbPorcentajeDetalladoAuto.Items.AddRange(New Object() {"0", "5", "10", "15", "20", "25", "30"})
        Me.cmbPorcentajeDetalladoAuto.Name = "cmbPorcentajeDetalladoAuto"
        Me.cmbPorcentajeDetalladoAuto.TabIndex = 63
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label16.Text = "% Detallado Automático"
        Me.Label16.Name = "Label16"
        Me.Label16.TabIndex = 64
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label20.Text = "Precio Detallado"
        Me.Label20.Name = "Label20"
        Me.Label20.TabIndex = 65
        '
        'txtPrecioDetallado
        '
        Me.txtPrecioDetallado.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtPrecioDetallado.ReadOnly = True
        Me.txtPrecioDetallado.Name = "txtPrecioDetallado"
        Me.txtPrecioDetallado.TabIndex = 66
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.TableLayoutPanel10)
        Me.GroupBox7.Text = "Descuento de Venta"
        Me.GroupBox7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.TabIndex = 67
        '
        'txtDctoVenta
        '
        Me.txtDctoVenta.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtDctoVenta.Name = "txtDctoVenta"
        Me.txtDctoVenta.TabIndex = 68
        '
        'TableLayoutPanel8
        '
        Me.TableLayoutPanel8.Controls.Add(Me.dgListaPrecio, 0, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.GroupBox3, 1, 0)
        Me.TableLayoutPanel8.ColumnCount = 2
        Me.TableLayoutPanel8.RowCount = 1
        Me.TableLayoutPanel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel8.Name = "TableLayoutPanel8"
        Me.TableLayoutPanel8.TabIndex = 69
        '
        'nudRentabilidad
        '
        Me.nudRentabilidad.DecimalPlaces = 2
        Me.nudRentabilidad.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.nudRentabilidad.Dock = System.Windows.Forms.DockStyle.Top
        Me.nudRentabilidad.Name = "nudRentabilidad"
        Me.nudRentabilidad.TabIndex = 70
        '
        'dgListaPrecioDolar
        '
        Me.dgListaPrecioDolar.AllowUserToAddRows = False
        Me.dgListaPrecioDolar.AllowUserToDeleteRows = False
        Me.dgListaPrecioDolar.RowHeadersVisible = False
        Me.dgListaPrecioDolar.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgListaPrecioDolar.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgListaPrecioDolar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgListaPrecioDolar.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn4, Me.ColCostoD, Me.ColPrecioD, Me.ColRentD, Me.DataGridViewTextBoxColumn12, Me.DataGridViewTextBoxColumn13, Me.DataGridViewTextBoxColumn14, Me.DataGridViewTextBoxColumn15})
        Me.dgListaPrecioDolar.ContextMenuStrip = Me.ContextMenuStrip2
        Me.dgListaPrecioDolar.Name = "dgListaPrecioDolar"
        Me.dgListaPrecioDolar.TabIndex = 71
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Lista"
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Id"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "Moneda"
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "Dolar"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        '
        'ColCostoD
        '
        Me.ColCostoD.HeaderText = "Costo"
        Me.ColCostoD.DataPropertyName = "CostoDolar"
        Me.ColCostoD.Name = "ColCostoD"
        '
        'ColPrecioD
        '
        Me.ColPrecioD.HeaderText = "Precio"
        Me.ColPrecioD.DataPropertyName = "PrecioDolar"
        Me.ColPrecioD.Name = "ColPrecioD"
        '
        'ColRentD
        '
        Me.ColRentD.HeaderText = "Rentabilidad"
        Me.ColRentD.DataPropertyName = "RentProducto"
        Me.ColRentD.Name = "ColRentD"
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.HeaderText = "Costo Proveedor"
        Me.DataGridViewTextBoxColumn12.DataPropertyName = "CostoPDolar"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.HeaderText = "Precio Sugerido"
        Me.DataGridViewTextBoxColumn13.DataPropertyName = "PrecioSugeridoD"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.HeaderText = "Rentabilidad Dólar"
        Me.DataGridViewTextBoxColumn14.DataPropertyName = "RentabilidadDolar"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.HeaderText = "Fecha"
        Me.DataGridViewTextBoxColumn15.DataPropertyName = "Fecha"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        '
        'txtDolar
        '
        Me.txtDolar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtDolar.ReadOnly = True
        Me.txtDolar.Name = "txtDolar"
        Me.txtDolar.TabIndex = 72
        '
        'lblDolar
        '
        Me.lblDolar.AutoSize = True
        Me.lblDolar.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblDolar.Text = "Precio Detallado $"
        Me.lblDolar.Name = "lblDolar"
        Me.lblDolar.TabIndex = 73
        '
        'Column2
        '
        Me.Column2.HeaderText = "Lista"
        Me.Column2.DataPropertyName = "Id"
        Me.Column2.ReadOnly = True
        Me.Column2.Name = "Column2"
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "Moneda"
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Bolivar"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        '
        'ColCosto
        '
        Me.ColCosto.HeaderText = "Costo"
        Me.ColCosto.DataPropertyName = "Costo"
        Me.ColCosto.Name = "ColCosto"
        '
        'ColPrecioF
        '
        Me.ColPrecioF.HeaderText = "Precio"
        Me.ColPrecioF.DataPropertyName = "Precio"
        Me.ColPrecioF.Name = "ColPrecioF"
        '
        'ColRent
        '
        Me.ColRent.HeaderText = "Rentabilidad"
        Me.ColRent.DataPropertyName = "RentProducto"
        Me.ColRent.Name = "ColRent"
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "Costo Proveedor"
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "CostoProveedor"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "Precio Nuevo"
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "PrecioNuevo"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "Precio Sugerido"
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "DiferenciaRent"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.HeaderText = "Fecha"
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "Fecha"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        '
        'gbInventario
        '
        Me.gbInventario.Controls.Add(Me.TableLayoutPanel9)
        Me.gbInventario.Text = "Inventario"
        Me.gbInventario.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbInventario.Height = 60
        Me.gbInventario.Name = "gbInventario"
        Me.gbInventario.TabIndex = 74
        '
        'TableLayoutPanel9
        '
        Me.TableLayoutPanel9.Controls.Add(Me.lblCantidad, 0, 0)
        Me.TableLayoutPanel9.Controls.Add(Me.txtCantidad, 1, 0)
        Me.TableLayoutPanel9.Controls.Add(Me.btnRptAjusteInventario, 2, 0)
        Me.TableLayoutPanel9.ColumnCount = 3
        Me.TableLayoutPanel9.RowCount = 1
        Me.TableLayoutPanel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel9.Name = "TableLayoutPanel9"
        Me.TableLayoutPanel9.TabIndex = 75
        '
        'lblCantidad
        '
        Me.lblCantidad.AutoSize = True
        Me.lblCantidad.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblCantidad.Text = "Existencia"
        Me.lblCantidad.Name = "lblCantidad"
        Me.lblCantidad.TabIndex = 76
        '
        'txtCantidad
        '
        Me.txtCantidad.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtCantidad.Name = "txtCantidad"
        Me.txtCantidad.TabIndex = 77
        '
        'TableLayoutPanel10
        '
        Me.TableLayoutPanel10.Controls.Add(Me.Label15, 0, 0)
        Me.TableLayoutPanel10.Controls.Add(Me.txtDctoVenta, 1, 0)
        Me.TableLayoutPanel10.Controls.Add(Me.DctoHasta, 2, 0)
        Me.TableLayoutPanel10.Controls.Add(Me.txtInvFar, 1, 1)
        Me.TableLayoutPanel10.Controls.Add(Me.txtInvProv, 1, 2)
        Me.TableLayoutPanel10.Controls.Add(Me.chkInvFar, 0, 1)
        Me.TableLayoutPanel10.Controls.Add(Me.ChkInvProv, 0, 2)
        Me.TableLayoutPanel10.ColumnCount = 3
        Me.TableLayoutPanel10.RowCount = 3
        Me.TableLayoutPanel10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel10.Name = "TableLayoutPanel10"
        Me.TableLayoutPanel10.TabIndex = 78
        '
        'ChkInvProv
        '
        Me.ChkInvProv.Text = "Inventario Proveedor"
        Me.ChkInvProv.AutoSize = True
        Me.ChkInvProv.Name = "ChkInvProv"
        Me.ChkInvProv.TabIndex = 79
        '
        'tabProducto
        '
        Me.tabProducto.Controls.Add(Me.tpGenerales)
        Me.tabProducto.Controls.Add(Me.tpInventario)
        Me.tabProducto.Controls.Add(Me.tpEquivalencias)
        Me.tabProducto.Controls.Add(Me.tpProveedores)
        Me.tabProducto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabProducto.Name = "tabProducto"
        Me.tabProducto.TabIndex = 80
        '
        'tpGenerales
        '
        Me.tpGenerales.Controls.Add(Me.TableLayoutPanel5)
        Me.tpGenerales.Text = "Datos Generales"
        Me.tpGenerales.UseVisualStyleBackColor = True
        Me.tpGenerales.Name = "tpGenerales"
        Me.tpGenerales.TabIndex = 81
        '
        'chkInvFar
        '
        Me.chkInvFar.Text = "Inventario Farmacia"
        Me.chkInvFar.AutoSize = True
        Me.chkInvFar.Name = "chkInvFar"
        Me.chkInvFar.TabIndex = 82
        '
        'txtInvFar
        '
        Me.txtInvFar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtInvFar.Name = "txtInvFar"
        Me.txtInvFar.TabIndex = 83
        '
        'txtInvProv
        '
        Me.txtInvProv.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtInvProv.Name = "txtInvProv"
        Me.txtInvProv.TabIndex = 84
        '
        'DctoHasta
        '
        Me.DctoHasta.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DctoHasta.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.DctoHasta.Name = "DctoHasta"
        Me.DctoHasta.TabIndex = 85
        '
        'FrmFichaProducto
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(900, 640)
        Me.KeyPreview = True
        Me.Text = "Ficha de Producto"
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.MenuMaestro1)
        Me.Name = "FrmFichaProducto"
        CType(Me.dgProveedores, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgEquivalentes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudMin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudMax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudUnidadDetallado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgComportamiento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgListaPrecio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudRentabilidad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgListaPrecioDolar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpInventario.ResumeLayout(False)
        Me.tpInventario.PerformLayout()
        Me.tpProveedores.ResumeLayout(False)
        Me.tpProveedores.PerformLayout()
        Me.TableLayoutPanel7.ResumeLayout(False)
        Me.TableLayoutPanel7.PerformLayout()
        Me.tpEquivalencias.ResumeLayout(False)
        Me.tpEquivalencias.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.gbEstatus.ResumeLayout(False)
        Me.gbEstatus.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.TableLayoutPanel6.ResumeLayout(False)
        Me.TableLayoutPanel6.PerformLayout()
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.TableLayoutPanel5.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ContextMenuStrip2.ResumeLayout(False)
        Me.gbAtributos.ResumeLayout(False)
        Me.gbAtributos.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.gbRentabilidad.ResumeLayout(False)
        Me.gbRentabilidad.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.TableLayoutPanel8.ResumeLayout(False)
        Me.TableLayoutPanel8.PerformLayout()
        Me.gbInventario.ResumeLayout(False)
        Me.gbInventario.PerformLayout()
        Me.TableLayoutPanel9.ResumeLayout(False)
        Me.TableLayoutPanel9.PerformLayout()
        Me.TableLayoutPanel10.ResumeLayout(False)
        Me.TableLayoutPanel10.PerformLayout()
        Me.tabProducto.ResumeLayout(False)
        Me.tpGenerales.ResumeLayout(False)
        Me.tpGenerales.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
