Partial Class frmCuadreCaja
    Inherits Plantilla.FrmPlantilla

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle178 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle179 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle180 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle181 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle182 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle198 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle199 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle200 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle201 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle202 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle203 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle204 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle205 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle206 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle207 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle208 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle209 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle210 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle211 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle212 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle213 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle214 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle215 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle216 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle217 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle218 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle219 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle220 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle221 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle222 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle223 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle224 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle225 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle226 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle227 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCuadreCaja))
        Dim DataGridViewCellStyle228 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle229 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.tabCuadreCaja = New System.Windows.Forms.TabControl()
        Me.tabGeneral = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.txtTotalPasesT = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.gbPases = New System.Windows.Forms.GroupBox()
        Me.dgPasesATesoreria = New System.Windows.Forms.DataGridView()
        Me.gbMovimientos = New System.Windows.Forms.GroupBox()
        Me.dgMovimientos = New System.Windows.Forms.DataGridView()
        Me.TableLayoutPanel9 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.txtTotalMovimientos = New System.Windows.Forms.TextBox()
        Me.gbDatos = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.txtFechaCierre = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtNumeroCaja = New System.Windows.Forms.TextBox()
        Me.tabEfectivo = New System.Windows.Forms.TabPage()
        Me.tblpEfectivo = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel10 = New System.Windows.Forms.TableLayoutPanel()
        Me.txtTotalEfectivo = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.gbEfectivo = New System.Windows.Forms.GroupBox()
        Me.dgEfectivo = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tabCheques = New System.Windows.Forms.TabPage()
        Me.tblpDocumentos = New System.Windows.Forms.TableLayoutPanel()
        Me.gbTarjetaCred = New System.Windows.Forms.GroupBox()
        Me.dgTarjetaCred = New System.Windows.Forms.DataGridView()
        Me.MontoCredito = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TableLayoutPanel13 = New System.Windows.Forms.TableLayoutPanel()
        Me.txtTotalTarjDeb = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel()
        Me.txtTotalCheques = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel11 = New System.Windows.Forms.TableLayoutPanel()
        Me.txtTotalTarjCred = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.dbTarjetaDeb = New System.Windows.Forms.GroupBox()
        Me.dgTarjetaDeb = New System.Windows.Forms.DataGridView()
        Me.MontoDebito = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gbCheques = New System.Windows.Forms.GroupBox()
        Me.dgCheques = New System.Windows.Forms.DataGridView()
        Me.MontoCheque = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MenuInsertarSuprimir1 = New Presentacion.Plantilla.MenuInsertarSuprimir()
        Me.tabCestaT = New System.Windows.Forms.TabPage()
        Me.tblpCestaT = New System.Windows.Forms.TableLayoutPanel()
        Me.gbCestaT = New System.Windows.Forms.GroupBox()
        Me.dgCestaT = New System.Windows.Forms.DataGridView()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MontoCestaT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TableLayoutPanel8 = New System.Windows.Forms.TableLayoutPanel()
        Me.MenuInsertarSuprimir2 = New Presentacion.Plantilla.MenuInsertarSuprimir()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtTotalCestaT = New System.Windows.Forms.TextBox()
        Me.tabDocumentos = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel()
        Me.gbDocumentos = New System.Windows.Forms.GroupBox()
        Me.dgDocumentos = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TableLayoutPanel7 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtTotalDoc = New System.Windows.Forms.TextBox()
        Me.btnCierre = New System.Windows.Forms.Button()
        Me.btnPase = New System.Windows.Forms.Button()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tabCuadreCaja.SuspendLayout()
        Me.tabGeneral.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.gbPases.SuspendLayout()
        CType(Me.dgPasesATesoreria, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbMovimientos.SuspendLayout()
        CType(Me.dgMovimientos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel9.SuspendLayout()
        Me.gbDatos.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.tabEfectivo.SuspendLayout()
        Me.tblpEfectivo.SuspendLayout()
        Me.TableLayoutPanel10.SuspendLayout()
        Me.gbEfectivo.SuspendLayout()
        CType(Me.dgEfectivo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabCheques.SuspendLayout()
        Me.tblpDocumentos.SuspendLayout()
        Me.gbTarjetaCred.SuspendLayout()
        CType(Me.dgTarjetaCred, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel13.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        Me.TableLayoutPanel11.SuspendLayout()
        Me.dbTarjetaDeb.SuspendLayout()
        CType(Me.dgTarjetaDeb, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbCheques.SuspendLayout()
        CType(Me.dgCheques, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabCestaT.SuspendLayout()
        Me.tblpCestaT.SuspendLayout()
        Me.gbCestaT.SuspendLayout()
        CType(Me.dgCestaT, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel8.SuspendLayout()
        Me.tabDocumentos.SuspendLayout()
        Me.TableLayoutPanel6.SuspendLayout()
        Me.gbDocumentos.SuspendLayout()
        CType(Me.dgDocumentos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel7.SuspendLayout()
        Me.SuspendLayout()
        '
        'tabCuadreCaja
        '
        Me.tabCuadreCaja.Controls.Add(Me.tabGeneral)
        Me.tabCuadreCaja.Controls.Add(Me.tabEfectivo)
        Me.tabCuadreCaja.Controls.Add(Me.tabCheques)
        Me.tabCuadreCaja.Controls.Add(Me.tabCestaT)
        Me.tabCuadreCaja.Controls.Add(Me.tabDocumentos)
        Me.tabCuadreCaja.Location = New System.Drawing.Point(4, 43)
        Me.tabCuadreCaja.Name = "tabCuadreCaja"
        Me.tabCuadreCaja.SelectedIndex = 0
        Me.tabCuadreCaja.Size = New System.Drawing.Size(555, 514)
        Me.tabCuadreCaja.TabIndex = 0
        '
        'tabGeneral
        '
        Me.tabGeneral.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.tabGeneral.Controls.Add(Me.TableLayoutPanel3)
        Me.tabGeneral.Location = New System.Drawing.Point(4, 22)
        Me.tabGeneral.Name = "tabGeneral"
        Me.tabGeneral.Padding = New System.Windows.Forms.Padding(3)
        Me.tabGeneral.Size = New System.Drawing.Size(547, 488)
        Me.tabGeneral.TabIndex = 0
        Me.tabGeneral.Text = "Información"
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.TableLayoutPanel3.ColumnCount = 1
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.TableLayoutPanel1, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.gbDatos, 0, 0)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 2
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 55.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(541, 482)
        Me.TableLayoutPanel3.TabIndex = 5
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel2, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.gbPases, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.gbMovimientos, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel9, 0, 1)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(3, 58)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 4
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 84.25926!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 15.74074!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 173.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(535, 421)
        Me.TableLayoutPanel1.TabIndex = 6
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 360.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 169.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.txtTotalPasesT, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label18, 0, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(3, 391)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(529, 27)
        Me.TableLayoutPanel2.TabIndex = 14
        '
        'txtTotalPasesT
        '
        Me.txtTotalPasesT.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTotalPasesT.BackColor = System.Drawing.Color.White
        Me.txtTotalPasesT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTotalPasesT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalPasesT.Location = New System.Drawing.Point(363, 3)
        Me.txtTotalPasesT.Name = "txtTotalPasesT"
        Me.txtTotalPasesT.ReadOnly = True
        Me.txtTotalPasesT.Size = New System.Drawing.Size(163, 21)
        Me.txtTotalPasesT.TabIndex = 31
        Me.txtTotalPasesT.Text = "0"
        Me.txtTotalPasesT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label18
        '
        Me.Label18.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(215, 7)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(142, 13)
        Me.Label18.TabIndex = 29
        Me.Label18.Text = "Total Pases a Tesoreria"
        '
        'gbPases
        '
        Me.gbPases.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.gbPases.Controls.Add(Me.dgPasesATesoreria)
        Me.gbPases.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbPases.Location = New System.Drawing.Point(3, 218)
        Me.gbPases.Name = "gbPases"
        Me.gbPases.Size = New System.Drawing.Size(529, 167)
        Me.gbPases.TabIndex = 13
        Me.gbPases.TabStop = False
        Me.gbPases.Text = "Pases a Tesoreria"
        '
        'dgPasesATesoreria
        '
        Me.dgPasesATesoreria.AllowUserToOrderColumns = True
        Me.dgPasesATesoreria.AllowUserToResizeRows = False
        Me.dgPasesATesoreria.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        DataGridViewCellStyle178.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle178.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle178.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle178.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle178.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle178.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle178.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgPasesATesoreria.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle178
        Me.dgPasesATesoreria.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgPasesATesoreria.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2})
        DataGridViewCellStyle179.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle179.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle179.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle179.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle179.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle179.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle179.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgPasesATesoreria.DefaultCellStyle = DataGridViewCellStyle179
        Me.dgPasesATesoreria.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgPasesATesoreria.Location = New System.Drawing.Point(3, 16)
        Me.dgPasesATesoreria.Name = "dgPasesATesoreria"
        Me.dgPasesATesoreria.ReadOnly = True
        DataGridViewCellStyle180.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle180.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle180.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle180.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle180.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle180.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle180.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgPasesATesoreria.RowHeadersDefaultCellStyle = DataGridViewCellStyle180
        Me.dgPasesATesoreria.RowHeadersVisible = False
        Me.dgPasesATesoreria.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgPasesATesoreria.Size = New System.Drawing.Size(523, 148)
        Me.dgPasesATesoreria.TabIndex = 2
        '
        'gbMovimientos
        '
        Me.gbMovimientos.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.gbMovimientos.Controls.Add(Me.dgMovimientos)
        Me.gbMovimientos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbMovimientos.Location = New System.Drawing.Point(3, 3)
        Me.gbMovimientos.Name = "gbMovimientos"
        Me.gbMovimientos.Size = New System.Drawing.Size(529, 176)
        Me.gbMovimientos.TabIndex = 0
        Me.gbMovimientos.TabStop = False
        Me.gbMovimientos.Text = "Movimientos en Caja"
        '
        'dgMovimientos
        '
        Me.dgMovimientos.AllowUserToOrderColumns = True
        Me.dgMovimientos.AllowUserToResizeRows = False
        Me.dgMovimientos.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        DataGridViewCellStyle181.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle181.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle181.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle181.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle181.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle181.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle181.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgMovimientos.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle181
        Me.dgMovimientos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgMovimientos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2})
        DataGridViewCellStyle182.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle182.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle182.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle182.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle182.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle182.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle182.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgMovimientos.DefaultCellStyle = DataGridViewCellStyle182
        Me.dgMovimientos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgMovimientos.Location = New System.Drawing.Point(3, 16)
        Me.dgMovimientos.Name = "dgMovimientos"
        Me.dgMovimientos.ReadOnly = True
        DataGridViewCellStyle198.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle198.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle198.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle198.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle198.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle198.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle198.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgMovimientos.RowHeadersDefaultCellStyle = DataGridViewCellStyle198
        Me.dgMovimientos.RowHeadersVisible = False
        Me.dgMovimientos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgMovimientos.Size = New System.Drawing.Size(523, 157)
        Me.dgMovimientos.TabIndex = 2
        '
        'TableLayoutPanel9
        '
        Me.TableLayoutPanel9.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.TableLayoutPanel9.ColumnCount = 2
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 360.0!))
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 169.0!))
        Me.TableLayoutPanel9.Controls.Add(Me.Label26, 0, 0)
        Me.TableLayoutPanel9.Controls.Add(Me.txtTotalMovimientos, 1, 0)
        Me.TableLayoutPanel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel9.Location = New System.Drawing.Point(3, 185)
        Me.TableLayoutPanel9.Name = "TableLayoutPanel9"
        Me.TableLayoutPanel9.RowCount = 1
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel9.Size = New System.Drawing.Size(529, 27)
        Me.TableLayoutPanel9.TabIndex = 10
        '
        'Label26
        '
        Me.Label26.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(247, 7)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(110, 13)
        Me.Label26.TabIndex = 29
        Me.Label26.Text = "Total Movimientos"
        '
        'txtTotalMovimientos
        '
        Me.txtTotalMovimientos.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTotalMovimientos.BackColor = System.Drawing.Color.White
        Me.txtTotalMovimientos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTotalMovimientos.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalMovimientos.Location = New System.Drawing.Point(363, 3)
        Me.txtTotalMovimientos.Name = "txtTotalMovimientos"
        Me.txtTotalMovimientos.ReadOnly = True
        Me.txtTotalMovimientos.Size = New System.Drawing.Size(163, 21)
        Me.txtTotalMovimientos.TabIndex = 30
        Me.txtTotalMovimientos.Text = "0"
        Me.txtTotalMovimientos.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'gbDatos
        '
        Me.gbDatos.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.gbDatos.Controls.Add(Me.TableLayoutPanel4)
        Me.gbDatos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbDatos.Location = New System.Drawing.Point(3, 3)
        Me.gbDatos.Name = "gbDatos"
        Me.gbDatos.Size = New System.Drawing.Size(535, 49)
        Me.gbDatos.TabIndex = 4
        Me.gbDatos.TabStop = False
        Me.gbDatos.Text = "Datos Generales "
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.TableLayoutPanel4.ColumnCount = 4
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.Controls.Add(Me.txtFechaCierre, 1, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.Label1, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.Label4, 2, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.txtNumeroCaja, 3, 0)
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(3, 16)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 1
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(529, 30)
        Me.TableLayoutPanel4.TabIndex = 2
        '
        'txtFechaCierre
        '
        Me.txtFechaCierre.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFechaCierre.BackColor = System.Drawing.Color.White
        Me.txtFechaCierre.Enabled = False
        Me.txtFechaCierre.Location = New System.Drawing.Point(89, 5)
        Me.txtFechaCierre.Name = "txtFechaCierre"
        Me.txtFechaCierre.Size = New System.Drawing.Size(126, 20)
        Me.txtFechaCierre.TabIndex = 14
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(3, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Fecha Apertura"
        '
        'Label4
        '
        Me.Label4.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(221, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(43, 13)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "N° Caja"
        '
        'txtNumeroCaja
        '
        Me.txtNumeroCaja.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtNumeroCaja.BackColor = System.Drawing.Color.White
        Me.txtNumeroCaja.Enabled = False
        Me.txtNumeroCaja.Location = New System.Drawing.Point(270, 5)
        Me.txtNumeroCaja.Name = "txtNumeroCaja"
        Me.txtNumeroCaja.Size = New System.Drawing.Size(60, 20)
        Me.txtNumeroCaja.TabIndex = 15
        Me.txtNumeroCaja.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tabEfectivo
        '
        Me.tabEfectivo.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.tabEfectivo.Controls.Add(Me.tblpEfectivo)
        Me.tabEfectivo.Location = New System.Drawing.Point(4, 22)
        Me.tabEfectivo.Name = "tabEfectivo"
        Me.tabEfectivo.Padding = New System.Windows.Forms.Padding(3)
        Me.tabEfectivo.Size = New System.Drawing.Size(547, 488)
        Me.tabEfectivo.TabIndex = 1
        Me.tabEfectivo.Text = "Efectivo"
        '
        'tblpEfectivo
        '
        Me.tblpEfectivo.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.tblpEfectivo.ColumnCount = 1
        Me.tblpEfectivo.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblpEfectivo.Controls.Add(Me.TableLayoutPanel10, 0, 1)
        Me.tblpEfectivo.Controls.Add(Me.gbEfectivo, 0, 0)
        Me.tblpEfectivo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblpEfectivo.Location = New System.Drawing.Point(3, 3)
        Me.tblpEfectivo.Name = "tblpEfectivo"
        Me.tblpEfectivo.RowCount = 2
        Me.tblpEfectivo.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 93.8343!))
        Me.tblpEfectivo.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.165703!))
        Me.tblpEfectivo.Size = New System.Drawing.Size(541, 482)
        Me.tblpEfectivo.TabIndex = 0
        '
        'TableLayoutPanel10
        '
        Me.TableLayoutPanel10.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.TableLayoutPanel10.ColumnCount = 2
        Me.TableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 366.0!))
        Me.TableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 169.0!))
        Me.TableLayoutPanel10.Controls.Add(Me.txtTotalEfectivo, 0, 0)
        Me.TableLayoutPanel10.Controls.Add(Me.Label6, 0, 0)
        Me.TableLayoutPanel10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel10.Location = New System.Drawing.Point(3, 455)
        Me.TableLayoutPanel10.Name = "TableLayoutPanel10"
        Me.TableLayoutPanel10.RowCount = 1
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel10.Size = New System.Drawing.Size(535, 24)
        Me.TableLayoutPanel10.TabIndex = 11
        '
        'txtTotalEfectivo
        '
        Me.txtTotalEfectivo.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTotalEfectivo.BackColor = System.Drawing.Color.White
        Me.txtTotalEfectivo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTotalEfectivo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalEfectivo.Location = New System.Drawing.Point(369, 3)
        Me.txtTotalEfectivo.Name = "txtTotalEfectivo"
        Me.txtTotalEfectivo.ReadOnly = True
        Me.txtTotalEfectivo.Size = New System.Drawing.Size(163, 21)
        Me.txtTotalEfectivo.TabIndex = 31
        Me.txtTotalEfectivo.Text = "0"
        Me.txtTotalEfectivo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label6
        '
        Me.Label6.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(276, 5)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(87, 13)
        Me.Label6.TabIndex = 26
        Me.Label6.Text = "Total Efectivo"
        '
        'gbEfectivo
        '
        Me.gbEfectivo.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.gbEfectivo.Controls.Add(Me.dgEfectivo)
        Me.gbEfectivo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbEfectivo.Location = New System.Drawing.Point(3, 3)
        Me.gbEfectivo.Name = "gbEfectivo"
        Me.gbEfectivo.Size = New System.Drawing.Size(535, 446)
        Me.gbEfectivo.TabIndex = 1
        Me.gbEfectivo.TabStop = False
        Me.gbEfectivo.Text = "Efectivo en Caja"
        '
        'dgEfectivo
        '
        Me.dgEfectivo.AllowUserToResizeRows = False
        Me.dgEfectivo.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        DataGridViewCellStyle199.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle199.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle199.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle199.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle199.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle199.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle199.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgEfectivo.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle199
        Me.dgEfectivo.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgEfectivo.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn7, Me.DataGridViewTextBoxColumn8, Me.DataGridViewTextBoxColumn9, Me.DataGridViewTextBoxColumn10, Me.Column3})
        DataGridViewCellStyle200.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle200.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle200.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle200.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle200.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle200.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle200.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgEfectivo.DefaultCellStyle = DataGridViewCellStyle200
        Me.dgEfectivo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgEfectivo.Location = New System.Drawing.Point(3, 16)
        Me.dgEfectivo.Name = "dgEfectivo"
        DataGridViewCellStyle201.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle201.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle201.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle201.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle201.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle201.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle201.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgEfectivo.RowHeadersDefaultCellStyle = DataGridViewCellStyle201
        Me.dgEfectivo.RowHeadersVisible = False
        Me.dgEfectivo.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dgEfectivo.Size = New System.Drawing.Size(529, 427)
        Me.dgEfectivo.TabIndex = 4
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "IdDenominacion"
        Me.DataGridViewTextBoxColumn7.HeaderText = "IdDenominacion"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.Visible = False
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "Factor"
        Me.DataGridViewTextBoxColumn8.HeaderText = "Factor"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Width = 50
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "Descripcion"
        Me.DataGridViewTextBoxColumn9.HeaderText = "Denominación"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "Cantidad"
        DataGridViewCellStyle202.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle202.Format = "N0"
        DataGridViewCellStyle202.NullValue = Nothing
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle202
        Me.DataGridViewTextBoxColumn10.HeaderText = "Cantidad"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.Width = 70
        '
        'Column3
        '
        DataGridViewCellStyle203.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle203.Format = "N2"
        DataGridViewCellStyle203.NullValue = Nothing
        Me.Column3.DefaultCellStyle = DataGridViewCellStyle203
        Me.Column3.HeaderText = "Monto"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.Width = 90
        '
        'tabCheques
        '
        Me.tabCheques.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.tabCheques.Controls.Add(Me.tblpDocumentos)
        Me.tabCheques.Location = New System.Drawing.Point(4, 22)
        Me.tabCheques.Name = "tabCheques"
        Me.tabCheques.Padding = New System.Windows.Forms.Padding(3)
        Me.tabCheques.Size = New System.Drawing.Size(547, 488)
        Me.tabCheques.TabIndex = 2
        Me.tabCheques.Text = "Cheques y Tarjetas"
        '
        'tblpDocumentos
        '
        Me.tblpDocumentos.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.tblpDocumentos.ColumnCount = 3
        Me.tblpDocumentos.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblpDocumentos.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 90.0!))
        Me.tblpDocumentos.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 227.0!))
        Me.tblpDocumentos.Controls.Add(Me.gbTarjetaCred, 2, 2)
        Me.tblpDocumentos.Controls.Add(Me.TableLayoutPanel13, 2, 1)
        Me.tblpDocumentos.Controls.Add(Me.TableLayoutPanel5, 0, 3)
        Me.tblpDocumentos.Controls.Add(Me.TableLayoutPanel11, 2, 3)
        Me.tblpDocumentos.Controls.Add(Me.dbTarjetaDeb, 2, 0)
        Me.tblpDocumentos.Controls.Add(Me.gbCheques, 0, 0)
        Me.tblpDocumentos.Controls.Add(Me.MenuInsertarSuprimir1, 1, 1)
        Me.tblpDocumentos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblpDocumentos.Location = New System.Drawing.Point(3, 3)
        Me.tblpDocumentos.Name = "tblpDocumentos"
        Me.tblpDocumentos.RowCount = 4
        Me.tblpDocumentos.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 223.0!))
        Me.tblpDocumentos.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 37.0!))
        Me.tblpDocumentos.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 86.82171!))
        Me.tblpDocumentos.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 13.17829!))
        Me.tblpDocumentos.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tblpDocumentos.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tblpDocumentos.Size = New System.Drawing.Size(541, 482)
        Me.tblpDocumentos.TabIndex = 0
        '
        'gbTarjetaCred
        '
        Me.gbTarjetaCred.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.gbTarjetaCred.Controls.Add(Me.dgTarjetaCred)
        Me.gbTarjetaCred.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbTarjetaCred.Location = New System.Drawing.Point(317, 263)
        Me.gbTarjetaCred.Name = "gbTarjetaCred"
        Me.gbTarjetaCred.Size = New System.Drawing.Size(221, 186)
        Me.gbTarjetaCred.TabIndex = 23
        Me.gbTarjetaCred.TabStop = False
        Me.gbTarjetaCred.Text = "Tarjetas Crédito en Caja"
        '
        'dgTarjetaCred
        '
        Me.dgTarjetaCred.AllowUserToOrderColumns = True
        Me.dgTarjetaCred.AllowUserToResizeRows = False
        Me.dgTarjetaCred.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        DataGridViewCellStyle204.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle204.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle204.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle204.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle204.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle204.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle204.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgTarjetaCred.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle204
        Me.dgTarjetaCred.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgTarjetaCred.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.MontoCredito})
        DataGridViewCellStyle205.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle205.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle205.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle205.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle205.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle205.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle205.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgTarjetaCred.DefaultCellStyle = DataGridViewCellStyle205
        Me.dgTarjetaCred.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgTarjetaCred.Location = New System.Drawing.Point(3, 16)
        Me.dgTarjetaCred.Name = "dgTarjetaCred"
        DataGridViewCellStyle206.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle206.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle206.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle206.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle206.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle206.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle206.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgTarjetaCred.RowHeadersDefaultCellStyle = DataGridViewCellStyle206
        Me.dgTarjetaCred.RowHeadersVisible = False
        Me.dgTarjetaCred.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dgTarjetaCred.Size = New System.Drawing.Size(215, 167)
        Me.dgTarjetaCred.TabIndex = 1
        '
        'MontoCredito
        '
        Me.MontoCredito.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle207.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle207.Format = "N2"
        DataGridViewCellStyle207.NullValue = Nothing
        Me.MontoCredito.DefaultCellStyle = DataGridViewCellStyle207
        Me.MontoCredito.HeaderText = "Monto"
        Me.MontoCredito.Name = "MontoCredito"
        '
        'TableLayoutPanel13
        '
        Me.TableLayoutPanel13.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.TableLayoutPanel13.ColumnCount = 2
        Me.TableLayoutPanel13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 129.0!))
        Me.TableLayoutPanel13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 297.0!))
        Me.TableLayoutPanel13.Controls.Add(Me.txtTotalTarjDeb, 0, 0)
        Me.TableLayoutPanel13.Controls.Add(Me.Label8, 0, 0)
        Me.TableLayoutPanel13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel13.Location = New System.Drawing.Point(317, 226)
        Me.TableLayoutPanel13.Name = "TableLayoutPanel13"
        Me.TableLayoutPanel13.RowCount = 1
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel13.Size = New System.Drawing.Size(221, 31)
        Me.TableLayoutPanel13.TabIndex = 22
        '
        'txtTotalTarjDeb
        '
        Me.txtTotalTarjDeb.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtTotalTarjDeb.BackColor = System.Drawing.Color.White
        Me.txtTotalTarjDeb.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTotalTarjDeb.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalTarjDeb.Location = New System.Drawing.Point(132, 5)
        Me.txtTotalTarjDeb.Name = "txtTotalTarjDeb"
        Me.txtTotalTarjDeb.ReadOnly = True
        Me.txtTotalTarjDeb.Size = New System.Drawing.Size(86, 21)
        Me.txtTotalTarjDeb.TabIndex = 33
        Me.txtTotalTarjDeb.Text = "0"
        Me.txtTotalTarjDeb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(3, 9)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(123, 13)
        Me.Label8.TabIndex = 26
        Me.Label8.Text = "Total Tarjeta Débito"
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.TableLayoutPanel5.ColumnCount = 2
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 106.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 320.0!))
        Me.TableLayoutPanel5.Controls.Add(Me.txtTotalCheques, 0, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.Label7, 0, 0)
        Me.TableLayoutPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(3, 455)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 1
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(218, 24)
        Me.TableLayoutPanel5.TabIndex = 21
        '
        'txtTotalCheques
        '
        Me.txtTotalCheques.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtTotalCheques.BackColor = System.Drawing.Color.White
        Me.txtTotalCheques.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTotalCheques.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalCheques.Location = New System.Drawing.Point(109, 3)
        Me.txtTotalCheques.Name = "txtTotalCheques"
        Me.txtTotalCheques.ReadOnly = True
        Me.txtTotalCheques.Size = New System.Drawing.Size(106, 21)
        Me.txtTotalCheques.TabIndex = 32
        Me.txtTotalCheques.Text = "0"
        Me.txtTotalCheques.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(14, 5)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(89, 13)
        Me.Label7.TabIndex = 26
        Me.Label7.Text = "Total Cheques"
        '
        'TableLayoutPanel11
        '
        Me.TableLayoutPanel11.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.TableLayoutPanel11.ColumnCount = 2
        Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 130.0!))
        Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 296.0!))
        Me.TableLayoutPanel11.Controls.Add(Me.txtTotalTarjCred, 0, 0)
        Me.TableLayoutPanel11.Controls.Add(Me.Label3, 0, 0)
        Me.TableLayoutPanel11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel11.Location = New System.Drawing.Point(317, 455)
        Me.TableLayoutPanel11.Name = "TableLayoutPanel11"
        Me.TableLayoutPanel11.RowCount = 1
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel11.Size = New System.Drawing.Size(221, 24)
        Me.TableLayoutPanel11.TabIndex = 20
        '
        'txtTotalTarjCred
        '
        Me.txtTotalTarjCred.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtTotalTarjCred.BackColor = System.Drawing.Color.White
        Me.txtTotalTarjCred.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTotalTarjCred.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalTarjCred.Location = New System.Drawing.Point(133, 3)
        Me.txtTotalTarjCred.Name = "txtTotalTarjCred"
        Me.txtTotalTarjCred.ReadOnly = True
        Me.txtTotalTarjCred.Size = New System.Drawing.Size(86, 21)
        Me.txtTotalTarjCred.TabIndex = 34
        Me.txtTotalTarjCred.Text = "0"
        Me.txtTotalTarjCred.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(3, 5)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(124, 13)
        Me.Label3.TabIndex = 26
        Me.Label3.Text = "Total Tarjeta Crédito"
        '
        'dbTarjetaDeb
        '
        Me.dbTarjetaDeb.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.dbTarjetaDeb.Controls.Add(Me.dgTarjetaDeb)
        Me.dbTarjetaDeb.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dbTarjetaDeb.Location = New System.Drawing.Point(317, 3)
        Me.dbTarjetaDeb.Name = "dbTarjetaDeb"
        Me.dbTarjetaDeb.Size = New System.Drawing.Size(221, 217)
        Me.dbTarjetaDeb.TabIndex = 19
        Me.dbTarjetaDeb.TabStop = False
        Me.dbTarjetaDeb.Text = "Tarjetas Débito en Caja"
        '
        'dgTarjetaDeb
        '
        Me.dgTarjetaDeb.AllowUserToOrderColumns = True
        Me.dgTarjetaDeb.AllowUserToResizeRows = False
        Me.dgTarjetaDeb.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        DataGridViewCellStyle208.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle208.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle208.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle208.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle208.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle208.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle208.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgTarjetaDeb.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle208
        Me.dgTarjetaDeb.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgTarjetaDeb.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.MontoDebito})
        DataGridViewCellStyle209.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle209.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle209.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle209.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle209.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle209.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle209.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgTarjetaDeb.DefaultCellStyle = DataGridViewCellStyle209
        Me.dgTarjetaDeb.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgTarjetaDeb.Location = New System.Drawing.Point(3, 16)
        Me.dgTarjetaDeb.Name = "dgTarjetaDeb"
        DataGridViewCellStyle210.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle210.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle210.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle210.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle210.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle210.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle210.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgTarjetaDeb.RowHeadersDefaultCellStyle = DataGridViewCellStyle210
        Me.dgTarjetaDeb.RowHeadersVisible = False
        Me.dgTarjetaDeb.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dgTarjetaDeb.Size = New System.Drawing.Size(215, 198)
        Me.dgTarjetaDeb.TabIndex = 1
        '
        'MontoDebito
        '
        Me.MontoDebito.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle211.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle211.Format = "N2"
        DataGridViewCellStyle211.NullValue = Nothing
        Me.MontoDebito.DefaultCellStyle = DataGridViewCellStyle211
        Me.MontoDebito.HeaderText = "Monto"
        Me.MontoDebito.Name = "MontoDebito"
        '
        'gbCheques
        '
        Me.gbCheques.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.gbCheques.Controls.Add(Me.dgCheques)
        Me.gbCheques.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbCheques.Location = New System.Drawing.Point(3, 3)
        Me.gbCheques.Name = "gbCheques"
        Me.tblpDocumentos.SetRowSpan(Me.gbCheques, 3)
        Me.gbCheques.Size = New System.Drawing.Size(218, 446)
        Me.gbCheques.TabIndex = 14
        Me.gbCheques.TabStop = False
        Me.gbCheques.Text = "Cheques en Caja"
        '
        'dgCheques
        '
        Me.dgCheques.AllowUserToOrderColumns = True
        Me.dgCheques.AllowUserToResizeRows = False
        Me.dgCheques.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        DataGridViewCellStyle212.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle212.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle212.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle212.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle212.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle212.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle212.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgCheques.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle212
        Me.dgCheques.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgCheques.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.MontoCheque})
        DataGridViewCellStyle213.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle213.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle213.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle213.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle213.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle213.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle213.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgCheques.DefaultCellStyle = DataGridViewCellStyle213
        Me.dgCheques.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgCheques.Location = New System.Drawing.Point(3, 16)
        Me.dgCheques.Name = "dgCheques"
        DataGridViewCellStyle214.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle214.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle214.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle214.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle214.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle214.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle214.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgCheques.RowHeadersDefaultCellStyle = DataGridViewCellStyle214
        Me.dgCheques.RowHeadersVisible = False
        Me.dgCheques.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dgCheques.Size = New System.Drawing.Size(212, 427)
        Me.dgCheques.TabIndex = 2
        '
        'MontoCheque
        '
        Me.MontoCheque.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle215.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle215.Format = "N2"
        DataGridViewCellStyle215.NullValue = Nothing
        Me.MontoCheque.DefaultCellStyle = DataGridViewCellStyle215
        Me.MontoCheque.HeaderText = "Monto"
        Me.MontoCheque.Name = "MontoCheque"
        '
        'MenuInsertarSuprimir1
        '
        Me.MenuInsertarSuprimir1.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MenuInsertarSuprimir1.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.MenuInsertarSuprimir1.Location = New System.Drawing.Point(227, 226)
        Me.MenuInsertarSuprimir1.MinimumSize = New System.Drawing.Size(400, 40)
        Me.MenuInsertarSuprimir1.Name = "MenuInsertarSuprimir1"
        Me.MenuInsertarSuprimir1.Size = New System.Drawing.Size(400, 40)
        Me.MenuInsertarSuprimir1.TabIndex = 17
        '
        'tabCestaT
        '
        Me.tabCestaT.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.tabCestaT.Controls.Add(Me.tblpCestaT)
        Me.tabCestaT.Location = New System.Drawing.Point(4, 22)
        Me.tabCestaT.Name = "tabCestaT"
        Me.tabCestaT.Padding = New System.Windows.Forms.Padding(3)
        Me.tabCestaT.Size = New System.Drawing.Size(547, 488)
        Me.tabCestaT.TabIndex = 4
        Me.tabCestaT.Text = "Cesta Tickets"
        '
        'tblpCestaT
        '
        Me.tblpCestaT.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.tblpCestaT.ColumnCount = 1
        Me.tblpCestaT.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblpCestaT.Controls.Add(Me.gbCestaT, 0, 0)
        Me.tblpCestaT.Controls.Add(Me.TableLayoutPanel8, 0, 1)
        Me.tblpCestaT.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblpCestaT.Location = New System.Drawing.Point(3, 3)
        Me.tblpCestaT.Name = "tblpCestaT"
        Me.tblpCestaT.RowCount = 2
        Me.tblpCestaT.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 92.8709!))
        Me.tblpCestaT.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.129095!))
        Me.tblpCestaT.Size = New System.Drawing.Size(541, 482)
        Me.tblpCestaT.TabIndex = 1
        '
        'gbCestaT
        '
        Me.gbCestaT.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.gbCestaT.Controls.Add(Me.dgCestaT)
        Me.gbCestaT.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbCestaT.Location = New System.Drawing.Point(3, 3)
        Me.gbCestaT.Name = "gbCestaT"
        Me.gbCestaT.Size = New System.Drawing.Size(535, 441)
        Me.gbCestaT.TabIndex = 14
        Me.gbCestaT.TabStop = False
        Me.gbCestaT.Text = "Cesta Tickets en Caja"
        '
        'dgCestaT
        '
        Me.dgCestaT.AllowUserToOrderColumns = True
        Me.dgCestaT.AllowUserToResizeRows = False
        Me.dgCestaT.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        DataGridViewCellStyle216.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle216.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle216.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle216.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle216.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle216.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle216.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgCestaT.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle216
        Me.dgCestaT.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgCestaT.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column4, Me.Column5, Me.MontoCestaT})
        DataGridViewCellStyle217.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle217.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle217.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle217.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle217.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle217.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle217.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgCestaT.DefaultCellStyle = DataGridViewCellStyle217
        Me.dgCestaT.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgCestaT.Location = New System.Drawing.Point(3, 16)
        Me.dgCestaT.Name = "dgCestaT"
        DataGridViewCellStyle218.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle218.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle218.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle218.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle218.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle218.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle218.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgCestaT.RowHeadersDefaultCellStyle = DataGridViewCellStyle218
        Me.dgCestaT.RowHeadersVisible = False
        Me.dgCestaT.Size = New System.Drawing.Size(529, 422)
        Me.dgCestaT.TabIndex = 1
        '
        'Column4
        '
        DataGridViewCellStyle219.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle219.Format = "N2"
        DataGridViewCellStyle219.NullValue = Nothing
        Me.Column4.DefaultCellStyle = DataGridViewCellStyle219
        Me.Column4.HeaderText = "Factor"
        Me.Column4.Name = "Column4"
        Me.Column4.Width = 70
        '
        'Column5
        '
        DataGridViewCellStyle220.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle220.Format = "N0"
        DataGridViewCellStyle220.NullValue = Nothing
        Me.Column5.DefaultCellStyle = DataGridViewCellStyle220
        Me.Column5.HeaderText = "Cantidad"
        Me.Column5.Name = "Column5"
        Me.Column5.Width = 80
        '
        'MontoCestaT
        '
        DataGridViewCellStyle221.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle221.Format = "N2"
        DataGridViewCellStyle221.NullValue = Nothing
        Me.MontoCestaT.DefaultCellStyle = DataGridViewCellStyle221
        Me.MontoCestaT.HeaderText = "Monto"
        Me.MontoCestaT.Name = "MontoCestaT"
        Me.MontoCestaT.ReadOnly = True
        Me.MontoCestaT.Width = 90
        '
        'TableLayoutPanel8
        '
        Me.TableLayoutPanel8.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.TableLayoutPanel8.ColumnCount = 3
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 67.62402!))
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 32.37598!))
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 152.0!))
        Me.TableLayoutPanel8.Controls.Add(Me.MenuInsertarSuprimir2, 0, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.Label5, 1, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.txtTotalCestaT, 2, 0)
        Me.TableLayoutPanel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel8.Location = New System.Drawing.Point(3, 450)
        Me.TableLayoutPanel8.Name = "TableLayoutPanel8"
        Me.TableLayoutPanel8.RowCount = 1
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel8.Size = New System.Drawing.Size(535, 29)
        Me.TableLayoutPanel8.TabIndex = 15
        '
        'MenuInsertarSuprimir2
        '
        Me.MenuInsertarSuprimir2.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MenuInsertarSuprimir2.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.MenuInsertarSuprimir2.Location = New System.Drawing.Point(3, 3)
        Me.MenuInsertarSuprimir2.MinimumSize = New System.Drawing.Size(400, 40)
        Me.MenuInsertarSuprimir2.Name = "MenuInsertarSuprimir2"
        Me.MenuInsertarSuprimir2.Size = New System.Drawing.Size(400, 40)
        Me.MenuInsertarSuprimir2.TabIndex = 30
        '
        'Label5
        '
        Me.Label5.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(262, 8)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(118, 13)
        Me.Label5.TabIndex = 29
        Me.Label5.Text = "Total Cesta Tickets"
        '
        'txtTotalCestaT
        '
        Me.txtTotalCestaT.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTotalCestaT.BackColor = System.Drawing.Color.White
        Me.txtTotalCestaT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTotalCestaT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalCestaT.Location = New System.Drawing.Point(386, 4)
        Me.txtTotalCestaT.Name = "txtTotalCestaT"
        Me.txtTotalCestaT.ReadOnly = True
        Me.txtTotalCestaT.Size = New System.Drawing.Size(146, 21)
        Me.txtTotalCestaT.TabIndex = 32
        Me.txtTotalCestaT.Text = "0"
        Me.txtTotalCestaT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tabDocumentos
        '
        Me.tabDocumentos.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.tabDocumentos.Controls.Add(Me.TableLayoutPanel6)
        Me.tabDocumentos.Location = New System.Drawing.Point(4, 22)
        Me.tabDocumentos.Name = "tabDocumentos"
        Me.tabDocumentos.Padding = New System.Windows.Forms.Padding(3)
        Me.tabDocumentos.Size = New System.Drawing.Size(547, 488)
        Me.tabDocumentos.TabIndex = 5
        Me.tabDocumentos.Text = "Documentos"
        '
        'TableLayoutPanel6
        '
        Me.TableLayoutPanel6.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.TableLayoutPanel6.ColumnCount = 1
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel6.Controls.Add(Me.gbDocumentos, 0, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.TableLayoutPanel7, 0, 1)
        Me.TableLayoutPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel6.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        Me.TableLayoutPanel6.RowCount = 2
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 92.8709!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.129095!))
        Me.TableLayoutPanel6.Size = New System.Drawing.Size(541, 482)
        Me.TableLayoutPanel6.TabIndex = 2
        '
        'gbDocumentos
        '
        Me.gbDocumentos.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.gbDocumentos.Controls.Add(Me.dgDocumentos)
        Me.gbDocumentos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbDocumentos.Location = New System.Drawing.Point(3, 3)
        Me.gbDocumentos.Name = "gbDocumentos"
        Me.gbDocumentos.Size = New System.Drawing.Size(535, 441)
        Me.gbDocumentos.TabIndex = 14
        Me.gbDocumentos.TabStop = False
        Me.gbDocumentos.Text = "Documentos en Caja"
        '
        'dgDocumentos
        '
        Me.dgDocumentos.AllowUserToOrderColumns = True
        Me.dgDocumentos.AllowUserToResizeRows = False
        Me.dgDocumentos.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        DataGridViewCellStyle222.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle222.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle222.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle222.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle222.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle222.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle222.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgDocumentos.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle222
        Me.dgDocumentos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgDocumentos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5})
        DataGridViewCellStyle223.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle223.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle223.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle223.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle223.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle223.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle223.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgDocumentos.DefaultCellStyle = DataGridViewCellStyle223
        Me.dgDocumentos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgDocumentos.Location = New System.Drawing.Point(3, 16)
        Me.dgDocumentos.Name = "dgDocumentos"
        DataGridViewCellStyle224.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle224.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle224.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle224.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle224.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle224.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle224.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgDocumentos.RowHeadersDefaultCellStyle = DataGridViewCellStyle224
        Me.dgDocumentos.RowHeadersVisible = False
        Me.dgDocumentos.Size = New System.Drawing.Size(529, 422)
        Me.dgDocumentos.TabIndex = 1
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Seleccionado"
        DataGridViewCellStyle225.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle225.NullValue = "False"
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle225
        Me.DataGridViewTextBoxColumn3.HeaderText = "Pasar"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewTextBoxColumn3.Width = 50
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "DescripcionTipoPago"
        DataGridViewCellStyle226.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle226.NullValue = Nothing
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle226
        Me.DataGridViewTextBoxColumn4.HeaderText = "Tipo Pago"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.Width = 150
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "Monto"
        DataGridViewCellStyle227.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle227.Format = "N2"
        DataGridViewCellStyle227.NullValue = Nothing
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle227
        Me.DataGridViewTextBoxColumn5.HeaderText = "Monto"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.Width = 90
        '
        'TableLayoutPanel7
        '
        Me.TableLayoutPanel7.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.TableLayoutPanel7.ColumnCount = 2
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 71.58878!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 28.41121!))
        Me.TableLayoutPanel7.Controls.Add(Me.Label2, 0, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.txtTotalDoc, 1, 0)
        Me.TableLayoutPanel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel7.Location = New System.Drawing.Point(3, 450)
        Me.TableLayoutPanel7.Name = "TableLayoutPanel7"
        Me.TableLayoutPanel7.RowCount = 1
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel7.Size = New System.Drawing.Size(535, 29)
        Me.TableLayoutPanel7.TabIndex = 15
        '
        'Label2
        '
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(312, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(68, 13)
        Me.Label2.TabIndex = 29
        Me.Label2.Text = "Total Pase"
        '
        'txtTotalDoc
        '
        Me.txtTotalDoc.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTotalDoc.BackColor = System.Drawing.Color.White
        Me.txtTotalDoc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTotalDoc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalDoc.Location = New System.Drawing.Point(386, 4)
        Me.txtTotalDoc.Name = "txtTotalDoc"
        Me.txtTotalDoc.ReadOnly = True
        Me.txtTotalDoc.Size = New System.Drawing.Size(146, 21)
        Me.txtTotalDoc.TabIndex = 32
        Me.txtTotalDoc.Text = "0"
        Me.txtTotalDoc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnCierre
        '
        Me.btnCierre.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btnCierre.Image = CType(resources.GetObject("btnCierre.Image"), System.Drawing.Image)
        Me.btnCierre.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCierre.Location = New System.Drawing.Point(4, 2)
        Me.btnCierre.Name = "btnCierre"
        Me.btnCierre.Size = New System.Drawing.Size(121, 35)
        Me.btnCierre.TabIndex = 16
        Me.btnCierre.Text = "Cierre Caja"
        Me.btnCierre.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCierre.UseVisualStyleBackColor = False
        '
        'btnPase
        '
        Me.btnPase.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btnPase.Image = CType(resources.GetObject("btnPase.Image"), System.Drawing.Image)
        Me.btnPase.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPase.Location = New System.Drawing.Point(131, 2)
        Me.btnPase.Name = "btnPase"
        Me.btnPase.Size = New System.Drawing.Size(120, 36)
        Me.btnPase.TabIndex = 14
        Me.btnPase.Text = "Pase Tesoreria"
        Me.btnPase.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnPase.UseVisualStyleBackColor = False
        '
        'Column2
        '
        Me.Column2.DataPropertyName = "Monto"
        DataGridViewCellStyle228.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle228.Format = "N2"
        DataGridViewCellStyle228.NullValue = Nothing
        Me.Column2.DefaultCellStyle = DataGridViewCellStyle228
        Me.Column2.HeaderText = "Monto"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Width = 110
        '
        'Column1
        '
        Me.Column1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Column1.DataPropertyName = "DescripcionTipoPago"
        Me.Column1.HeaderText = "Tipo"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Monto"
        DataGridViewCellStyle229.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle229.Format = "N2"
        DataGridViewCellStyle229.NullValue = Nothing
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle229
        Me.DataGridViewTextBoxColumn2.HeaderText = "Monto"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 120
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "FechaPase"
        Me.DataGridViewTextBoxColumn1.HeaderText = "Fecha/Hora Pase"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 130
        '
        'frmCuadreCaja
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(563, 560)
        Me.Controls.Add(Me.tabCuadreCaja)
        Me.Controls.Add(Me.btnPase)
        Me.Controls.Add(Me.btnCierre)
        Me.MinimumSize = New System.Drawing.Size(569, 588)
        Me.Name = "frmCuadreCaja"
        Me.Text = "Cuadre de Caja"
        Me.tabCuadreCaja.ResumeLayout(False)
        Me.tabGeneral.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.gbPases.ResumeLayout(False)
        CType(Me.dgPasesATesoreria, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbMovimientos.ResumeLayout(False)
        CType(Me.dgMovimientos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel9.ResumeLayout(False)
        Me.TableLayoutPanel9.PerformLayout()
        Me.gbDatos.ResumeLayout(False)
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        Me.tabEfectivo.ResumeLayout(False)
        Me.tblpEfectivo.ResumeLayout(False)
        Me.TableLayoutPanel10.ResumeLayout(False)
        Me.TableLayoutPanel10.PerformLayout()
        Me.gbEfectivo.ResumeLayout(False)
        CType(Me.dgEfectivo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabCheques.ResumeLayout(False)
        Me.tblpDocumentos.ResumeLayout(False)
        Me.gbTarjetaCred.ResumeLayout(False)
        CType(Me.dgTarjetaCred, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel13.ResumeLayout(False)
        Me.TableLayoutPanel13.PerformLayout()
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.TableLayoutPanel5.PerformLayout()
        Me.TableLayoutPanel11.ResumeLayout(False)
        Me.TableLayoutPanel11.PerformLayout()
        Me.dbTarjetaDeb.ResumeLayout(False)
        CType(Me.dgTarjetaDeb, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbCheques.ResumeLayout(False)
        CType(Me.dgCheques, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabCestaT.ResumeLayout(False)
        Me.tblpCestaT.ResumeLayout(False)
        Me.gbCestaT.ResumeLayout(False)
        CType(Me.dgCestaT, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel8.ResumeLayout(False)
        Me.TableLayoutPanel8.PerformLayout()
        Me.tabDocumentos.ResumeLayout(False)
        Me.TableLayoutPanel6.ResumeLayout(False)
        Me.gbDocumentos.ResumeLayout(False)
        CType(Me.dgDocumentos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel7.ResumeLayout(False)
        Me.TableLayoutPanel7.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
