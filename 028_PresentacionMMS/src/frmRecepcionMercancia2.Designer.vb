Partial Class frmRecepcionMercancia2
    Inherits Presentacion.Plantilla.FrmPlantilla

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRecepcionMercancia2))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.MenuInsertarSuprimir1 = New Presentacion.Plantilla.MenuInsertarSuprimir()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.dgDetalle = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ColTroquelado = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ColProductoDescripcion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColCantidadFacturada = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColCantidadRecibida = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColCostoBruto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColCostoBrutoD = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColDescuento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColCostoNetoD = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColPrecioCompra = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColPrecioCompraD = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColPrecioLista = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumIVA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColMontoAlicuota = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColSubtotalD = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MarcarTodosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DesmarcarTodosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FichaProductoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.tsbAutomatico = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbOrdenCompra = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbOpciones = New System.Windows.Forms.ToolStripSplitButton()
        Me.ImprimirToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tslProveedor = New System.Windows.Forms.ToolStripButton()
        Me.tsProveedor = New System.Windows.Forms.ToolStripLabel()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.tpCabecera = New System.Windows.Forms.TableLayoutPanel()
        Me.txtExento = New System.Windows.Forms.TextBox()
        Me.txtGravable = New System.Windows.Forms.TextBox()
        Me.txtDescuento = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtImpuesto = New System.Windows.Forms.TextBox()
        Me.txtTotal = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtExentoDolar = New System.Windows.Forms.TextBox()
        Me.txtGravableDolar = New System.Windows.Forms.TextBox()
        Me.txtDescuentoDolar = New System.Windows.Forms.TextBox()
        Me.txtImpuestoDolar = New System.Windows.Forms.TextBox()
        Me.txtTotalDolar = New System.Windows.Forms.TextBox()
        Me.txtTasaFact = New System.Windows.Forms.TextBox()
        Me.lblTasaFact = New System.Windows.Forms.Label()
        Me.txtEstatus = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtControl = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtFactura = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtNrOrden = New System.Windows.Forms.TextBox()
        Me.Id = New System.Windows.Forms.Label()
        Me.txtId = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtFecha = New System.Windows.Forms.TextBox()
        Me.lblFechaVenci = New System.Windows.Forms.Label()
        Me.txtFechaVenc = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.dgInventario = New System.Windows.Forms.DataGridView()
        Me.ColUbicacion = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.ColLote = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColFechaExpira = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColCantidad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.InsertarToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SuprimirToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuMaestro1 = New Presentacion.Plantilla.MenuMaestro()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.dgDetalle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.tpCabecera.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.dgInventario, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 527.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.MenuInsertarSuprimir1, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.GroupBox1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.ToolStrip1, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.GroupBox3, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.GroupBox2, 0, 3)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 24)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 4
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 132.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1234, 538)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'MenuInsertarSuprimir1
        '
        Me.MenuInsertarSuprimir1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.MenuInsertarSuprimir1.Location = New System.Drawing.Point(3, 338)
        Me.MenuInsertarSuprimir1.MinimumSize = New System.Drawing.Size(400, 40)
        Me.MenuInsertarSuprimir1.Name = "MenuInsertarSuprimir1"
        Me.MenuInsertarSuprimir1.Size = New System.Drawing.Size(701, 40)
        Me.MenuInsertarSuprimir1.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.TableLayoutPanel1.SetColumnSpan(Me.GroupBox1, 2)
        Me.GroupBox1.Controls.Add(Me.dgDetalle)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1228, 329)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Detalle"
        '
        'dgDetalle
        '
        Me.dgDetalle.AllowUserToAddRows = False
        Me.dgDetalle.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.dgDetalle.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgDetalle.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.ColTroquelado, Me.ColProductoDescripcion, Me.Column8, Me.ColCantidadFacturada, Me.ColCantidadRecibida, Me.ColCostoBruto, Me.ColCostoBrutoD, Me.ColDescuento, Me.Column10, Me.ColCostoNetoD, Me.ColPrecioCompra, Me.ColPrecioCompraD, Me.ColPrecioLista, Me.ColumIVA, Me.ColMontoAlicuota, Me.Column2, Me.ColSubtotalD})
        Me.dgDetalle.ContextMenuStrip = Me.ContextMenuStrip1
        Me.dgDetalle.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgDetalle.Location = New System.Drawing.Point(3, 16)
        Me.dgDetalle.Name = "dgDetalle"
        Me.dgDetalle.RowHeadersVisible = False
        Me.dgDetalle.Size = New System.Drawing.Size(1222, 310)
        Me.dgDetalle.TabIndex = 0
        '
        'Column1
        '
        Me.Column1.DataPropertyName = "Seleccionado"
        Me.Column1.HeaderText = ""
        Me.Column1.Name = "Column1"
        Me.Column1.Width = 30
        '
        'ColTroquelado
        '
        Me.ColTroquelado.DataPropertyName = "Troquelado"
        Me.ColTroquelado.HeaderText = "T"
        Me.ColTroquelado.Name = "ColTroquelado"
        Me.ColTroquelado.Width = 30
        '
        'ColProductoDescripcion
        '
        Me.ColProductoDescripcion.DataPropertyName = "ProductoDescripcion"
        Me.ColProductoDescripcion.HeaderText = "Producto"
        Me.ColProductoDescripcion.Name = "ColProductoDescripcion"
        Me.ColProductoDescripcion.ReadOnly = True
        Me.ColProductoDescripcion.Width = 280
        '
        'Column8
        '
        Me.Column8.DataPropertyName = "CantidadOrden"
        Me.Column8.HeaderText = "Cant.Ord"
        Me.Column8.Name = "Column8"
        Me.Column8.ReadOnly = True
        Me.Column8.Visible = False
        Me.Column8.Width = 60
        '
        'ColCantidadFacturada
        '
        Me.ColCantidadFacturada.DataPropertyName = "CantidadFacturada"
        Me.ColCantidadFacturada.HeaderText = "Cant.Fact"
        Me.ColCantidadFacturada.Name = "ColCantidadFacturada"
        Me.ColCantidadFacturada.Width = 60
        '
        'ColCantidadRecibida
        '
        Me.ColCantidadRecibida.DataPropertyName = "CantidadRecibida"
        Me.ColCantidadRecibida.HeaderText = "Cant.Rec"
        Me.ColCantidadRecibida.Name = "ColCantidadRecibida"
        Me.ColCantidadRecibida.Width = 60
        '
        'ColCostoBruto
        '
        Me.ColCostoBruto.DataPropertyName = "CostoBruto"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle3.Format = "###,###0.00"
        DataGridViewCellStyle3.NullValue = Nothing
        Me.ColCostoBruto.DefaultCellStyle = DataGridViewCellStyle3
        Me.ColCostoBruto.HeaderText = "CostoProv"
        Me.ColCostoBruto.Name = "ColCostoBruto"
        Me.ColCostoBruto.Width = 85
        '
        'ColCostoBrutoD
        '
        Me.ColCostoBrutoD.DataPropertyName = "CostoBrutoD"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle1.Format = "###,###0.00"
        Me.ColCostoBrutoD.DefaultCellStyle = DataGridViewCellStyle1
        Me.ColCostoBrutoD.HeaderText = "CostoProv$"
        Me.ColCostoBrutoD.Name = "ColCostoBrutoD"
        Me.ColCostoBrutoD.Width = 80
        '
        'ColDescuento
        '
        Me.ColDescuento.DataPropertyName = "Descuento"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle2.Format = "###,###0.00"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.ColDescuento.DefaultCellStyle = DataGridViewCellStyle2
        Me.ColDescuento.HeaderText = "Dcto"
        Me.ColDescuento.Name = "ColDescuento"
        Me.ColDescuento.Width = 45
        '
        'Column10
        '
        Me.Column10.DataPropertyName = "CostoNeto"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle4.Format = "###,###0.00"
        DataGridViewCellStyle4.NullValue = Nothing
        Me.Column10.DefaultCellStyle = DataGridViewCellStyle4
        Me.Column10.HeaderText = "CostoNeto"
        Me.Column10.Name = "Column10"
        Me.Column10.ReadOnly = True
        Me.Column10.Width = 85
        '
        'ColCostoNetoD
        '
        Me.ColCostoNetoD.DataPropertyName = "CostoNetoD"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle5.Format = "###,###0.00"
        Me.ColCostoNetoD.DefaultCellStyle = DataGridViewCellStyle5
        Me.ColCostoNetoD.HeaderText = "CostoNeto$"
        Me.ColCostoNetoD.Name = "ColCostoNetoD"
        Me.ColCostoNetoD.ReadOnly = True
        Me.ColCostoNetoD.Width = 80
        '
        'ColPrecioCompra
        '
        Me.ColPrecioCompra.DataPropertyName = "PrecioCompra"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle8.Format = "###,###0.00"
        Me.ColPrecioCompra.DefaultCellStyle = DataGridViewCellStyle8
        Me.ColPrecioCompra.HeaderText = "PrecioSug "
        Me.ColPrecioCompra.Name = "ColPrecioCompra"
        Me.ColPrecioCompra.ReadOnly = True
        Me.ColPrecioCompra.Width = 85
        '
        'ColPrecioCompraD
        '
        Me.ColPrecioCompraD.DataPropertyName = "PrecioCompraD"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle6.Format = "###,###0.00"
        Me.ColPrecioCompraD.DefaultCellStyle = DataGridViewCellStyle6
        Me.ColPrecioCompraD.HeaderText = "PrecioSug$"
        Me.ColPrecioCompraD.Name = "ColPrecioCompraD"
        Me.ColPrecioCompraD.ReadOnly = True
        Me.ColPrecioCompraD.Width = 80
        '
        'ColPrecioLista
        '
        Me.ColPrecioLista.DataPropertyName = "PrecioLista"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle9.Format = "###,###0.00"
        Me.ColPrecioLista.DefaultCellStyle = DataGridViewCellStyle9
        Me.ColPrecioLista.HeaderText = "PrecioFarm"
        Me.ColPrecioLista.Name = "ColPrecioLista"
        Me.ColPrecioLista.ReadOnly = True
        Me.ColPrecioLista.Visible = False
        '
        'ColumIVA
        '
        Me.ColumIVA.DataPropertyName = "porcentajeIVA"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        Me.ColumIVA.DefaultCellStyle = DataGridViewCellStyle7
        Me.ColumIVA.HeaderText = "%IVA"
        Me.ColumIVA.Name = "ColumIVA"
        Me.ColumIVA.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColumIVA.Width = 40
        '
        'ColMontoAlicuota
        '
        Me.ColMontoAlicuota.DataPropertyName = "MontoAlicuota"
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle10.Format = "###,###0.00"
        Me.ColMontoAlicuota.DefaultCellStyle = DataGridViewCellStyle10
        Me.ColMontoAlicuota.HeaderText = "Monto IVA"
        Me.ColMontoAlicuota.Name = "ColMontoAlicuota"
        Me.ColMontoAlicuota.ReadOnly = True
        Me.ColMontoAlicuota.Visible = False
        Me.ColMontoAlicuota.Width = 90
        '
        'Column2
        '
        Me.Column2.DataPropertyName = "Subtotal"
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle11.Format = "###,###0.00"
        DataGridViewCellStyle11.NullValue = Nothing
        Me.Column2.DefaultCellStyle = DataGridViewCellStyle11
        Me.Column2.HeaderText = "Subtotal"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        '
        'ColSubtotalD
        '
        Me.ColSubtotalD.DataPropertyName = "SubtotalD"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle12.Format = "###,###0.00"
        Me.ColSubtotalD.DefaultCellStyle = DataGridViewCellStyle12
        Me.ColSubtotalD.HeaderText = "SubTotal$"
        Me.ColSubtotalD.Name = "ColSubtotalD"
        Me.ColSubtotalD.ReadOnly = True
        Me.ColSubtotalD.Width = 70
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MarcarTodosToolStripMenuItem, Me.DesmarcarTodosToolStripMenuItem, Me.FichaProductoToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(166, 70)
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
        'FichaProductoToolStripMenuItem
        '
        Me.FichaProductoToolStripMenuItem.Name = "FichaProductoToolStripMenuItem"
        Me.FichaProductoToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.FichaProductoToolStripMenuItem.Text = "Ficha Producto"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbAutomatico, Me.ToolStripSeparator2, Me.tsbOrdenCompra, Me.ToolStripSeparator5, Me.tsbOpciones, Me.ToolStripSeparator1, Me.tslProveedor, Me.tsProveedor})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 381)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(707, 25)
        Me.ToolStrip1.TabIndex = 3
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'tsbAutomatico
        '
        Me.tsbAutomatico.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbAutomatico.Image = CType(resources.GetObject("tsbAutomatico.Image"), System.Drawing.Image)
        Me.tsbAutomatico.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbAutomatico.Name = "tsbAutomatico"
        Me.tsbAutomatico.Size = New System.Drawing.Size(74, 22)
        Me.tsbAutomatico.Text = "Automatico"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'tsbOrdenCompra
        '
        Me.tsbOrdenCompra.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbOrdenCompra.Image = CType(resources.GetObject("tsbOrdenCompra.Image"), System.Drawing.Image)
        Me.tsbOrdenCompra.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbOrdenCompra.Name = "tsbOrdenCompra"
        Me.tsbOrdenCompra.Size = New System.Drawing.Size(87, 22)
        Me.tsbOrdenCompra.Text = "OrdenCompra"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 25)
        '
        'tsbOpciones
        '
        Me.tsbOpciones.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbOpciones.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ImprimirToolStripMenuItem})
        Me.tsbOpciones.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbOpciones.Name = "tsbOpciones"
        Me.tsbOpciones.Size = New System.Drawing.Size(73, 22)
        Me.tsbOpciones.Text = "Opciones"
        '
        'ImprimirToolStripMenuItem
        '
        Me.ImprimirToolStripMenuItem.Name = "ImprimirToolStripMenuItem"
        Me.ImprimirToolStripMenuItem.Size = New System.Drawing.Size(120, 22)
        Me.ImprimirToolStripMenuItem.Text = "Imprimir"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'tslProveedor
        '
        Me.tslProveedor.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tslProveedor.Image = CType(resources.GetObject("tslProveedor.Image"), System.Drawing.Image)
        Me.tslProveedor.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tslProveedor.Name = "tslProveedor"
        Me.tslProveedor.Size = New System.Drawing.Size(68, 22)
        Me.tslProveedor.Text = "Proveedor:"
        '
        'tsProveedor
        '
        Me.tsProveedor.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.tsProveedor.Name = "tsProveedor"
        Me.tsProveedor.Size = New System.Drawing.Size(0, 22)
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.GroupBox3.Controls.Add(Me.tpCabecera)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox3.Location = New System.Drawing.Point(710, 338)
        Me.GroupBox3.Name = "GroupBox3"
        Me.TableLayoutPanel1.SetRowSpan(Me.GroupBox3, 3)
        Me.GroupBox3.Size = New System.Drawing.Size(521, 197)
        Me.GroupBox3.TabIndex = 5
        Me.GroupBox3.TabStop = False
        '
        'tpCabecera
        '
        Me.tpCabecera.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.tpCabecera.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Inset
        Me.tpCabecera.ColumnCount = 6
        Me.tpCabecera.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tpCabecera.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 55.11364!))
        Me.tpCabecera.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tpCabecera.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 44.88636!))
        Me.tpCabecera.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 83.0!))
        Me.tpCabecera.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 101.0!))
        Me.tpCabecera.Controls.Add(Me.txtExento, 3, 1)
        Me.tpCabecera.Controls.Add(Me.txtGravable, 3, 2)
        Me.tpCabecera.Controls.Add(Me.txtDescuento, 3, 3)
        Me.tpCabecera.Controls.Add(Me.Label8, 2, 1)
        Me.tpCabecera.Controls.Add(Me.Label9, 2, 2)
        Me.tpCabecera.Controls.Add(Me.Label10, 2, 3)
        Me.tpCabecera.Controls.Add(Me.Label11, 2, 4)
        Me.tpCabecera.Controls.Add(Me.txtImpuesto, 3, 4)
        Me.tpCabecera.Controls.Add(Me.txtTotal, 3, 5)
        Me.tpCabecera.Controls.Add(Me.Label4, 2, 5)
        Me.tpCabecera.Controls.Add(Me.Label7, 4, 1)
        Me.tpCabecera.Controls.Add(Me.Label12, 4, 2)
        Me.tpCabecera.Controls.Add(Me.Label13, 4, 3)
        Me.tpCabecera.Controls.Add(Me.Label14, 4, 4)
        Me.tpCabecera.Controls.Add(Me.Label15, 4, 5)
        Me.tpCabecera.Controls.Add(Me.txtExentoDolar, 5, 1)
        Me.tpCabecera.Controls.Add(Me.txtGravableDolar, 5, 2)
        Me.tpCabecera.Controls.Add(Me.txtDescuentoDolar, 5, 3)
        Me.tpCabecera.Controls.Add(Me.txtImpuestoDolar, 5, 4)
        Me.tpCabecera.Controls.Add(Me.txtTotalDolar, 5, 5)
        Me.tpCabecera.Controls.Add(Me.txtTasaFact, 5, 0)
        Me.tpCabecera.Controls.Add(Me.lblTasaFact, 4, 0)
        Me.tpCabecera.Controls.Add(Me.txtEstatus, 1, 5)
        Me.tpCabecera.Controls.Add(Me.Label5, 0, 5)
        Me.tpCabecera.Controls.Add(Me.Label3, 0, 4)
        Me.tpCabecera.Controls.Add(Me.txtControl, 1, 4)
        Me.tpCabecera.Controls.Add(Me.Label6, 0, 3)
        Me.tpCabecera.Controls.Add(Me.txtFactura, 1, 3)
        Me.tpCabecera.Controls.Add(Me.Label1, 0, 2)
        Me.tpCabecera.Controls.Add(Me.txtNrOrden, 1, 2)
        Me.tpCabecera.Controls.Add(Me.Id, 0, 1)
        Me.tpCabecera.Controls.Add(Me.txtId, 1, 1)
        Me.tpCabecera.Controls.Add(Me.Label2, 0, 0)
        Me.tpCabecera.Controls.Add(Me.txtFecha, 1, 0)
        Me.tpCabecera.Controls.Add(Me.lblFechaVenci, 2, 0)
        Me.tpCabecera.Controls.Add(Me.txtFechaVenc, 3, 0)
        Me.tpCabecera.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tpCabecera.Location = New System.Drawing.Point(3, 16)
        Me.tpCabecera.Name = "tpCabecera"
        Me.tpCabecera.RowCount = 6
        Me.tpCabecera.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tpCabecera.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tpCabecera.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tpCabecera.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tpCabecera.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tpCabecera.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tpCabecera.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tpCabecera.Size = New System.Drawing.Size(515, 178)
        Me.tpCabecera.TabIndex = 0
        '
        'txtExento
        '
        Me.txtExento.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtExento.BackColor = System.Drawing.Color.White
        Me.txtExento.Location = New System.Drawing.Point(247, 36)
        Me.txtExento.Margin = New System.Windows.Forms.Padding(0)
        Me.txtExento.Name = "txtExento"
        Me.txtExento.Size = New System.Drawing.Size(77, 20)
        Me.txtExento.TabIndex = 14
        Me.txtExento.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.txtExento, "Doble click para Confirmar Totales")
        '
        'txtGravable
        '
        Me.txtGravable.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtGravable.BackColor = System.Drawing.Color.White
        Me.txtGravable.Location = New System.Drawing.Point(247, 66)
        Me.txtGravable.Margin = New System.Windows.Forms.Padding(0)
        Me.txtGravable.Name = "txtGravable"
        Me.txtGravable.Size = New System.Drawing.Size(77, 20)
        Me.txtGravable.TabIndex = 15
        Me.txtGravable.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.txtGravable, "Doble click para Confirmar Totales")
        '
        'txtDescuento
        '
        Me.txtDescuento.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDescuento.BackColor = System.Drawing.Color.White
        Me.txtDescuento.Location = New System.Drawing.Point(247, 96)
        Me.txtDescuento.Margin = New System.Windows.Forms.Padding(0)
        Me.txtDescuento.Name = "txtDescuento"
        Me.txtDescuento.Size = New System.Drawing.Size(77, 20)
        Me.txtDescuento.TabIndex = 16
        Me.txtDescuento.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.txtDescuento, "Doble click para Confirmar Totales")
        '
        'Label8
        '
        Me.Label8.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(202, 39)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(40, 13)
        Me.Label8.TabIndex = 17
        Me.Label8.Text = "Exento"
        '
        'Label9
        '
        Me.Label9.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(192, 69)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(50, 13)
        Me.Label9.TabIndex = 18
        Me.Label9.Text = "Gravable"
        '
        'Label10
        '
        Me.Label10.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(183, 99)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(59, 13)
        Me.Label10.TabIndex = 19
        Me.Label10.Text = "Descuento"
        '
        'Label11
        '
        Me.Label11.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(192, 129)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(50, 13)
        Me.Label11.TabIndex = 20
        Me.Label11.Text = "Impuesto"
        '
        'txtImpuesto
        '
        Me.txtImpuesto.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtImpuesto.BackColor = System.Drawing.Color.White
        Me.txtImpuesto.Location = New System.Drawing.Point(247, 126)
        Me.txtImpuesto.Margin = New System.Windows.Forms.Padding(0)
        Me.txtImpuesto.Name = "txtImpuesto"
        Me.txtImpuesto.Size = New System.Drawing.Size(77, 20)
        Me.txtImpuesto.TabIndex = 21
        Me.txtImpuesto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.txtImpuesto, "Doble click para Confirmar Totales")
        '
        'txtTotal
        '
        Me.txtTotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTotal.BackColor = System.Drawing.Color.White
        Me.txtTotal.Location = New System.Drawing.Point(247, 154)
        Me.txtTotal.Margin = New System.Windows.Forms.Padding(0)
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.Size = New System.Drawing.Size(77, 20)
        Me.txtTotal.TabIndex = 24
        Me.txtTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.txtTotal, "Doble click para Confirmar Totales")
        '
        'Label4
        '
        Me.Label4.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(211, 157)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(31, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Total"
        '
        'Label7
        '
        Me.Label7.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(357, 39)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(49, 13)
        Me.Label7.TabIndex = 27
        Me.Label7.Text = "Exento $"
        '
        'Label12
        '
        Me.Label12.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(347, 69)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(59, 13)
        Me.Label12.TabIndex = 28
        Me.Label12.Text = "Gravable $"
        '
        'Label13
        '
        Me.Label13.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(338, 99)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(68, 13)
        Me.Label13.TabIndex = 29
        Me.Label13.Text = "Descuento $"
        '
        'Label14
        '
        Me.Label14.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(347, 129)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(59, 13)
        Me.Label14.TabIndex = 30
        Me.Label14.Text = "Impuesto $"
        '
        'Label15
        '
        Me.Label15.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(366, 157)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(40, 13)
        Me.Label15.TabIndex = 31
        Me.Label15.Text = "Total $"
        '
        'txtExentoDolar
        '
        Me.txtExentoDolar.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtExentoDolar.BackColor = System.Drawing.Color.White
        Me.txtExentoDolar.Location = New System.Drawing.Point(411, 36)
        Me.txtExentoDolar.Margin = New System.Windows.Forms.Padding(0)
        Me.txtExentoDolar.Name = "txtExentoDolar"
        Me.txtExentoDolar.Size = New System.Drawing.Size(102, 20)
        Me.txtExentoDolar.TabIndex = 32
        Me.txtExentoDolar.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtGravableDolar
        '
        Me.txtGravableDolar.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtGravableDolar.BackColor = System.Drawing.Color.White
        Me.txtGravableDolar.Location = New System.Drawing.Point(412, 66)
        Me.txtGravableDolar.Margin = New System.Windows.Forms.Padding(0)
        Me.txtGravableDolar.Name = "txtGravableDolar"
        Me.txtGravableDolar.Size = New System.Drawing.Size(100, 20)
        Me.txtGravableDolar.TabIndex = 33
        Me.txtGravableDolar.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDescuentoDolar
        '
        Me.txtDescuentoDolar.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtDescuentoDolar.BackColor = System.Drawing.Color.White
        Me.txtDescuentoDolar.Location = New System.Drawing.Point(412, 96)
        Me.txtDescuentoDolar.Margin = New System.Windows.Forms.Padding(0)
        Me.txtDescuentoDolar.Name = "txtDescuentoDolar"
        Me.txtDescuentoDolar.Size = New System.Drawing.Size(100, 20)
        Me.txtDescuentoDolar.TabIndex = 34
        Me.txtDescuentoDolar.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtImpuestoDolar
        '
        Me.txtImpuestoDolar.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtImpuestoDolar.BackColor = System.Drawing.Color.White
        Me.txtImpuestoDolar.Location = New System.Drawing.Point(412, 126)
        Me.txtImpuestoDolar.Margin = New System.Windows.Forms.Padding(0)
        Me.txtImpuestoDolar.Name = "txtImpuestoDolar"
        Me.txtImpuestoDolar.Size = New System.Drawing.Size(100, 20)
        Me.txtImpuestoDolar.TabIndex = 35
        Me.txtImpuestoDolar.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTotalDolar
        '
        Me.txtTotalDolar.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtTotalDolar.BackColor = System.Drawing.Color.White
        Me.txtTotalDolar.Location = New System.Drawing.Point(412, 154)
        Me.txtTotalDolar.Margin = New System.Windows.Forms.Padding(0)
        Me.txtTotalDolar.Name = "txtTotalDolar"
        Me.txtTotalDolar.Size = New System.Drawing.Size(100, 20)
        Me.txtTotalDolar.TabIndex = 36
        Me.txtTotalDolar.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTasaFact
        '
        Me.txtTasaFact.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtTasaFact.BackColor = System.Drawing.Color.White
        Me.txtTasaFact.Location = New System.Drawing.Point(412, 6)
        Me.txtTasaFact.Margin = New System.Windows.Forms.Padding(0)
        Me.txtTasaFact.Name = "txtTasaFact"
        Me.txtTasaFact.Size = New System.Drawing.Size(100, 20)
        Me.txtTasaFact.TabIndex = 37
        Me.txtTasaFact.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTasaFact
        '
        Me.lblTasaFact.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblTasaFact.AutoSize = True
        Me.lblTasaFact.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.lblTasaFact.Location = New System.Drawing.Point(348, 9)
        Me.lblTasaFact.Name = "lblTasaFact"
        Me.lblTasaFact.Size = New System.Drawing.Size(58, 13)
        Me.lblTasaFact.TabIndex = 38
        Me.lblTasaFact.Text = "Tasa Fact."
        '
        'txtEstatus
        '
        Me.txtEstatus.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtEstatus.BackColor = System.Drawing.Color.White
        Me.txtEstatus.Enabled = False
        Me.txtEstatus.Location = New System.Drawing.Point(74, 154)
        Me.txtEstatus.Margin = New System.Windows.Forms.Padding(0)
        Me.txtEstatus.Name = "txtEstatus"
        Me.txtEstatus.Size = New System.Drawing.Size(95, 20)
        Me.txtEstatus.TabIndex = 6
        '
        'Label5
        '
        Me.Label5.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(27, 157)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(42, 13)
        Me.Label5.TabIndex = 22
        Me.Label5.Text = "Estatus"
        '
        'Label3
        '
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(18, 129)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(51, 13)
        Me.Label3.TabIndex = 26
        Me.Label3.Text = "N.Control"
        '
        'txtControl
        '
        Me.txtControl.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtControl.BackColor = System.Drawing.Color.White
        Me.txtControl.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtControl.Location = New System.Drawing.Point(74, 126)
        Me.txtControl.Margin = New System.Windows.Forms.Padding(0)
        Me.txtControl.MaxLength = 20
        Me.txtControl.Name = "txtControl"
        Me.txtControl.Size = New System.Drawing.Size(95, 20)
        Me.txtControl.TabIndex = 12
        '
        'Label6
        '
        Me.Label6.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(15, 99)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(54, 13)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "N.Factura"
        '
        'txtFactura
        '
        Me.txtFactura.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFactura.BackColor = System.Drawing.Color.White
        Me.txtFactura.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtFactura.Location = New System.Drawing.Point(74, 96)
        Me.txtFactura.Margin = New System.Windows.Forms.Padding(0)
        Me.txtFactura.MaxLength = 20
        Me.txtFactura.Name = "txtFactura"
        Me.txtFactura.Size = New System.Drawing.Size(95, 20)
        Me.txtFactura.TabIndex = 11
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(22, 69)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(47, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "N.Orden"
        '
        'txtNrOrden
        '
        Me.txtNrOrden.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNrOrden.BackColor = System.Drawing.Color.White
        Me.txtNrOrden.Location = New System.Drawing.Point(74, 66)
        Me.txtNrOrden.Margin = New System.Windows.Forms.Padding(0)
        Me.txtNrOrden.Name = "txtNrOrden"
        Me.txtNrOrden.Size = New System.Drawing.Size(95, 20)
        Me.txtNrOrden.TabIndex = 4
        '
        'Id
        '
        Me.Id.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Id.AutoSize = True
        Me.Id.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Id.Location = New System.Drawing.Point(53, 39)
        Me.Id.Name = "Id"
        Me.Id.Size = New System.Drawing.Size(16, 13)
        Me.Id.TabIndex = 2
        Me.Id.Text = "Id"
        '
        'txtId
        '
        Me.txtId.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtId.BackColor = System.Drawing.Color.White
        Me.txtId.Enabled = False
        Me.txtId.Location = New System.Drawing.Point(74, 36)
        Me.txtId.Margin = New System.Windows.Forms.Padding(0)
        Me.txtId.Name = "txtId"
        Me.txtId.Size = New System.Drawing.Size(95, 20)
        Me.txtId.TabIndex = 23
        '
        'Label2
        '
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(5, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Fecha Fact."
        '
        'txtFecha
        '
        Me.txtFecha.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFecha.BackColor = System.Drawing.Color.White
        Me.txtFecha.Location = New System.Drawing.Point(74, 6)
        Me.txtFecha.Margin = New System.Windows.Forms.Padding(0)
        Me.txtFecha.Name = "txtFecha"
        Me.txtFecha.Size = New System.Drawing.Size(95, 20)
        Me.txtFecha.TabIndex = 13
        Me.txtFecha.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.txtFecha, "Doble click para Confirmar Totales")
        '
        'lblFechaVenci
        '
        Me.lblFechaVenci.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblFechaVenci.AutoSize = True
        Me.lblFechaVenci.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.lblFechaVenci.Location = New System.Drawing.Point(174, 9)
        Me.lblFechaVenci.Name = "lblFechaVenci"
        Me.lblFechaVenci.Size = New System.Drawing.Size(68, 13)
        Me.lblFechaVenci.TabIndex = 39
        Me.lblFechaVenci.Text = "Fecha Venc."
        '
        'txtFechaVenc
        '
        Me.txtFechaVenc.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFechaVenc.BackColor = System.Drawing.Color.White
        Me.txtFechaVenc.Location = New System.Drawing.Point(247, 6)
        Me.txtFechaVenc.Margin = New System.Windows.Forms.Padding(0)
        Me.txtFechaVenc.Name = "txtFechaVenc"
        Me.txtFechaVenc.Size = New System.Drawing.Size(77, 20)
        Me.txtFechaVenc.TabIndex = 40
        Me.txtFechaVenc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.GroupBox2.Controls.Add(Me.dgInventario)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox2.Location = New System.Drawing.Point(3, 409)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(701, 126)
        Me.GroupBox2.TabIndex = 4
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Inventario"
        '
        'dgInventario
        '
        Me.dgInventario.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.dgInventario.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgInventario.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColUbicacion, Me.ColLote, Me.ColFechaExpira, Me.ColCantidad})
        Me.dgInventario.ContextMenuStrip = Me.ContextMenuStrip2
        Me.dgInventario.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgInventario.Location = New System.Drawing.Point(3, 16)
        Me.dgInventario.Name = "dgInventario"
        Me.dgInventario.RowHeadersVisible = False
        Me.dgInventario.Size = New System.Drawing.Size(695, 107)
        Me.dgInventario.TabIndex = 0
        Me.dgInventario.Tag = ""
        '
        'ColUbicacion
        '
        Me.ColUbicacion.DataPropertyName = "UbicacionId"
        Me.ColUbicacion.HeaderText = "Ubicacion"
        Me.ColUbicacion.Name = "ColUbicacion"
        Me.ColUbicacion.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColUbicacion.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.ColUbicacion.Width = 250
        '
        'ColLote
        '
        Me.ColLote.DataPropertyName = "Codigo"
        Me.ColLote.HeaderText = "Lote"
        Me.ColLote.Name = "ColLote"
        '
        'ColFechaExpira
        '
        Me.ColFechaExpira.DataPropertyName = "FechaExpira"
        Me.ColFechaExpira.HeaderText = "FechaExp. (MMYYYY)"
        Me.ColFechaExpira.MaxInputLength = 6
        Me.ColFechaExpira.Name = "ColFechaExpira"
        Me.ColFechaExpira.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColFechaExpira.Width = 139
        '
        'ColCantidad
        '
        Me.ColCantidad.DataPropertyName = "Cantidad"
        Me.ColCantidad.HeaderText = "Cantidad"
        Me.ColCantidad.Name = "ColCantidad"
        '
        'ContextMenuStrip2
        '
        Me.ContextMenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.InsertarToolStripMenuItem1, Me.SuprimirToolStripMenuItem2})
        Me.ContextMenuStrip2.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip2.Size = New System.Drawing.Size(120, 48)
        '
        'InsertarToolStripMenuItem1
        '
        Me.InsertarToolStripMenuItem1.Name = "InsertarToolStripMenuItem1"
        Me.InsertarToolStripMenuItem1.Size = New System.Drawing.Size(119, 22)
        Me.InsertarToolStripMenuItem1.Text = "Insertar"
        '
        'SuprimirToolStripMenuItem2
        '
        Me.SuprimirToolStripMenuItem2.Name = "SuprimirToolStripMenuItem2"
        Me.SuprimirToolStripMenuItem2.Size = New System.Drawing.Size(119, 22)
        Me.SuprimirToolStripMenuItem2.Text = "Suprimir"
        '
        'MenuMaestro1
        '
        Me.MenuMaestro1.BackColor = System.Drawing.Color.LightSteelBlue
        Me.MenuMaestro1.Dock = System.Windows.Forms.DockStyle.Top
        Me.MenuMaestro1.Location = New System.Drawing.Point(0, 0)
        Me.MenuMaestro1.Name = "MenuMaestro1"
        Me.MenuMaestro1.Size = New System.Drawing.Size(1234, 24)
        Me.MenuMaestro1.TabIndex = 0
        '
        'ToolTip1
        '
        '
        'frmRecepcionMercancia2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(1234, 562)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.MenuMaestro1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Sizable
        Me.MinimumSize = New System.Drawing.Size(1250, 600)
        Me.Name = "frmRecepcionMercancia2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Recepcion Mercancia"
        Me.TopMost = True
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.dgDetalle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.tpCabecera.ResumeLayout(False)
        Me.tpCabecera.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.dgInventario, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
