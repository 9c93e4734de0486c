<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmProveedor
    Inherits Presentacion.Plantilla.FrmPlantilla

    'Form es reemplazado por Dispose para limpiar la lista de componentes.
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
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.tabProveedor = New System.Windows.Forms.TabControl()
        Me.tpGenerales = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.dgComportamiento = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Columnvalor = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.gpDatosGenerales = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtRif = New System.Windows.Forms.TextBox()
        Me.txtDescripcion = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblciuidad = New System.Windows.Forms.Label()
        Me.lblTelefono = New System.Windows.Forms.Label()
        Me.txtTelefono = New System.Windows.Forms.TextBox()
        Me.txtCorreo = New System.Windows.Forms.TextBox()
        Me.lblCorreo = New System.Windows.Forms.Label()
        Me.txtDireccionFiscal = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cmbRetencionIVA = New System.Windows.Forms.ComboBox()
        Me.txtciudad = New System.Windows.Forms.TextBox()
        Me.cmbTipoProveedor = New System.Windows.Forms.ComboBox()
        Me.gbEstatus = New System.Windows.Forms.GroupBox()
        Me.chkActivo = New System.Windows.Forms.CheckBox()
        Me.tpIntercambioElectronico = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.gbWebService = New System.Windows.Forms.GroupBox()
        Me.dgIntercambioElectronico = New System.Windows.Forms.DataGridView()
        Me.gbFTP = New System.Windows.Forms.GroupBox()
        Me.tpProductos = New System.Windows.Forms.TabPage()
        Me.gbBuscar = New System.Windows.Forms.GroupBox()
        Me.txtBuscar = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dgproductos = New System.Windows.Forms.DataGridView()
        Me.Valor = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumRef = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cstpMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MarcarTodosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DesmarcarTodosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tpConfigurarExcel = New System.Windows.Forms.TabPage()
        Me.dgFormatoExcel = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MenuMaestro1 = New Presentacion.Plantilla.MenuMaestro()
        Me.dgIntercambioFTP = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tabProveedor.SuspendLayout()
        Me.tpGenerales.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.dgComportamiento, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpDatosGenerales.SuspendLayout()
        Me.TableLayoutPanel6.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.gbEstatus.SuspendLayout()
        Me.tpIntercambioElectronico.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.gbWebService.SuspendLayout()
        CType(Me.dgIntercambioElectronico, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbFTP.SuspendLayout()
        Me.tpProductos.SuspendLayout()
        Me.gbBuscar.SuspendLayout()
        CType(Me.dgproductos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cstpMenu.SuspendLayout()
        Me.tpConfigurarExcel.SuspendLayout()
        CType(Me.dgFormatoExcel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgIntercambioFTP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tabProveedor
        '
        Me.tabProveedor.Controls.Add(Me.tpGenerales)
        Me.tabProveedor.Controls.Add(Me.tpIntercambioElectronico)
        Me.tabProveedor.Controls.Add(Me.tpProductos)
        Me.tabProveedor.Controls.Add(Me.tpConfigurarExcel)
        Me.tabProveedor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabProveedor.Location = New System.Drawing.Point(0, 24)
        Me.tabProveedor.Name = "tabProveedor"
        Me.tabProveedor.SelectedIndex = 0
        Me.tabProveedor.Size = New System.Drawing.Size(684, 437)
        Me.tabProveedor.TabIndex = 1
        '
        'tpGenerales
        '
        Me.tpGenerales.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.tpGenerales.Controls.Add(Me.TableLayoutPanel1)
        Me.tpGenerales.Location = New System.Drawing.Point(4, 22)
        Me.tpGenerales.Name = "tpGenerales"
        Me.tpGenerales.Padding = New System.Windows.Forms.Padding(3)
        Me.tpGenerales.Size = New System.Drawing.Size(676, 411)
        Me.tpGenerales.TabIndex = 0
        Me.tpGenerales.Text = "Datos Generales"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 235.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.GroupBox2, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.gpDatosGenerales, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.gbEstatus, 1, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 354.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(670, 405)
        Me.TableLayoutPanel1.TabIndex = 13
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.GroupBox2.Controls.Add(Me.dgComportamiento)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox2.Location = New System.Drawing.Point(438, 54)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(229, 348)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Comportamientos"
        '
        'dgComportamiento
        '
        Me.dgComportamiento.AllowUserToAddRows = False
        Me.dgComportamiento.AllowUserToResizeRows = False
        Me.dgComportamiento.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.dgComportamiento.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgComportamiento.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.Columnvalor})
        Me.dgComportamiento.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgComportamiento.Location = New System.Drawing.Point(3, 16)
        Me.dgComportamiento.Name = "dgComportamiento"
        Me.dgComportamiento.RowHeadersVisible = False
        Me.dgComportamiento.Size = New System.Drawing.Size(223, 329)
        Me.dgComportamiento.TabIndex = 4
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "Descripcion"
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewTextBoxColumn1.HeaderText = "Comportamiento"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        '
        'Columnvalor
        '
        Me.Columnvalor.DataPropertyName = "Valor"
        Me.Columnvalor.HeaderText = "Valor"
        Me.Columnvalor.Name = "Columnvalor"
        Me.Columnvalor.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Columnvalor.Width = 50
        '
        'gpDatosGenerales
        '
        Me.gpDatosGenerales.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.gpDatosGenerales.Controls.Add(Me.TableLayoutPanel6)
        Me.gpDatosGenerales.Location = New System.Drawing.Point(3, 3)
        Me.gpDatosGenerales.Name = "gpDatosGenerales"
        Me.TableLayoutPanel1.SetRowSpan(Me.gpDatosGenerales, 2)
        Me.gpDatosGenerales.Size = New System.Drawing.Size(429, 396)
        Me.gpDatosGenerales.TabIndex = 0
        Me.gpDatosGenerales.TabStop = False
        Me.gpDatosGenerales.Text = "Datos Generales"
        '
        'TableLayoutPanel6
        '
        Me.TableLayoutPanel6.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.TableLayoutPanel6.ColumnCount = 1
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel6.Controls.Add(Me.TableLayoutPanel2, 0, 0)
        Me.TableLayoutPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel6.Location = New System.Drawing.Point(3, 16)
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        Me.TableLayoutPanel6.RowCount = 2
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 241.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel6.Size = New System.Drawing.Size(423, 377)
        Me.TableLayoutPanel6.TabIndex = 3
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.TableLayoutPanel2.ColumnCount = 4
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.79175!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 32.80943!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.39882!))
        Me.TableLayoutPanel2.Controls.Add(Me.Label3, 0, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.Label4, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.txtRif, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.txtDescripcion, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label2, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label5, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.lblciuidad, 0, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.lblTelefono, 0, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.txtTelefono, 1, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.txtCorreo, 1, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.lblCorreo, 0, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.txtDireccionFiscal, 1, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Label6, 0, 7)
        Me.TableLayoutPanel2.Controls.Add(Me.cmbRetencionIVA, 1, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.txtciudad, 1, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.cmbTipoProveedor, 1, 7)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 8
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 29.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 31.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 31.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 29.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 29.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(417, 235)
        Me.TableLayoutPanel2.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(11, 184)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(87, 13)
        Me.Label3.TabIndex = 18
        Me.Label3.Text = "% Retención IVA"
        '
        'Label4
        '
        Me.Label4.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(68, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(30, 13)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "Rif(*)"
        '
        'txtRif
        '
        Me.txtRif.BackColor = System.Drawing.Color.White
        Me.txtRif.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TableLayoutPanel2.SetColumnSpan(Me.txtRif, 3)
        Me.txtRif.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtRif.Location = New System.Drawing.Point(104, 3)
        Me.txtRif.MaxLength = 10
        Me.txtRif.Name = "txtRif"
        Me.txtRif.Size = New System.Drawing.Size(310, 20)
        Me.txtRif.TabIndex = 1
        '
        'txtDescripcion
        '
        Me.txtDescripcion.BackColor = System.Drawing.Color.White
        Me.txtDescripcion.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TableLayoutPanel2.SetColumnSpan(Me.txtDescripcion, 3)
        Me.txtDescripcion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtDescripcion.Location = New System.Drawing.Point(104, 32)
        Me.txtDescripcion.Name = "txtDescripcion"
        Me.txtDescripcion.Size = New System.Drawing.Size(310, 20)
        Me.txtDescripcion.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(25, 36)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(73, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Descripcion(*)"
        '
        'Label5
        '
        Me.Label5.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(6, 65)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(92, 13)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "Dirección Fiscal(*)"
        '
        'lblciuidad
        '
        Me.lblciuidad.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblciuidad.AutoSize = True
        Me.lblciuidad.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.lblciuidad.Location = New System.Drawing.Point(58, 96)
        Me.lblciuidad.Name = "lblciuidad"
        Me.lblciuidad.Size = New System.Drawing.Size(40, 13)
        Me.lblciuidad.TabIndex = 13
        Me.lblciuidad.Text = "Ciudad"
        '
        'lblTelefono
        '
        Me.lblTelefono.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblTelefono.AutoSize = True
        Me.lblTelefono.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.lblTelefono.Location = New System.Drawing.Point(49, 125)
        Me.lblTelefono.Name = "lblTelefono"
        Me.lblTelefono.Size = New System.Drawing.Size(49, 13)
        Me.lblTelefono.TabIndex = 14
        Me.lblTelefono.Text = "Telefono"
        '
        'txtTelefono
        '
        Me.txtTelefono.BackColor = System.Drawing.Color.White
        Me.TableLayoutPanel2.SetColumnSpan(Me.txtTelefono, 3)
        Me.txtTelefono.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtTelefono.Location = New System.Drawing.Point(104, 121)
        Me.txtTelefono.MaxLength = 11
        Me.txtTelefono.Name = "txtTelefono"
        Me.txtTelefono.Size = New System.Drawing.Size(310, 20)
        Me.txtTelefono.TabIndex = 5
        '
        'txtCorreo
        '
        Me.txtCorreo.BackColor = System.Drawing.Color.White
        Me.txtCorreo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TableLayoutPanel2.SetColumnSpan(Me.txtCorreo, 3)
        Me.txtCorreo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtCorreo.Location = New System.Drawing.Point(104, 148)
        Me.txtCorreo.Name = "txtCorreo"
        Me.txtCorreo.Size = New System.Drawing.Size(310, 20)
        Me.txtCorreo.TabIndex = 6
        '
        'lblCorreo
        '
        Me.lblCorreo.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblCorreo.AutoSize = True
        Me.lblCorreo.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.lblCorreo.Location = New System.Drawing.Point(60, 154)
        Me.lblCorreo.Name = "lblCorreo"
        Me.lblCorreo.Size = New System.Drawing.Size(38, 13)
        Me.lblCorreo.TabIndex = 17
        Me.lblCorreo.Text = "Correo"
        '
        'txtDireccionFiscal
        '
        Me.txtDireccionFiscal.BackColor = System.Drawing.Color.White
        Me.txtDireccionFiscal.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TableLayoutPanel2.SetColumnSpan(Me.txtDireccionFiscal, 3)
        Me.txtDireccionFiscal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtDireccionFiscal.Location = New System.Drawing.Point(104, 60)
        Me.txtDireccionFiscal.Name = "txtDireccionFiscal"
        Me.txtDireccionFiscal.Size = New System.Drawing.Size(310, 20)
        Me.txtDireccionFiscal.TabIndex = 3
        '
        'Label6
        '
        Me.Label6.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(3, 213)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(95, 13)
        Me.Label6.TabIndex = 19
        Me.Label6.Text = "Tipo de Proveedor"
        '
        'cmbRetencionIVA
        '
        Me.TableLayoutPanel2.SetColumnSpan(Me.cmbRetencionIVA, 3)
        Me.cmbRetencionIVA.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbRetencionIVA.FormattingEnabled = True
        Me.cmbRetencionIVA.Location = New System.Drawing.Point(104, 179)
        Me.cmbRetencionIVA.Name = "cmbRetencionIVA"
        Me.cmbRetencionIVA.Size = New System.Drawing.Size(310, 21)
        Me.cmbRetencionIVA.TabIndex = 7
        '
        'txtciudad
        '
        Me.txtciudad.BackColor = System.Drawing.Color.White
        Me.txtciudad.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TableLayoutPanel2.SetColumnSpan(Me.txtciudad, 3)
        Me.txtciudad.Location = New System.Drawing.Point(104, 90)
        Me.txtciudad.Name = "txtciudad"
        Me.txtciudad.Size = New System.Drawing.Size(310, 20)
        Me.txtciudad.TabIndex = 4
        '
        'cmbTipoProveedor
        '
        Me.TableLayoutPanel2.SetColumnSpan(Me.cmbTipoProveedor, 3)
        Me.cmbTipoProveedor.FormattingEnabled = True
        Me.cmbTipoProveedor.Location = New System.Drawing.Point(104, 208)
        Me.cmbTipoProveedor.Name = "cmbTipoProveedor"
        Me.cmbTipoProveedor.Size = New System.Drawing.Size(310, 21)
        Me.cmbTipoProveedor.TabIndex = 20
        '
        'gbEstatus
        '
        Me.gbEstatus.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.gbEstatus.Controls.Add(Me.chkActivo)
        Me.gbEstatus.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbEstatus.Enabled = False
        Me.gbEstatus.Location = New System.Drawing.Point(438, 3)
        Me.gbEstatus.Name = "gbEstatus"
        Me.gbEstatus.Size = New System.Drawing.Size(229, 45)
        Me.gbEstatus.TabIndex = 19
        Me.gbEstatus.TabStop = False
        Me.gbEstatus.Text = "Estatus"
        '
        'chkActivo
        '
        Me.chkActivo.AutoSize = True
        Me.chkActivo.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.chkActivo.Location = New System.Drawing.Point(6, 19)
        Me.chkActivo.Name = "chkActivo"
        Me.chkActivo.Size = New System.Drawing.Size(56, 17)
        Me.chkActivo.TabIndex = 9
        Me.chkActivo.Text = "Activo"
        Me.chkActivo.UseVisualStyleBackColor = False
        '
        'tpIntercambioElectronico
        '
        Me.tpIntercambioElectronico.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.tpIntercambioElectronico.Controls.Add(Me.TableLayoutPanel3)
        Me.tpIntercambioElectronico.Location = New System.Drawing.Point(4, 22)
        Me.tpIntercambioElectronico.Name = "tpIntercambioElectronico"
        Me.tpIntercambioElectronico.Padding = New System.Windows.Forms.Padding(3)
        Me.tpIntercambioElectronico.Size = New System.Drawing.Size(676, 411)
        Me.tpIntercambioElectronico.TabIndex = 4
        Me.tpIntercambioElectronico.Text = "Intercambio Electrónico"
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.TableLayoutPanel3.ColumnCount = 1
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.gbWebService, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.gbFTP, 0, 1)
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(8, 6)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 2
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 39.79849!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 60.20151!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(665, 397)
        Me.TableLayoutPanel3.TabIndex = 10
        '
        'gbWebService
        '
        Me.gbWebService.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.gbWebService.Controls.Add(Me.dgIntercambioElectronico)
        Me.gbWebService.Location = New System.Drawing.Point(3, 3)
        Me.gbWebService.Name = "gbWebService"
        Me.gbWebService.Size = New System.Drawing.Size(659, 151)
        Me.gbWebService.TabIndex = 8
        Me.gbWebService.TabStop = False
        Me.gbWebService.Text = "Web Service"
        '
        'dgIntercambioElectronico
        '
        Me.dgIntercambioElectronico.AllowUserToAddRows = False
        Me.dgIntercambioElectronico.AllowUserToResizeRows = False
        Me.dgIntercambioElectronico.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.dgIntercambioElectronico.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgIntercambioElectronico.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3})
        Me.dgIntercambioElectronico.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgIntercambioElectronico.Location = New System.Drawing.Point(3, 16)
        Me.dgIntercambioElectronico.Name = "dgIntercambioElectronico"
        Me.dgIntercambioElectronico.RowHeadersVisible = False
        Me.dgIntercambioElectronico.Size = New System.Drawing.Size(653, 132)
        Me.dgIntercambioElectronico.TabIndex = 7
        '
        'gbFTP
        '
        Me.gbFTP.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.gbFTP.Controls.Add(Me.dgIntercambioFTP)
        Me.gbFTP.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbFTP.Location = New System.Drawing.Point(3, 160)
        Me.gbFTP.Name = "gbFTP"
        Me.gbFTP.Size = New System.Drawing.Size(659, 234)
        Me.gbFTP.TabIndex = 9
        Me.gbFTP.TabStop = False
        Me.gbFTP.Text = "FTP"
        '
        'tpProductos
        '
        Me.tpProductos.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.tpProductos.Controls.Add(Me.gbBuscar)
        Me.tpProductos.Controls.Add(Me.Label1)
        Me.tpProductos.Controls.Add(Me.dgproductos)
        Me.tpProductos.Location = New System.Drawing.Point(4, 22)
        Me.tpProductos.Name = "tpProductos"
        Me.tpProductos.Padding = New System.Windows.Forms.Padding(3)
        Me.tpProductos.Size = New System.Drawing.Size(676, 411)
        Me.tpProductos.TabIndex = 5
        Me.tpProductos.Text = "Productos"
        '
        'gbBuscar
        '
        Me.gbBuscar.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.gbBuscar.Controls.Add(Me.txtBuscar)
        Me.gbBuscar.Location = New System.Drawing.Point(8, 366)
        Me.gbBuscar.Name = "gbBuscar"
        Me.gbBuscar.Size = New System.Drawing.Size(660, 39)
        Me.gbBuscar.TabIndex = 17
        Me.gbBuscar.TabStop = False
        Me.gbBuscar.Text = "Buscar"
        '
        'txtBuscar
        '
        Me.txtBuscar.BackColor = System.Drawing.Color.White
        Me.txtBuscar.Location = New System.Drawing.Point(6, 13)
        Me.txtBuscar.Name = "txtBuscar"
        Me.txtBuscar.Size = New System.Drawing.Size(648, 20)
        Me.txtBuscar.TabIndex = 16
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(24, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(0, 13)
        Me.Label1.TabIndex = 15
        '
        'dgproductos
        '
        Me.dgproductos.AllowUserToAddRows = False
        Me.dgproductos.AllowUserToResizeRows = False
        Me.dgproductos.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.dgproductos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgproductos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Valor, Me.DataGridViewTextBoxColumn, Me.DataGridViewTextBoxColumn11, Me.ColumRef})
        Me.dgproductos.ContextMenuStrip = Me.cstpMenu
        Me.dgproductos.Dock = System.Windows.Forms.DockStyle.Top
        Me.dgproductos.Location = New System.Drawing.Point(3, 3)
        Me.dgproductos.Name = "dgproductos"
        Me.dgproductos.RowHeadersVisible = False
        Me.dgproductos.Size = New System.Drawing.Size(670, 357)
        Me.dgproductos.TabIndex = 13
        '
        'Valor
        '
        Me.Valor.DataPropertyName = "ProductoAsociados"
        Me.Valor.HeaderText = ""
        Me.Valor.Name = "Valor"
        Me.Valor.Width = 40
        '
        'DataGridViewTextBoxColumn
        '
        Me.DataGridViewTextBoxColumn.DataPropertyName = "Codigo"
        Me.DataGridViewTextBoxColumn.HeaderText = "Codigo"
        Me.DataGridViewTextBoxColumn.Name = "DataGridViewTextBoxColumn"
        Me.DataGridViewTextBoxColumn.ReadOnly = True
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.DataPropertyName = "Descripcion"
        Me.DataGridViewTextBoxColumn11.HeaderText = "Descripcion"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Width = 390
        '
        'ColumRef
        '
        Me.ColumRef.DataPropertyName = "CodigoRef"
        Me.ColumRef.HeaderText = "Referencia Proveedor"
        Me.ColumRef.Name = "ColumRef"
        Me.ColumRef.Width = 150
        '
        'cstpMenu
        '
        Me.cstpMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MarcarTodosToolStripMenuItem, Me.DesmarcarTodosToolStripMenuItem})
        Me.cstpMenu.Name = "cstpMenu"
        Me.cstpMenu.Size = New System.Drawing.Size(166, 48)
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
        'tpConfigurarExcel
        '
        Me.tpConfigurarExcel.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.tpConfigurarExcel.Controls.Add(Me.dgFormatoExcel)
        Me.tpConfigurarExcel.Location = New System.Drawing.Point(4, 22)
        Me.tpConfigurarExcel.Name = "tpConfigurarExcel"
        Me.tpConfigurarExcel.Size = New System.Drawing.Size(676, 411)
        Me.tpConfigurarExcel.TabIndex = 6
        Me.tpConfigurarExcel.Text = "Configurar Excel"
        '
        'dgFormatoExcel
        '
        Me.dgFormatoExcel.AllowUserToAddRows = False
        Me.dgFormatoExcel.AllowUserToResizeRows = False
        Me.dgFormatoExcel.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.dgFormatoExcel.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgFormatoExcel.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn4, Me.Column1, Me.Column2})
        Me.dgFormatoExcel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgFormatoExcel.Location = New System.Drawing.Point(0, 0)
        Me.dgFormatoExcel.Name = "dgFormatoExcel"
        Me.dgFormatoExcel.RowHeadersVisible = False
        Me.dgFormatoExcel.Size = New System.Drawing.Size(676, 411)
        Me.dgFormatoExcel.TabIndex = 8
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "DescripcionFormato"
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewTextBoxColumn4.HeaderText = "Descripción del Fromato Excel"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 200
        '
        'Column1
        '
        Me.Column1.DataPropertyName = "NombreColumna"
        Me.Column1.HeaderText = "Nombre de Columnas"
        Me.Column1.Name = "Column1"
        Me.Column1.Width = 200
        '
        'Column2
        '
        Me.Column2.DataPropertyName = "Posicion"
        Me.Column2.HeaderText = "Posición"
        Me.Column2.Name = "Column2"
        Me.Column2.Width = 60
        '
        'MenuMaestro1
        '
        Me.MenuMaestro1.BackColor = System.Drawing.Color.LightSteelBlue
        Me.MenuMaestro1.Dock = System.Windows.Forms.DockStyle.Top
        Me.MenuMaestro1.Location = New System.Drawing.Point(0, 0)
        Me.MenuMaestro1.Name = "MenuMaestro1"
        Me.MenuMaestro1.Size = New System.Drawing.Size(684, 24)
        Me.MenuMaestro1.TabIndex = 0
        '
        'dgIntercambioFTP
        '
        Me.dgIntercambioFTP.AllowUserToAddRows = False
        Me.dgIntercambioFTP.AllowUserToResizeRows = False
        Me.dgIntercambioFTP.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.dgIntercambioFTP.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgIntercambioFTP.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6})
        Me.dgIntercambioFTP.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgIntercambioFTP.Location = New System.Drawing.Point(3, 16)
        Me.dgIntercambioFTP.Name = "dgIntercambioFTP"
        Me.dgIntercambioFTP.RowHeadersVisible = False
        Me.dgIntercambioFTP.Size = New System.Drawing.Size(653, 215)
        Me.dgIntercambioFTP.TabIndex = 8
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "Descripcion"
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn5.HeaderText = "Descripción"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 240
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "ValordeDatos"
        Me.DataGridViewTextBoxColumn6.HeaderText = "Valor de Datos"
        Me.DataGridViewTextBoxColumn6.MaxInputLength = 100
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn6.Width = 390
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Descripcion"
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn2.HeaderText = "Descripción"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 240
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "ValordeDatos"
        Me.DataGridViewTextBoxColumn3.HeaderText = "Valor de Datos"
        Me.DataGridViewTextBoxColumn3.MaxInputLength = 100
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn3.Width = 390
        '
        'frmProveedor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(684, 461)
        Me.Controls.Add(Me.tabProveedor)
        Me.Controls.Add(Me.MenuMaestro1)
        Me.MinimumSize = New System.Drawing.Size(693, 451)
        Me.Name = "frmProveedor"
        Me.Text = "Proveedor"
        Me.tabProveedor.ResumeLayout(False)
        Me.tpGenerales.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.dgComportamiento, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpDatosGenerales.ResumeLayout(False)
        Me.TableLayoutPanel6.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.gbEstatus.ResumeLayout(False)
        Me.gbEstatus.PerformLayout()
        Me.tpIntercambioElectronico.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.gbWebService.ResumeLayout(False)
        CType(Me.dgIntercambioElectronico, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbFTP.ResumeLayout(False)
        Me.tpProductos.ResumeLayout(False)
        Me.tpProductos.PerformLayout()
        Me.gbBuscar.ResumeLayout(False)
        Me.gbBuscar.PerformLayout()
        CType(Me.dgproductos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cstpMenu.ResumeLayout(False)
        Me.tpConfigurarExcel.ResumeLayout(False)
        CType(Me.dgFormatoExcel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgIntercambioFTP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MenuMaestro1 As Presentacion.Plantilla.MenuMaestro
    Friend WithEvents tabProveedor As System.Windows.Forms.TabControl
    Friend WithEvents tpGenerales As System.Windows.Forms.TabPage
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents gpDatosGenerales As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel6 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents chkActivo As System.Windows.Forms.CheckBox
    Friend WithEvents tpIntercambioElectronico As System.Windows.Forms.TabPage
    Friend WithEvents tpProductos As System.Windows.Forms.TabPage
    Friend WithEvents dgproductos As System.Windows.Forms.DataGridView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dgComportamiento As System.Windows.Forms.DataGridView
    Friend WithEvents gbEstatus As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtRif As System.Windows.Forms.TextBox
    Friend WithEvents txtDescripcion As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblciuidad As System.Windows.Forms.Label
    Friend WithEvents lblTelefono As System.Windows.Forms.Label
    Friend WithEvents txtTelefono As System.Windows.Forms.TextBox
    Friend WithEvents txtCorreo As System.Windows.Forms.TextBox
    Friend WithEvents lblCorreo As System.Windows.Forms.Label
    Friend WithEvents gbBuscar As System.Windows.Forms.GroupBox
    Friend WithEvents txtBuscar As System.Windows.Forms.TextBox
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Columnvalor As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents txtDireccionFiscal As System.Windows.Forms.TextBox
    Friend WithEvents dgIntercambioElectronico As System.Windows.Forms.DataGridView
    Friend WithEvents cstpMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents MarcarTodosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DesmarcarTodosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents tpConfigurarExcel As System.Windows.Forms.TabPage
    Friend WithEvents dgFormatoExcel As System.Windows.Forms.DataGridView
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cmbRetencionIVA As System.Windows.Forms.ComboBox
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txtciudad As System.Windows.Forms.TextBox
    Friend WithEvents Valor As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumRef As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cmbTipoProveedor As System.Windows.Forms.ComboBox
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents gbWebService As System.Windows.Forms.GroupBox
    Friend WithEvents gbFTP As System.Windows.Forms.GroupBox
    Friend WithEvents dgIntercambioFTP As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
