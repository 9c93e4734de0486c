Partial Class frmRecepcionMercancia
    Inherits Presentacion.Plantilla.FrmPlantilla

    Friend WithEvents tlPrincipal As TableLayoutPanel
    Friend WithEvents TableLayoutPanel4 As TableLayoutPanel
    Friend WithEvents Label2 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents btnCargarOrden As Button
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents TableLayoutPanel3 As TableLayoutPanel
    Friend WithEvents Label16 As Label
    Friend WithEvents Label24 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents gbDescuentos As GroupBox
    Friend WithEvents MenuMaestro1 As Presentacion.Plantilla.MenuMaestro
    Friend WithEvents TableLayoutPanel6 As TableLayoutPanel
    Friend WithEvents dgProductos As DataGridView
    Friend WithEvents gbProductos As GroupBox
    Friend WithEvents cmbProveedor As ComboBox
    Friend WithEvents gbDocumento As GroupBox
    Friend WithEvents btnAceptarDocumento As Button
    Friend WithEvents dtpFecha As DateTimePicker
    Friend WithEvents dtpFechaIng As DateTimePicker
    Friend WithEvents Label1 As Label
    Friend WithEvents cmbSede As ComboBox
    Friend WithEvents btnCargarFactura As Button
    Friend WithEvents txtOrden As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents rbtnOrden As RadioButton
    Friend WithEvents Label4 As Label
    Friend WithEvents rbtnFactura As RadioButton
    Friend WithEvents rbtnManual As RadioButton
    Friend WithEvents TableLayoutPanel5 As TableLayoutPanel
    Friend WithEvents infoDescuento As StatusStrip
    Friend WithEvents InfoTipoDesc As ToolStripStatusLabel
    Friend WithEvents valorInfoTipoDesc As ToolStripStatusLabel
    Friend WithEvents dgDescuentos As DataGridView
    Friend WithEvents infoUniEmpaque As ToolStripStatusLabel
    Friend WithEvents Label5 As Label
    Friend WithEvents txtUnidades As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents lblExento As Label
    Friend WithEvents lblGravable As Label
    Friend WithEvents lblDescuentoGlobal As Label
    Friend WithEvents lblImpuesto As Label
    Friend WithEvents lblTotal As Label
    Friend WithEvents DataGridViewTextBoxColumn1 As DataGridViewTextBoxColumn
    Friend WithEvents celValor As DataGridViewTextBoxColumn
    Friend WithEvents celValorTraslado As DataGridViewTextBoxColumn
    Friend WithEvents celProducto As DataGridViewTextBoxColumn
    Friend WithEvents Column11 As DataGridViewTextBoxColumn
    Friend WithEvents celCantidadFacturada As DataGridViewTextBoxColumn
    Friend WithEvents celCantidadRecibida As DataGridViewTextBoxColumn
    Friend WithEvents Column2 As DataGridViewTextBoxColumn
    Friend WithEvents celCostoB As DataGridViewTextBoxColumn
    Friend WithEvents Column9 As DataGridViewTextBoxColumn

    ''' <summary>
    ''' Creates the reception's controls: the document data, the lines with their discounts and
    ''' stock rows, and the totals.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.tlPrincipal = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.btnCargarOrden = New System.Windows.Forms.Button()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.gbDescuentos = New System.Windows.Forms.GroupBox()
        Me.MenuMaestro1 = New Presentacion.Plantilla.MenuMaestro()
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel()
        Me.dgProductos = New System.Windows.Forms.DataGridView()
        Me.gbProductos = New System.Windows.Forms.GroupBox()
        Me.cmbProveedor = New System.Windows.Forms.ComboBox()
        Me.gbDocumento = New System.Windows.Forms.GroupBox()
        Me.btnAceptarDocumento = New System.Windows.Forms.Button()
        Me.dtpFecha = New System.Windows.Forms.DateTimePicker()
        Me.dtpFechaIng = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbSede = New System.Windows.Forms.ComboBox()
        Me.btnCargarFactura = New System.Windows.Forms.Button()
        Me.txtOrden = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.rbtnOrden = New System.Windows.Forms.RadioButton()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.rbtnFactura = New System.Windows.Forms.RadioButton()
        Me.rbtnManual = New System.Windows.Forms.RadioButton()
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel()
        Me.infoDescuento = New System.Windows.Forms.StatusStrip()
        Me.InfoTipoDesc = New System.Windows.Forms.ToolStripStatusLabel()
        Me.valorInfoTipoDesc = New System.Windows.Forms.ToolStripStatusLabel()
        Me.dgDescuentos = New System.Windows.Forms.DataGridView()
        Me.infoUniEmpaque = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtUnidades = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lblExento = New System.Windows.Forms.Label()
        Me.lblGravable = New System.Windows.Forms.Label()
        Me.lblDescuentoGlobal = New System.Windows.Forms.Label()
        Me.lblImpuesto = New System.Windows.Forms.Label()
        Me.lblTotal = New System.Windows.Forms.Label()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.celValor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.celValorTraslado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.celProducto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.celCantidadFacturada = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.celCantidadRecibida = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.celCostoB = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.celImpuesto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Troquelado = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.MenuInsertarSuprimir1 = New Plantilla.MenuInsertarSuprimir()
        Me.gbInventario = New System.Windows.Forms.GroupBox()
        Me.dgInventario = New System.Windows.Forms.DataGridView()
        Me.cmbTipoDocumento = New System.Windows.Forms.ComboBox()
        Me.txtNroControl = New System.Windows.Forms.TextBox()
        Me.txtFactura = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.celUbicacion = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.celLote = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.celFecha = New Plantilla.FechaGrid.CalendarColumn()
        Me.celCantidad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.dgProductos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgDescuentos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgInventario, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tlPrincipal.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.gbDescuentos.SuspendLayout()
        Me.TableLayoutPanel6.SuspendLayout()
        Me.gbProductos.SuspendLayout()
        Me.gbDocumento.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        Me.infoDescuento.SuspendLayout()
        Me.gbInventario.SuspendLayout()
        Me.SuspendLayout()
        '
        'tlPrincipal
        '
        Me.tlPrincipal.Controls.Add(Me.gbDocumento, 0, 0)
        Me.tlPrincipal.Controls.Add(Me.gbProductos, 0, 1)
        Me.tlPrincipal.Controls.Add(Me.TableLayoutPanel3, 0, 2)
        Me.tlPrincipal.ColumnCount = 1
        Me.tlPrincipal.RowCount = 3
        Me.tlPrincipal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlPrincipal.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlPrincipal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tlPrincipal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlPrincipal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tlPrincipal.Name = "tlPrincipal"
        Me.tlPrincipal.TabIndex = 0
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.Controls.Add(Me.rbtnOrden, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.rbtnFactura, 1, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.rbtnManual, 2, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.txtOrden, 3, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.btnCargarOrden, 4, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.btnCargarFactura, 5, 0)
        Me.TableLayoutPanel4.ColumnCount = 6
        Me.TableLayoutPanel4.RowCount = 1
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel4.AutoSize = True
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label2.Text = "Sede"
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 2
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label9.Text = "Fecha Ingreso"
        Me.Label9.Name = "Label9"
        Me.Label9.TabIndex = 3
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label8.Text = "Fecha"
        Me.Label8.Name = "Label8"
        Me.Label8.TabIndex = 4
        '
        'btnCargarOrden
        '
        Me.btnCargarOrden.Text = "Cargar Orden"
        Me.btnCargarOrden.AutoSize = True
        Me.btnCargarOrden.Name = "btnCargarOrden"
        Me.btnCargarOrden.TabIndex = 5
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.Controls.Add(Me.Label1, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.cmbProveedor, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label2, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.cmbSede, 3, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label3, 4, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.cmbTipoDocumento, 5, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label4, 6, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.txtFactura, 7, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label7, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.txtNroControl, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label8, 2, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.dtpFecha, 3, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label9, 4, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.dtpFechaIng, 5, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.btnAceptarDocumento, 7, 1)
        Me.TableLayoutPanel2.ColumnCount = 8
        Me.TableLayoutPanel2.RowCount = 2
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.TabIndex = 6
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.Controls.Add(Me.Label5, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.txtUnidades, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Label6, 2, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.lblExento, 3, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Label14, 4, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.lblGravable, 5, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Label15, 6, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.lblDescuentoGlobal, 7, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Label16, 8, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.lblImpuesto, 9, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Label24, 10, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.lblTotal, 11, 0)
        Me.TableLayoutPanel3.ColumnCount = 12
        Me.TableLayoutPanel3.RowCount = 1
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel3.AutoSize = True
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.TabIndex = 7
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label16.Text = "Impuesto"
        Me.Label16.Name = "Label16"
        Me.Label16.TabIndex = 8
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label24.Text = "Total"
        Me.Label24.Name = "Label24"
        Me.Label24.TabIndex = 9
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label14.Text = "Gravable"
        Me.Label14.Name = "Label14"
        Me.Label14.TabIndex = 10
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label15.Text = "Descuento Global"
        Me.Label15.Name = "Label15"
        Me.Label15.TabIndex = 11
        '
        'gbDescuentos
        '
        Me.gbDescuentos.Controls.Add(Me.dgDescuentos)
        Me.gbDescuentos.Controls.Add(Me.infoDescuento)
        Me.gbDescuentos.Text = "Descuentos"
        Me.gbDescuentos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbDescuentos.Name = "gbDescuentos"
        Me.gbDescuentos.TabIndex = 12
        '
        'MenuMaestro1
        '
        Me.MenuMaestro1.Dock = System.Windows.Forms.DockStyle.Top
        Me.MenuMaestro1.Name = "MenuMaestro1"
        Me.MenuMaestro1.TabIndex = 13
        '
        'TableLayoutPanel6
        '
        Me.TableLayoutPanel6.Controls.Add(Me.dgProductos, 0, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.TableLayoutPanel5, 1, 0)
        Me.TableLayoutPanel6.ColumnCount = 2
        Me.TableLayoutPanel6.RowCount = 1
        Me.TableLayoutPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 65.0!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 35.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        Me.TableLayoutPanel6.TabIndex = 14
        '
        'dgProductos
        '
        Me.dgProductos.AllowUserToAddRows = False
        Me.dgProductos.AllowUserToDeleteRows = False
        Me.dgProductos.RowHeadersVisible = False
        Me.dgProductos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgProductos.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgProductos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgProductos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.celProducto, Me.Column11, Me.celCantidadFacturada, Me.celCantidadRecibida, Me.Column2, Me.celCostoB, Me.Column9, Me.celImpuesto, Me.Column16, Me.Column17, Me.Troquelado, Me.Column3})
        Me.dgProductos.Name = "dgProductos"
        Me.dgProductos.TabIndex = 15
        '
        'gbProductos
        '
        Me.gbProductos.Controls.Add(Me.TableLayoutPanel6)
        Me.gbProductos.Text = "Productos"
        Me.gbProductos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbProductos.Name = "gbProductos"
        Me.gbProductos.TabIndex = 16
        '
        'cmbProveedor
        '
        Me.cmbProveedor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbProveedor.Name = "cmbProveedor"
        Me.cmbProveedor.TabIndex = 17
        '
        'gbDocumento
        '
        Me.gbDocumento.Controls.Add(Me.TableLayoutPanel1)
        Me.gbDocumento.Text = "Documento"
        Me.gbDocumento.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbDocumento.Height = 130
        Me.gbDocumento.Name = "gbDocumento"
        Me.gbDocumento.TabIndex = 18
        '
        'btnAceptarDocumento
        '
        Me.btnAceptarDocumento.Text = "Aceptar"
        Me.btnAceptarDocumento.AutoSize = True
        Me.btnAceptarDocumento.Name = "btnAceptarDocumento"
        Me.btnAceptarDocumento.TabIndex = 19
        '
        'dtpFecha
        '
        Me.dtpFecha.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dtpFecha.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtpFecha.Name = "dtpFecha"
        Me.dtpFecha.TabIndex = 20
        '
        'dtpFechaIng
        '
        Me.dtpFechaIng.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dtpFechaIng.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtpFechaIng.Name = "dtpFechaIng"
        Me.dtpFechaIng.TabIndex = 21
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1.Text = "Proveedor"
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 22
        '
        'cmbSede
        '
        Me.cmbSede.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbSede.Name = "cmbSede"
        Me.cmbSede.TabIndex = 23
        '
        'btnCargarFactura
        '
        Me.btnCargarFactura.Text = "Cargar Factura"
        Me.btnCargarFactura.AutoSize = True
        Me.btnCargarFactura.Name = "btnCargarFactura"
        Me.btnCargarFactura.TabIndex = 24
        '
        'txtOrden
        '
        Me.txtOrden.Name = "txtOrden"
        Me.txtOrden.TabIndex = 25
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label3.Text = "Tipo Documento"
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 26
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel4, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel2, 0, 1)
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.TabIndex = 27
        '
        'rbtnOrden
        '
        Me.rbtnOrden.Text = "Orden de Compra"
        Me.rbtnOrden.AutoSize = True
        Me.rbtnOrden.Name = "rbtnOrden"
        Me.rbtnOrden.TabIndex = 28
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label4.Text = "Factura"
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 29
        '
        'rbtnFactura
        '
        Me.rbtnFactura.Text = "Factura"
        Me.rbtnFactura.AutoSize = True
        Me.rbtnFactura.Name = "rbtnFactura"
        Me.rbtnFactura.TabIndex = 30
        '
        'rbtnManual
        '
        Me.rbtnManual.Text = "Manual"
        Me.rbtnManual.AutoSize = True
        Me.rbtnManual.Name = "rbtnManual"
        Me.rbtnManual.TabIndex = 31
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.Controls.Add(Me.gbDescuentos, 0, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.gbInventario, 0, 1)
        Me.TableLayoutPanel5.ColumnCount = 1
        Me.TableLayoutPanel5.RowCount = 2
        Me.TableLayoutPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.TabIndex = 32
        '
        'infoDescuento
        '
        Me.infoDescuento.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.infoDescuento.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.InfoTipoDesc, Me.valorInfoTipoDesc, Me.infoUniEmpaque})
        Me.infoDescuento.Name = "infoDescuento"
        Me.infoDescuento.TabIndex = 33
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
        'dgDescuentos
        '
        Me.dgDescuentos.AllowUserToAddRows = False
        Me.dgDescuentos.AllowUserToDeleteRows = False
        Me.dgDescuentos.RowHeadersVisible = False
        Me.dgDescuentos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgDescuentos.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgDescuentos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgDescuentos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.celValor, Me.celValorTraslado})
        Me.dgDescuentos.Name = "dgDescuentos"
        Me.dgDescuentos.TabIndex = 34
        '
        'infoUniEmpaque
        '
        Me.infoUniEmpaque.Text = "Unidad de Empaque:"
        Me.infoUniEmpaque.Name = "infoUniEmpaque"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label5.Text = "Unidades"
        Me.Label5.Name = "Label5"
        Me.Label5.TabIndex = 35
        '
        'txtUnidades
        '
        Me.txtUnidades.Name = "txtUnidades"
        Me.txtUnidades.TabIndex = 36
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label6.Text = "Exento"
        Me.Label6.Name = "Label6"
        Me.Label6.TabIndex = 37
        '
        'lblExento
        '
        Me.lblExento.AutoSize = True
        Me.lblExento.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblExento.Text = "0.00"
        Me.lblExento.Name = "lblExento"
        Me.lblExento.TabIndex = 38
        '
        'lblGravable
        '
        Me.lblGravable.AutoSize = True
        Me.lblGravable.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblGravable.Text = "0.00"
        Me.lblGravable.Name = "lblGravable"
        Me.lblGravable.TabIndex = 39
        '
        'lblDescuentoGlobal
        '
        Me.lblDescuentoGlobal.AutoSize = True
        Me.lblDescuentoGlobal.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblDescuentoGlobal.Text = "0.00"
        Me.lblDescuentoGlobal.Name = "lblDescuentoGlobal"
        Me.lblDescuentoGlobal.TabIndex = 40
        '
        'lblImpuesto
        '
        Me.lblImpuesto.AutoSize = True
        Me.lblImpuesto.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblImpuesto.Text = "0.00"
        Me.lblImpuesto.Name = "lblImpuesto"
        Me.lblImpuesto.TabIndex = 41
        '
        'lblTotal
        '
        Me.lblTotal.AutoSize = True
        Me.lblTotal.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblTotal.Text = "0.00"
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.TabIndex = 42
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "Descuento"
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "Descripcion"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        '
        'celValor
        '
        Me.celValor.HeaderText = "Valor"
        Me.celValor.DataPropertyName = "Valor"
        Me.celValor.Name = "celValor"
        '
        'celValorTraslado
        '
        Me.celValorTraslado.HeaderText = "Traslado"
        Me.celValorTraslado.DataPropertyName = "Traslado"
        Me.celValorTraslado.Name = "celValorTraslado"
        '
        'celProducto
        '
        Me.celProducto.HeaderText = "Producto"
        Me.celProducto.DataPropertyName = "ProductoDescripcion"
        Me.celProducto.ReadOnly = True
        Me.celProducto.Name = "celProducto"
        '
        'Column11
        '
        Me.Column11.HeaderText = "Unidad Empaque"
        Me.Column11.DataPropertyName = "UnidadEmpaque"
        Me.Column11.ReadOnly = True
        Me.Column11.Name = "Column11"
        '
        'celCantidadFacturada
        '
        Me.celCantidadFacturada.HeaderText = "Cant. Facturada"
        Me.celCantidadFacturada.DataPropertyName = "CantidadFacturada"
        Me.celCantidadFacturada.Name = "celCantidadFacturada"
        '
        'celCantidadRecibida
        '
        Me.celCantidadRecibida.HeaderText = "Cant. Recibida"
        Me.celCantidadRecibida.DataPropertyName = "CantidadRecibida"
        Me.celCantidadRecibida.Name = "celCantidadRecibida"
        '
        'Column2
        '
        Me.Column2.HeaderText = "Precio Lista"
        Me.Column2.DataPropertyName = "PrecioLista"
        Me.Column2.ReadOnly = True
        Me.Column2.Name = "Column2"
        '
        'celCostoB
        '
        Me.celCostoB.HeaderText = "Costo"
        Me.celCostoB.DataPropertyName = "PrecioCompra"
        Me.celCostoB.Name = "celCostoB"
        '
        'Column9
        '
        Me.Column9.HeaderText = "Descuento"
        Me.Column9.DataPropertyName = "Descuento"
        Me.Column9.ReadOnly = True
        Me.Column9.Name = "Column9"
        '
        'Column1
        '
        Me.Column1.HeaderText = "Código"
        Me.Column1.DataPropertyName = "ProductoCodigo"
        Me.Column1.ReadOnly = True
        Me.Column1.Name = "Column1"
        '
        'celImpuesto
        '
        Me.celImpuesto.HeaderText = "Impuesto"
        Me.celImpuesto.DataPropertyName = "PorcImpuesto"
        Me.celImpuesto.Name = "celImpuesto"
        '
        'Column16
        '
        Me.Column16.HeaderText = "Monto Impuesto"
        Me.Column16.DataPropertyName = "MontoImpuesto"
        Me.Column16.ReadOnly = True
        Me.Column16.Name = "Column16"
        '
        'Column17
        '
        Me.Column17.HeaderText = "Sub Total"
        Me.Column17.DataPropertyName = "Subtotal"
        Me.Column17.ReadOnly = True
        Me.Column17.Name = "Column17"
        '
        'Troquelado
        '
        Me.Troquelado.HeaderText = "Troquelado"
        Me.Troquelado.DataPropertyName = "Troquelado"
        Me.Troquelado.Name = "Troquelado"
        '
        'MenuInsertarSuprimir1
        '
        Me.MenuInsertarSuprimir1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.MenuInsertarSuprimir1.Name = "MenuInsertarSuprimir1"
        Me.MenuInsertarSuprimir1.TabIndex = 43
        '
        'gbInventario
        '
        Me.gbInventario.Controls.Add(Me.dgInventario)
        Me.gbInventario.Text = "Inventario"
        Me.gbInventario.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbInventario.Name = "gbInventario"
        Me.gbInventario.TabIndex = 44
        '
        'dgInventario
        '
        Me.dgInventario.AllowUserToAddRows = False
        Me.dgInventario.AllowUserToDeleteRows = False
        Me.dgInventario.RowHeadersVisible = False
        Me.dgInventario.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgInventario.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgInventario.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgInventario.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.celUbicacion, Me.celLote, Me.celFecha, Me.celCantidad})
        Me.dgInventario.Name = "dgInventario"
        Me.dgInventario.TabIndex = 45
        '
        'cmbTipoDocumento
        '
        Me.cmbTipoDocumento.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbTipoDocumento.Name = "cmbTipoDocumento"
        Me.cmbTipoDocumento.TabIndex = 46
        '
        'txtNroControl
        '
        Me.txtNroControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtNroControl.Name = "txtNroControl"
        Me.txtNroControl.TabIndex = 47
        '
        'txtFactura
        '
        Me.txtFactura.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtFactura.Name = "txtFactura"
        Me.txtFactura.TabIndex = 48
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label7.Text = "Nro. Control"
        Me.Label7.Name = "Label7"
        Me.Label7.TabIndex = 49
        '
        'celUbicacion
        '
        Me.celUbicacion.HeaderText = "Ubicación"
        Me.celUbicacion.DataPropertyName = "UbicacionId"
        Me.celUbicacion.Name = "celUbicacion"
        '
        'celLote
        '
        Me.celLote.HeaderText = "Lote"
        Me.celLote.DataPropertyName = "LoteCodigo"
        Me.celLote.Name = "celLote"
        '
        'celFecha
        '
        Me.celFecha.HeaderText = "Vencimiento"
        Me.celFecha.DataPropertyName = "LoteFechaExpiracion"
        Me.celFecha.Name = "celFecha"
        '
        'celCantidad
        '
        Me.celCantidad.HeaderText = "Cantidad"
        Me.celCantidad.DataPropertyName = "Cantidad"
        Me.celCantidad.Name = "celCantidad"
        '
        'Column3
        '
        Me.Column3.HeaderText = "Observación"
        Me.Column3.DataPropertyName = "Observacion"
        Me.Column3.Name = "Column3"
        '
        'frmRecepcionMercancia
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1000, 640)
        Me.KeyPreview = True
        Me.Text = "Recepción de Mercancía"
        Me.Controls.Add(Me.tlPrincipal)
        Me.Controls.Add(Me.MenuInsertarSuprimir1)
        Me.Controls.Add(Me.MenuMaestro1)
        Me.Name = "frmRecepcionMercancia"
        CType(Me.dgProductos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgDescuentos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgInventario, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tlPrincipal.ResumeLayout(False)
        Me.tlPrincipal.PerformLayout()
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.gbDescuentos.ResumeLayout(False)
        Me.gbDescuentos.PerformLayout()
        Me.TableLayoutPanel6.ResumeLayout(False)
        Me.TableLayoutPanel6.PerformLayout()
        Me.gbProductos.ResumeLayout(False)
        Me.gbProductos.PerformLayout()
        Me.gbDocumento.ResumeLayout(False)
        Me.gbDocumento.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.TableLayoutPanel5.PerformLayout()
        Me.infoDescuento.ResumeLayout(False)
        Me.infoDescuento.PerformLayout()
        Me.gbInventario.ResumeLayout(False)
        Me.gbInventario.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
