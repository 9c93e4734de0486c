<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmConfigurarTomaFisica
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
        Dim TreeNode1 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Almacenes y Ubicaciones Para la Toma Fisica")
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmConfigurarTomaFisica))
        Dim TreeNode2 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Ubicaciones Para el Conteo N° 1")
        Dim TreeNode3 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Ubicaciones Para el Conteo N° 2")
        Dim TreeNode4 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Ubicaciones Para el Conteo N° 3")
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.tcTomaFisica = New System.Windows.Forms.TabControl()
        Me.tpinicio = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.optUnidades = New System.Windows.Forms.RadioButton()
        Me.optUnidadTributaria = New System.Windows.Forms.RadioButton()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtNumeroConteos = New System.Windows.Forms.NumericUpDown()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.txtValorUT = New System.Windows.Forms.TextBox()
        Me.lblUTConteo3 = New System.Windows.Forms.Label()
        Me.lblValorUT = New System.Windows.Forms.Label()
        Me.lblUTConteo2 = New System.Windows.Forms.Label()
        Me.txtUTConteo2 = New System.Windows.Forms.NumericUpDown()
        Me.txtUTConteo3 = New System.Windows.Forms.NumericUpDown()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtEstatus = New System.Windows.Forms.TextBox()
        Me.dtpFechaInicioInventario = New System.Windows.Forms.DateTimePicker()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtDescripcion = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtCodigo = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.tvAlmUbic = New System.Windows.Forms.TreeView()
        Me.cmsUbicaciones = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.dgUsuarios = New System.Windows.Forms.DataGridView()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnRegeresar = New System.Windows.Forms.Button()
        Me.btnAsignar = New System.Windows.Forms.Button()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnguardartfi = New System.Windows.Forms.Button()
        Me.btnCancelar = New System.Windows.Forms.Button()
        Me.btnAnular = New System.Windows.Forms.Button()
        Me.btnnuevotfi = New System.Windows.Forms.Button()
        Me.tpconteo1 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnImprimirConteo1 = New System.Windows.Forms.Button()
        Me.btnFinalizarConteo1 = New System.Windows.Forms.Button()
        Me.btnIniciarConteo1 = New System.Windows.Forms.Button()
        Me.dgConteo1 = New System.Windows.Forms.DataGridView()
        Me.tvAlmUbicConteo1 = New System.Windows.Forms.TreeView()
        Me.tpconteo2 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel7 = New System.Windows.Forms.TableLayoutPanel()
        Me.dgConteo2 = New System.Windows.Forms.DataGridView()
        Me.TableLayoutPanel8 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnImprimirConteo2 = New System.Windows.Forms.Button()
        Me.btnFinalizarConteo2 = New System.Windows.Forms.Button()
        Me.btnIniciarConteo2 = New System.Windows.Forms.Button()
        Me.tvAlmUbicConteo2 = New System.Windows.Forms.TreeView()
        Me.tpconteo3 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel9 = New System.Windows.Forms.TableLayoutPanel()
        Me.dgConteo3 = New System.Windows.Forms.DataGridView()
        Me.TableLayoutPanel10 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnImprimirConteo3 = New System.Windows.Forms.Button()
        Me.btnFinalizarConteo3 = New System.Windows.Forms.Button()
        Me.btnIniciarConteo3 = New System.Windows.Forms.Button()
        Me.tvAlmUbicConteo3 = New System.Windows.Forms.TreeView()
        Me.tpcierre = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel11 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel12 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnFinalizarTomaFisica = New System.Windows.Forms.Button()
        Me.txtFinalizarTomaFisica = New System.Windows.Forms.TextBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column10 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewCheckBoxColumn1 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewCheckBoxColumn2 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.tcTomaFisica.SuspendLayout()
        Me.tpinicio.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.txtNumeroConteos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        CType(Me.txtUTConteo2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUTConteo3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.cmsUbicaciones.SuspendLayout()
        CType(Me.dgUsuarios, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.tpconteo1.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        Me.TableLayoutPanel6.SuspendLayout()
        CType(Me.dgConteo1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpconteo2.SuspendLayout()
        Me.TableLayoutPanel7.SuspendLayout()
        CType(Me.dgConteo2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel8.SuspendLayout()
        Me.tpconteo3.SuspendLayout()
        Me.TableLayoutPanel9.SuspendLayout()
        CType(Me.dgConteo3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel10.SuspendLayout()
        Me.tpcierre.SuspendLayout()
        Me.TableLayoutPanel11.SuspendLayout()
        Me.TableLayoutPanel12.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 828.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.tcTomaFisica, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 94.56741!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(971, 634)
        Me.TableLayoutPanel1.TabIndex = 1
        '
        'tcTomaFisica
        '
        Me.tcTomaFisica.Controls.Add(Me.tpinicio)
        Me.tcTomaFisica.Controls.Add(Me.tpconteo1)
        Me.tcTomaFisica.Controls.Add(Me.tpconteo2)
        Me.tcTomaFisica.Controls.Add(Me.tpconteo3)
        Me.tcTomaFisica.Controls.Add(Me.tpcierre)
        Me.tcTomaFisica.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tcTomaFisica.ImageList = Me.ImageList1
        Me.tcTomaFisica.Location = New System.Drawing.Point(3, 3)
        Me.tcTomaFisica.Name = "tcTomaFisica"
        Me.tcTomaFisica.SelectedIndex = 0
        Me.tcTomaFisica.Size = New System.Drawing.Size(965, 628)
        Me.tcTomaFisica.TabIndex = 1
        '
        'tpinicio
        '
        Me.tpinicio.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.tpinicio.Controls.Add(Me.TableLayoutPanel2)
        Me.tpinicio.Location = New System.Drawing.Point(4, 23)
        Me.tpinicio.Name = "tpinicio"
        Me.tpinicio.Padding = New System.Windows.Forms.Padding(3)
        Me.tpinicio.Size = New System.Drawing.Size(957, 601)
        Me.tpinicio.TabIndex = 0
        Me.tpinicio.Text = "Inicio"
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.TableLayoutPanel2.ColumnCount = 3
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 49.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.GroupBox2, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.GroupBox1, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.tvAlmUbic, 2, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.dgUsuarios, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Label1, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label2, 2, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.TableLayoutPanel3, 1, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.TableLayoutPanel4, 2, 3)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 4
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 185.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 36.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(951, 595)
        Me.TableLayoutPanel2.TabIndex = 0
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.GroupBox2.Controls.Add(Me.GroupBox3)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.txtNumeroConteos)
        Me.GroupBox2.Controls.Add(Me.GroupBox4)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox2.Location = New System.Drawing.Point(503, 3)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(445, 179)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Configuración  de Toma Fisica"
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.GroupBox3.Controls.Add(Me.optUnidades)
        Me.GroupBox3.Controls.Add(Me.optUnidadTributaria)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 56)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(163, 114)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Tipo de Valor"
        '
        'optUnidades
        '
        Me.optUnidades.AutoSize = True
        Me.optUnidades.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.optUnidades.Enabled = False
        Me.optUnidades.Location = New System.Drawing.Point(37, 62)
        Me.optUnidades.Name = "optUnidades"
        Me.optUnidades.Size = New System.Drawing.Size(70, 17)
        Me.optUnidades.TabIndex = 1
        Me.optUnidades.Text = "Unidades"
        Me.optUnidades.UseVisualStyleBackColor = False
        '
        'optUnidadTributaria
        '
        Me.optUnidadTributaria.AutoSize = True
        Me.optUnidadTributaria.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.optUnidadTributaria.Enabled = False
        Me.optUnidadTributaria.Location = New System.Drawing.Point(37, 39)
        Me.optUnidadTributaria.Name = "optUnidadTributaria"
        Me.optUnidadTributaria.Size = New System.Drawing.Size(106, 17)
        Me.optUnidadTributaria.TabIndex = 0
        Me.optUnidadTributaria.Text = "Unidad Tributaria"
        Me.optUnidadTributaria.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(9, 27)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(46, 13)
        Me.Label4.TabIndex = 19
        Me.Label4.Text = "Conteos"
        '
        'txtNumeroConteos
        '
        Me.txtNumeroConteos.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtNumeroConteos.Enabled = False
        Me.txtNumeroConteos.Location = New System.Drawing.Point(61, 25)
        Me.txtNumeroConteos.Maximum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.txtNumeroConteos.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txtNumeroConteos.Name = "txtNumeroConteos"
        Me.txtNumeroConteos.ReadOnly = True
        Me.txtNumeroConteos.Size = New System.Drawing.Size(70, 20)
        Me.txtNumeroConteos.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.txtNumeroConteos, "Minimo de Conteos=1" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Maximo de Conteos=3")
        Me.txtNumeroConteos.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.GroupBox4.Controls.Add(Me.txtValorUT)
        Me.GroupBox4.Controls.Add(Me.lblUTConteo3)
        Me.GroupBox4.Controls.Add(Me.lblValorUT)
        Me.GroupBox4.Controls.Add(Me.lblUTConteo2)
        Me.GroupBox4.Controls.Add(Me.txtUTConteo2)
        Me.GroupBox4.Controls.Add(Me.txtUTConteo3)
        Me.GroupBox4.Location = New System.Drawing.Point(204, 56)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(223, 114)
        Me.GroupBox4.TabIndex = 2
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Valores"
        '
        'txtValorUT
        '
        Me.txtValorUT.Enabled = False
        Me.txtValorUT.Location = New System.Drawing.Point(115, 20)
        Me.txtValorUT.Name = "txtValorUT"
        Me.txtValorUT.Size = New System.Drawing.Size(70, 20)
        Me.txtValorUT.TabIndex = 0
        Me.txtValorUT.Text = "0"
        Me.txtValorUT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblUTConteo3
        '
        Me.lblUTConteo3.AutoSize = True
        Me.lblUTConteo3.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lblUTConteo3.Location = New System.Drawing.Point(29, 81)
        Me.lblUTConteo3.Name = "lblUTConteo3"
        Me.lblUTConteo3.Size = New System.Drawing.Size(74, 13)
        Me.lblUTConteo3.TabIndex = 35
        Me.lblUTConteo3.Text = "U.T. Conteo 3"
        '
        'lblValorUT
        '
        Me.lblValorUT.AutoSize = True
        Me.lblValorUT.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lblValorUT.Location = New System.Drawing.Point(48, 23)
        Me.lblValorUT.Name = "lblValorUT"
        Me.lblValorUT.Size = New System.Drawing.Size(55, 13)
        Me.lblValorUT.TabIndex = 32
        Me.lblValorUT.Text = "Valor U.T."
        '
        'lblUTConteo2
        '
        Me.lblUTConteo2.AutoSize = True
        Me.lblUTConteo2.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lblUTConteo2.Location = New System.Drawing.Point(29, 52)
        Me.lblUTConteo2.Name = "lblUTConteo2"
        Me.lblUTConteo2.Size = New System.Drawing.Size(74, 13)
        Me.lblUTConteo2.TabIndex = 34
        Me.lblUTConteo2.Text = "U.T. Conteo 2"
        '
        'txtUTConteo2
        '
        Me.txtUTConteo2.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtUTConteo2.Enabled = False
        Me.txtUTConteo2.Location = New System.Drawing.Point(115, 50)
        Me.txtUTConteo2.Maximum = New Decimal(New Integer() {50000, 0, 0, 0})
        Me.txtUTConteo2.Name = "txtUTConteo2"
        Me.txtUTConteo2.ReadOnly = True
        Me.txtUTConteo2.Size = New System.Drawing.Size(70, 20)
        Me.txtUTConteo2.TabIndex = 1
        '
        'txtUTConteo3
        '
        Me.txtUTConteo3.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtUTConteo3.Enabled = False
        Me.txtUTConteo3.Location = New System.Drawing.Point(115, 79)
        Me.txtUTConteo3.Maximum = New Decimal(New Integer() {50000, 0, 0, 0})
        Me.txtUTConteo3.Name = "txtUTConteo3"
        Me.txtUTConteo3.ReadOnly = True
        Me.txtUTConteo3.Size = New System.Drawing.Size(70, 20)
        Me.txtUTConteo3.TabIndex = 2
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.GroupBox1.Controls.Add(Me.txtEstatus)
        Me.GroupBox1.Controls.Add(Me.dtpFechaInicioInventario)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txtDescripcion)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.txtCodigo)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(445, 179)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Toma Fisica"
        '
        'txtEstatus
        '
        Me.txtEstatus.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtEstatus.Enabled = False
        Me.txtEstatus.Location = New System.Drawing.Point(92, 105)
        Me.txtEstatus.Name = "txtEstatus"
        Me.txtEstatus.Size = New System.Drawing.Size(334, 20)
        Me.txtEstatus.TabIndex = 3
        '
        'dtpFechaInicioInventario
        '
        Me.dtpFechaInicioInventario.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.dtpFechaInicioInventario.Enabled = False
        Me.dtpFechaInicioInventario.Location = New System.Drawing.Point(92, 79)
        Me.dtpFechaInicioInventario.Name = "dtpFechaInicioInventario"
        Me.dtpFechaInicioInventario.Size = New System.Drawing.Size(334, 20)
        Me.dtpFechaInicioInventario.TabIndex = 2
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(44, 108)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(42, 13)
        Me.Label7.TabIndex = 24
        Me.Label7.Text = "Estatus"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(6, 82)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 13)
        Me.Label3.TabIndex = 29
        Me.Label3.Text = "Fecha de Inicio"
        '
        'txtDescripcion
        '
        Me.txtDescripcion.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtDescripcion.Enabled = False
        Me.txtDescripcion.Location = New System.Drawing.Point(92, 53)
        Me.txtDescripcion.MaxLength = 100
        Me.txtDescripcion.Name = "txtDescripcion"
        Me.txtDescripcion.Size = New System.Drawing.Size(334, 20)
        Me.txtDescripcion.TabIndex = 1
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(23, 56)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(63, 13)
        Me.Label6.TabIndex = 22
        Me.Label6.Text = "Descripción"
        '
        'txtCodigo
        '
        Me.txtCodigo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCodigo.Enabled = False
        Me.txtCodigo.Location = New System.Drawing.Point(92, 27)
        Me.txtCodigo.MaxLength = 20
        Me.txtCodigo.Name = "txtCodigo"
        Me.txtCodigo.Size = New System.Drawing.Size(167, 20)
        Me.txtCodigo.TabIndex = 0
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(46, 30)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(40, 13)
        Me.Label5.TabIndex = 20
        Me.Label5.Text = "Codigo"
        '
        'tvAlmUbic
        '
        Me.tvAlmUbic.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.tvAlmUbic.ContextMenuStrip = Me.cmsUbicaciones
        Me.tvAlmUbic.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tvAlmUbic.HideSelection = False
        Me.tvAlmUbic.ImageIndex = 0
        Me.tvAlmUbic.ImageList = Me.ImageList1
        Me.tvAlmUbic.Location = New System.Drawing.Point(503, 213)
        Me.tvAlmUbic.Name = "tvAlmUbic"
        TreeNode1.Name = "Nodo0"
        TreeNode1.Text = "Almacenes y Ubicaciones Para la Toma Fisica"
        Me.tvAlmUbic.Nodes.AddRange(New System.Windows.Forms.TreeNode() {TreeNode1})
        Me.tvAlmUbic.SelectedImageIndex = 0
        Me.tvAlmUbic.Size = New System.Drawing.Size(445, 343)
        Me.tvAlmUbic.TabIndex = 4
        '
        'cmsUbicaciones
        '
        Me.cmsUbicaciones.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.ToolStripMenuItem2})
        Me.cmsUbicaciones.Name = "ContextMenuStrip1"
        Me.cmsUbicaciones.Size = New System.Drawing.Size(165, 48)
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(164, 22)
        Me.ToolStripMenuItem1.Text = "Agregar Usuarios"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(164, 22)
        Me.ToolStripMenuItem2.Text = "Quitar Usuarios"
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "16 (Folder closed).ico")
        Me.ImageList1.Images.SetKeyName(1, "16 (Home).ico")
        Me.ImageList1.Images.SetKeyName(2, "16 (Cabinet).ico")
        Me.ImageList1.Images.SetKeyName(3, "16 (User).ico")
        '
        'dgUsuarios
        '
        Me.dgUsuarios.AllowUserToAddRows = False
        Me.dgUsuarios.AllowUserToResizeRows = False
        Me.dgUsuarios.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.dgUsuarios.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgUsuarios.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2})
        Me.dgUsuarios.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgUsuarios.Location = New System.Drawing.Point(3, 213)
        Me.dgUsuarios.Name = "dgUsuarios"
        Me.dgUsuarios.ReadOnly = True
        Me.dgUsuarios.RowHeadersVisible = False
        Me.dgUsuarios.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgUsuarios.Size = New System.Drawing.Size(445, 343)
        Me.dgUsuarios.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(3, 190)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(445, 15)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Usuarios Disponibles"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(503, 190)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(445, 15)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Almacenes/Ubicaciones/Usuarios"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.TableLayoutPanel3.ColumnCount = 1
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.btnRegeresar, 0, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.btnAsignar, 0, 1)
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(454, 213)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 4
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(42, 151)
        Me.TableLayoutPanel3.TabIndex = 6
        '
        'btnRegeresar
        '
        Me.btnRegeresar.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btnRegeresar.Enabled = False
        Me.btnRegeresar.Location = New System.Drawing.Point(3, 77)
        Me.btnRegeresar.Name = "btnRegeresar"
        Me.btnRegeresar.Size = New System.Drawing.Size(36, 23)
        Me.btnRegeresar.TabIndex = 2
        Me.btnRegeresar.Text = "<"
        Me.ToolTip1.SetToolTip(Me.btnRegeresar, "Quitar el Usuario Seleccionado")
        Me.btnRegeresar.UseVisualStyleBackColor = False
        '
        'btnAsignar
        '
        Me.btnAsignar.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btnAsignar.Enabled = False
        Me.btnAsignar.Location = New System.Drawing.Point(3, 40)
        Me.btnAsignar.Name = "btnAsignar"
        Me.btnAsignar.Size = New System.Drawing.Size(36, 23)
        Me.btnAsignar.TabIndex = 1
        Me.btnAsignar.Text = ">"
        Me.ToolTip1.SetToolTip(Me.btnAsignar, "Pasar los Usuarios Seleccionados")
        Me.btnAsignar.UseVisualStyleBackColor = False
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.TableLayoutPanel4.ColumnCount = 5
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.btnguardartfi, 4, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.btnCancelar, 3, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.btnAnular, 2, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.btnnuevotfi, 1, 0)
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Right
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(503, 562)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 1
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(445, 30)
        Me.TableLayoutPanel4.TabIndex = 0
        '
        'btnguardartfi
        '
        Me.btnguardartfi.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btnguardartfi.Enabled = False
        Me.btnguardartfi.Image = CType(resources.GetObject("btnguardartfi.Image"), System.Drawing.Image)
        Me.btnguardartfi.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnguardartfi.Location = New System.Drawing.Point(359, 3)
        Me.btnguardartfi.Name = "btnguardartfi"
        Me.btnguardartfi.Size = New System.Drawing.Size(83, 23)
        Me.btnguardartfi.TabIndex = 3
        Me.btnguardartfi.Text = "Guardar"
        Me.btnguardartfi.UseVisualStyleBackColor = False
        '
        'btnCancelar
        '
        Me.btnCancelar.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btnCancelar.Enabled = False
        Me.btnCancelar.Image = CType(resources.GetObject("btnCancelar.Image"), System.Drawing.Image)
        Me.btnCancelar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancelar.Location = New System.Drawing.Point(270, 3)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(83, 23)
        Me.btnCancelar.TabIndex = 2
        Me.btnCancelar.Text = "Cancelar"
        Me.btnCancelar.UseVisualStyleBackColor = False
        '
        'btnAnular
        '
        Me.btnAnular.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btnAnular.Enabled = False
        Me.btnAnular.Image = CType(resources.GetObject("btnAnular.Image"), System.Drawing.Image)
        Me.btnAnular.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAnular.Location = New System.Drawing.Point(181, 3)
        Me.btnAnular.Name = "btnAnular"
        Me.btnAnular.Size = New System.Drawing.Size(83, 23)
        Me.btnAnular.TabIndex = 1
        Me.btnAnular.Text = "Anular"
        Me.btnAnular.UseVisualStyleBackColor = False
        '
        'btnnuevotfi
        '
        Me.btnnuevotfi.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btnnuevotfi.Image = CType(resources.GetObject("btnnuevotfi.Image"), System.Drawing.Image)
        Me.btnnuevotfi.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnnuevotfi.Location = New System.Drawing.Point(92, 3)
        Me.btnnuevotfi.Name = "btnnuevotfi"
        Me.btnnuevotfi.Size = New System.Drawing.Size(83, 23)
        Me.btnnuevotfi.TabIndex = 0
        Me.btnnuevotfi.Text = "Nuevo"
        Me.btnnuevotfi.UseVisualStyleBackColor = False
        '
        'tpconteo1
        '
        Me.tpconteo1.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.tpconteo1.Controls.Add(Me.TableLayoutPanel5)
        Me.tpconteo1.Location = New System.Drawing.Point(4, 23)
        Me.tpconteo1.Name = "tpconteo1"
        Me.tpconteo1.Padding = New System.Windows.Forms.Padding(3)
        Me.tpconteo1.Size = New System.Drawing.Size(957, 601)
        Me.tpconteo1.TabIndex = 1
        Me.tpconteo1.Text = "Conteo1"
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.TableLayoutPanel5.ColumnCount = 1
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel5.Controls.Add(Me.TableLayoutPanel6, 0, 2)
        Me.TableLayoutPanel5.Controls.Add(Me.dgConteo1, 0, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.tvAlmUbicConteo1, 0, 0)
        Me.TableLayoutPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 3
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 37.0!))
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(951, 595)
        Me.TableLayoutPanel5.TabIndex = 2
        '
        'TableLayoutPanel6
        '
        Me.TableLayoutPanel6.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.TableLayoutPanel6.ColumnCount = 3
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 88.0!))
        Me.TableLayoutPanel6.Controls.Add(Me.btnImprimirConteo1, 0, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.btnFinalizarConteo1, 2, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.btnIniciarConteo1, 0, 0)
        Me.TableLayoutPanel6.Dock = System.Windows.Forms.DockStyle.Right
        Me.TableLayoutPanel6.Location = New System.Drawing.Point(681, 561)
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        Me.TableLayoutPanel6.RowCount = 1
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel6.Size = New System.Drawing.Size(267, 31)
        Me.TableLayoutPanel6.TabIndex = 9
        '
        'btnImprimirConteo1
        '
        Me.btnImprimirConteo1.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btnImprimirConteo1.Enabled = False
        Me.btnImprimirConteo1.Image = CType(resources.GetObject("btnImprimirConteo1.Image"), System.Drawing.Image)
        Me.btnImprimirConteo1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnImprimirConteo1.Location = New System.Drawing.Point(92, 3)
        Me.btnImprimirConteo1.Name = "btnImprimirConteo1"
        Me.btnImprimirConteo1.Size = New System.Drawing.Size(83, 23)
        Me.btnImprimirConteo1.TabIndex = 15
        Me.btnImprimirConteo1.Text = "Imprimir"
        Me.btnImprimirConteo1.UseVisualStyleBackColor = False
        '
        'btnFinalizarConteo1
        '
        Me.btnFinalizarConteo1.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btnFinalizarConteo1.Enabled = False
        Me.btnFinalizarConteo1.Image = CType(resources.GetObject("btnFinalizarConteo1.Image"), System.Drawing.Image)
        Me.btnFinalizarConteo1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnFinalizarConteo1.Location = New System.Drawing.Point(181, 3)
        Me.btnFinalizarConteo1.Name = "btnFinalizarConteo1"
        Me.btnFinalizarConteo1.Size = New System.Drawing.Size(83, 23)
        Me.btnFinalizarConteo1.TabIndex = 12
        Me.btnFinalizarConteo1.Text = "Finalizar"
        Me.btnFinalizarConteo1.UseVisualStyleBackColor = False
        '
        'btnIniciarConteo1
        '
        Me.btnIniciarConteo1.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btnIniciarConteo1.Enabled = False
        Me.btnIniciarConteo1.Image = CType(resources.GetObject("btnIniciarConteo1.Image"), System.Drawing.Image)
        Me.btnIniciarConteo1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnIniciarConteo1.Location = New System.Drawing.Point(3, 3)
        Me.btnIniciarConteo1.Name = "btnIniciarConteo1"
        Me.btnIniciarConteo1.Size = New System.Drawing.Size(83, 23)
        Me.btnIniciarConteo1.TabIndex = 11
        Me.btnIniciarConteo1.Text = "Iniciar"
        Me.btnIniciarConteo1.UseVisualStyleBackColor = False
        '
        'dgConteo1
        '
        Me.dgConteo1.AllowUserToAddRows = False
        Me.dgConteo1.AllowUserToDeleteRows = False
        Me.dgConteo1.AllowUserToOrderColumns = True
        Me.dgConteo1.AllowUserToResizeColumns = False
        Me.dgConteo1.AllowUserToResizeRows = False
        Me.dgConteo1.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.dgConteo1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgConteo1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column6, Me.Column8, Me.Column10, Me.Column7, Me.Column4})
        Me.dgConteo1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgConteo1.Location = New System.Drawing.Point(3, 282)
        Me.dgConteo1.MultiSelect = False
        Me.dgConteo1.Name = "dgConteo1"
        Me.dgConteo1.ReadOnly = True
        Me.dgConteo1.RowHeadersVisible = False
        Me.dgConteo1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgConteo1.Size = New System.Drawing.Size(945, 273)
        Me.dgConteo1.TabIndex = 2
        '
        'tvAlmUbicConteo1
        '
        Me.tvAlmUbicConteo1.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.tvAlmUbicConteo1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tvAlmUbicConteo1.HideSelection = False
        Me.tvAlmUbicConteo1.ImageIndex = 0
        Me.tvAlmUbicConteo1.ImageList = Me.ImageList1
        Me.tvAlmUbicConteo1.Location = New System.Drawing.Point(3, 3)
        Me.tvAlmUbicConteo1.Name = "tvAlmUbicConteo1"
        TreeNode2.Name = "Nodo0"
        TreeNode2.Text = "Ubicaciones Para el Conteo N° 1"
        Me.tvAlmUbicConteo1.Nodes.AddRange(New System.Windows.Forms.TreeNode() {TreeNode2})
        Me.tvAlmUbicConteo1.SelectedImageIndex = 0
        Me.tvAlmUbicConteo1.Size = New System.Drawing.Size(945, 273)
        Me.tvAlmUbicConteo1.TabIndex = 1
        '
        'tpconteo2
        '
        Me.tpconteo2.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.tpconteo2.Controls.Add(Me.TableLayoutPanel7)
        Me.tpconteo2.Location = New System.Drawing.Point(4, 23)
        Me.tpconteo2.Name = "tpconteo2"
        Me.tpconteo2.Size = New System.Drawing.Size(957, 601)
        Me.tpconteo2.TabIndex = 2
        Me.tpconteo2.Text = "Conteo2"
        '
        'TableLayoutPanel7
        '
        Me.TableLayoutPanel7.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.TableLayoutPanel7.ColumnCount = 1
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel7.Controls.Add(Me.dgConteo2, 0, 1)
        Me.TableLayoutPanel7.Controls.Add(Me.TableLayoutPanel8, 0, 2)
        Me.TableLayoutPanel7.Controls.Add(Me.tvAlmUbicConteo2, 0, 0)
        Me.TableLayoutPanel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel7.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel7.Name = "TableLayoutPanel7"
        Me.TableLayoutPanel7.RowCount = 3
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 37.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel7.Size = New System.Drawing.Size(957, 601)
        Me.TableLayoutPanel7.TabIndex = 3
        '
        'dgConteo2
        '
        Me.dgConteo2.AllowUserToAddRows = False
        Me.dgConteo2.AllowUserToDeleteRows = False
        Me.dgConteo2.AllowUserToOrderColumns = True
        Me.dgConteo2.AllowUserToResizeColumns = False
        Me.dgConteo2.AllowUserToResizeRows = False
        Me.dgConteo2.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.dgConteo2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgConteo2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewCheckBoxColumn1, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5})
        Me.dgConteo2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgConteo2.Location = New System.Drawing.Point(3, 285)
        Me.dgConteo2.MultiSelect = False
        Me.dgConteo2.Name = "dgConteo2"
        Me.dgConteo2.ReadOnly = True
        Me.dgConteo2.RowHeadersVisible = False
        Me.dgConteo2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgConteo2.Size = New System.Drawing.Size(951, 276)
        Me.dgConteo2.TabIndex = 10
        '
        'TableLayoutPanel8
        '
        Me.TableLayoutPanel8.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.TableLayoutPanel8.ColumnCount = 3
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 88.0!))
        Me.TableLayoutPanel8.Controls.Add(Me.btnImprimirConteo2, 0, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.btnFinalizarConteo2, 2, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.btnIniciarConteo2, 0, 0)
        Me.TableLayoutPanel8.Dock = System.Windows.Forms.DockStyle.Right
        Me.TableLayoutPanel8.Location = New System.Drawing.Point(687, 567)
        Me.TableLayoutPanel8.Name = "TableLayoutPanel8"
        Me.TableLayoutPanel8.RowCount = 1
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel8.Size = New System.Drawing.Size(267, 31)
        Me.TableLayoutPanel8.TabIndex = 9
        '
        'btnImprimirConteo2
        '
        Me.btnImprimirConteo2.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btnImprimirConteo2.Enabled = False
        Me.btnImprimirConteo2.Image = CType(resources.GetObject("btnImprimirConteo2.Image"), System.Drawing.Image)
        Me.btnImprimirConteo2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnImprimirConteo2.Location = New System.Drawing.Point(92, 3)
        Me.btnImprimirConteo2.Name = "btnImprimirConteo2"
        Me.btnImprimirConteo2.Size = New System.Drawing.Size(83, 23)
        Me.btnImprimirConteo2.TabIndex = 14
        Me.btnImprimirConteo2.Text = "Imprimir"
        Me.btnImprimirConteo2.UseVisualStyleBackColor = False
        '
        'btnFinalizarConteo2
        '
        Me.btnFinalizarConteo2.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btnFinalizarConteo2.Enabled = False
        Me.btnFinalizarConteo2.Image = CType(resources.GetObject("btnFinalizarConteo2.Image"), System.Drawing.Image)
        Me.btnFinalizarConteo2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnFinalizarConteo2.Location = New System.Drawing.Point(181, 3)
        Me.btnFinalizarConteo2.Name = "btnFinalizarConteo2"
        Me.btnFinalizarConteo2.Size = New System.Drawing.Size(83, 23)
        Me.btnFinalizarConteo2.TabIndex = 12
        Me.btnFinalizarConteo2.Text = "Finalizar"
        Me.btnFinalizarConteo2.UseVisualStyleBackColor = False
        '
        'btnIniciarConteo2
        '
        Me.btnIniciarConteo2.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btnIniciarConteo2.Enabled = False
        Me.btnIniciarConteo2.Image = CType(resources.GetObject("btnIniciarConteo2.Image"), System.Drawing.Image)
        Me.btnIniciarConteo2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnIniciarConteo2.Location = New System.Drawing.Point(3, 3)
        Me.btnIniciarConteo2.Name = "btnIniciarConteo2"
        Me.btnIniciarConteo2.Size = New System.Drawing.Size(83, 23)
        Me.btnIniciarConteo2.TabIndex = 11
        Me.btnIniciarConteo2.Text = "Iniciar"
        Me.btnIniciarConteo2.UseVisualStyleBackColor = False
        '
        'tvAlmUbicConteo2
        '
        Me.tvAlmUbicConteo2.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.tvAlmUbicConteo2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tvAlmUbicConteo2.HideSelection = False
        Me.tvAlmUbicConteo2.ImageIndex = 0
        Me.tvAlmUbicConteo2.ImageList = Me.ImageList1
        Me.tvAlmUbicConteo2.Location = New System.Drawing.Point(3, 3)
        Me.tvAlmUbicConteo2.Name = "tvAlmUbicConteo2"
        TreeNode3.Name = "Nodo0"
        TreeNode3.Text = "Ubicaciones Para el Conteo N° 2"
        Me.tvAlmUbicConteo2.Nodes.AddRange(New System.Windows.Forms.TreeNode() {TreeNode3})
        Me.tvAlmUbicConteo2.SelectedImageIndex = 0
        Me.tvAlmUbicConteo2.Size = New System.Drawing.Size(951, 276)
        Me.tvAlmUbicConteo2.TabIndex = 1
        '
        'tpconteo3
        '
        Me.tpconteo3.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.tpconteo3.Controls.Add(Me.TableLayoutPanel9)
        Me.tpconteo3.Location = New System.Drawing.Point(4, 23)
        Me.tpconteo3.Name = "tpconteo3"
        Me.tpconteo3.Padding = New System.Windows.Forms.Padding(3)
        Me.tpconteo3.Size = New System.Drawing.Size(957, 601)
        Me.tpconteo3.TabIndex = 5
        Me.tpconteo3.Text = "Conteo 3"
        '
        'TableLayoutPanel9
        '
        Me.TableLayoutPanel9.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.TableLayoutPanel9.ColumnCount = 1
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel9.Controls.Add(Me.dgConteo3, 0, 1)
        Me.TableLayoutPanel9.Controls.Add(Me.TableLayoutPanel10, 0, 2)
        Me.TableLayoutPanel9.Controls.Add(Me.tvAlmUbicConteo3, 0, 0)
        Me.TableLayoutPanel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel9.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel9.Name = "TableLayoutPanel9"
        Me.TableLayoutPanel9.RowCount = 3
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 37.0!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel9.Size = New System.Drawing.Size(951, 595)
        Me.TableLayoutPanel9.TabIndex = 4
        '
        'dgConteo3
        '
        Me.dgConteo3.AllowUserToAddRows = False
        Me.dgConteo3.AllowUserToDeleteRows = False
        Me.dgConteo3.AllowUserToOrderColumns = True
        Me.dgConteo3.AllowUserToResizeColumns = False
        Me.dgConteo3.AllowUserToResizeRows = False
        Me.dgConteo3.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.dgConteo3.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgConteo3.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn6, Me.DataGridViewTextBoxColumn7, Me.DataGridViewCheckBoxColumn2, Me.DataGridViewTextBoxColumn8, Me.DataGridViewTextBoxColumn9, Me.DataGridViewTextBoxColumn10})
        Me.dgConteo3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgConteo3.Location = New System.Drawing.Point(3, 282)
        Me.dgConteo3.MultiSelect = False
        Me.dgConteo3.Name = "dgConteo3"
        Me.dgConteo3.ReadOnly = True
        Me.dgConteo3.RowHeadersVisible = False
        Me.dgConteo3.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgConteo3.Size = New System.Drawing.Size(945, 273)
        Me.dgConteo3.TabIndex = 10
        '
        'TableLayoutPanel10
        '
        Me.TableLayoutPanel10.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.TableLayoutPanel10.ColumnCount = 3
        Me.TableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 88.0!))
        Me.TableLayoutPanel10.Controls.Add(Me.btnImprimirConteo3, 0, 0)
        Me.TableLayoutPanel10.Controls.Add(Me.btnFinalizarConteo3, 2, 0)
        Me.TableLayoutPanel10.Controls.Add(Me.btnIniciarConteo3, 0, 0)
        Me.TableLayoutPanel10.Dock = System.Windows.Forms.DockStyle.Right
        Me.TableLayoutPanel10.Location = New System.Drawing.Point(681, 561)
        Me.TableLayoutPanel10.Name = "TableLayoutPanel10"
        Me.TableLayoutPanel10.RowCount = 1
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel10.Size = New System.Drawing.Size(267, 31)
        Me.TableLayoutPanel10.TabIndex = 9
        '
        'btnImprimirConteo3
        '
        Me.btnImprimirConteo3.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btnImprimirConteo3.Enabled = False
        Me.btnImprimirConteo3.Image = CType(resources.GetObject("btnImprimirConteo3.Image"), System.Drawing.Image)
        Me.btnImprimirConteo3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnImprimirConteo3.Location = New System.Drawing.Point(92, 3)
        Me.btnImprimirConteo3.Name = "btnImprimirConteo3"
        Me.btnImprimirConteo3.Size = New System.Drawing.Size(83, 23)
        Me.btnImprimirConteo3.TabIndex = 13
        Me.btnImprimirConteo3.Text = "Imprimir"
        Me.btnImprimirConteo3.UseVisualStyleBackColor = False
        '
        'btnFinalizarConteo3
        '
        Me.btnFinalizarConteo3.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btnFinalizarConteo3.Enabled = False
        Me.btnFinalizarConteo3.Image = CType(resources.GetObject("btnFinalizarConteo3.Image"), System.Drawing.Image)
        Me.btnFinalizarConteo3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnFinalizarConteo3.Location = New System.Drawing.Point(181, 3)
        Me.btnFinalizarConteo3.Name = "btnFinalizarConteo3"
        Me.btnFinalizarConteo3.Size = New System.Drawing.Size(83, 23)
        Me.btnFinalizarConteo3.TabIndex = 12
        Me.btnFinalizarConteo3.Text = "Finalizar"
        Me.btnFinalizarConteo3.UseVisualStyleBackColor = False
        '
        'btnIniciarConteo3
        '
        Me.btnIniciarConteo3.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btnIniciarConteo3.Enabled = False
        Me.btnIniciarConteo3.Image = CType(resources.GetObject("btnIniciarConteo3.Image"), System.Drawing.Image)
        Me.btnIniciarConteo3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnIniciarConteo3.Location = New System.Drawing.Point(3, 3)
        Me.btnIniciarConteo3.Name = "btnIniciarConteo3"
        Me.btnIniciarConteo3.Size = New System.Drawing.Size(83, 23)
        Me.btnIniciarConteo3.TabIndex = 11
        Me.btnIniciarConteo3.Text = "Iniciar"
        Me.btnIniciarConteo3.UseVisualStyleBackColor = False
        '
        'tvAlmUbicConteo3
        '
        Me.tvAlmUbicConteo3.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.tvAlmUbicConteo3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tvAlmUbicConteo3.HideSelection = False
        Me.tvAlmUbicConteo3.ImageIndex = 0
        Me.tvAlmUbicConteo3.ImageList = Me.ImageList1
        Me.tvAlmUbicConteo3.Location = New System.Drawing.Point(3, 3)
        Me.tvAlmUbicConteo3.Name = "tvAlmUbicConteo3"
        TreeNode4.Name = "Nodo0"
        TreeNode4.Text = "Ubicaciones Para el Conteo N° 3"
        Me.tvAlmUbicConteo3.Nodes.AddRange(New System.Windows.Forms.TreeNode() {TreeNode4})
        Me.tvAlmUbicConteo3.SelectedImageIndex = 0
        Me.tvAlmUbicConteo3.Size = New System.Drawing.Size(945, 273)
        Me.tvAlmUbicConteo3.TabIndex = 1
        '
        'tpcierre
        '
        Me.tpcierre.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.tpcierre.Controls.Add(Me.TableLayoutPanel11)
        Me.tpcierre.Location = New System.Drawing.Point(4, 23)
        Me.tpcierre.Name = "tpcierre"
        Me.tpcierre.Size = New System.Drawing.Size(957, 601)
        Me.tpcierre.TabIndex = 4
        Me.tpcierre.Text = "Cierre"
        '
        'TableLayoutPanel11
        '
        Me.TableLayoutPanel11.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.TableLayoutPanel11.ColumnCount = 1
        Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel11.Controls.Add(Me.TableLayoutPanel12, 0, 1)
        Me.TableLayoutPanel11.Controls.Add(Me.txtFinalizarTomaFisica, 0, 0)
        Me.TableLayoutPanel11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel11.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel11.Name = "TableLayoutPanel11"
        Me.TableLayoutPanel11.RowCount = 2
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 81.0!))
        Me.TableLayoutPanel11.Size = New System.Drawing.Size(957, 601)
        Me.TableLayoutPanel11.TabIndex = 1
        '
        'TableLayoutPanel12
        '
        Me.TableLayoutPanel12.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.TableLayoutPanel12.ColumnCount = 1
        Me.TableLayoutPanel12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 88.0!))
        Me.TableLayoutPanel12.Controls.Add(Me.btnFinalizarTomaFisica, 0, 0)
        Me.TableLayoutPanel12.Dock = System.Windows.Forms.DockStyle.Right
        Me.TableLayoutPanel12.Location = New System.Drawing.Point(847, 523)
        Me.TableLayoutPanel12.Name = "TableLayoutPanel12"
        Me.TableLayoutPanel12.RowCount = 1
        Me.TableLayoutPanel12.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel12.Size = New System.Drawing.Size(107, 75)
        Me.TableLayoutPanel12.TabIndex = 10
        '
        'btnFinalizarTomaFisica
        '
        Me.btnFinalizarTomaFisica.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btnFinalizarTomaFisica.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnFinalizarTomaFisica.Enabled = False
        Me.btnFinalizarTomaFisica.Image = CType(resources.GetObject("btnFinalizarTomaFisica.Image"), System.Drawing.Image)
        Me.btnFinalizarTomaFisica.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnFinalizarTomaFisica.Location = New System.Drawing.Point(3, 3)
        Me.btnFinalizarTomaFisica.Name = "btnFinalizarTomaFisica"
        Me.btnFinalizarTomaFisica.Size = New System.Drawing.Size(101, 69)
        Me.btnFinalizarTomaFisica.TabIndex = 12
        Me.btnFinalizarTomaFisica.Text = "Finalizar Toma Fisica"
        Me.btnFinalizarTomaFisica.UseVisualStyleBackColor = False
        '
        'txtFinalizarTomaFisica
        '
        Me.txtFinalizarTomaFisica.BackColor = System.Drawing.Color.White
        Me.txtFinalizarTomaFisica.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtFinalizarTomaFisica.Enabled = False
        Me.txtFinalizarTomaFisica.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFinalizarTomaFisica.Location = New System.Drawing.Point(3, 3)
        Me.txtFinalizarTomaFisica.Multiline = True
        Me.txtFinalizarTomaFisica.Name = "txtFinalizarTomaFisica"
        Me.txtFinalizarTomaFisica.ReadOnly = True
        Me.txtFinalizarTomaFisica.Size = New System.Drawing.Size(951, 514)
        Me.txtFinalizarTomaFisica.TabIndex = 11
        '
        'ToolTip1
        '
        Me.ToolTip1.IsBalloon = True
        '
        'Column1
        '
        Me.Column1.DataPropertyName = "codigo"
        Me.Column1.HeaderText = "Codigo"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Visible = False
        '
        'Column2
        '
        Me.Column2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Column2.DataPropertyName = "nombre"
        Me.Column2.HeaderText = "Nombre"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        '
        'Column6
        '
        Me.Column6.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Column6.DataPropertyName = "ProductoDescripcion"
        Me.Column6.HeaderText = "Producto"
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        '
        'Column8
        '
        Me.Column8.DataPropertyName = "LoteCodigo"
        Me.Column8.HeaderText = "Lote"
        Me.Column8.Name = "Column8"
        Me.Column8.ReadOnly = True
        '
        'Column10
        '
        Me.Column10.DataPropertyName = "ProductoRegulado"
        Me.Column10.HeaderText = "Regulado"
        Me.Column10.Name = "Column10"
        Me.Column10.ReadOnly = True
        '
        'Column7
        '
        Me.Column7.DataPropertyName = "Precio"
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle19.Format = "N2"
        DataGridViewCellStyle19.NullValue = Nothing
        Me.Column7.DefaultCellStyle = DataGridViewCellStyle19
        Me.Column7.HeaderText = "Precio"
        Me.Column7.Name = "Column7"
        Me.Column7.ReadOnly = True
        '
        'Column4
        '
        Me.Column4.DataPropertyName = "Cantidad"
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Column4.DefaultCellStyle = DataGridViewCellStyle20
        Me.Column4.HeaderText = "Cantidad"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "ProductoDescripcion"
        Me.DataGridViewTextBoxColumn1.HeaderText = "Producto"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "LoteCodigo"
        Me.DataGridViewTextBoxColumn2.HeaderText = "Lote"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        '
        'DataGridViewCheckBoxColumn1
        '
        Me.DataGridViewCheckBoxColumn1.DataPropertyName = "ProductoRegulado"
        Me.DataGridViewCheckBoxColumn1.HeaderText = "Regulado"
        Me.DataGridViewCheckBoxColumn1.Name = "DataGridViewCheckBoxColumn1"
        Me.DataGridViewCheckBoxColumn1.ReadOnly = True
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Precio"
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle21.Format = "N2"
        DataGridViewCellStyle21.NullValue = Nothing
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle21
        Me.DataGridViewTextBoxColumn3.HeaderText = "Precio"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "Cantidad"
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle22
        Me.DataGridViewTextBoxColumn4.HeaderText = "Cantidad"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "ProductoEstatus"
        Me.DataGridViewTextBoxColumn5.HeaderText = "Contado"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "ProductoDescripcion"
        Me.DataGridViewTextBoxColumn6.HeaderText = "Producto"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "LoteCodigo"
        Me.DataGridViewTextBoxColumn7.HeaderText = "Lote"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        '
        'DataGridViewCheckBoxColumn2
        '
        Me.DataGridViewCheckBoxColumn2.DataPropertyName = "ProductoRegulado"
        Me.DataGridViewCheckBoxColumn2.HeaderText = "Regulado"
        Me.DataGridViewCheckBoxColumn2.Name = "DataGridViewCheckBoxColumn2"
        Me.DataGridViewCheckBoxColumn2.ReadOnly = True
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "Precio"
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle23.Format = "N2"
        DataGridViewCellStyle23.NullValue = Nothing
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle23
        Me.DataGridViewTextBoxColumn8.HeaderText = "Precio"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "Cantidad"
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle24
        Me.DataGridViewTextBoxColumn9.HeaderText = "Cantidad"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "ProductoEstatus"
        Me.DataGridViewTextBoxColumn10.HeaderText = "Contado"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn10.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'frmConfigurarTomaFisica
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(971, 634)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Name = "frmConfigurarTomaFisica"
        Me.Text = "Configuración de Toma Fisica"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.tcTomaFisica.ResumeLayout(False)
        Me.tpinicio.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.txtNumeroConteos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.txtUTConteo2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUTConteo3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.cmsUbicaciones.ResumeLayout(False)
        CType(Me.dgUsuarios, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.tpconteo1.ResumeLayout(False)
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.TableLayoutPanel6.ResumeLayout(False)
        CType(Me.dgConteo1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpconteo2.ResumeLayout(False)
        Me.TableLayoutPanel7.ResumeLayout(False)
        CType(Me.dgConteo2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel8.ResumeLayout(False)
        Me.tpconteo3.ResumeLayout(False)
        Me.TableLayoutPanel9.ResumeLayout(False)
        CType(Me.dgConteo3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel10.ResumeLayout(False)
        Me.tpcierre.ResumeLayout(False)
        Me.TableLayoutPanel11.ResumeLayout(False)
        Me.TableLayoutPanel11.PerformLayout()
        Me.TableLayoutPanel12.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tcTomaFisica As System.Windows.Forms.TabControl
    Friend WithEvents tpinicio As System.Windows.Forms.TabPage
    Friend WithEvents tpconteo1 As System.Windows.Forms.TabPage
    Friend WithEvents tpconteo2 As System.Windows.Forms.TabPage
    Friend WithEvents tpcierre As System.Windows.Forms.TabPage
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tvAlmUbic As System.Windows.Forms.TreeView
    Friend WithEvents dgUsuarios As System.Windows.Forms.DataGridView
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtNumeroConteos As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnRegeresar As System.Windows.Forms.Button
    Friend WithEvents btnAsignar As System.Windows.Forms.Button
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnAnular As System.Windows.Forms.Button
    Friend WithEvents btnnuevotfi As System.Windows.Forms.Button
    Friend WithEvents TableLayoutPanel11 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel12 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnFinalizarTomaFisica As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtFinalizarTomaFisica As System.Windows.Forms.TextBox
    Friend WithEvents TableLayoutPanel5 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel6 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnFinalizarConteo1 As System.Windows.Forms.Button
    Friend WithEvents btnIniciarConteo1 As System.Windows.Forms.Button
    Friend WithEvents dgConteo1 As System.Windows.Forms.DataGridView
    Friend WithEvents tvAlmUbicConteo1 As System.Windows.Forms.TreeView
    Friend WithEvents TableLayoutPanel7 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel8 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnFinalizarConteo2 As System.Windows.Forms.Button
    Friend WithEvents btnIniciarConteo2 As System.Windows.Forms.Button
    Friend WithEvents tvAlmUbicConteo2 As System.Windows.Forms.TreeView
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtUTConteo2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtUTConteo3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblUTConteo3 As System.Windows.Forms.Label
    Friend WithEvents lblUTConteo2 As System.Windows.Forms.Label
    Friend WithEvents lblValorUT As System.Windows.Forms.Label
    Friend WithEvents dtpFechaInicioInventario As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtEstatus As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtDescripcion As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtCodigo As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents tpconteo3 As System.Windows.Forms.TabPage
    Friend WithEvents cmsUbicaciones As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents optUnidades As System.Windows.Forms.RadioButton
    Friend WithEvents optUnidadTributaria As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents btnguardartfi As System.Windows.Forms.Button
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents txtValorUT As System.Windows.Forms.TextBox
    Friend WithEvents TableLayoutPanel9 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel10 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnFinalizarConteo3 As System.Windows.Forms.Button
    Friend WithEvents btnIniciarConteo3 As System.Windows.Forms.Button
    Friend WithEvents tvAlmUbicConteo3 As System.Windows.Forms.TreeView
    Friend WithEvents btnImprimirConteo2 As System.Windows.Forms.Button
    Friend WithEvents btnImprimirConteo3 As System.Windows.Forms.Button
    Friend WithEvents dgConteo2 As System.Windows.Forms.DataGridView
    Friend WithEvents dgConteo3 As System.Windows.Forms.DataGridView
    Friend WithEvents btnImprimirConteo1 As System.Windows.Forms.Button
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column10 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn1 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn2 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewCheckBoxColumn
End Class
