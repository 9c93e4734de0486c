<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDevolucionVenta2
    Inherits Presentacion.Plantilla.FrmPlantilla

    'Descartar reemplazos de Dispose para limpiar la lista de componentes.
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
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle41 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle42 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle43 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle44 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle45 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle46 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDevolucionVenta2))
        Me.tblpDevoluciones = New System.Windows.Forms.TableLayoutPanel()
        Me.gbDetalle = New System.Windows.Forms.GroupBox()
        Me.dgDetalle = New System.Windows.Forms.DataGridView()
        Me.Descripcion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCantidadFactura = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cantidad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.Precio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Descuento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Total = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgDatos = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtNombre = New System.Windows.Forms.TextBox()
        Me.txtNroFactura = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtRif = New System.Windows.Forms.TextBox()
        Me.txtFechaFact = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtFechaDev = New System.Windows.Forms.TextBox()
        Me.btnCatalogo = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.CboConceptoDevolucion = New System.Windows.Forms.ComboBox()
        Me.RbnDevParcial = New System.Windows.Forms.RadioButton()
        Me.RbnDevTotal = New System.Windows.Forms.RadioButton()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.dgObservacion = New System.Windows.Forms.GroupBox()
        Me.txtObservacion = New System.Windows.Forms.TextBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.tblpTotales = New System.Windows.Forms.TableLayoutPanel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lblDescuentoNota = New System.Windows.Forms.Label()
        Me.lblExentoNota = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lblGravadoNota = New System.Windows.Forms.Label()
        Me.lblNumArticulos = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.lblTotalDev = New System.Windows.Forms.Label()
        Me.lblImpuestoNota = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.lblExentoFactura = New System.Windows.Forms.Label()
        Me.lblGravadoFactura = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.lblNumArticulosFactura = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.lblTotalFactura = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.lblImp = New System.Windows.Forms.Label()
        Me.lblImpuestoFactura = New System.Windows.Forms.Label()
        Me.lblDescuentoFactura = New System.Windows.Forms.Label()
        Me.MenuDevoluciones1 = New Presentacion.Plantilla.MenuDevoluciones()
        Me.tblpDevoluciones.SuspendLayout()
        Me.gbDetalle.SuspendLayout()
        CType(Me.dgDetalle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dgDatos.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.dgObservacion.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.tblpTotales.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'tblpDevoluciones
        '
        Me.tblpDevoluciones.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tblpDevoluciones.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.tblpDevoluciones.ColumnCount = 4
        Me.tblpDevoluciones.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblpDevoluciones.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 380.0!))
        Me.tblpDevoluciones.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.tblpDevoluciones.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 368.0!))
        Me.tblpDevoluciones.Controls.Add(Me.gbDetalle, 0, 1)
        Me.tblpDevoluciones.Controls.Add(Me.dgDatos, 0, 0)
        Me.tblpDevoluciones.Controls.Add(Me.dgObservacion, 0, 2)
        Me.tblpDevoluciones.Controls.Add(Me.GroupBox4, 3, 2)
        Me.tblpDevoluciones.Controls.Add(Me.GroupBox1, 1, 2)
        Me.tblpDevoluciones.Location = New System.Drawing.Point(4, 30)
        Me.tblpDevoluciones.Name = "tblpDevoluciones"
        Me.tblpDevoluciones.RowCount = 3
        Me.tblpDevoluciones.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tblpDevoluciones.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblpDevoluciones.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tblpDevoluciones.Size = New System.Drawing.Size(1052, 570)
        Me.tblpDevoluciones.TabIndex = 0
        '
        'gbDetalle
        '
        Me.gbDetalle.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.tblpDevoluciones.SetColumnSpan(Me.gbDetalle, 4)
        Me.gbDetalle.Controls.Add(Me.dgDetalle)
        Me.gbDetalle.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbDetalle.Location = New System.Drawing.Point(3, 127)
        Me.gbDetalle.Name = "gbDetalle"
        Me.gbDetalle.Size = New System.Drawing.Size(1046, 291)
        Me.gbDetalle.TabIndex = 4
        Me.gbDetalle.TabStop = False
        Me.gbDetalle.Text = "Detalle del Documento"
        '
        'dgDetalle
        '
        Me.dgDetalle.AllowUserToDeleteRows = False
        Me.dgDetalle.AllowUserToResizeColumns = False
        Me.dgDetalle.AllowUserToResizeRows = False
        Me.dgDetalle.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgDetalle.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle11
        Me.dgDetalle.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgDetalle.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Descripcion, Me.colCantidadFactura, Me.Column3, Me.Cantidad, Me.Column7, Me.Precio, Me.Descuento, Me.Column5, Me.Column6, Me.Column2, Me.Column4, Me.Total})
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgDetalle.DefaultCellStyle = DataGridViewCellStyle12
        Me.dgDetalle.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgDetalle.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dgDetalle.Location = New System.Drawing.Point(3, 16)
        Me.dgDetalle.MultiSelect = False
        Me.dgDetalle.Name = "dgDetalle"
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgDetalle.RowHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.dgDetalle.RowHeadersVisible = False
        Me.dgDetalle.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dgDetalle.Size = New System.Drawing.Size(1040, 272)
        Me.dgDetalle.TabIndex = 3
        '
        'Descripcion
        '
        Me.Descripcion.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Descripcion.DataPropertyName = "ProductoDescripcion"
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.Color.Black
        Me.Descripcion.DefaultCellStyle = DataGridViewCellStyle14
        Me.Descripcion.HeaderText = "Descripcion"
        Me.Descripcion.Name = "Descripcion"
        Me.Descripcion.ReadOnly = True
        '
        'colCantidadFactura
        '
        Me.colCantidadFactura.DataPropertyName = "Cantidad"
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle29.Format = "N0"
        DataGridViewCellStyle29.NullValue = Nothing
        Me.colCantidadFactura.DefaultCellStyle = DataGridViewCellStyle29
        Me.colCantidadFactura.HeaderText = "Cant Factura"
        Me.colCantidadFactura.Name = "colCantidadFactura"
        Me.colCantidadFactura.ReadOnly = True
        Me.colCantidadFactura.Width = 55
        '
        'Column3
        '
        Me.Column3.DataPropertyName = "CantDevuelta"
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle30.Format = "N0"
        DataGridViewCellStyle30.NullValue = Nothing
        Me.Column3.DefaultCellStyle = DataGridViewCellStyle30
        Me.Column3.HeaderText = "Cant Devuelta"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.Width = 55
        '
        'Cantidad
        '
        Me.Cantidad.DataPropertyName = "CantDevolver"
        DataGridViewCellStyle31.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle31.Format = "N0"
        DataGridViewCellStyle31.NullValue = Nothing
        DataGridViewCellStyle31.SelectionForeColor = System.Drawing.Color.Black
        Me.Cantidad.DefaultCellStyle = DataGridViewCellStyle31
        Me.Cantidad.HeaderText = "Cant Devolver"
        Me.Cantidad.Name = "Cantidad"
        Me.Cantidad.Width = 55
        '
        'Column7
        '
        Me.Column7.DataPropertyName = "IdConcepto"
        Me.Column7.HeaderText = "Concepto"
        Me.Column7.Name = "Column7"
        Me.Column7.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Column7.Width = 180
        '
        'Precio
        '
        Me.Precio.DataPropertyName = "PrecioBruto"
        DataGridViewCellStyle32.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle32.Format = "N2"
        DataGridViewCellStyle32.NullValue = Nothing
        DataGridViewCellStyle32.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle32.SelectionForeColor = System.Drawing.Color.Black
        Me.Precio.DefaultCellStyle = DataGridViewCellStyle32
        Me.Precio.HeaderText = "Precio"
        Me.Precio.Name = "Precio"
        Me.Precio.ReadOnly = True
        '
        'Descuento
        '
        Me.Descuento.DataPropertyName = "DescuentoFicha"
        DataGridViewCellStyle41.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle41.Format = "N2"
        DataGridViewCellStyle41.NullValue = Nothing
        DataGridViewCellStyle41.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle41.SelectionForeColor = System.Drawing.Color.Black
        Me.Descuento.DefaultCellStyle = DataGridViewCellStyle41
        Me.Descuento.HeaderText = "% Dcto"
        Me.Descuento.Name = "Descuento"
        Me.Descuento.ReadOnly = True
        Me.Descuento.Visible = False
        Me.Descuento.Width = 70
        '
        'Column5
        '
        Me.Column5.DataPropertyName = "Descuento"
        DataGridViewCellStyle42.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle42.Format = "N2"
        DataGridViewCellStyle42.NullValue = Nothing
        Me.Column5.DefaultCellStyle = DataGridViewCellStyle42
        Me.Column5.HeaderText = "Descuento"
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        '
        'Column6
        '
        Me.Column6.DataPropertyName = "PrecioNeto"
        DataGridViewCellStyle43.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle43.Format = "N2"
        DataGridViewCellStyle43.NullValue = Nothing
        Me.Column6.DefaultCellStyle = DataGridViewCellStyle43
        Me.Column6.HeaderText = "Precio Neto"
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        '
        'Column2
        '
        Me.Column2.DataPropertyName = "Alicuota"
        DataGridViewCellStyle44.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle44.Format = "N2"
        DataGridViewCellStyle44.NullValue = Nothing
        Me.Column2.DefaultCellStyle = DataGridViewCellStyle44
        Me.Column2.HeaderText = "% Imp"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Width = 40
        '
        'Column4
        '
        Me.Column4.DataPropertyName = "ImpuestoDevolucion"
        DataGridViewCellStyle45.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle45.Format = "N2"
        DataGridViewCellStyle45.NullValue = Nothing
        Me.Column4.DefaultCellStyle = DataGridViewCellStyle45
        Me.Column4.HeaderText = "Impuesto"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        '
        'Total
        '
        Me.Total.DataPropertyName = "MontoTotalDevolucion"
        DataGridViewCellStyle46.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle46.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle46.Format = "N2"
        DataGridViewCellStyle46.NullValue = Nothing
        DataGridViewCellStyle46.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle46.SelectionForeColor = System.Drawing.Color.Black
        Me.Total.DefaultCellStyle = DataGridViewCellStyle46
        Me.Total.HeaderText = "Total"
        Me.Total.Name = "Total"
        Me.Total.ReadOnly = True
        Me.Total.Width = 120
        '
        'dgDatos
        '
        Me.dgDatos.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.tblpDevoluciones.SetColumnSpan(Me.dgDatos, 4)
        Me.dgDatos.Controls.Add(Me.TableLayoutPanel2)
        Me.dgDatos.Dock = System.Windows.Forms.DockStyle.Left
        Me.dgDatos.Location = New System.Drawing.Point(3, 3)
        Me.dgDatos.Name = "dgDatos"
        Me.dgDatos.Size = New System.Drawing.Size(1037, 118)
        Me.dgDatos.TabIndex = 5
        Me.dgDatos.TabStop = False
        Me.dgDatos.Text = "Datos Generales"
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.TableLayoutPanel2.ColumnCount = 7
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 380.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.Label1, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.txtNombre, 1, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.txtNroFactura, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label4, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Label2, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.txtRif, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.txtFechaFact, 4, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label15, 3, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label5, 3, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.txtFechaDev, 4, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.btnCatalogo, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label3, 5, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.CboConceptoDevolucion, 6, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.RbnDevParcial, 6, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.RbnDevTotal, 6, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label11, 5, 0)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(9, 19)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 3
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(1019, 86)
        Me.TableLayoutPanel2.TabIndex = 26
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(37, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(78, 13)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "Nro de Factura"
        '
        'txtNombre
        '
        Me.txtNombre.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtNombre.BackColor = System.Drawing.Color.White
        Me.TableLayoutPanel2.SetColumnSpan(Me.txtNombre, 4)
        Me.txtNombre.Enabled = False
        Me.txtNombre.Location = New System.Drawing.Point(121, 61)
        Me.txtNombre.Name = "txtNombre"
        Me.txtNombre.ReadOnly = True
        Me.txtNombre.Size = New System.Drawing.Size(423, 20)
        Me.txtNombre.TabIndex = 23
        '
        'txtNroFactura
        '
        Me.txtNroFactura.BackColor = System.Drawing.Color.White
        Me.txtNroFactura.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtNroFactura.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNroFactura.Location = New System.Drawing.Point(121, 3)
        Me.txtNroFactura.Name = "txtNroFactura"
        Me.txtNroFactura.Size = New System.Drawing.Size(121, 21)
        Me.txtNroFactura.TabIndex = 17
        Me.txtNroFactura.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(3, 64)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(112, 13)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Nombre/Razon Social"
        '
        'Label2
        '
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(76, 35)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(39, 13)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "Cliente"
        '
        'txtRif
        '
        Me.txtRif.BackColor = System.Drawing.Color.White
        Me.txtRif.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtRif.Enabled = False
        Me.txtRif.Location = New System.Drawing.Point(121, 31)
        Me.txtRif.Name = "txtRif"
        Me.txtRif.ReadOnly = True
        Me.txtRif.Size = New System.Drawing.Size(121, 20)
        Me.txtRif.TabIndex = 26
        '
        'txtFechaFact
        '
        Me.txtFechaFact.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtFechaFact.BackColor = System.Drawing.Color.White
        Me.txtFechaFact.Enabled = False
        Me.txtFechaFact.Location = New System.Drawing.Point(388, 4)
        Me.txtFechaFact.Name = "txtFechaFact"
        Me.txtFechaFact.ReadOnly = True
        Me.txtFechaFact.Size = New System.Drawing.Size(132, 20)
        Me.txtFechaFact.TabIndex = 24
        '
        'Label15
        '
        Me.Label15.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(288, 35)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(94, 13)
        Me.Label15.TabIndex = 18
        Me.Label15.Text = "Fecha Devolución"
        '
        'Label5
        '
        Me.Label5.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(297, 7)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(85, 13)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "   Fecha Factura"
        '
        'txtFechaDev
        '
        Me.txtFechaDev.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtFechaDev.BackColor = System.Drawing.Color.White
        Me.txtFechaDev.Enabled = False
        Me.txtFechaDev.HideSelection = False
        Me.txtFechaDev.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtFechaDev.Location = New System.Drawing.Point(388, 32)
        Me.txtFechaDev.Name = "txtFechaDev"
        Me.txtFechaDev.ReadOnly = True
        Me.txtFechaDev.Size = New System.Drawing.Size(132, 20)
        Me.txtFechaDev.TabIndex = 25
        '
        'btnCatalogo
        '
        Me.btnCatalogo.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btnCatalogo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnCatalogo.Image = CType(resources.GetObject("btnCatalogo.Image"), System.Drawing.Image)
        Me.btnCatalogo.Location = New System.Drawing.Point(248, 3)
        Me.btnCatalogo.Name = "btnCatalogo"
        Me.btnCatalogo.Size = New System.Drawing.Size(34, 22)
        Me.btnCatalogo.TabIndex = 27
        Me.btnCatalogo.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(558, 64)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(95, 13)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "              Concepto"
        Me.Label3.Visible = False
        '
        'CboConceptoDevolucion
        '
        Me.CboConceptoDevolucion.FormattingEnabled = True
        Me.CboConceptoDevolucion.Location = New System.Drawing.Point(659, 59)
        Me.CboConceptoDevolucion.Name = "CboConceptoDevolucion"
        Me.CboConceptoDevolucion.Size = New System.Drawing.Size(253, 21)
        Me.CboConceptoDevolucion.TabIndex = 28
        Me.CboConceptoDevolucion.Visible = False
        '
        'RbnDevParcial
        '
        Me.RbnDevParcial.AutoSize = True
        Me.RbnDevParcial.Checked = True
        Me.RbnDevParcial.Location = New System.Drawing.Point(659, 3)
        Me.RbnDevParcial.Name = "RbnDevParcial"
        Me.RbnDevParcial.Size = New System.Drawing.Size(57, 17)
        Me.RbnDevParcial.TabIndex = 30
        Me.RbnDevParcial.TabStop = True
        Me.RbnDevParcial.Text = "Parcial"
        Me.RbnDevParcial.UseVisualStyleBackColor = True
        '
        'RbnDevTotal
        '
        Me.RbnDevTotal.AutoSize = True
        Me.RbnDevTotal.Location = New System.Drawing.Point(659, 31)
        Me.RbnDevTotal.Name = "RbnDevTotal"
        Me.RbnDevTotal.Size = New System.Drawing.Size(49, 17)
        Me.RbnDevTotal.TabIndex = 29
        Me.RbnDevTotal.Text = "Total"
        Me.RbnDevTotal.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(550, 7)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(103, 13)
        Me.Label11.TabIndex = 9
        Me.Label11.Text = " Tipo de Devolucion"
        '
        'dgObservacion
        '
        Me.dgObservacion.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.dgObservacion.Controls.Add(Me.txtObservacion)
        Me.dgObservacion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgObservacion.Location = New System.Drawing.Point(3, 424)
        Me.dgObservacion.Name = "dgObservacion"
        Me.dgObservacion.Size = New System.Drawing.Size(258, 143)
        Me.dgObservacion.TabIndex = 7
        Me.dgObservacion.TabStop = False
        Me.dgObservacion.Text = "Observación"
        '
        'txtObservacion
        '
        Me.txtObservacion.BackColor = System.Drawing.Color.White
        Me.txtObservacion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtObservacion.Location = New System.Drawing.Point(3, 16)
        Me.txtObservacion.Multiline = True
        Me.txtObservacion.Name = "txtObservacion"
        Me.txtObservacion.Size = New System.Drawing.Size(252, 124)
        Me.txtObservacion.TabIndex = 8
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.GroupBox4.Controls.Add(Me.tblpTotales)
        Me.GroupBox4.Location = New System.Drawing.Point(687, 424)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(354, 143)
        Me.GroupBox4.TabIndex = 6
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Totales Nota de Credito"
        '
        'tblpTotales
        '
        Me.tblpTotales.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tblpTotales.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.tblpTotales.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.tblpTotales.ColumnCount = 2
        Me.tblpTotales.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tblpTotales.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tblpTotales.Controls.Add(Me.Label6, 0, 0)
        Me.tblpTotales.Controls.Add(Me.Label7, 0, 1)
        Me.tblpTotales.Controls.Add(Me.lblDescuentoNota, 1, 3)
        Me.tblpTotales.Controls.Add(Me.lblExentoNota, 1, 2)
        Me.tblpTotales.Controls.Add(Me.Label8, 0, 2)
        Me.tblpTotales.Controls.Add(Me.lblGravadoNota, 1, 1)
        Me.tblpTotales.Controls.Add(Me.lblNumArticulos, 1, 0)
        Me.tblpTotales.Controls.Add(Me.Label10, 0, 5)
        Me.tblpTotales.Controls.Add(Me.Label9, 0, 3)
        Me.tblpTotales.Controls.Add(Me.Label18, 0, 4)
        Me.tblpTotales.Controls.Add(Me.lblTotalDev, 1, 5)
        Me.tblpTotales.Controls.Add(Me.lblImpuestoNota, 1, 4)
        Me.tblpTotales.Location = New System.Drawing.Point(6, 16)
        Me.tblpTotales.Name = "tblpTotales"
        Me.tblpTotales.RowCount = 6
        Me.tblpTotales.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.14197!))
        Me.tblpTotales.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 15.44014!))
        Me.tblpTotales.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.61849!))
        Me.tblpTotales.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.61849!))
        Me.tblpTotales.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.61578!))
        Me.tblpTotales.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 24.56513!))
        Me.tblpTotales.Size = New System.Drawing.Size(342, 124)
        Me.tblpTotales.TabIndex = 27
        '
        'Label6
        '
        Me.Label6.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(4, 1)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(114, 18)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "Num Articulos"
        '
        'Label7
        '
        Me.Label7.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(46, 20)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(72, 18)
        Me.Label7.TabIndex = 9
        Me.Label7.Text = "Gravado"
        '
        'lblDescuentoNota
        '
        Me.lblDescuentoNota.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDescuentoNota.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.lblDescuentoNota.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescuentoNota.Location = New System.Drawing.Point(125, 57)
        Me.lblDescuentoNota.Name = "lblDescuentoNota"
        Me.lblDescuentoNota.Size = New System.Drawing.Size(213, 17)
        Me.lblDescuentoNota.TabIndex = 20
        Me.lblDescuentoNota.Text = "0.00"
        Me.lblDescuentoNota.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblExentoNota
        '
        Me.lblExentoNota.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblExentoNota.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.lblExentoNota.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExentoNota.Location = New System.Drawing.Point(125, 39)
        Me.lblExentoNota.Name = "lblExentoNota"
        Me.lblExentoNota.Size = New System.Drawing.Size(213, 17)
        Me.lblExentoNota.TabIndex = 19
        Me.lblExentoNota.Text = "0.00"
        Me.lblExentoNota.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(58, 39)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(60, 17)
        Me.Label8.TabIndex = 10
        Me.Label8.Text = "Exento"
        '
        'lblGravadoNota
        '
        Me.lblGravadoNota.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblGravadoNota.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.lblGravadoNota.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGravadoNota.Location = New System.Drawing.Point(125, 20)
        Me.lblGravadoNota.Name = "lblGravadoNota"
        Me.lblGravadoNota.Size = New System.Drawing.Size(213, 18)
        Me.lblGravadoNota.TabIndex = 18
        Me.lblGravadoNota.Text = "0.00"
        Me.lblGravadoNota.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblNumArticulos
        '
        Me.lblNumArticulos.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblNumArticulos.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.lblNumArticulos.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumArticulos.Location = New System.Drawing.Point(125, 1)
        Me.lblNumArticulos.Name = "lblNumArticulos"
        Me.lblNumArticulos.Size = New System.Drawing.Size(213, 18)
        Me.lblNumArticulos.TabIndex = 17
        Me.lblNumArticulos.Text = "0"
        Me.lblNumArticulos.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Blue
        Me.Label10.Location = New System.Drawing.Point(62, 96)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(56, 24)
        Me.Label10.TabIndex = 12
        Me.Label10.Text = "Total"
        '
        'Label9
        '
        Me.Label9.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(29, 57)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(89, 17)
        Me.Label9.TabIndex = 10
        Me.Label9.Text = "Descuento"
        '
        'Label18
        '
        Me.Label18.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(41, 75)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(77, 17)
        Me.Label18.TabIndex = 11
        Me.Label18.Text = "Impuesto"
        '
        'lblTotalDev
        '
        Me.lblTotalDev.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTotalDev.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.lblTotalDev.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalDev.ForeColor = System.Drawing.Color.Blue
        Me.lblTotalDev.Location = New System.Drawing.Point(125, 93)
        Me.lblTotalDev.Name = "lblTotalDev"
        Me.lblTotalDev.Size = New System.Drawing.Size(213, 30)
        Me.lblTotalDev.TabIndex = 21
        Me.lblTotalDev.Text = "0.00"
        Me.lblTotalDev.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblImpuestoNota
        '
        Me.lblImpuestoNota.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblImpuestoNota.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.lblImpuestoNota.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblImpuestoNota.Location = New System.Drawing.Point(125, 75)
        Me.lblImpuestoNota.Name = "lblImpuestoNota"
        Me.lblImpuestoNota.Size = New System.Drawing.Size(213, 17)
        Me.lblImpuestoNota.TabIndex = 20
        Me.lblImpuestoNota.Text = "0.00"
        Me.lblImpuestoNota.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.GroupBox1.Controls.Add(Me.TableLayoutPanel1)
        Me.GroupBox1.Location = New System.Drawing.Point(267, 424)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(354, 143)
        Me.GroupBox1.TabIndex = 6
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Totales Factura"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.TableLayoutPanel1.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.Controls.Add(Me.Label12, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label14, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.lblExentoFactura, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.lblGravadoFactura, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label21, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.lblNumArticulosFactura, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label16, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.lblTotalFactura, 1, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Label13, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.lblImp, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.lblImpuestoFactura, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.lblDescuentoFactura, 1, 3)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(6, 16)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 6
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.14197!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 15.44014!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.61849!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.61849!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.61578!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 24.56513!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(342, 124)
        Me.TableLayoutPanel1.TabIndex = 27
        '
        'Label12
        '
        Me.Label12.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(4, 1)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(114, 18)
        Me.Label12.TabIndex = 8
        Me.Label12.Text = "Num Articulos"
        '
        'Label14
        '
        Me.Label14.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(46, 20)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(72, 18)
        Me.Label14.TabIndex = 9
        Me.Label14.Text = "Gravado"
        '
        'lblExentoFactura
        '
        Me.lblExentoFactura.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblExentoFactura.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.lblExentoFactura.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExentoFactura.Location = New System.Drawing.Point(125, 39)
        Me.lblExentoFactura.Name = "lblExentoFactura"
        Me.lblExentoFactura.Size = New System.Drawing.Size(213, 17)
        Me.lblExentoFactura.TabIndex = 19
        Me.lblExentoFactura.Text = "0.00"
        Me.lblExentoFactura.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblGravadoFactura
        '
        Me.lblGravadoFactura.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblGravadoFactura.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.lblGravadoFactura.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGravadoFactura.Location = New System.Drawing.Point(125, 20)
        Me.lblGravadoFactura.Name = "lblGravadoFactura"
        Me.lblGravadoFactura.Size = New System.Drawing.Size(213, 18)
        Me.lblGravadoFactura.TabIndex = 18
        Me.lblGravadoFactura.Text = "0.00"
        Me.lblGravadoFactura.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label21
        '
        Me.Label21.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(58, 39)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(60, 17)
        Me.Label21.TabIndex = 10
        Me.Label21.Text = "Exento"
        '
        'lblNumArticulosFactura
        '
        Me.lblNumArticulosFactura.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblNumArticulosFactura.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.lblNumArticulosFactura.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumArticulosFactura.Location = New System.Drawing.Point(125, 1)
        Me.lblNumArticulosFactura.Name = "lblNumArticulosFactura"
        Me.lblNumArticulosFactura.Size = New System.Drawing.Size(213, 18)
        Me.lblNumArticulosFactura.TabIndex = 17
        Me.lblNumArticulosFactura.Text = "0"
        Me.lblNumArticulosFactura.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label16
        '
        Me.Label16.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Blue
        Me.Label16.Location = New System.Drawing.Point(62, 96)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(56, 24)
        Me.Label16.TabIndex = 12
        Me.Label16.Text = "Total"
        '
        'lblTotalFactura
        '
        Me.lblTotalFactura.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTotalFactura.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.lblTotalFactura.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalFactura.ForeColor = System.Drawing.Color.Blue
        Me.lblTotalFactura.Location = New System.Drawing.Point(125, 93)
        Me.lblTotalFactura.Name = "lblTotalFactura"
        Me.lblTotalFactura.Size = New System.Drawing.Size(213, 30)
        Me.lblTotalFactura.TabIndex = 21
        Me.lblTotalFactura.Text = "0.00"
        Me.lblTotalFactura.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(29, 57)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(89, 17)
        Me.Label13.TabIndex = 10
        Me.Label13.Text = "Descuento"
        '
        'lblImp
        '
        Me.lblImp.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblImp.AutoSize = True
        Me.lblImp.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.lblImp.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblImp.Location = New System.Drawing.Point(41, 75)
        Me.lblImp.Name = "lblImp"
        Me.lblImp.Size = New System.Drawing.Size(77, 17)
        Me.lblImp.TabIndex = 11
        Me.lblImp.Text = "Impuesto"
        '
        'lblImpuestoFactura
        '
        Me.lblImpuestoFactura.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblImpuestoFactura.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.lblImpuestoFactura.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblImpuestoFactura.Location = New System.Drawing.Point(125, 75)
        Me.lblImpuestoFactura.Name = "lblImpuestoFactura"
        Me.lblImpuestoFactura.Size = New System.Drawing.Size(213, 17)
        Me.lblImpuestoFactura.TabIndex = 20
        Me.lblImpuestoFactura.Text = "0.00"
        Me.lblImpuestoFactura.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblDescuentoFactura
        '
        Me.lblDescuentoFactura.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDescuentoFactura.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.lblDescuentoFactura.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescuentoFactura.Location = New System.Drawing.Point(125, 58)
        Me.lblDescuentoFactura.Name = "lblDescuentoFactura"
        Me.lblDescuentoFactura.Size = New System.Drawing.Size(213, 15)
        Me.lblDescuentoFactura.TabIndex = 19
        Me.lblDescuentoFactura.Text = "0.00"
        Me.lblDescuentoFactura.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MenuDevoluciones1
        '
        Me.MenuDevoluciones1.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.MenuDevoluciones1.Dock = System.Windows.Forms.DockStyle.Top
        Me.MenuDevoluciones1.Location = New System.Drawing.Point(0, 0)
        Me.MenuDevoluciones1.Name = "MenuDevoluciones1"
        Me.MenuDevoluciones1.Size = New System.Drawing.Size(1056, 27)
        Me.MenuDevoluciones1.TabIndex = 1
        '
        'frmDevolucionVenta2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(1056, 604)
        Me.Controls.Add(Me.MenuDevoluciones1)
        Me.Controls.Add(Me.tblpDevoluciones)
        Me.Name = "frmDevolucionVenta2"
        Me.Text = "Devolución de Venta"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.tblpDevoluciones.ResumeLayout(False)
        Me.gbDetalle.ResumeLayout(False)
        CType(Me.dgDetalle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.dgDatos.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.dgObservacion.ResumeLayout(False)
        Me.dgObservacion.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.tblpTotales.ResumeLayout(False)
        Me.tblpTotales.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tblpDevoluciones As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents dgDatos As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents gbDetalle As System.Windows.Forms.GroupBox
    Friend WithEvents dgDetalle As System.Windows.Forms.DataGridView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtNroFactura As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents lblTotalDev As System.Windows.Forms.Label
    Friend WithEvents lblDescuentoNota As System.Windows.Forms.Label
    Friend WithEvents lblExentoNota As System.Windows.Forms.Label
    Friend WithEvents lblGravadoNota As System.Windows.Forms.Label
    Friend WithEvents lblNumArticulos As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents dgObservacion As System.Windows.Forms.GroupBox
    Friend WithEvents txtObservacion As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtFechaDev As System.Windows.Forms.TextBox
    Friend WithEvents txtFechaFact As System.Windows.Forms.TextBox
    Friend WithEvents txtNombre As System.Windows.Forms.TextBox
    Friend WithEvents MenuDevoluciones1 As Presentacion.Plantilla.MenuDevoluciones
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tblpTotales As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents txtRif As System.Windows.Forms.TextBox
    Friend WithEvents btnCatalogo As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents CboConceptoDevolucion As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents RbnDevParcial As System.Windows.Forms.RadioButton
    Friend WithEvents RbnDevTotal As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents lblTotalFactura As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents lblImpuestoFactura As System.Windows.Forms.Label
    Friend WithEvents lblExentoFactura As System.Windows.Forms.Label
    Friend WithEvents lblImp As System.Windows.Forms.Label
    Friend WithEvents lblGravadoFactura As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents lblNumArticulosFactura As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents lblImpuestoNota As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents lblDescuentoFactura As System.Windows.Forms.Label
    Friend WithEvents Descripcion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCantidadFactura As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Cantidad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents Precio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Descuento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Total As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
