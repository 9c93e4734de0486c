<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPagoProveedor2
    Inherits Presentacion.Plantilla.FrmPlantilla

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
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
        Me.MenuAceptarCancelar1 = New Presentacion.Plantilla.MenuAceptarCancelar()
        Me.MenuInsertarSuprimir1 = New Presentacion.Plantilla.MenuInsertarSuprimir()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.gbPago = New System.Windows.Forms.GroupBox()
        Me.dgPago = New System.Windows.Forms.DataGridView()
        Me.DataGridViewCheckBoxColumn1 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gbTotales = New System.Windows.Forms.GroupBox()
        Me.dgTotales = New System.Windows.Forms.DataGridView()
        Me.ColumTotales = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumMonto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumMontoD = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumPagado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumPagadoD = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumSaldo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumSaldoD = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gbDatosProveedor = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.txtRif = New System.Windows.Forms.TextBox()
        Me.txtProveedor = New System.Windows.Forms.TextBox()
        Me.lblRif = New System.Windows.Forms.Label()
        Me.lblProveedor = New System.Windows.Forms.Label()
        Me.gbDocumentos = New System.Windows.Forms.GroupBox()
        Me.dgDocumentos = New System.Windows.Forms.DataGridView()
        Me.ColSeleccionado = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ColTipoDoc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColNroDoc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColMonto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColMontoD = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColPagado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColPagadoD = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColSaldo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColSaldoD = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cstrpMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MarcarTodosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DesmarcarTodosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblPendiente = New System.Windows.Forms.Label()
        Me.txtPendienteBs = New System.Windows.Forms.TextBox()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.gbPago.SuspendLayout()
        CType(Me.dgPago, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbTotales.SuspendLayout()
        CType(Me.dgTotales, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbDatosProveedor.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.gbDocumentos.SuspendLayout()
        CType(Me.dgDocumentos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cstrpMenu.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuAceptarCancelar1
        '
        Me.MenuAceptarCancelar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.MenuAceptarCancelar1.Location = New System.Drawing.Point(0, 0)
        Me.MenuAceptarCancelar1.Name = "MenuAceptarCancelar1"
        Me.MenuAceptarCancelar1.Size = New System.Drawing.Size(664, 24)
        Me.MenuAceptarCancelar1.TabIndex = 0
        '
        'MenuInsertarSuprimir1
        '
        Me.MenuInsertarSuprimir1.Location = New System.Drawing.Point(3, 3)
        Me.MenuInsertarSuprimir1.MinimumSize = New System.Drawing.Size(400, 40)
        Me.MenuInsertarSuprimir1.Name = "MenuInsertarSuprimir1"
        Me.MenuInsertarSuprimir1.Size = New System.Drawing.Size(400, 40)
        Me.MenuInsertarSuprimir1.TabIndex = 1
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.gbPago, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.gbTotales, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.gbDatosProveedor, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.gbDocumentos, 0, 1)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 30)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 4
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 180.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 74.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(664, 434)
        Me.TableLayoutPanel1.TabIndex = 2
        '
        'gbPago
        '
        Me.gbPago.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.gbPago.Controls.Add(Me.dgPago)
        Me.gbPago.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbPago.Location = New System.Drawing.Point(3, 303)
        Me.gbPago.Name = "gbPago"
        Me.gbPago.Size = New System.Drawing.Size(658, 128)
        Me.gbPago.TabIndex = 5
        Me.gbPago.TabStop = False
        Me.gbPago.Text = "Pago"
        '
        'dgPago
        '
        Me.dgPago.AllowUserToAddRows = False
        Me.dgPago.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.dgPago.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgPago.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewCheckBoxColumn1, Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6, Me.DataGridViewTextBoxColumn7, Me.DataGridViewTextBoxColumn8, Me.DataGridViewTextBoxColumn9})
        Me.dgPago.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgPago.Location = New System.Drawing.Point(3, 16)
        Me.dgPago.Name = "dgPago"
        Me.dgPago.RowHeadersVisible = False
        Me.dgPago.Size = New System.Drawing.Size(652, 109)
        Me.dgPago.TabIndex = 0
        '
        'DataGridViewCheckBoxColumn1
        '
        Me.DataGridViewCheckBoxColumn1.DataPropertyName = "Seleccionado"
        Me.DataGridViewCheckBoxColumn1.HeaderText = ""
        Me.DataGridViewCheckBoxColumn1.Name = "DataGridViewCheckBoxColumn1"
        Me.DataGridViewCheckBoxColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewCheckBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewCheckBoxColumn1.Visible = False
        Me.DataGridViewCheckBoxColumn1.Width = 30
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "Codigo"
        Me.DataGridViewTextBoxColumn1.HeaderText = "Codigo"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 60
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Referencia"
        Me.DataGridViewTextBoxColumn3.HeaderText = "Referencia"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 70
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "Monto"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.Format = "N2"
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewTextBoxColumn4.HeaderText = "Monto"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 80
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "MontoD"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.Format = "N2"
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewTextBoxColumn5.HeaderText = "Monto$"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 80
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "Pagado"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.Format = "N2"
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn6.HeaderText = "Pagado"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Width = 80
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "PagadoD"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.Format = "N2"
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn7.HeaderText = "Pagado$"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Width = 80
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "saldo"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.Format = "N2"
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn8.HeaderText = "Saldo"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Width = 80
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "SaldoD"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.Format = "N2"
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewTextBoxColumn9.HeaderText = "Saldo$"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Width = 80
        '
        'gbTotales
        '
        Me.gbTotales.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.gbTotales.Controls.Add(Me.dgTotales)
        Me.gbTotales.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbTotales.Location = New System.Drawing.Point(3, 253)
        Me.gbTotales.Name = "gbTotales"
        Me.gbTotales.Size = New System.Drawing.Size(658, 44)
        Me.gbTotales.TabIndex = 4
        Me.gbTotales.TabStop = False
        Me.gbTotales.Text = "Totales"
        '
        'dgTotales
        '
        Me.dgTotales.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.dgTotales.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgTotales.ColumnHeadersVisible = False
        Me.dgTotales.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColumTotales, Me.ColumMonto, Me.ColumMontoD, Me.ColumPagado, Me.ColumPagadoD, Me.ColumSaldo, Me.ColumSaldoD})
        Me.dgTotales.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgTotales.Location = New System.Drawing.Point(3, 16)
        Me.dgTotales.Name = "dgTotales"
        Me.dgTotales.RowHeadersVisible = False
        Me.dgTotales.Size = New System.Drawing.Size(652, 25)
        Me.dgTotales.TabIndex = 0
        '
        'ColumTotales
        '
        Me.ColumTotales.HeaderText = "Totales"
        Me.ColumTotales.Name = "ColumTotales"
        Me.ColumTotales.ReadOnly = True
        Me.ColumTotales.Width = 130
        '
        'ColumMonto
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.Format = "N2"
        Me.ColumMonto.DefaultCellStyle = DataGridViewCellStyle7
        Me.ColumMonto.HeaderText = "Monto"
        Me.ColumMonto.Name = "ColumMonto"
        Me.ColumMonto.ReadOnly = True
        Me.ColumMonto.Width = 80
        '
        'ColumMontoD
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.Format = "N2"
        Me.ColumMontoD.DefaultCellStyle = DataGridViewCellStyle8
        Me.ColumMontoD.HeaderText = "Monto$"
        Me.ColumMontoD.Name = "ColumMontoD"
        Me.ColumMontoD.ReadOnly = True
        Me.ColumMontoD.Width = 80
        '
        'ColumPagado
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.Format = "N2"
        Me.ColumPagado.DefaultCellStyle = DataGridViewCellStyle9
        Me.ColumPagado.HeaderText = "Pagado"
        Me.ColumPagado.Name = "ColumPagado"
        Me.ColumPagado.ReadOnly = True
        Me.ColumPagado.Width = 80
        '
        'ColumPagadoD
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.Format = "N2"
        Me.ColumPagadoD.DefaultCellStyle = DataGridViewCellStyle10
        Me.ColumPagadoD.HeaderText = "Pagado$"
        Me.ColumPagadoD.Name = "ColumPagadoD"
        Me.ColumPagadoD.ReadOnly = True
        Me.ColumPagadoD.Width = 80
        '
        'ColumSaldo
        '
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.Format = "N2"
        Me.ColumSaldo.DefaultCellStyle = DataGridViewCellStyle11
        Me.ColumSaldo.HeaderText = "Saldo"
        Me.ColumSaldo.Name = "ColumSaldo"
        Me.ColumSaldo.ReadOnly = True
        Me.ColumSaldo.Width = 80
        '
        'ColumSaldoD
        '
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle12.Format = "N2"
        Me.ColumSaldoD.DefaultCellStyle = DataGridViewCellStyle12
        Me.ColumSaldoD.HeaderText = "Saldo$"
        Me.ColumSaldoD.Name = "ColumSaldoD"
        Me.ColumSaldoD.ReadOnly = True
        Me.ColumSaldoD.Width = 80
        '
        'gbDatosProveedor
        '
        Me.gbDatosProveedor.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.gbDatosProveedor.Controls.Add(Me.TableLayoutPanel2)
        Me.gbDatosProveedor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbDatosProveedor.Location = New System.Drawing.Point(3, 3)
        Me.gbDatosProveedor.Name = "gbDatosProveedor"
        Me.gbDatosProveedor.Size = New System.Drawing.Size(658, 64)
        Me.gbDatosProveedor.TabIndex = 2
        Me.gbDatosProveedor.TabStop = False
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.txtRif, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.txtProveedor, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.lblRif, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.lblProveedor, 0, 1)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(3, 16)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 2
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 49.01961!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.98039!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(652, 45)
        Me.TableLayoutPanel2.TabIndex = 0
        '
        'txtRif
        '
        Me.txtRif.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtRif.BackColor = System.Drawing.Color.White
        Me.txtRif.Location = New System.Drawing.Point(29, 3)
        Me.txtRif.Name = "txtRif"
        Me.txtRif.Size = New System.Drawing.Size(620, 20)
        Me.txtRif.TabIndex = 0
        '
        'txtProveedor
        '
        Me.txtProveedor.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtProveedor.BackColor = System.Drawing.Color.White
        Me.txtProveedor.Location = New System.Drawing.Point(29, 25)
        Me.txtProveedor.Name = "txtProveedor"
        Me.txtProveedor.Size = New System.Drawing.Size(620, 20)
        Me.txtProveedor.TabIndex = 1
        '
        'lblRif
        '
        Me.lblRif.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblRif.AutoSize = True
        Me.lblRif.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.lblRif.Location = New System.Drawing.Point(3, 4)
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
        Me.lblProveedor.Location = New System.Drawing.Point(23, 27)
        Me.lblProveedor.Name = "lblProveedor"
        Me.lblProveedor.Size = New System.Drawing.Size(0, 13)
        Me.lblProveedor.TabIndex = 3
        '
        'gbDocumentos
        '
        Me.gbDocumentos.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.gbDocumentos.Controls.Add(Me.dgDocumentos)
        Me.gbDocumentos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbDocumentos.Location = New System.Drawing.Point(3, 73)
        Me.gbDocumentos.Name = "gbDocumentos"
        Me.gbDocumentos.Size = New System.Drawing.Size(658, 174)
        Me.gbDocumentos.TabIndex = 3
        Me.gbDocumentos.TabStop = False
        Me.gbDocumentos.Text = "Documentos"
        '
        'dgDocumentos
        '
        Me.dgDocumentos.AllowUserToAddRows = False
        Me.dgDocumentos.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.dgDocumentos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgDocumentos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColSeleccionado, Me.ColTipoDoc, Me.ColNroDoc, Me.ColMonto, Me.ColMontoD, Me.ColPagado, Me.ColPagadoD, Me.ColSaldo, Me.ColSaldoD})
        Me.dgDocumentos.ContextMenuStrip = Me.cstrpMenu
        Me.dgDocumentos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgDocumentos.Location = New System.Drawing.Point(3, 16)
        Me.dgDocumentos.Name = "dgDocumentos"
        Me.dgDocumentos.RowHeadersVisible = False
        Me.dgDocumentos.Size = New System.Drawing.Size(652, 155)
        Me.dgDocumentos.TabIndex = 0
        '
        'ColSeleccionado
        '
        Me.ColSeleccionado.DataPropertyName = "SeleccionadoD"
        Me.ColSeleccionado.HeaderText = ""
        Me.ColSeleccionado.Name = "ColSeleccionado"
        Me.ColSeleccionado.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColSeleccionado.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.ColSeleccionado.Visible = False
        Me.ColSeleccionado.Width = 30
        '
        'ColTipoDoc
        '
        Me.ColTipoDoc.DataPropertyName = "TipoDocumento"
        Me.ColTipoDoc.HeaderText = "TipoDoc."
        Me.ColTipoDoc.Name = "ColTipoDoc"
        Me.ColTipoDoc.ReadOnly = True
        Me.ColTipoDoc.Width = 60
        '
        'ColNroDoc
        '
        Me.ColNroDoc.DataPropertyName = "NroDocumento"
        Me.ColNroDoc.HeaderText = "NroDoc."
        Me.ColNroDoc.Name = "ColNroDoc"
        Me.ColNroDoc.ReadOnly = True
        Me.ColNroDoc.Width = 70
        '
        'ColMonto
        '
        Me.ColMonto.DataPropertyName = "Saldo"
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle13.Format = "N2"
        Me.ColMonto.DefaultCellStyle = DataGridViewCellStyle13
        Me.ColMonto.HeaderText = "Monto"
        Me.ColMonto.Name = "ColMonto"
        Me.ColMonto.ReadOnly = True
        Me.ColMonto.Width = 80
        '
        'ColMontoD
        '
        Me.ColMontoD.DataPropertyName = "SaldoDolarP"
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle14.Format = "N2"
        Me.ColMontoD.DefaultCellStyle = DataGridViewCellStyle14
        Me.ColMontoD.HeaderText = "Monto$"
        Me.ColMontoD.Name = "ColMontoD"
        Me.ColMontoD.ReadOnly = True
        Me.ColMontoD.Width = 80
        '
        'ColPagado
        '
        Me.ColPagado.DataPropertyName = "Saldo"
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle15.Format = "N2"
        Me.ColPagado.DefaultCellStyle = DataGridViewCellStyle15
        Me.ColPagado.HeaderText = "Pagado"
        Me.ColPagado.Name = "ColPagado"
        Me.ColPagado.ReadOnly = True
        Me.ColPagado.Width = 80
        '
        'ColPagadoD
        '
        Me.ColPagadoD.DataPropertyName = "SaldoDolarP"
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle16.Format = "N2"
        Me.ColPagadoD.DefaultCellStyle = DataGridViewCellStyle16
        Me.ColPagadoD.HeaderText = "Pagado$"
        Me.ColPagadoD.Name = "ColPagadoD"
        Me.ColPagadoD.Width = 80
        '
        'ColSaldo
        '
        Me.ColSaldo.DataPropertyName = "Saldo"
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle17.Format = "N2"
        Me.ColSaldo.DefaultCellStyle = DataGridViewCellStyle17
        Me.ColSaldo.HeaderText = "Saldo"
        Me.ColSaldo.Name = "ColSaldo"
        Me.ColSaldo.ReadOnly = True
        Me.ColSaldo.Width = 80
        '
        'ColSaldoD
        '
        Me.ColSaldoD.DataPropertyName = "SaldoDolarP"
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle18.Format = "N2"
        Me.ColSaldoD.DefaultCellStyle = DataGridViewCellStyle18
        Me.ColSaldoD.HeaderText = "Saldo$"
        Me.ColSaldoD.Name = "ColSaldoD"
        Me.ColSaldoD.ReadOnly = True
        Me.ColSaldoD.Width = 80
        '
        'cstrpMenu
        '
        Me.cstrpMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MarcarTodosToolStripMenuItem, Me.DesmarcarTodosToolStripMenuItem})
        Me.cstrpMenu.Name = "cstrpMenu"
        Me.cstrpMenu.Size = New System.Drawing.Size(166, 48)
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
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.TableLayoutPanel3.ColumnCount = 5
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 83.16222!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.83778!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 72.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 98.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.MenuInsertarSuprimir1, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.lblPendiente, 2, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.txtPendienteBs, 3, 0)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(0, 464)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 1
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(664, 47)
        Me.TableLayoutPanel3.TabIndex = 3
        '
        'lblPendiente
        '
        Me.lblPendiente.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblPendiente.AutoSize = True
        Me.lblPendiente.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.lblPendiente.Location = New System.Drawing.Point(485, 17)
        Me.lblPendiente.Name = "lblPendiente"
        Me.lblPendiente.Size = New System.Drawing.Size(55, 13)
        Me.lblPendiente.TabIndex = 2
        Me.lblPendiente.Text = "Pendiente"
        '
        'txtPendienteBs
        '
        Me.txtPendienteBs.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtPendienteBs.BackColor = System.Drawing.Color.White
        Me.txtPendienteBs.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPendienteBs.Location = New System.Drawing.Point(546, 13)
        Me.txtPendienteBs.Name = "txtPendienteBs"
        Me.txtPendienteBs.Size = New System.Drawing.Size(92, 21)
        Me.txtPendienteBs.TabIndex = 3
        Me.txtPendienteBs.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'frmPagoProveedor2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(664, 511)
        Me.Controls.Add(Me.TableLayoutPanel3)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.MenuAceptarCancelar1)
        Me.MinimumSize = New System.Drawing.Size(680, 550)
        Me.Name = "frmPagoProveedor2"
        Me.Text = ""
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.gbPago.ResumeLayout(False)
        CType(Me.dgPago, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbTotales.ResumeLayout(False)
        CType(Me.dgTotales, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbDatosProveedor.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.gbDocumentos.ResumeLayout(False)
        CType(Me.dgDocumentos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cstrpMenu.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MenuAceptarCancelar1 As Plantilla.MenuAceptarCancelar
    Friend WithEvents MenuInsertarSuprimir1 As Plantilla.MenuInsertarSuprimir
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents gbDatosProveedor As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents txtRif As System.Windows.Forms.TextBox
    Friend WithEvents txtProveedor As System.Windows.Forms.TextBox
    Friend WithEvents lblRif As System.Windows.Forms.Label
    Friend WithEvents lblProveedor As System.Windows.Forms.Label
    Friend WithEvents gbDocumentos As System.Windows.Forms.GroupBox
    Friend WithEvents dgDocumentos As System.Windows.Forms.DataGridView
    Friend WithEvents gbPago As System.Windows.Forms.GroupBox
    Friend WithEvents dgPago As System.Windows.Forms.DataGridView
    Friend WithEvents gbTotales As System.Windows.Forms.GroupBox
    Friend WithEvents dgTotales As System.Windows.Forms.DataGridView
    Friend WithEvents cstrpMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents MarcarTodosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DesmarcarTodosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ColSeleccionado As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ColTipoDoc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColNroDoc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColMonto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColMontoD As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColPagado As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColPagadoD As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColSaldo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColSaldoD As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumTotales As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumMonto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumMontoD As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumPagado As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumPagadoD As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumSaldo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumSaldoD As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn1 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents txtPendienteBs As System.Windows.Forms.TextBox
    Friend WithEvents lblPendiente As System.Windows.Forms.Label
End Class
