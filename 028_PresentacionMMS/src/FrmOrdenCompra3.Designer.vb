<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOrdenCompra3
    Inherits Presentacion.Plantilla.FrmPlantilla

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOrdenCompra3))
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.MenuInsertarSuprimir1 = New Presentacion.Plantilla.MenuInsertarSuprimir()
        Me.gpProductos = New System.Windows.Forms.GroupBox()
        Me.dgProductos = New System.Windows.Forms.DataGridView()
        Me.cstpMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MarcarTodosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DesmarcarTodosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ComprarAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FichaProveedorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FichaProductoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MarcarSugeridosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MarcarCosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSBtnSugerir = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSplitButton1 = New System.Windows.Forms.ToolStripSplitButton()
        Me.ImprimirToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ParametrosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsbProveedor = New System.Windows.Forms.ToolStripButton()
        Me.tslblProveedor = New System.Windows.Forms.ToolStripLabel()
        Me.gpCabecera = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label6 = New System.Windows.Forms.Label()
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
        Me.txtMontoDolar = New System.Windows.Forms.TextBox()
        Me.gpProveedores = New System.Windows.Forms.GroupBox()
        Me.dgProveedores = New System.Windows.Forms.DataGridView()
        Me.colDesProd = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCantidad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colPrecio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colProveedorId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cstpMenuProveedor = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.FichaProveedorToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuMaestro1 = New Presentacion.Plantilla.MenuMaestro()
        Me.Column5 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column15 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colPrecioProveedor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCantidadOC = New System.Windows.Forms.DataGridViewTextBoxColumn()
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
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 300.0!))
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
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 150.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1284, 537)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'MenuInsertarSuprimir1
        '
        Me.MenuInsertarSuprimir1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.MenuInsertarSuprimir1.Location = New System.Drawing.Point(3, 319)
        Me.MenuInsertarSuprimir1.MinimumSize = New System.Drawing.Size(400, 40)
        Me.MenuInsertarSuprimir1.Name = "MenuInsertarSuprimir1"
        Me.MenuInsertarSuprimir1.Size = New System.Drawing.Size(978, 40)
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
        Me.gpProductos.Size = New System.Drawing.Size(1278, 310)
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
        Me.dgProductos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column5, Me.Column15, Me.Column7, Me.colPrecioProveedor, Me.Column8, Me.Column13, Me.Column6, Me.Column9, Me.Column10, Me.Column11, Me.Column12, Me.Column16, Me.Column17, Me.Column18, Me.Column19, Me.colCantidadOC})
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
        Me.dgProductos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dgProductos.Size = New System.Drawing.Size(1272, 291)
        Me.dgProductos.TabIndex = 0
        '
        'cstpMenu
        '
        Me.cstpMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MarcarTodosToolStripMenuItem, Me.DesmarcarTodosToolStripMenuItem, Me.ComprarAToolStripMenuItem, Me.FichaProveedorToolStripMenuItem, Me.FichaProductoToolStripMenuItem, Me.MarcarSugeridosToolStripMenuItem, Me.MarcarCosToolStripMenuItem})
        Me.cstpMenu.Name = "ContextMenuStrip1"
        Me.cstpMenu.Size = New System.Drawing.Size(181, 158)
        '
        'MarcarTodosToolStripMenuItem
        '
        Me.MarcarTodosToolStripMenuItem.Name = "MarcarTodosToolStripMenuItem"
        Me.MarcarTodosToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.MarcarTodosToolStripMenuItem.Text = "Marcar Todos"
        '
        'DesmarcarTodosToolStripMenuItem
        '
        Me.DesmarcarTodosToolStripMenuItem.Name = "DesmarcarTodosToolStripMenuItem"
        Me.DesmarcarTodosToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.DesmarcarTodosToolStripMenuItem.Text = "Desmarcar Todos"
        '
        'ComprarAToolStripMenuItem
        '
        Me.ComprarAToolStripMenuItem.Name = "ComprarAToolStripMenuItem"
        Me.ComprarAToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.ComprarAToolStripMenuItem.Text = "Comprar a"
        '
        'FichaProveedorToolStripMenuItem
        '
        Me.FichaProveedorToolStripMenuItem.Name = "FichaProveedorToolStripMenuItem"
        Me.FichaProveedorToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.FichaProveedorToolStripMenuItem.Text = "Ficha Proveedor"
        '
        'FichaProductoToolStripMenuItem
        '
        Me.FichaProductoToolStripMenuItem.Name = "FichaProductoToolStripMenuItem"
        Me.FichaProductoToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.FichaProductoToolStripMenuItem.Text = "Ficha Producto"
        '
        'MarcarSugeridosToolStripMenuItem
        '
        Me.MarcarSugeridosToolStripMenuItem.Name = "MarcarSugeridosToolStripMenuItem"
        Me.MarcarSugeridosToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.MarcarSugeridosToolStripMenuItem.Text = "Marcar Sugeridos"
        '
        'MarcarCosToolStripMenuItem
        '
        Me.MarcarCosToolStripMenuItem.Name = "MarcarCosToolStripMenuItem"
        Me.MarcarCosToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.MarcarCosToolStripMenuItem.Text = "Marcar CostosCeros"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator5, Me.TSBtnSugerir, Me.ToolStripSeparator4, Me.ToolStripSplitButton1, Me.tsbProveedor, Me.tslblProveedor})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 362)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip1.Size = New System.Drawing.Size(984, 25)
        Me.ToolStrip1.TabIndex = 3
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 25)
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
        'ToolStripSplitButton1
        '
        Me.ToolStripSplitButton1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ToolStripSplitButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripSplitButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ImprimirToolStripMenuItem, Me.ParametrosToolStripMenuItem})
        Me.ToolStripSplitButton1.Image = CType(resources.GetObject("ToolStripSplitButton1.Image"), System.Drawing.Image)
        Me.ToolStripSplitButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripSplitButton1.Name = "ToolStripSplitButton1"
        Me.ToolStripSplitButton1.Size = New System.Drawing.Size(73, 22)
        Me.ToolStripSplitButton1.Text = "Opciones"
        '
        'ImprimirToolStripMenuItem
        '
        Me.ImprimirToolStripMenuItem.Name = "ImprimirToolStripMenuItem"
        Me.ImprimirToolStripMenuItem.Size = New System.Drawing.Size(134, 22)
        Me.ImprimirToolStripMenuItem.Text = "Imprimir"
        '
        'ParametrosToolStripMenuItem
        '
        Me.ParametrosToolStripMenuItem.Name = "ParametrosToolStripMenuItem"
        Me.ParametrosToolStripMenuItem.Size = New System.Drawing.Size(134, 22)
        Me.ParametrosToolStripMenuItem.Text = "Parametros"
        '
        'tsbProveedor
        '
        Me.tsbProveedor.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbProveedor.Image = CType(resources.GetObject("tsbProveedor.Image"), System.Drawing.Image)
        Me.tsbProveedor.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbProveedor.Name = "tsbProveedor"
        Me.tsbProveedor.Size = New System.Drawing.Size(68, 22)
        Me.tsbProveedor.Text = "Proveedor:"
        '
        'tslblProveedor
        '
        Me.tslblProveedor.Name = "tslblProveedor"
        Me.tslblProveedor.Size = New System.Drawing.Size(0, 22)
        '
        'gpCabecera
        '
        Me.gpCabecera.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.gpCabecera.Controls.Add(Me.TableLayoutPanel2)
        Me.gpCabecera.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gpCabecera.Location = New System.Drawing.Point(987, 319)
        Me.gpCabecera.Name = "gpCabecera"
        Me.TableLayoutPanel1.SetRowSpan(Me.gpCabecera, 3)
        Me.gpCabecera.Size = New System.Drawing.Size(294, 215)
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
        Me.TableLayoutPanel2.Controls.Add(Me.Label6, 0, 5)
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
        Me.TableLayoutPanel2.Controls.Add(Me.txtMontoDolar, 1, 5)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(6, 19)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 6
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 19.85294!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 19.85294!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 19.85294!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.58824!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 19.85294!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(281, 171)
        Me.TableLayoutPanel2.TabIndex = 0
        '
        'Label6
        '
        Me.Label6.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(5, 149)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(65, 13)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Monto Dolar"
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(17, 8)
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
        Me.Label2.Location = New System.Drawing.Point(33, 36)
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
        Me.Label3.Location = New System.Drawing.Point(28, 64)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(42, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Estatus"
        '
        'TxtNumeroOrden
        '
        Me.TxtNumeroOrden.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtNumeroOrden.BackColor = System.Drawing.Color.White
        Me.TxtNumeroOrden.Location = New System.Drawing.Point(78, 5)
        Me.TxtNumeroOrden.Name = "TxtNumeroOrden"
        Me.TxtNumeroOrden.Size = New System.Drawing.Size(198, 20)
        Me.TxtNumeroOrden.TabIndex = 4
        '
        'TxtFechaOrden
        '
        Me.TxtFechaOrden.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtFechaOrden.BackColor = System.Drawing.Color.White
        Me.TxtFechaOrden.Location = New System.Drawing.Point(78, 33)
        Me.TxtFechaOrden.Name = "TxtFechaOrden"
        Me.TxtFechaOrden.Size = New System.Drawing.Size(198, 20)
        Me.TxtFechaOrden.TabIndex = 5
        '
        'TxtEstatus
        '
        Me.TxtEstatus.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtEstatus.BackColor = System.Drawing.Color.White
        Me.TxtEstatus.Location = New System.Drawing.Point(78, 61)
        Me.TxtEstatus.Name = "TxtEstatus"
        Me.TxtEstatus.Size = New System.Drawing.Size(198, 20)
        Me.TxtEstatus.TabIndex = 6
        '
        'TxtProductos
        '
        Me.TxtProductos.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtProductos.BackColor = System.Drawing.Color.White
        Me.TxtProductos.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtProductos.Location = New System.Drawing.Point(78, 89)
        Me.TxtProductos.Name = "TxtProductos"
        Me.TxtProductos.Size = New System.Drawing.Size(198, 21)
        Me.TxtProductos.TabIndex = 7
        '
        'Label4
        '
        Me.Label4.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(33, 121)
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
        Me.Label5.Location = New System.Drawing.Point(15, 93)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(55, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Productos"
        '
        'TxtMonto
        '
        Me.TxtMonto.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtMonto.BackColor = System.Drawing.Color.White
        Me.TxtMonto.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtMonto.Location = New System.Drawing.Point(78, 118)
        Me.TxtMonto.Name = "TxtMonto"
        Me.TxtMonto.Size = New System.Drawing.Size(198, 21)
        Me.TxtMonto.TabIndex = 9
        '
        'txtMontoDolar
        '
        Me.txtMontoDolar.BackColor = System.Drawing.Color.White
        Me.txtMontoDolar.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMontoDolar.Location = New System.Drawing.Point(78, 146)
        Me.txtMontoDolar.Name = "txtMontoDolar"
        Me.txtMontoDolar.Size = New System.Drawing.Size(198, 21)
        Me.txtMontoDolar.TabIndex = 11
        '
        'gpProveedores
        '
        Me.gpProveedores.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.gpProveedores.Controls.Add(Me.dgProveedores)
        Me.gpProveedores.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gpProveedores.Location = New System.Drawing.Point(3, 390)
        Me.gpProveedores.Name = "gpProveedores"
        Me.gpProveedores.Size = New System.Drawing.Size(978, 144)
        Me.gpProveedores.TabIndex = 4
        Me.gpProveedores.TabStop = False
        Me.gpProveedores.Text = "Inventario Proveedores"
        '
        'dgProveedores
        '
        Me.dgProveedores.AllowUserToAddRows = False
        Me.dgProveedores.AllowUserToDeleteRows = False
        Me.dgProveedores.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgProveedores.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgProveedores.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgProveedores.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colDesProd, Me.colCantidad, Me.Column1, Me.colPrecio, Me.Column4, Me.Column14, Me.Column2, Me.colProveedorId, Me.Column3, Me.Column20})
        Me.dgProveedores.ContextMenuStrip = Me.cstpMenuProveedor
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgProveedores.DefaultCellStyle = DataGridViewCellStyle5
        Me.dgProveedores.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgProveedores.Location = New System.Drawing.Point(3, 16)
        Me.dgProveedores.Name = "dgProveedores"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgProveedores.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.dgProveedores.RowHeadersVisible = False
        Me.dgProveedores.Size = New System.Drawing.Size(972, 125)
        Me.dgProveedores.TabIndex = 0
        '
        'colDesProd
        '
        Me.colDesProd.DataPropertyName = "ProveedorDescripcion"
        Me.colDesProd.HeaderText = "Proveedor"
        Me.colDesProd.Name = "colDesProd"
        Me.colDesProd.ReadOnly = True
        Me.colDesProd.Width = 200
        '
        'colCantidad
        '
        Me.colCantidad.DataPropertyName = "Inventario"
        DataGridViewCellStyle7.Format = "n0"
        Me.colCantidad.DefaultCellStyle = DataGridViewCellStyle7
        Me.colCantidad.HeaderText = "Inventario"
        Me.colCantidad.Name = "colCantidad"
        Me.colCantidad.ReadOnly = True
        Me.colCantidad.Width = 90
        '
        'Column1
        '
        Me.Column1.DataPropertyName = "CostoBruto"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle8.Format = "#,##0.00"
        Me.Column1.DefaultCellStyle = DataGridViewCellStyle8
        Me.Column1.HeaderText = "CostoBruto"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Width = 90
        '
        'colPrecio
        '
        Me.colPrecio.DataPropertyName = "CostoNeto"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle9.Format = "#,##0.00"
        Me.colPrecio.DefaultCellStyle = DataGridViewCellStyle9
        Me.colPrecio.HeaderText = "CostoNeto"
        Me.colPrecio.Name = "colPrecio"
        Me.colPrecio.ReadOnly = True
        Me.colPrecio.Width = 90
        '
        'Column4
        '
        Me.Column4.DataPropertyName = "DctoUfi"
        Me.Column4.HeaderText = "DctoUfi"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        Me.Column4.Width = 70
        '
        'Column14
        '
        Me.Column14.DataPropertyName = "DctoCom"
        Me.Column14.HeaderText = "DctoCom"
        Me.Column14.Name = "Column14"
        Me.Column14.ReadOnly = True
        Me.Column14.Width = 70
        '
        'Column2
        '
        Me.Column2.DataPropertyName = "DctoAdi"
        DataGridViewCellStyle10.Format = "#,##0.00"
        Me.Column2.DefaultCellStyle = DataGridViewCellStyle10
        Me.Column2.HeaderText = "DctoAdic"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Width = 70
        '
        'colProveedorId
        '
        Me.colProveedorId.DataPropertyName = "DctoEmp"
        Me.colProveedorId.HeaderText = "DctoEmp"
        Me.colProveedorId.Name = "colProveedorId"
        Me.colProveedorId.ReadOnly = True
        Me.colProveedorId.Width = 70
        '
        'Column3
        '
        Me.Column3.DataPropertyName = "CantidadEmp"
        Me.Column3.HeaderText = "CantEmp"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.Width = 70
        '
        'Column20
        '
        Me.Column20.DataPropertyName = "DiasCred"
        Me.Column20.HeaderText = "DiasCred"
        Me.Column20.Name = "Column20"
        Me.Column20.ReadOnly = True
        Me.Column20.Width = 70
        '
        'cstpMenuProveedor
        '
        Me.cstpMenuProveedor.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FichaProveedorToolStripMenuItem1})
        Me.cstpMenuProveedor.Name = "cstpMenu"
        Me.cstpMenuProveedor.Size = New System.Drawing.Size(160, 26)
        '
        'FichaProveedorToolStripMenuItem1
        '
        Me.FichaProveedorToolStripMenuItem1.Name = "FichaProveedorToolStripMenuItem1"
        Me.FichaProveedorToolStripMenuItem1.Size = New System.Drawing.Size(159, 22)
        Me.FichaProveedorToolStripMenuItem1.Text = "Ficha Proveedor"
        '
        'MenuMaestro1
        '
        Me.MenuMaestro1.BackColor = System.Drawing.Color.LightSteelBlue
        Me.MenuMaestro1.Dock = System.Windows.Forms.DockStyle.Top
        Me.MenuMaestro1.Location = New System.Drawing.Point(0, 0)
        Me.MenuMaestro1.Name = "MenuMaestro1"
        Me.MenuMaestro1.Size = New System.Drawing.Size(1284, 24)
        Me.MenuMaestro1.TabIndex = 0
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
        Me.Column15.DataPropertyName = "Nuevo"
        Me.Column15.HeaderText = "N"
        Me.Column15.Name = "Column15"
        Me.Column15.ReadOnly = True
        Me.Column15.Width = 30
        '
        'Column7
        '
        Me.Column7.DataPropertyName = "ProductoDescripcion"
        Me.Column7.HeaderText = "Producto"
        Me.Column7.Name = "Column7"
        Me.Column7.ReadOnly = True
        Me.Column7.Width = 300
        '
        'colPrecioProveedor
        '
        Me.colPrecioProveedor.DataPropertyName = "CostoF"
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle11.Format = "#,##0.00"
        Me.colPrecioProveedor.DefaultCellStyle = DataGridViewCellStyle11
        Me.colPrecioProveedor.HeaderText = "CostoFarm"
        Me.colPrecioProveedor.Name = "colPrecioProveedor"
        Me.colPrecioProveedor.ReadOnly = True
        Me.colPrecioProveedor.Width = 70
        '
        'Column8
        '
        Me.Column8.DataPropertyName = "PrecioF"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle12.Format = "#,##0.00"
        DataGridViewCellStyle12.NullValue = Nothing
        Me.Column8.DefaultCellStyle = DataGridViewCellStyle12
        Me.Column8.HeaderText = "PrecioFarm"
        Me.Column8.Name = "Column8"
        Me.Column8.ReadOnly = True
        Me.Column8.Width = 70
        '
        'Column13
        '
        Me.Column13.DataPropertyName = "Existencia"
        DataGridViewCellStyle13.Format = "N0"
        DataGridViewCellStyle13.NullValue = Nothing
        Me.Column13.DefaultCellStyle = DataGridViewCellStyle13
        Me.Column13.HeaderText = "ExistFarm"
        Me.Column13.Name = "Column13"
        Me.Column13.ReadOnly = True
        Me.Column13.Width = 70
        '
        'Column6
        '
        Me.Column6.DataPropertyName = "ProveedorDescripcion"
        Me.Column6.HeaderText = "Proveedor"
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        Me.Column6.Width = 120
        '
        'Column9
        '
        Me.Column9.DataPropertyName = "CostoP"
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle14.Format = "#,##0.00"
        DataGridViewCellStyle14.NullValue = Nothing
        Me.Column9.DefaultCellStyle = DataGridViewCellStyle14
        Me.Column9.HeaderText = "CostoProv"
        Me.Column9.Name = "Column9"
        Me.Column9.ReadOnly = True
        Me.Column9.Width = 75
        '
        'Column10
        '
        Me.Column10.DataPropertyName = "ExistenciaProv"
        Me.Column10.HeaderText = "ExistProv"
        Me.Column10.Name = "Column10"
        Me.Column10.ReadOnly = True
        Me.Column10.Width = 70
        '
        'Column11
        '
        Me.Column11.DataPropertyName = "DctoUfi"
        DataGridViewCellStyle15.Format = "N0"
        Me.Column11.DefaultCellStyle = DataGridViewCellStyle15
        Me.Column11.HeaderText = "DctoUfi"
        Me.Column11.Name = "Column11"
        Me.Column11.ReadOnly = True
        Me.Column11.Width = 60
        '
        'Column12
        '
        Me.Column12.DataPropertyName = "DctoCom"
        DataGridViewCellStyle16.Format = "N0"
        Me.Column12.DefaultCellStyle = DataGridViewCellStyle16
        Me.Column12.HeaderText = "DctoCom"
        Me.Column12.Name = "Column12"
        Me.Column12.ReadOnly = True
        Me.Column12.Width = 60
        '
        'Column16
        '
        Me.Column16.DataPropertyName = "DctoAdic"
        Me.Column16.HeaderText = "DctoAdic"
        Me.Column16.Name = "Column16"
        Me.Column16.ReadOnly = True
        Me.Column16.Width = 60
        '
        'Column17
        '
        Me.Column17.DataPropertyName = "DctoEmp"
        Me.Column17.HeaderText = "DctoEmp"
        Me.Column17.Name = "Column17"
        Me.Column17.ReadOnly = True
        Me.Column17.Width = 60
        '
        'Column18
        '
        Me.Column18.DataPropertyName = "CantidadEmp"
        Me.Column18.HeaderText = "CantEmp"
        Me.Column18.Name = "Column18"
        Me.Column18.ReadOnly = True
        Me.Column18.Width = 60
        '
        'Column19
        '
        Me.Column19.DataPropertyName = "DiasCredito"
        Me.Column19.HeaderText = "DiasCred"
        Me.Column19.Name = "Column19"
        Me.Column19.ReadOnly = True
        Me.Column19.Width = 60
        '
        'colCantidadOC
        '
        Me.colCantidadOC.DataPropertyName = "Cantidad"
        DataGridViewCellStyle17.Format = "N0"
        Me.colCantidadOC.DefaultCellStyle = DataGridViewCellStyle17
        Me.colCantidadOC.HeaderText = "Pedido"
        Me.colCantidadOC.Name = "colCantidadOC"
        Me.colCantidadOC.Width = 60
        '
        'frmOrdenCompra3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(1284, 561)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.MenuMaestro1)
        Me.MinimumSize = New System.Drawing.Size(1300, 600)
        Me.Name = "frmOrdenCompra3"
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
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents MenuInsertarSuprimir1 As Presentacion.Plantilla.MenuInsertarSuprimir
    Friend WithEvents gpProductos As System.Windows.Forms.GroupBox
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents TSBtnSugerir As System.Windows.Forms.ToolStripButton
    Friend WithEvents gpProveedores As System.Windows.Forms.GroupBox
    Friend WithEvents gpCabecera As System.Windows.Forms.GroupBox
    Friend WithEvents MenuMaestro1 As Presentacion.Plantilla.MenuMaestro
    Friend WithEvents dgProductos As System.Windows.Forms.DataGridView
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TxtNumeroOrden As System.Windows.Forms.TextBox
    Friend WithEvents TxtFechaOrden As System.Windows.Forms.TextBox
    Friend WithEvents TxtEstatus As System.Windows.Forms.TextBox
    Friend WithEvents TxtProductos As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TxtMonto As System.Windows.Forms.TextBox
    Friend WithEvents cstpMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ComprarAToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSplitButton1 As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents ImprimirToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FichaProveedorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MarcarTodosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DesmarcarTodosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents dgProveedores As System.Windows.Forms.DataGridView
    Friend WithEvents cstpMenuProveedor As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents FichaProductoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FichaProveedorToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbProveedor As System.Windows.Forms.ToolStripButton
    Friend WithEvents tslblProveedor As System.Windows.Forms.ToolStripLabel
    Friend WithEvents MarcarSugeridosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MarcarCosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ParametrosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents colDesProd As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCantidad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colPrecio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colProveedorId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtMontoDolar As System.Windows.Forms.TextBox
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Column15 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colPrecioProveedor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCantidadOC As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
