Partial Class frmPresupuesto
    Inherits Presentacion.Plantilla.FrmPlantilla

    Friend WithEvents ColDescripcion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColCantidad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColPrecio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GCColCodigo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DN As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DP As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Neto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents tabInformacionProducto As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TableLayoutPanel7 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel6 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents txtPrincipioActivo As System.Windows.Forms.TextBox
    Friend WithEvents dgCatalogo As System.Windows.Forms.DataGridView
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents dgEquivalencias As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents dgSucursales As System.Windows.Forms.DataGridView
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tmrMensaje As System.Windows.Forms.Timer
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblNumeroArticulos As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblSubTotal As System.Windows.Forms.Label
    Friend WithEvents lblDescuento As System.Windows.Forms.Label
    Friend WithEvents lblImpuesto As System.Windows.Forms.Label
    Friend WithEvents lblTotalAPagar As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnCatalogoCliente As System.Windows.Forms.PictureBox
    Friend WithEvents lblPsicotropico As System.Windows.Forms.Label
    Friend WithEvents dgProductos As System.Windows.Forms.DataGridView
    Friend WithEvents tlpMensaje As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblMensaje As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents sstRubros As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblMedicinas As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblMiscelaneos As System.Windows.Forms.ToolStripStatusLabel

    ''' <summary>
    ''' Plain layout of the budget screen: customer on top, the budget lines and their totals, and
    ''' the catalogue, equivalents and branches tabs of the selected product.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.MenuGuardarCancelar1 = New Presentacion.Plantilla.MenuGuardarCancelar()
        Me.GroupBox4 = New GroupBox()
        Me.TableLayoutPanel5 = New TableLayoutPanel()
        Me.Label2 = New Label()
        Me.txtCedulaRif = New TextBox()
        Me.btncatCliente = New Button()
        Me.txtNombre = New TextBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.GroupBox1 = New GroupBox()
        Me.dgProductos = New System.Windows.Forms.DataGridView()
        Me.Codigo = New DataGridViewTextBoxColumn()
        Me.Descripcion = New DataGridViewTextBoxColumn()
        Me.Cantidad = New DataGridViewTextBoxColumn()
        Me.Precio = New DataGridViewTextBoxColumn()
        Me.Descuento = New DataGridViewTextBoxColumn()
        Me.TotalNeto = New DataGridViewTextBoxColumn()
        Me.Impuesto = New DataGridViewTextBoxColumn()
        Me.Total = New DataGridViewTextBoxColumn()
        Me.Column13 = New DataGridViewTextBoxColumn()
        Me.DescuentoUnitario = New DataGridViewTextBoxColumn()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.tabInformacionProducto = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel7 = New System.Windows.Forms.TableLayoutPanel()
        Me.dgCatalogo = New System.Windows.Forms.DataGridView()
        Me.Column1 = New DataGridViewTextBoxColumn()
        Me.Column2 = New DataGridViewTextBoxColumn()
        Me.Column3 = New DataGridViewTextBoxColumn()
        Me.Column5 = New DataGridViewTextBoxColumn()
        Me.CDescuento = New DataGridViewTextBoxColumn()
        Me.Column4 = New DataGridViewTextBoxColumn()
        Me.Column6 = New DataGridViewTextBoxColumn()
        Me.Column14 = New DataGridViewTextBoxColumn()
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.txtPrincipioActivo = New System.Windows.Forms.TextBox()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnCatalogoCliente = New System.Windows.Forms.PictureBox()
        Me.picDefault = New PictureBox()
        Me.lblRecipe = New Label()
        Me.lblPsicotropico = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.dgEquivalencias = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.dgGenericos = New DataGridView()
        Me.DataGridViewTextBoxColumn11 = New DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn13 = New DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn14 = New DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn15 = New DataGridViewTextBoxColumn()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.dgSucursales = New System.Windows.Forms.DataGridView()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblNumeroArticulos = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblSubTotal = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblDescuento = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblImpuesto = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lblTotalAPagar = New System.Windows.Forms.Label()
        Me.tlpMensaje = New System.Windows.Forms.TableLayoutPanel()
        Me.lblMensaje = New System.Windows.Forms.Label()
        Me.sstRubros = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblMedicinas = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblMiscelaneos = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel5 = New ToolStripStatusLabel()
        Me.lblPsicotropicos = New ToolStripStatusLabel()
        Me.ToolStripStatusLabel7 = New ToolStripStatusLabel()
        Me.lblNaturales = New ToolStripStatusLabel()
        Me.ToolStripStatusLabel9 = New ToolStripStatusLabel()
        Me.lblControlados = New ToolStripStatusLabel()
        Me.tmrMensaje = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'MenuGuardarCancelar1
        '
        Me.MenuGuardarCancelar1.Dock = DockStyle.Top
        Me.MenuGuardarCancelar1.Name = "MenuGuardarCancelar1"
        '
        'GroupBox4: customer
        '
        Me.GroupBox4.Text = "Cliente"
        Me.GroupBox4.Dock = DockStyle.Top
        Me.GroupBox4.Height = 52
        Me.GroupBox4.Controls.Add(Me.TableLayoutPanel5)
        Me.TableLayoutPanel5.Dock = DockStyle.Fill
        Me.TableLayoutPanel5.ColumnCount = 4
        Me.TableLayoutPanel5.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 80.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 140.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 32.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100.0!))
        Me.TableLayoutPanel5.Controls.Add(Me.Label2, 0, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.txtCedulaRif, 1, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.btncatCliente, 2, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.txtNombre, 3, 0)
        Me.Label2.Text = "Cédula/RIF:"
        Me.Label2.AutoSize = True
        Me.txtCedulaRif.Name = "txtCedulaRif"
        Me.txtCedulaRif.Dock = DockStyle.Fill
        Me.btncatCliente.Name = "btncatCliente"
        Me.btncatCliente.Text = "..."
        Me.txtNombre.Name = "txtNombre"
        Me.txtNombre.Dock = DockStyle.Fill
        Me.txtNombre.ReadOnly = True
        '
        'TableLayoutPanel1: lines on the left, product information on the right
        '
        Me.TableLayoutPanel1.Dock = DockStyle.Fill
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 60.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 40.0!))
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New RowStyle(SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New RowStyle(SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.GroupBox1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.GroupBox2, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel2, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.tlpMensaje, 1, 1)
        Me.GroupBox1.Text = "Productos"
        Me.GroupBox1.Dock = DockStyle.Fill
        Me.GroupBox1.Controls.Add(Me.dgProductos)
        '
        'dgProductos
        '
        Me.dgProductos.Name = "dgProductos"
        Me.dgProductos.Dock = DockStyle.Fill
        Me.dgProductos.AllowUserToAddRows = False
        Me.dgProductos.RowHeadersVisible = False
        Me.dgProductos.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        Me.dgProductos.Columns.AddRange(New DataGridViewColumn() {Me.Codigo, Me.Descripcion, Me.Cantidad, Me.Precio, Me.Descuento, Me.TotalNeto, Me.Impuesto, Me.Total, Me.Column13, Me.DescuentoUnitario})
        Me.Codigo.Name = "Codigo"
        Me.Codigo.HeaderText = "Código"
        Me.Codigo.ReadOnly = True
        Me.Descripcion.Name = "Descripcion"
        Me.Descripcion.HeaderText = "Descripción"
        Me.Descripcion.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Me.Descripcion.FillWeight = 300
        Me.Cantidad.Name = "Cantidad"
        Me.Cantidad.HeaderText = "Cantidad"
        Me.Precio.Name = "Precio"
        Me.Precio.HeaderText = "Precio"
        Me.Precio.ReadOnly = True
        Me.Descuento.Name = "Descuento"
        Me.Descuento.HeaderText = "% Dcto"
        Me.Descuento.ReadOnly = True
        Me.TotalNeto.Name = "TotalNeto"
        Me.TotalNeto.HeaderText = "Neto"
        Me.TotalNeto.ReadOnly = True
        Me.Impuesto.Name = "Impuesto"
        Me.Impuesto.HeaderText = "Impuesto"
        Me.Impuesto.ReadOnly = True
        Me.Total.Name = "Total"
        Me.Total.HeaderText = "Total"
        Me.Total.ReadOnly = True
        Me.Column13.Name = "Alicuota"
        Me.Column13.HeaderText = "Alícuota"
        Me.Column13.Visible = False
        Me.DescuentoUnitario.Name = "DescuentoUnitario"
        Me.DescuentoUnitario.Visible = False
        '
        'GroupBox2: product information tabs
        '
        Me.GroupBox2.Dock = DockStyle.Fill
        Me.GroupBox2.Controls.Add(Me.tabInformacionProducto)
        Me.tabInformacionProducto.Dock = DockStyle.Fill
        Me.tabInformacionProducto.Controls.Add(Me.TabPage1)
        Me.tabInformacionProducto.Controls.Add(Me.TabPage2)
        Me.tabInformacionProducto.Controls.Add(Me.TabPage3)
        Me.TabPage1.Text = "Catálogo"
        Me.TabPage1.Controls.Add(Me.TableLayoutPanel7)
        Me.TableLayoutPanel7.Dock = DockStyle.Fill
        Me.TableLayoutPanel7.RowCount = 2
        Me.TableLayoutPanel7.RowStyles.Add(New RowStyle(SizeType.Percent, 70.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New RowStyle(SizeType.Percent, 30.0!))
        Me.TableLayoutPanel7.Controls.Add(Me.dgCatalogo, 0, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.TableLayoutPanel6, 0, 1)
        '
        'dgCatalogo
        '
        Me.dgCatalogo.Name = "dgCatalogo"
        Me.dgCatalogo.Dock = DockStyle.Fill
        Me.dgCatalogo.AutoGenerateColumns = False
        Me.dgCatalogo.AllowUserToAddRows = False
        Me.dgCatalogo.ReadOnly = True
        Me.dgCatalogo.RowHeadersVisible = False
        Me.dgCatalogo.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        Me.dgCatalogo.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        Me.dgCatalogo.Columns.AddRange(New DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column5, Me.CDescuento, Me.Column4, Me.Column6, Me.Column14})
        Me.Column1.DataPropertyName = "Id"
        Me.Column1.HeaderText = "Código"
        Me.Column2.DataPropertyName = "Descripcion"
        Me.Column2.HeaderText = "Descripción"
        Me.Column2.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Me.Column2.FillWeight = 300
        Me.Column3.DataPropertyName = "Cantidad"
        Me.Column3.HeaderText = "Existencia"
        Me.Column5.DataPropertyName = "PVP"
        Me.Column5.HeaderText = "PVP"
        Me.CDescuento.DataPropertyName = "Dcto"
        Me.CDescuento.HeaderText = "% Dcto"
        Me.Column4.DataPropertyName = "PVF"
        Me.Column4.HeaderText = "PVF"
        Me.Column6.DataPropertyName = "PrecioDolares"
        Me.Column6.HeaderText = "Precio $"
        Me.Column14.DataPropertyName = "Alicuota"
        Me.Column14.HeaderText = "Alícuota"
        '
        'TableLayoutPanel6: active ingredient, picture and flags
        '
        Me.TableLayoutPanel6.Dock = DockStyle.Fill
        Me.TableLayoutPanel6.ColumnCount = 2
        Me.TableLayoutPanel6.Controls.Add(Me.GroupBox12, 0, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.TableLayoutPanel3, 1, 0)
        Me.GroupBox12.Text = "Principio Activo"
        Me.GroupBox12.Dock = DockStyle.Fill
        Me.GroupBox12.Controls.Add(Me.txtPrincipioActivo)
        Me.txtPrincipioActivo.Dock = DockStyle.Fill
        Me.txtPrincipioActivo.Multiline = True
        Me.txtPrincipioActivo.ReadOnly = True
        Me.TableLayoutPanel3.Dock = DockStyle.Fill
        Me.TableLayoutPanel3.RowCount = 3
        Me.TableLayoutPanel3.Controls.Add(Me.btnCatalogoCliente, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.lblRecipe, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.lblPsicotropico, 0, 2)
        Me.btnCatalogoCliente.Dock = DockStyle.Fill
        Me.btnCatalogoCliente.SizeMode = PictureBoxSizeMode.Zoom
        Me.picDefault.Visible = False
        Me.lblRecipe.Text = "RÉCIPE"
        Me.lblRecipe.Visible = False
        Me.lblPsicotropico.Text = "CONTROLADO"
        Me.lblPsicotropico.Visible = False
        '
        'TabPage2: equivalents and generics
        '
        Me.TabPage2.Text = "Equivalencias"
        Me.TabPage2.Controls.Add(Me.TableLayoutPanel4)
        Me.TableLayoutPanel4.Dock = DockStyle.Fill
        Me.TableLayoutPanel4.RowCount = 2
        Me.TableLayoutPanel4.RowStyles.Add(New RowStyle(SizeType.Percent, 50.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New RowStyle(SizeType.Percent, 50.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.GroupBox10, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.GroupBox11, 0, 1)
        Me.GroupBox10.Text = "Equivalencias"
        Me.GroupBox10.Dock = DockStyle.Fill
        Me.GroupBox10.Controls.Add(Me.dgEquivalencias)
        Me.dgEquivalencias.Dock = DockStyle.Fill
        Me.dgEquivalencias.AutoGenerateColumns = False
        Me.dgEquivalencias.ReadOnly = True
        Me.dgEquivalencias.AllowUserToAddRows = False
        Me.dgEquivalencias.RowHeadersVisible = False
        Me.dgEquivalencias.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        Me.dgEquivalencias.Columns.AddRange(New DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5})
        Me.GroupBox11.Text = "Genéricos"
        Me.GroupBox11.Dock = DockStyle.Fill
        Me.GroupBox11.Controls.Add(Me.dgGenericos)
        Me.dgGenericos.Dock = DockStyle.Fill
        Me.dgGenericos.AutoGenerateColumns = False
        Me.dgGenericos.ReadOnly = True
        Me.dgGenericos.AllowUserToAddRows = False
        Me.dgGenericos.RowHeadersVisible = False
        Me.dgGenericos.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        Me.dgGenericos.Columns.AddRange(New DataGridViewColumn() {Me.DataGridViewTextBoxColumn11, Me.DataGridViewTextBoxColumn12, Me.DataGridViewTextBoxColumn13, Me.DataGridViewTextBoxColumn14, Me.DataGridViewTextBoxColumn15})
        For Each _columnas As DataGridViewTextBoxColumn() In {New DataGridViewTextBoxColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5},
                                                              New DataGridViewTextBoxColumn() {Me.DataGridViewTextBoxColumn11, Me.DataGridViewTextBoxColumn12, Me.DataGridViewTextBoxColumn13, Me.DataGridViewTextBoxColumn14, Me.DataGridViewTextBoxColumn15}}
            _columnas(0).DataPropertyName = "Id"
            _columnas(0).HeaderText = "Código"
            _columnas(1).DataPropertyName = "Descripcion"
            _columnas(1).HeaderText = "Descripción"
            _columnas(1).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            _columnas(1).FillWeight = 300
            _columnas(2).DataPropertyName = "Cantidad"
            _columnas(2).HeaderText = "Existencia"
            _columnas(3).DataPropertyName = "PVP"
            _columnas(3).HeaderText = "PVP"
            _columnas(4).DataPropertyName = "Dcto"
            _columnas(4).HeaderText = "% Dcto"
        Next
        '
        'TabPage3: branches
        '
        Me.TabPage3.Text = "Sucursales"
        Me.TabPage3.Controls.Add(Me.dgSucursales)
        Me.dgSucursales.Dock = DockStyle.Fill
        Me.dgSucursales.ReadOnly = True
        Me.dgSucursales.AllowUserToAddRows = False
        Me.dgSucursales.RowHeadersVisible = False
        Me.dgSucursales.Columns.AddRange(New DataGridViewColumn() {Me.Column7, Me.Column8, Me.Column10, Me.Column9})
        Me.Column7.HeaderText = "Sucursal"
        Me.Column8.HeaderText = "Existencia"
        Me.Column10.HeaderText = "PVP"
        Me.Column9.HeaderText = "% Dcto"
        '
        'TableLayoutPanel2: totals
        '
        Me.TableLayoutPanel2.Dock = DockStyle.Fill
        Me.TableLayoutPanel2.ColumnCount = 10
        Me.TableLayoutPanel2.Controls.Add(Me.Label1, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.lblNumeroArticulos, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label3, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.lblSubTotal, 3, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label4, 4, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.lblDescuento, 5, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label5, 6, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.lblImpuesto, 7, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label6, 8, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.lblTotalAPagar, 9, 0)
        Me.Label1.Text = "Artículos:"
        Me.Label1.AutoSize = True
        Me.lblNumeroArticulos.Text = "0"
        Me.lblNumeroArticulos.AutoSize = True
        Me.Label3.Text = "Subtotal:"
        Me.Label3.AutoSize = True
        Me.lblSubTotal.Text = "0.00"
        Me.lblSubTotal.AutoSize = True
        Me.Label4.Text = "Descuento:"
        Me.Label4.AutoSize = True
        Me.lblDescuento.Text = "0.00"
        Me.lblDescuento.AutoSize = True
        Me.Label5.Text = "Impuesto:"
        Me.Label5.AutoSize = True
        Me.lblImpuesto.Text = "0.00"
        Me.lblImpuesto.AutoSize = True
        Me.Label6.Text = "Total:"
        Me.Label6.AutoSize = True
        Me.lblTotalAPagar.Text = "0.00"
        Me.lblTotalAPagar.AutoSize = True
        Me.lblTotalAPagar.Font = New Font("Microsoft Sans Serif", 12.0!, FontStyle.Bold)
        '
        'tlpMensaje
        '
        Me.tlpMensaje.Dock = DockStyle.Fill
        Me.tlpMensaje.Visible = False
        Me.tlpMensaje.Controls.Add(Me.lblMensaje, 0, 0)
        Me.lblMensaje.Dock = DockStyle.Fill
        Me.lblMensaje.ForeColor = Color.Red
        '
        'sstRubros
        '
        Me.sstRubros.Items.AddRange(New ToolStripItem() {Me.ToolStripStatusLabel1, Me.lblMedicinas, Me.ToolStripStatusLabel3, Me.lblMiscelaneos, Me.ToolStripStatusLabel5, Me.lblPsicotropicos, Me.ToolStripStatusLabel7, Me.lblNaturales, Me.ToolStripStatusLabel9, Me.lblControlados})
        Me.ToolStripStatusLabel1.Text = "Medicinas:"
        Me.lblMedicinas.Text = "0"
        Me.ToolStripStatusLabel3.Text = "Misceláneos:"
        Me.lblMiscelaneos.Text = "0"
        Me.ToolStripStatusLabel5.Text = "Psicotrópicos:"
        Me.lblPsicotropicos.Text = "0"
        Me.ToolStripStatusLabel7.Text = "Naturales:"
        Me.lblNaturales.Text = "0"
        Me.ToolStripStatusLabel9.Text = "Controlados:"
        Me.lblControlados.Text = "0"
        '
        'tmrMensaje
        '
        Me.tmrMensaje.Interval = 3000
        '
        'frmPresupuesto
        '
        Me.AutoScaleDimensions = New SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = AutoScaleMode.Font
        Me.ClientSize = New Size(1000, 600)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.MenuGuardarCancelar1)
        Me.Controls.Add(Me.sstRubros)
        Me.KeyPreview = True
        Me.Name = "frmPresupuesto"
        Me.Text = "Presupuesto"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
