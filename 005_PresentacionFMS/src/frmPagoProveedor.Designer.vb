<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPagoProveedor
    Inherits Presentacion.Plantilla.FrmPlantilla

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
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
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPagoProveedor))
        Me.gbDatosProveedor = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.txtRif = New System.Windows.Forms.TextBox()
        Me.txtProveedor = New System.Windows.Forms.TextBox()
        Me.lblRif = New System.Windows.Forms.Label()
        Me.lblProveedor = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.dgDocumentos = New System.Windows.Forms.GroupBox()
        Me.dgDocumento = New System.Windows.Forms.DataGridView()
        Me.ColumTipodocumento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumNroDocumento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumSaldo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gdFormaPago = New System.Windows.Forms.GroupBox()
        Me.dgFormaPagoProveedor = New System.Windows.Forms.DataGridView()
        Me.ColTipoPago = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColNombre = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColTasa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColCantidad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColFactor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColMonto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColDocumento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColBanco = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.gbNotaCredito = New System.Windows.Forms.GroupBox()
        Me.dgNotaCredito = New System.Windows.Forms.DataGridView()
        Me.ColSeleccionado = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ColTipo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColProveedor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColReferencia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColSaldo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumMonto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lblPendiente = New System.Windows.Forms.Label()
        Me.txtPendiente = New System.Windows.Forms.TextBox()
        Me.txtPendienteDolar = New System.Windows.Forms.TextBox()
        Me.lblBs3 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtPagado = New System.Windows.Forms.TextBox()
        Me.lblPagado = New System.Windows.Forms.Label()
        Me.lblBs2 = New System.Windows.Forms.Label()
        Me.txtPagadoDolar = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblTotalPagar = New System.Windows.Forms.Label()
        Me.txtTotalPagar = New System.Windows.Forms.TextBox()
        Me.lblBs1 = New System.Windows.Forms.Label()
        Me.txtTotalPagarDolar = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.MenuAceptarCancelar1 = New Presentacion.Plantilla.MenuAceptarCancelar()
        Me.gbDatosProveedor.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.dgDocumentos.SuspendLayout()
        CType(Me.dgDocumento, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gdFormaPago.SuspendLayout()
        CType(Me.dgFormaPagoProveedor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbNotaCredito.SuspendLayout()
        CType(Me.dgNotaCredito, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gbDatosProveedor
        '
        Me.gbDatosProveedor.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.gbDatosProveedor.Controls.Add(Me.TableLayoutPanel2)
        Me.gbDatosProveedor.Location = New System.Drawing.Point(3, 3)
        Me.gbDatosProveedor.Name = "gbDatosProveedor"
        Me.gbDatosProveedor.Size = New System.Drawing.Size(244, 71)
        Me.gbDatosProveedor.TabIndex = 1
        Me.gbDatosProveedor.TabStop = False
        Me.gbDatosProveedor.Text = "Datos del Proveedor"
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 27.68595!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 72.31405!))
        Me.TableLayoutPanel2.Controls.Add(Me.txtRif, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.txtProveedor, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.lblRif, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.lblProveedor, 0, 1)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(6, 19)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 2
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 49.01961!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.98039!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(231, 51)
        Me.TableLayoutPanel2.TabIndex = 0
        '
        'txtRif
        '
        Me.txtRif.BackColor = System.Drawing.Color.White
        Me.txtRif.Location = New System.Drawing.Point(66, 3)
        Me.txtRif.Name = "txtRif"
        Me.txtRif.Size = New System.Drawing.Size(162, 20)
        Me.txtRif.TabIndex = 0
        '
        'txtProveedor
        '
        Me.txtProveedor.BackColor = System.Drawing.Color.White
        Me.txtProveedor.Location = New System.Drawing.Point(66, 28)
        Me.txtProveedor.Name = "txtProveedor"
        Me.txtProveedor.Size = New System.Drawing.Size(162, 20)
        Me.txtProveedor.TabIndex = 1
        '
        'lblRif
        '
        Me.lblRif.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblRif.AutoSize = True
        Me.lblRif.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.lblRif.Location = New System.Drawing.Point(40, 6)
        Me.lblRif.Name = "lblRif"
        Me.lblRif.Size = New System.Drawing.Size(20, 13)
        Me.lblRif.TabIndex = 2
        Me.lblRif.Text = "Rif"
        '
        'lblProveedor
        '
        Me.lblProveedor.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblProveedor.AutoSize = True
        Me.lblProveedor.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.lblProveedor.Location = New System.Drawing.Point(4, 31)
        Me.lblProveedor.Name = "lblProveedor"
        Me.lblProveedor.Size = New System.Drawing.Size(56, 13)
        Me.lblProveedor.TabIndex = 3
        Me.lblProveedor.Text = "Proveedor"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.TableLayoutPanel1.ColumnCount = 6
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 411.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 94.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 38.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 77.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 33.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.gbDatosProveedor, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.dgDocumentos, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.gdFormaPago, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.gbNotaCredito, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.lblPendiente, 1, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.txtPendiente, 2, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.txtPendienteDolar, 4, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.lblBs3, 3, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.Label5, 5, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.txtPagado, 2, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.lblPagado, 1, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.lblBs2, 3, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.txtPagadoDolar, 4, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Label4, 5, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.lblTotalPagar, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.txtTotalPagar, 2, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.lblBs1, 3, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.txtTotalPagarDolar, 4, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Label3, 5, 4)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 24)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 8
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.5814!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 74.4186!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 159.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 9.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 8.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(972, 556)
        Me.TableLayoutPanel1.TabIndex = 2
        '
        'dgDocumentos
        '
        Me.dgDocumentos.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.dgDocumentos.Controls.Add(Me.dgDocumento)
        Me.dgDocumentos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgDocumentos.Location = New System.Drawing.Point(3, 80)
        Me.dgDocumentos.Name = "dgDocumentos"
        Me.dgDocumentos.Size = New System.Drawing.Size(313, 219)
        Me.dgDocumentos.TabIndex = 3
        Me.dgDocumentos.TabStop = False
        Me.dgDocumentos.Text = "Documentos"
        '
        'dgDocumento
        '
        Me.dgDocumento.AllowUserToResizeRows = False
        Me.dgDocumento.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgDocumento.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgDocumento.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgDocumento.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColumTipodocumento, Me.ColumNroDocumento, Me.ColumSaldo})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgDocumento.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgDocumento.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgDocumento.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dgDocumento.Location = New System.Drawing.Point(3, 16)
        Me.dgDocumento.Name = "dgDocumento"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgDocumento.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dgDocumento.RowHeadersVisible = False
        Me.dgDocumento.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgDocumento.Size = New System.Drawing.Size(307, 200)
        Me.dgDocumento.TabIndex = 1
        '
        'ColumTipodocumento
        '
        Me.ColumTipodocumento.DataPropertyName = "TipoDocumento"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ColumTipodocumento.DefaultCellStyle = DataGridViewCellStyle4
        Me.ColumTipodocumento.HeaderText = "Tipo Doc"
        Me.ColumTipodocumento.Name = "ColumTipodocumento"
        Me.ColumTipodocumento.ReadOnly = True
        Me.ColumTipodocumento.Width = 90
        '
        'ColumNroDocumento
        '
        Me.ColumNroDocumento.DataPropertyName = "NroDocumento"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ColumNroDocumento.DefaultCellStyle = DataGridViewCellStyle5
        Me.ColumNroDocumento.HeaderText = "Nro. Doc."
        Me.ColumNroDocumento.Name = "ColumNroDocumento"
        Me.ColumNroDocumento.ReadOnly = True
        '
        'ColumSaldo
        '
        Me.ColumSaldo.DataPropertyName = "Saldo"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.Format = "N2"
        Me.ColumSaldo.DefaultCellStyle = DataGridViewCellStyle6
        Me.ColumSaldo.HeaderText = "Saldo"
        Me.ColumSaldo.Name = "ColumSaldo"
        Me.ColumSaldo.ReadOnly = True
        '
        'gdFormaPago
        '
        Me.gdFormaPago.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.TableLayoutPanel1.SetColumnSpan(Me.gdFormaPago, 5)
        Me.gdFormaPago.Controls.Add(Me.dgFormaPagoProveedor)
        Me.gdFormaPago.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gdFormaPago.Location = New System.Drawing.Point(322, 80)
        Me.gdFormaPago.Name = "gdFormaPago"
        Me.gdFormaPago.Size = New System.Drawing.Size(647, 219)
        Me.gdFormaPago.TabIndex = 4
        Me.gdFormaPago.TabStop = False
        Me.gdFormaPago.Text = "Forma de Pago"
        '
        'dgFormaPagoProveedor
        '
        Me.dgFormaPagoProveedor.AllowUserToResizeRows = False
        Me.dgFormaPagoProveedor.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgFormaPagoProveedor.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.dgFormaPagoProveedor.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgFormaPagoProveedor.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColTipoPago, Me.ColNombre, Me.ColTasa, Me.ColCantidad, Me.ColFactor, Me.ColMonto, Me.ColDocumento, Me.ColBanco})
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgFormaPagoProveedor.DefaultCellStyle = DataGridViewCellStyle8
        Me.dgFormaPagoProveedor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgFormaPagoProveedor.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dgFormaPagoProveedor.Location = New System.Drawing.Point(3, 16)
        Me.dgFormaPagoProveedor.Name = "dgFormaPagoProveedor"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgFormaPagoProveedor.RowHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.dgFormaPagoProveedor.RowHeadersVisible = False
        Me.dgFormaPagoProveedor.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgFormaPagoProveedor.Size = New System.Drawing.Size(641, 200)
        Me.dgFormaPagoProveedor.TabIndex = 2
        '
        'ColTipoPago
        '
        Me.ColTipoPago.DataPropertyName = "Formapago"
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ColTipoPago.DefaultCellStyle = DataGridViewCellStyle10
        Me.ColTipoPago.HeaderText = "Codigo"
        Me.ColTipoPago.Name = "ColTipoPago"
        Me.ColTipoPago.ReadOnly = True
        Me.ColTipoPago.Visible = False
        Me.ColTipoPago.Width = 80
        '
        'ColNombre
        '
        Me.ColNombre.DataPropertyName = "Nombre"
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ColNombre.DefaultCellStyle = DataGridViewCellStyle11
        Me.ColNombre.HeaderText = "Nombre"
        Me.ColNombre.Name = "ColNombre"
        Me.ColNombre.ReadOnly = True
        Me.ColNombre.Width = 150
        '
        'ColTasa
        '
        Me.ColTasa.DataPropertyName = "Tasa"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle12.Format = "N2"
        Me.ColTasa.DefaultCellStyle = DataGridViewCellStyle12
        Me.ColTasa.HeaderText = "Tasa"
        Me.ColTasa.Name = "ColTasa"
        '
        'ColCantidad
        '
        Me.ColCantidad.DataPropertyName = "Cantidad"
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        Me.ColCantidad.DefaultCellStyle = DataGridViewCellStyle13
        Me.ColCantidad.HeaderText = "Cantidad"
        Me.ColCantidad.Name = "ColCantidad"
        '
        'ColFactor
        '
        Me.ColFactor.DataPropertyName = "Factor"
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        Me.ColFactor.DefaultCellStyle = DataGridViewCellStyle14
        Me.ColFactor.HeaderText = "Factor"
        Me.ColFactor.Name = "ColFactor"
        Me.ColFactor.Visible = False
        '
        'ColMonto
        '
        Me.ColMonto.DataPropertyName = "Monto"
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle15.Format = "N2"
        Me.ColMonto.DefaultCellStyle = DataGridViewCellStyle15
        Me.ColMonto.HeaderText = "Monto"
        Me.ColMonto.Name = "ColMonto"
        '
        'ColDocumento
        '
        Me.ColDocumento.DataPropertyName = "Documento"
        Me.ColDocumento.HeaderText = "Documento"
        Me.ColDocumento.Name = "ColDocumento"
        Me.ColDocumento.Visible = False
        '
        'ColBanco
        '
        Me.ColBanco.DataPropertyName = "IdBanco"
        Me.ColBanco.HeaderText = "Banco"
        Me.ColBanco.Name = "ColBanco"
        Me.ColBanco.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColBanco.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.ColBanco.Width = 160
        '
        'gbNotaCredito
        '
        Me.gbNotaCredito.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.TableLayoutPanel1.SetColumnSpan(Me.gbNotaCredito, 5)
        Me.gbNotaCredito.Controls.Add(Me.dgNotaCredito)
        Me.gbNotaCredito.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbNotaCredito.Location = New System.Drawing.Point(322, 305)
        Me.gbNotaCredito.Name = "gbNotaCredito"
        Me.gbNotaCredito.Size = New System.Drawing.Size(647, 153)
        Me.gbNotaCredito.TabIndex = 20
        Me.gbNotaCredito.TabStop = False
        Me.gbNotaCredito.Text = "Notas de Credito"
        '
        'dgNotaCredito
        '
        Me.dgNotaCredito.AllowUserToResizeRows = False
        Me.dgNotaCredito.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle16.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgNotaCredito.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle16
        Me.dgNotaCredito.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgNotaCredito.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColSeleccionado, Me.ColTipo, Me.ColProveedor, Me.ColReferencia, Me.ColSaldo, Me.ColumMonto})
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle17.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgNotaCredito.DefaultCellStyle = DataGridViewCellStyle17
        Me.dgNotaCredito.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgNotaCredito.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dgNotaCredito.Location = New System.Drawing.Point(3, 16)
        Me.dgNotaCredito.Name = "dgNotaCredito"
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle18.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle18.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle18.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle18.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle18.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgNotaCredito.RowHeadersDefaultCellStyle = DataGridViewCellStyle18
        Me.dgNotaCredito.RowHeadersVisible = False
        Me.dgNotaCredito.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgNotaCredito.Size = New System.Drawing.Size(641, 134)
        Me.dgNotaCredito.TabIndex = 1
        '
        'ColSeleccionado
        '
        Me.ColSeleccionado.DataPropertyName = "Seleccionado"
        Me.ColSeleccionado.HeaderText = ""
        Me.ColSeleccionado.Name = "ColSeleccionado"
        Me.ColSeleccionado.Width = 40
        '
        'ColTipo
        '
        Me.ColTipo.DataPropertyName = "Tipo"
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ColTipo.DefaultCellStyle = DataGridViewCellStyle19
        Me.ColTipo.HeaderText = "Nombre"
        Me.ColTipo.Name = "ColTipo"
        Me.ColTipo.ReadOnly = True
        Me.ColTipo.Width = 60
        '
        'ColProveedor
        '
        Me.ColProveedor.DataPropertyName = "Proveedor"
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ColProveedor.DefaultCellStyle = DataGridViewCellStyle20
        Me.ColProveedor.HeaderText = "Proveedor"
        Me.ColProveedor.Name = "ColProveedor"
        Me.ColProveedor.ReadOnly = True
        Me.ColProveedor.Width = 150
        '
        'ColReferencia
        '
        Me.ColReferencia.DataPropertyName = "Referencia"
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle21.Format = "N2"
        Me.ColReferencia.DefaultCellStyle = DataGridViewCellStyle21
        Me.ColReferencia.HeaderText = "Referencia"
        Me.ColReferencia.Name = "ColReferencia"
        Me.ColReferencia.ReadOnly = True
        '
        'ColSaldo
        '
        Me.ColSaldo.DataPropertyName = "Saldo"
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle22.Format = "N2"
        Me.ColSaldo.DefaultCellStyle = DataGridViewCellStyle22
        Me.ColSaldo.HeaderText = "Saldo"
        Me.ColSaldo.Name = "ColSaldo"
        Me.ColSaldo.ReadOnly = True
        '
        'ColumMonto
        '
        Me.ColumMonto.DataPropertyName = "Monto"
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle23.Format = "N2"
        Me.ColumMonto.DefaultCellStyle = DataGridViewCellStyle23
        Me.ColumMonto.HeaderText = "Monto"
        Me.ColumMonto.Name = "ColumMonto"
        '
        'lblPendiente
        '
        Me.lblPendiente.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblPendiente.AutoSize = True
        Me.lblPendiente.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.lblPendiente.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPendiente.Location = New System.Drawing.Point(645, 525)
        Me.lblPendiente.Name = "lblPendiente"
        Me.lblPendiente.Size = New System.Drawing.Size(82, 18)
        Me.lblPendiente.TabIndex = 7
        Me.lblPendiente.Text = "Pendiente"
        '
        'txtPendiente
        '
        Me.txtPendiente.BackColor = System.Drawing.Color.White
        Me.txtPendiente.Location = New System.Drawing.Point(733, 525)
        Me.txtPendiente.Name = "txtPendiente"
        Me.txtPendiente.Size = New System.Drawing.Size(88, 20)
        Me.txtPendiente.TabIndex = 10
        Me.txtPendiente.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPendienteDolar
        '
        Me.txtPendienteDolar.BackColor = System.Drawing.Color.White
        Me.txtPendienteDolar.Location = New System.Drawing.Point(865, 525)
        Me.txtPendienteDolar.Name = "txtPendienteDolar"
        Me.txtPendienteDolar.Size = New System.Drawing.Size(71, 20)
        Me.txtPendienteDolar.TabIndex = 13
        Me.txtPendienteDolar.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblBs3
        '
        Me.lblBs3.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblBs3.AutoSize = True
        Me.lblBs3.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.lblBs3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBs3.Location = New System.Drawing.Point(827, 525)
        Me.lblBs3.Name = "lblBs3"
        Me.lblBs3.Size = New System.Drawing.Size(32, 18)
        Me.lblBs3.TabIndex = 16
        Me.lblBs3.Text = "Bs"
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(942, 525)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(27, 18)
        Me.Label5.TabIndex = 19
        Me.Label5.Text = "$"
        '
        'txtPagado
        '
        Me.txtPagado.BackColor = System.Drawing.Color.White
        Me.txtPagado.Location = New System.Drawing.Point(733, 498)
        Me.txtPagado.Name = "txtPagado"
        Me.txtPagado.Size = New System.Drawing.Size(88, 20)
        Me.txtPagado.TabIndex = 9
        Me.txtPagado.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblPagado
        '
        Me.lblPagado.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblPagado.AutoSize = True
        Me.lblPagado.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.lblPagado.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPagado.Location = New System.Drawing.Point(662, 499)
        Me.lblPagado.Name = "lblPagado"
        Me.lblPagado.Size = New System.Drawing.Size(65, 18)
        Me.lblPagado.TabIndex = 6
        Me.lblPagado.Text = "Pagado"
        '
        'lblBs2
        '
        Me.lblBs2.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblBs2.AutoSize = True
        Me.lblBs2.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.lblBs2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBs2.Location = New System.Drawing.Point(827, 499)
        Me.lblBs2.Name = "lblBs2"
        Me.lblBs2.Size = New System.Drawing.Size(32, 18)
        Me.lblBs2.TabIndex = 15
        Me.lblBs2.Text = "Bs"
        '
        'txtPagadoDolar
        '
        Me.txtPagadoDolar.BackColor = System.Drawing.Color.White
        Me.txtPagadoDolar.Location = New System.Drawing.Point(865, 498)
        Me.txtPagadoDolar.Name = "txtPagadoDolar"
        Me.txtPagadoDolar.Size = New System.Drawing.Size(71, 20)
        Me.txtPagadoDolar.TabIndex = 12
        Me.txtPagadoDolar.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(942, 499)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(27, 18)
        Me.Label4.TabIndex = 18
        Me.Label4.Text = "$"
        '
        'lblTotalPagar
        '
        Me.lblTotalPagar.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblTotalPagar.AutoSize = True
        Me.lblTotalPagar.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.lblTotalPagar.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalPagar.Location = New System.Drawing.Point(632, 473)
        Me.lblTotalPagar.Name = "lblTotalPagar"
        Me.lblTotalPagar.Size = New System.Drawing.Size(95, 18)
        Me.lblTotalPagar.TabIndex = 5
        Me.lblTotalPagar.Text = "Total Pagar"
        '
        'txtTotalPagar
        '
        Me.txtTotalPagar.BackColor = System.Drawing.Color.White
        Me.txtTotalPagar.Location = New System.Drawing.Point(733, 473)
        Me.txtTotalPagar.Name = "txtTotalPagar"
        Me.txtTotalPagar.Size = New System.Drawing.Size(88, 20)
        Me.txtTotalPagar.TabIndex = 8
        Me.txtTotalPagar.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblBs1
        '
        Me.lblBs1.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblBs1.AutoSize = True
        Me.lblBs1.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.lblBs1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBs1.Location = New System.Drawing.Point(827, 473)
        Me.lblBs1.Name = "lblBs1"
        Me.lblBs1.Size = New System.Drawing.Size(32, 18)
        Me.lblBs1.TabIndex = 14
        Me.lblBs1.Text = "Bs"
        '
        'txtTotalPagarDolar
        '
        Me.txtTotalPagarDolar.BackColor = System.Drawing.Color.White
        Me.txtTotalPagarDolar.Location = New System.Drawing.Point(865, 473)
        Me.txtTotalPagarDolar.Name = "txtTotalPagarDolar"
        Me.txtTotalPagarDolar.Size = New System.Drawing.Size(71, 20)
        Me.txtTotalPagarDolar.TabIndex = 11
        Me.txtTotalPagarDolar.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(942, 473)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(27, 18)
        Me.Label3.TabIndex = 17
        Me.Label3.Text = "$"
        '
        'MenuAceptarCancelar1
        '
        Me.MenuAceptarCancelar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.MenuAceptarCancelar1.Location = New System.Drawing.Point(0, 0)
        Me.MenuAceptarCancelar1.Name = "MenuAceptarCancelar1"
        Me.MenuAceptarCancelar1.Size = New System.Drawing.Size(972, 24)
        Me.MenuAceptarCancelar1.TabIndex = 0
        '
        'frmPagoProveedor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(972, 580)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.MenuAceptarCancelar1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(988, 619)
        Me.Name = "frmPagoProveedor"
        Me.Text = "Pago Proveedor"
        Me.gbDatosProveedor.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.dgDocumentos.ResumeLayout(False)
        CType(Me.dgDocumento, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gdFormaPago.ResumeLayout(False)
        CType(Me.dgFormaPagoProveedor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbNotaCredito.ResumeLayout(False)
        CType(Me.dgNotaCredito, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MenuAceptarCancelar1 As Presentacion.Plantilla.MenuAceptarCancelar
    Friend WithEvents gbDatosProveedor As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents txtRif As System.Windows.Forms.TextBox
    Friend WithEvents txtProveedor As System.Windows.Forms.TextBox
    Friend WithEvents lblRif As System.Windows.Forms.Label
    Friend WithEvents lblProveedor As System.Windows.Forms.Label
    Friend WithEvents dgDocumentos As System.Windows.Forms.GroupBox
    Friend WithEvents gdFormaPago As System.Windows.Forms.GroupBox
    Friend WithEvents txtTotalPagar As System.Windows.Forms.TextBox
    Friend WithEvents txtPagado As System.Windows.Forms.TextBox
    Friend WithEvents txtPendiente As System.Windows.Forms.TextBox
    Friend WithEvents txtTotalPagarDolar As System.Windows.Forms.TextBox
    Friend WithEvents txtPagadoDolar As System.Windows.Forms.TextBox
    Friend WithEvents txtPendienteDolar As System.Windows.Forms.TextBox
    Friend WithEvents lblTotalPagar As System.Windows.Forms.Label
    Friend WithEvents lblPagado As System.Windows.Forms.Label
    Friend WithEvents lblPendiente As System.Windows.Forms.Label
    Friend WithEvents lblBs1 As System.Windows.Forms.Label
    Friend WithEvents lblBs2 As System.Windows.Forms.Label
    Friend WithEvents lblBs3 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents dgDocumento As System.Windows.Forms.DataGridView
    Friend WithEvents dgFormaPagoProveedor As System.Windows.Forms.DataGridView
    Friend WithEvents gbNotaCredito As System.Windows.Forms.GroupBox
    Friend WithEvents dgNotaCredito As System.Windows.Forms.DataGridView
    Friend WithEvents ColSeleccionado As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ColTipo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColProveedor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColReferencia As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColSaldo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumMonto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumTipodocumento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumNroDocumento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumSaldo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColTipoPago As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColNombre As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColTasa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColCantidad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColFactor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColMonto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColDocumento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColBanco As System.Windows.Forms.DataGridViewComboBoxColumn
End Class
