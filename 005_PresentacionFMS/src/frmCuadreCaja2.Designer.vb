<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCuadreCaja2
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
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCuadreCaja2))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.tabCuadreCaja = New System.Windows.Forms.TabControl()
        Me.tabGeneral = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.dgTotales = New System.Windows.Forms.DataGridView()
        Me.colTotalDescripcion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTotalApertura = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTotalMonto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTotalCantidad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTotalFisico = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTotalTesoreria = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTotalPase = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTotalDiferencia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gbPases = New System.Windows.Forms.GroupBox()
        Me.dgPasesATesoreria = New System.Windows.Forms.DataGridView()
        Me.Column10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gbMovimientos = New System.Windows.Forms.GroupBox()
        Me.dgMovimientos = New System.Windows.Forms.DataGridView()
        Me.colFormaPago = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colApertura = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colSistema = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCantidad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colFisico = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTesoreria = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colPase = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colDiferencia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colObservacion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gbDatos = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtNumeroCaja = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtTasa = New System.Windows.Forms.TextBox()
        Me.txtFechaCierre = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtMontoApertura = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btnPase = New System.Windows.Forms.Button()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnCierre = New System.Windows.Forms.Button()
        Me.btnGuardar = New System.Windows.Forms.Button()
        Me.btnReporteX = New System.Windows.Forms.Button()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.tabCuadreCaja.SuspendLayout()
        Me.tabGeneral.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.dgTotales, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbPases.SuspendLayout()
        CType(Me.dgPasesATesoreria, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbMovimientos.SuspendLayout()
        CType(Me.dgMovimientos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbDatos.SuspendLayout()
        Me.TableLayoutPanel6.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.tabCuadreCaja, 0, 1)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.535714!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 94.46429!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(989, 546)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'tabCuadreCaja
        '
        Me.tabCuadreCaja.Controls.Add(Me.tabGeneral)
        Me.tabCuadreCaja.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabCuadreCaja.Location = New System.Drawing.Point(3, 33)
        Me.tabCuadreCaja.Name = "tabCuadreCaja"
        Me.tabCuadreCaja.SelectedIndex = 0
        Me.tabCuadreCaja.Size = New System.Drawing.Size(983, 510)
        Me.tabCuadreCaja.TabIndex = 1
        '
        'tabGeneral
        '
        Me.tabGeneral.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.tabGeneral.Controls.Add(Me.TableLayoutPanel3)
        Me.tabGeneral.Location = New System.Drawing.Point(4, 22)
        Me.tabGeneral.Name = "tabGeneral"
        Me.tabGeneral.Padding = New System.Windows.Forms.Padding(3)
        Me.tabGeneral.Size = New System.Drawing.Size(975, 484)
        Me.tabGeneral.TabIndex = 0
        Me.tabGeneral.Text = "Información"
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.TableLayoutPanel3.ColumnCount = 1
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.TableLayoutPanel4, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.gbDatos, 0, 0)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 2
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 55.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(969, 478)
        Me.TableLayoutPanel3.TabIndex = 5
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.TableLayoutPanel4.ColumnCount = 1
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.GroupBox1, 0, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.gbPases, 0, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.gbMovimientos, 0, 0)
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(3, 58)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 2
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 85.11628!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 49.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 174.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(963, 417)
        Me.TableLayoutPanel4.TabIndex = 6
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.GroupBox1.Controls.Add(Me.dgTotales)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Location = New System.Drawing.Point(3, 197)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(957, 43)
        Me.GroupBox1.TabIndex = 15
        Me.GroupBox1.TabStop = False
        '
        'dgTotales
        '
        Me.dgTotales.AllowUserToAddRows = False
        Me.dgTotales.AllowUserToOrderColumns = True
        Me.dgTotales.AllowUserToResizeRows = False
        Me.dgTotales.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgTotales.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgTotales.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgTotales.ColumnHeadersVisible = False
        Me.dgTotales.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colTotalDescripcion, Me.colTotalApertura, Me.colTotalMonto, Me.colTotalCantidad, Me.colTotalFisico, Me.colTotalTesoreria, Me.colTotalPase, Me.colTotalDiferencia})
        Me.dgTotales.Rows.Add()
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgTotales.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgTotales.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgTotales.Location = New System.Drawing.Point(3, 16)
        Me.dgTotales.Name = "dgTotales"
        Me.dgTotales.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgTotales.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dgTotales.RowHeadersVisible = False
        Me.dgTotales.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dgTotales.Size = New System.Drawing.Size(951, 24)
        Me.dgTotales.TabIndex = 2
        '
        'colTotalDescripcion
        '
        Me.colTotalDescripcion.DataPropertyName = "totalDescripcion"
        Me.colTotalDescripcion.HeaderText = "Descripcion"
        Me.colTotalDescripcion.Name = "colTotalDescripcion"
        Me.colTotalDescripcion.ReadOnly = True
        Me.colTotalDescripcion.Width = 200
        '
        'colTotalApertura
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle4.Format = "##,##0.00"
        Me.colTotalApertura.DefaultCellStyle = DataGridViewCellStyle4
        Me.colTotalApertura.HeaderText = "Apertura"
        Me.colTotalApertura.Name = "colTotalApertura"
        Me.colTotalApertura.ReadOnly = True
        Me.colTotalApertura.Width = 85
        '
        'colTotalMonto
        '
        Me.colTotalMonto.DataPropertyName = "totalMonto"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle5.Format = "##,##0.00"
        Me.colTotalMonto.DefaultCellStyle = DataGridViewCellStyle5
        Me.colTotalMonto.HeaderText = "Sistema"
        Me.colTotalMonto.Name = "colTotalMonto"
        Me.colTotalMonto.ReadOnly = True
        Me.colTotalMonto.Width = 85
        '
        'colTotalCantidad
        '
        Me.colTotalCantidad.DataPropertyName = "totalCantidad"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        Me.colTotalCantidad.DefaultCellStyle = DataGridViewCellStyle6
        Me.colTotalCantidad.HeaderText = "Cantidad"
        Me.colTotalCantidad.Name = "colTotalCantidad"
        Me.colTotalCantidad.ReadOnly = True
        Me.colTotalCantidad.Width = 60
        '
        'colTotalFisico
        '
        Me.colTotalFisico.DataPropertyName = "totalFisico"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle7.Format = "##,##0.00"
        Me.colTotalFisico.DefaultCellStyle = DataGridViewCellStyle7
        Me.colTotalFisico.HeaderText = "Físico"
        Me.colTotalFisico.Name = "colTotalFisico"
        Me.colTotalFisico.ReadOnly = True
        Me.colTotalFisico.Width = 85
        '
        'colTotalTesoreria
        '
        Me.colTotalTesoreria.DataPropertyName = "totalTesoreria"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle8.Format = "##,##0.00"
        Me.colTotalTesoreria.DefaultCellStyle = DataGridViewCellStyle8
        Me.colTotalTesoreria.HeaderText = "Tesorería"
        Me.colTotalTesoreria.Name = "colTotalTesoreria"
        Me.colTotalTesoreria.ReadOnly = True
        Me.colTotalTesoreria.Width = 85
        '
        'colTotalPase
        '
        Me.colTotalPase.DataPropertyName = "totalPase"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle9.Format = "##,##0.00"
        Me.colTotalPase.DefaultCellStyle = DataGridViewCellStyle9
        Me.colTotalPase.HeaderText = "Pase"
        Me.colTotalPase.Name = "colTotalPase"
        Me.colTotalPase.ReadOnly = True
        Me.colTotalPase.Width = 85
        '
        'colTotalDiferencia
        '
        Me.colTotalDiferencia.DataPropertyName = "totalDiferencia"
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle10.Format = "##,##0.00"
        Me.colTotalDiferencia.DefaultCellStyle = DataGridViewCellStyle10
        Me.colTotalDiferencia.HeaderText = "Diferencia"
        Me.colTotalDiferencia.Name = "colTotalDiferencia"
        Me.colTotalDiferencia.ReadOnly = True
        Me.colTotalDiferencia.Width = 85
        '
        'gbPases
        '
        Me.gbPases.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.gbPases.Controls.Add(Me.dgPasesATesoreria)
        Me.gbPases.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbPases.Location = New System.Drawing.Point(3, 246)
        Me.gbPases.Name = "gbPases"
        Me.gbPases.Size = New System.Drawing.Size(957, 168)
        Me.gbPases.TabIndex = 14
        Me.gbPases.TabStop = False
        Me.gbPases.Text = "Pases a Tesoreria"
        '
        'dgPasesATesoreria
        '
        Me.dgPasesATesoreria.AllowUserToOrderColumns = True
        Me.dgPasesATesoreria.AllowUserToResizeRows = False
        Me.dgPasesATesoreria.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgPasesATesoreria.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle11
        Me.dgPasesATesoreria.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgPasesATesoreria.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column10, Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2})
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgPasesATesoreria.DefaultCellStyle = DataGridViewCellStyle12
        Me.dgPasesATesoreria.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgPasesATesoreria.Location = New System.Drawing.Point(3, 16)
        Me.dgPasesATesoreria.Name = "dgPasesATesoreria"
        Me.dgPasesATesoreria.ReadOnly = True
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgPasesATesoreria.RowHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.dgPasesATesoreria.RowHeadersVisible = False
        Me.dgPasesATesoreria.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgPasesATesoreria.Size = New System.Drawing.Size(951, 149)
        Me.dgPasesATesoreria.TabIndex = 2
        '
        'Column10
        '
        Me.Column10.DataPropertyName = "DescripcionTipoPago"
        Me.Column10.HeaderText = "Forma de Pago"
        Me.Column10.Name = "Column10"
        Me.Column10.ReadOnly = True
        Me.Column10.Width = 150
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "FechaPase"
        Me.DataGridViewTextBoxColumn1.HeaderText = "Fecha/Hora Pase"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 130
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Monto"
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle14.Format = "N2"
        DataGridViewCellStyle14.NullValue = Nothing
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle14
        Me.DataGridViewTextBoxColumn2.HeaderText = "Monto"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 120
        '
        'gbMovimientos
        '
        Me.gbMovimientos.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.gbMovimientos.Controls.Add(Me.dgMovimientos)
        Me.gbMovimientos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbMovimientos.Location = New System.Drawing.Point(3, 3)
        Me.gbMovimientos.Name = "gbMovimientos"
        Me.gbMovimientos.Size = New System.Drawing.Size(957, 188)
        Me.gbMovimientos.TabIndex = 0
        Me.gbMovimientos.TabStop = False
        Me.gbMovimientos.Text = "Movimientos en Caja"
        '
        'dgMovimientos
        '
        Me.dgMovimientos.AllowUserToOrderColumns = True
        Me.dgMovimientos.AllowUserToResizeRows = False
        Me.dgMovimientos.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle15.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgMovimientos.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle15
        Me.dgMovimientos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgMovimientos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colFormaPago, Me.colApertura, Me.colSistema, Me.colCantidad, Me.colFisico, Me.colTesoreria, Me.colPase, Me.colDiferencia, Me.colObservacion})
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle16.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgMovimientos.DefaultCellStyle = DataGridViewCellStyle16
        Me.dgMovimientos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgMovimientos.Location = New System.Drawing.Point(3, 16)
        Me.dgMovimientos.Name = "dgMovimientos"
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle17.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgMovimientos.RowHeadersDefaultCellStyle = DataGridViewCellStyle17
        Me.dgMovimientos.RowHeadersVisible = False
        Me.dgMovimientos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dgMovimientos.Size = New System.Drawing.Size(951, 169)
        Me.dgMovimientos.TabIndex = 2
        '
        'colFormaPago
        '
        Me.colFormaPago.DataPropertyName = "Descripcion"
        Me.colFormaPago.HeaderText = "Forma de Pago"
        Me.colFormaPago.Name = "colFormaPago"
        Me.colFormaPago.ReadOnly = True
        Me.colFormaPago.Width = 200
        '
        'colApertura
        '
        Me.colApertura.DataPropertyName = "Apertura"
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle18.Format = "##,##0.00"
        Me.colApertura.DefaultCellStyle = DataGridViewCellStyle18
        Me.colApertura.HeaderText = "Apertura"
        Me.colApertura.Name = "colApertura"
        Me.colApertura.ReadOnly = True
        Me.colApertura.Width = 85
        '
        'colSistema
        '
        Me.colSistema.DataPropertyName = "Sistema"
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle19.Format = "##,##0.00"
        Me.colSistema.DefaultCellStyle = DataGridViewCellStyle19
        Me.colSistema.HeaderText = "Sistema"
        Me.colSistema.Name = "colSistema"
        Me.colSistema.ReadOnly = True
        Me.colSistema.Width = 85
        '
        'colCantidad
        '
        Me.colCantidad.DataPropertyName = "CantidadTipoPago"
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        Me.colCantidad.DefaultCellStyle = DataGridViewCellStyle20
        Me.colCantidad.HeaderText = "Cantidad"
        Me.colCantidad.Name = "colCantidad"
        Me.colCantidad.ReadOnly = True
        Me.colCantidad.Width = 60
        '
        'colFisico
        '
        Me.colFisico.DataPropertyName = "Fisico"
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle21.Format = "##,##0.00"
        Me.colFisico.DefaultCellStyle = DataGridViewCellStyle21
        Me.colFisico.HeaderText = "Físico"
        Me.colFisico.Name = "colFisico"
        Me.colFisico.Width = 85
        '
        'colTesoreria
        '
        Me.colTesoreria.DataPropertyName = "Tesoreria"
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle22.Format = "##,##0.00"
        Me.colTesoreria.DefaultCellStyle = DataGridViewCellStyle22
        Me.colTesoreria.HeaderText = "Tesorería"
        Me.colTesoreria.Name = "colTesoreria"
        Me.colTesoreria.ReadOnly = True
        Me.colTesoreria.Width = 85
        '
        'colPase
        '
        Me.colPase.DataPropertyName = "Pase"
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle23.Format = "##,##0.00"
        Me.colPase.DefaultCellStyle = DataGridViewCellStyle23
        Me.colPase.HeaderText = "Pase"
        Me.colPase.Name = "colPase"
        Me.colPase.Width = 85
        '
        'colDiferencia
        '
        Me.colDiferencia.DataPropertyName = "Diferencia"
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle24.Format = "##,##0.00"
        Me.colDiferencia.DefaultCellStyle = DataGridViewCellStyle24
        Me.colDiferencia.HeaderText = "Diferencia"
        Me.colDiferencia.Name = "colDiferencia"
        Me.colDiferencia.ReadOnly = True
        Me.colDiferencia.Width = 85
        '
        'colObservacion
        '
        Me.colObservacion.DataPropertyName = "Observacion"
        Me.colObservacion.HeaderText = "Observación"
        Me.colObservacion.Name = "colObservacion"
        Me.colObservacion.Width = 170
        '
        'gbDatos
        '
        Me.gbDatos.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.gbDatos.Controls.Add(Me.TableLayoutPanel6)
        Me.gbDatos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbDatos.Location = New System.Drawing.Point(3, 3)
        Me.gbDatos.Name = "gbDatos"
        Me.gbDatos.Size = New System.Drawing.Size(963, 49)
        Me.gbDatos.TabIndex = 4
        Me.gbDatos.TabStop = False
        Me.gbDatos.Text = "Datos Generales "
        '
        'TableLayoutPanel6
        '
        Me.TableLayoutPanel6.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.TableLayoutPanel6.ColumnCount = 8
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 11.69054!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 19.33702!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.0221!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 17.53787!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 94.0!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 108.0!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15.17857!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.89286!))
        Me.TableLayoutPanel6.Controls.Add(Me.Label4, 0, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.txtNumeroCaja, 1, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.Label1, 2, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.txtTasa, 7, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.txtFechaCierre, 3, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.Label2, 4, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.txtMontoApertura, 5, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.Label3, 6, 0)
        Me.TableLayoutPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel6.Location = New System.Drawing.Point(3, 16)
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        Me.TableLayoutPanel6.RowCount = 1
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel6.Size = New System.Drawing.Size(957, 30)
        Me.TableLayoutPanel6.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(41, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(43, 13)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "N° Caja"
        '
        'txtNumeroCaja
        '
        Me.txtNumeroCaja.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNumeroCaja.BackColor = System.Drawing.Color.White
        Me.txtNumeroCaja.Enabled = False
        Me.txtNumeroCaja.Location = New System.Drawing.Point(90, 5)
        Me.txtNumeroCaja.Name = "txtNumeroCaja"
        Me.txtNumeroCaja.Size = New System.Drawing.Size(139, 20)
        Me.txtNumeroCaja.TabIndex = 15
        Me.txtNumeroCaja.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(269, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Fecha Apertura"
        '
        'txtTasa
        '
        Me.txtTasa.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTasa.BackColor = System.Drawing.Color.White
        Me.txtTasa.Enabled = False
        Me.txtTasa.Location = New System.Drawing.Point(801, 5)
        Me.txtTasa.Name = "txtTasa"
        Me.txtTasa.Size = New System.Drawing.Size(153, 20)
        Me.txtTasa.TabIndex = 18
        '
        'txtFechaCierre
        '
        Me.txtFechaCierre.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFechaCierre.BackColor = System.Drawing.Color.White
        Me.txtFechaCierre.Enabled = False
        Me.txtFechaCierre.Location = New System.Drawing.Point(355, 5)
        Me.txtFechaCierre.Name = "txtFechaCierre"
        Me.txtFechaCierre.Size = New System.Drawing.Size(125, 20)
        Me.txtFechaCierre.TabIndex = 14
        '
        'Label2
        '
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(494, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 13)
        Me.Label2.TabIndex = 16
        Me.Label2.Text = "Monto Apertura"
        '
        'txtMontoApertura
        '
        Me.txtMontoApertura.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtMontoApertura.BackColor = System.Drawing.Color.White
        Me.txtMontoApertura.Enabled = False
        Me.txtMontoApertura.Location = New System.Drawing.Point(580, 5)
        Me.txtMontoApertura.Name = "txtMontoApertura"
        Me.txtMontoApertura.Size = New System.Drawing.Size(102, 20)
        Me.txtMontoApertura.TabIndex = 17
        '
        'Label3
        '
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(764, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(31, 13)
        Me.Label3.TabIndex = 19
        Me.Label3.Text = "Tasa"
        '
        'btnPase
        '
        Me.btnPase.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btnPase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnPase.FlatAppearance.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.btnPase.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnPase.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnPase.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPase.Image = CType(resources.GetObject("btnPase.Image"), System.Drawing.Image)
        Me.btnPase.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPase.Location = New System.Drawing.Point(123, 3)
        Me.btnPase.Name = "btnPase"
        Me.btnPase.Size = New System.Drawing.Size(114, 29)
        Me.btnPase.TabIndex = 18
        Me.btnPase.Text = "Retirar Dinero"
        Me.btnPase.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnPase.UseVisualStyleBackColor = False
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.TableLayoutPanel2.ColumnCount = 5
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel2.Controls.Add(Me.btnPase, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.btnCierre, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.btnGuardar, 3, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.btnReporteX, 2, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(989, 35)
        Me.TableLayoutPanel2.TabIndex = 2
        '
        'btnCierre
        '
        Me.btnCierre.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btnCierre.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnCierre.FlatAppearance.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.btnCierre.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCierre.Image = CType(resources.GetObject("btnCierre.Image"), System.Drawing.Image)
        Me.btnCierre.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCierre.Location = New System.Drawing.Point(3, 3)
        Me.btnCierre.Name = "btnCierre"
        Me.btnCierre.Size = New System.Drawing.Size(114, 29)
        Me.btnCierre.TabIndex = 17
        Me.btnCierre.Text = "Cerrar Caja"
        Me.btnCierre.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCierre.UseVisualStyleBackColor = False
        '
        'btnGuardar
        '
        Me.btnGuardar.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btnGuardar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnGuardar.FlatAppearance.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.btnGuardar.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnGuardar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnGuardar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnGuardar.Image = CType(resources.GetObject("btnGuardar.Image"), System.Drawing.Image)
        Me.btnGuardar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnGuardar.Location = New System.Drawing.Point(363, 3)
        Me.btnGuardar.Name = "btnGuardar"
        Me.btnGuardar.Size = New System.Drawing.Size(114, 29)
        Me.btnGuardar.TabIndex = 19
        Me.btnGuardar.Text = "Guardar"
        Me.btnGuardar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnGuardar.UseVisualStyleBackColor = False
        '
        'btnReporteX
        '
        Me.btnReporteX.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btnReporteX.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnReporteX.FlatAppearance.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.btnReporteX.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnReporteX.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnReporteX.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnReporteX.Image = CType(resources.GetObject("btnReporteX.Image"), System.Drawing.Image)
        Me.btnReporteX.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnReporteX.Location = New System.Drawing.Point(243, 3)
        Me.btnReporteX.Name = "btnReporteX"
        Me.btnReporteX.Size = New System.Drawing.Size(114, 29)
        Me.btnReporteX.TabIndex = 19
        Me.btnReporteX.Text = "Reporte X"
        Me.btnReporteX.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnReporteX.UseVisualStyleBackColor = False
        '
        'frmCuadreCaja2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(989, 546)
        Me.Controls.Add(Me.TableLayoutPanel2)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Name = "frmCuadreCaja2"
        Me.Text = "Cierre de Caja"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.tabCuadreCaja.ResumeLayout(False)
        Me.tabGeneral.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.dgTotales, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbPases.ResumeLayout(False)
        CType(Me.dgPasesATesoreria, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbMovimientos.ResumeLayout(False)
        CType(Me.dgMovimientos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbDatos.ResumeLayout(False)
        Me.TableLayoutPanel6.ResumeLayout(False)
        Me.TableLayoutPanel6.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnPase As Button
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnCierre As Button
    Friend WithEvents tabCuadreCaja As TabControl
    Friend WithEvents tabGeneral As TabPage
    Friend WithEvents TableLayoutPanel3 As TableLayoutPanel
    Friend WithEvents TableLayoutPanel4 As TableLayoutPanel
    Friend WithEvents gbMovimientos As GroupBox
    Friend WithEvents dgMovimientos As DataGridView
    Friend WithEvents gbDatos As GroupBox
    Friend WithEvents TableLayoutPanel6 As TableLayoutPanel
    Friend WithEvents Label4 As Label
    Friend WithEvents txtNumeroCaja As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents txtFechaCierre As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents txtMontoApertura As TextBox
    Friend WithEvents gbPases As GroupBox
    Friend WithEvents dgPasesATesoreria As DataGridView
    Friend WithEvents Column10 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As DataGridViewTextBoxColumn
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents dgTotales As DataGridView
    Friend WithEvents btnGuardar As Button
    Friend WithEvents Label3 As Label
    Friend WithEvents txtTasa As TextBox
    Friend WithEvents btnReporteX As Button
    Friend WithEvents colFormaPago As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colApertura As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colSistema As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCantidad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colFisico As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colTesoreria As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colPase As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colDiferencia As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colObservacion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colTotalDescripcion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colTotalApertura As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colTotalMonto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colTotalCantidad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colTotalFisico As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colTotalTesoreria As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colTotalPase As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colTotalDiferencia As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
