<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAgregarProductoOC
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.MenuInsertarSuprimir1 = New Presentacion.Plantilla.MenuInsertarSuprimir()
        Me.dgProductos = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CantFarm = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.rbtnTodos = New System.Windows.Forms.RadioButton()
        Me.rbtnDiasProm = New System.Windows.Forms.RadioButton()
        Me.rbtnEmp = New System.Windows.Forms.RadioButton()
        Me.rbtnUfi = New System.Windows.Forms.RadioButton()
        Me.rbtnDctoUfi = New System.Windows.Forms.RadioButton()
        Me.rbtnDctoCom = New System.Windows.Forms.RadioButton()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.lblCodigoBarra = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.lblPrincipoActivo = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.lblFiltrados = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.lblAgregados = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.lblUmf = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.lblOriginal = New System.Windows.Forms.ToolStripLabel()
        Me.cmbFabricante = New System.Windows.Forms.ToolStripComboBox()
        Me.lblFabricante = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.lblAcumDiasProm = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.lblPendienteDiasProm = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.dgProductos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 60.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.MenuInsertarSuprimir1, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.dgProductos, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.GroupBox2, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.ToolStrip1, 0, 1)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1134, 561)
        Me.TableLayoutPanel1.TabIndex = 3
        '
        'MenuInsertarSuprimir1
        '
        Me.MenuInsertarSuprimir1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MenuInsertarSuprimir1.Location = New System.Drawing.Point(3, 510)
        Me.MenuInsertarSuprimir1.MinimumSize = New System.Drawing.Size(400, 40)
        Me.MenuInsertarSuprimir1.Name = "MenuInsertarSuprimir1"
        Me.MenuInsertarSuprimir1.Size = New System.Drawing.Size(674, 48)
        Me.MenuInsertarSuprimir1.TabIndex = 1
        '
        'dgProductos
        '
        Me.dgProductos.AllowUserToAddRows = False
        Me.dgProductos.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.dgProductos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgProductos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.CantFarm, Me.Column5, Me.Column3, Me.Column4, Me.Column10, Me.Column6, Me.Column7, Me.Column8, Me.Column2, Me.Column9})
        Me.TableLayoutPanel1.SetColumnSpan(Me.dgProductos, 2)
        Me.dgProductos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgProductos.Location = New System.Drawing.Point(3, 3)
        Me.dgProductos.Name = "dgProductos"
        Me.dgProductos.RowHeadersVisible = False
        Me.dgProductos.Size = New System.Drawing.Size(1128, 476)
        Me.dgProductos.TabIndex = 2
        '
        'Column1
        '
        Me.Column1.DataPropertyName = "ProductoDescripcion"
        Me.Column1.HeaderText = "Producto"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Width = 350
        '
        'CantFarm
        '
        Me.CantFarm.DataPropertyName = "Existencia"
        DataGridViewCellStyle1.Format = "n0"
        Me.CantFarm.DefaultCellStyle = DataGridViewCellStyle1
        Me.CantFarm.HeaderText = "ExistFarm"
        Me.CantFarm.Name = "CantFarm"
        Me.CantFarm.ReadOnly = True
        Me.CantFarm.Width = 75
        '
        'Column5
        '
        Me.Column5.DataPropertyName = "Inventario"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle2.Format = "n0"
        Me.Column5.DefaultCellStyle = DataGridViewCellStyle2
        Me.Column5.HeaderText = "ExistProv"
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        Me.Column5.Width = 75
        '
        'Column3
        '
        Me.Column3.DataPropertyName = "CostoNeto"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.Format = "#,##0.00"
        Me.Column3.DefaultCellStyle = DataGridViewCellStyle3
        Me.Column3.HeaderText = "CostoNeto"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.Width = 75
        '
        'Column4
        '
        Me.Column4.DataPropertyName = "DctoUfi"
        Me.Column4.HeaderText = "DctoUfi"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        Me.Column4.Width = 75
        '
        'Column10
        '
        Me.Column10.DataPropertyName = "DctoCom"
        Me.Column10.HeaderText = "DctoCom"
        Me.Column10.Name = "Column10"
        Me.Column10.ReadOnly = True
        Me.Column10.Width = 75
        '
        'Column6
        '
        Me.Column6.DataPropertyName = "DctoAdi"
        Me.Column6.HeaderText = "DctoAdic"
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        Me.Column6.Width = 75
        '
        'Column7
        '
        Me.Column7.DataPropertyName = "DctoEmp"
        Me.Column7.HeaderText = "DctoEmp"
        Me.Column7.Name = "Column7"
        Me.Column7.ReadOnly = True
        Me.Column7.Width = 75
        '
        'Column8
        '
        Me.Column8.DataPropertyName = "CantidadEmp"
        Me.Column8.HeaderText = "CantEmp"
        Me.Column8.Name = "Column8"
        Me.Column8.ReadOnly = True
        Me.Column8.Width = 75
        '
        'Column2
        '
        Me.Column2.DataPropertyName = "DiasCred"
        Me.Column2.HeaderText = "DiasCred"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Width = 75
        '
        'Column9
        '
        Me.Column9.DataPropertyName = "Pedido"
        Me.Column9.HeaderText = "Pedido"
        Me.Column9.Name = "Column9"
        Me.Column9.Width = 75
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.GroupBox2.Controls.Add(Me.TableLayoutPanel2)
        Me.GroupBox2.Location = New System.Drawing.Point(683, 510)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBox2.Size = New System.Drawing.Size(448, 40)
        Me.GroupBox2.TabIndex = 6
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Ofertas:"
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.TableLayoutPanel2.ColumnCount = 6
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.06803!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 23.69338!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 28.223!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 27.89116!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 81.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 81.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.rbtnTodos, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.rbtnDiasProm, 5, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.rbtnEmp, 4, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.rbtnUfi, 3, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.rbtnDctoUfi, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.rbtnDctoCom, 2, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 13)
        Me.TableLayoutPanel2.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(448, 23)
        Me.TableLayoutPanel2.TabIndex = 3
        '
        'rbtnTodos
        '
        Me.rbtnTodos.AutoSize = True
        Me.rbtnTodos.Checked = True
        Me.rbtnTodos.Location = New System.Drawing.Point(3, 3)
        Me.rbtnTodos.Name = "rbtnTodos"
        Me.rbtnTodos.Size = New System.Drawing.Size(50, 17)
        Me.rbtnTodos.TabIndex = 0
        Me.rbtnTodos.TabStop = True
        Me.rbtnTodos.Text = "Todo"
        Me.rbtnTodos.UseVisualStyleBackColor = True
        '
        'rbtnDiasProm
        '
        Me.rbtnDiasProm.AutoSize = True
        Me.rbtnDiasProm.Location = New System.Drawing.Point(367, 3)
        Me.rbtnDiasProm.Name = "rbtnDiasProm"
        Me.rbtnDiasProm.Size = New System.Drawing.Size(68, 17)
        Me.rbtnDiasProm.TabIndex = 3
        Me.rbtnDiasProm.TabStop = True
        Me.rbtnDiasProm.Text = "DiasCred"
        Me.rbtnDiasProm.UseVisualStyleBackColor = True
        '
        'rbtnEmp
        '
        Me.rbtnEmp.AutoSize = True
        Me.rbtnEmp.Location = New System.Drawing.Point(286, 3)
        Me.rbtnEmp.Name = "rbtnEmp"
        Me.rbtnEmp.Size = New System.Drawing.Size(69, 17)
        Me.rbtnEmp.TabIndex = 2
        Me.rbtnEmp.Text = "DctoEmp"
        Me.rbtnEmp.UseVisualStyleBackColor = True
        '
        'rbtnUfi
        '
        Me.rbtnUfi.AutoSize = True
        Me.rbtnUfi.Location = New System.Drawing.Point(207, 3)
        Me.rbtnUfi.Name = "rbtnUfi"
        Me.rbtnUfi.Size = New System.Drawing.Size(72, 17)
        Me.rbtnUfi.TabIndex = 1
        Me.rbtnUfi.Text = "DctoAdic."
        Me.rbtnUfi.UseVisualStyleBackColor = True
        '
        'rbtnDctoUfi
        '
        Me.rbtnDctoUfi.AutoSize = True
        Me.rbtnDctoUfi.Location = New System.Drawing.Point(60, 3)
        Me.rbtnDctoUfi.Name = "rbtnDctoUfi"
        Me.rbtnDctoUfi.Size = New System.Drawing.Size(61, 17)
        Me.rbtnDctoUfi.TabIndex = 4
        Me.rbtnDctoUfi.TabStop = True
        Me.rbtnDctoUfi.Text = "DctoUfi"
        Me.rbtnDctoUfi.UseVisualStyleBackColor = True
        '
        'rbtnDctoCom
        '
        Me.rbtnDctoCom.AutoSize = True
        Me.rbtnDctoCom.Location = New System.Drawing.Point(127, 3)
        Me.rbtnDctoCom.Name = "rbtnDctoCom"
        Me.rbtnDctoCom.Size = New System.Drawing.Size(69, 17)
        Me.rbtnDctoCom.TabIndex = 5
        Me.rbtnDctoCom.TabStop = True
        Me.rbtnDctoCom.Text = "DctoCom"
        Me.rbtnDctoCom.UseVisualStyleBackColor = True
        '
        'ToolStrip1
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.ToolStrip1, 2)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lblCodigoBarra, Me.ToolStripSeparator6, Me.lblPrincipoActivo, Me.ToolStripSeparator7, Me.lblFiltrados, Me.ToolStripSeparator2, Me.lblAgregados, Me.ToolStripSeparator1, Me.lblUmf, Me.ToolStripSeparator3, Me.lblOriginal, Me.ToolStripLabel1, Me.cmbFabricante, Me.lblFabricante, Me.ToolStripSeparator4, Me.lblAcumDiasProm, Me.ToolStripSeparator5, Me.lblPendienteDiasProm})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 482)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1134, 25)
        Me.ToolStrip1.TabIndex = 7
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'lblCodigoBarra
        '
        Me.lblCodigoBarra.Name = "lblCodigoBarra"
        Me.lblCodigoBarra.Size = New System.Drawing.Size(28, 22)
        Me.lblCodigoBarra.Text = "C.B:"
        Me.lblCodigoBarra.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 25)
        '
        'lblPrincipoActivo
        '
        Me.lblPrincipoActivo.Name = "lblPrincipoActivo"
        Me.lblPrincipoActivo.Size = New System.Drawing.Size(28, 22)
        Me.lblPrincipoActivo.Text = "P.A:"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 25)
        '
        'lblFiltrados
        '
        Me.lblFiltrados.Name = "lblFiltrados"
        Me.lblFiltrados.Size = New System.Drawing.Size(55, 22)
        Me.lblFiltrados.Text = "Filtrados:"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'lblAgregados
        '
        Me.lblAgregados.Name = "lblAgregados"
        Me.lblAgregados.Size = New System.Drawing.Size(67, 22)
        Me.lblAgregados.Text = "Agregados:"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'lblUmf
        '
        Me.lblUmf.Name = "lblUmf"
        Me.lblUmf.Size = New System.Drawing.Size(33, 22)
        Me.lblUmf.Text = "Umf:"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'lblOriginal
        '
        Me.lblOriginal.Name = "lblOriginal"
        Me.lblOriginal.Size = New System.Drawing.Size(52, 22)
        Me.lblOriginal.Text = "Original:"
        '
        'cmbFabricante
        '
        Me.cmbFabricante.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.cmbFabricante.Name = "cmbFabricante"
        Me.cmbFabricante.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbFabricante.Size = New System.Drawing.Size(200, 25)
        '
        'lblFabricante
        '
        Me.lblFabricante.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.lblFabricante.Name = "lblFabricante"
        Me.lblFabricante.Size = New System.Drawing.Size(71, 22)
        Me.lblFabricante.Text = "Laboratorio:"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
        '
        'lblAcumDiasProm
        '
        Me.lblAcumDiasProm.Enabled = False
        Me.lblAcumDiasProm.Name = "lblAcumDiasProm"
        Me.lblAcumDiasProm.Size = New System.Drawing.Size(71, 22)
        Me.lblAcumDiasProm.Text = "A. DiasCred:"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 25)
        '
        'lblPendienteDiasProm
        '
        Me.lblPendienteDiasProm.Name = "lblPendienteDiasProm"
        Me.lblPendienteDiasProm.Size = New System.Drawing.Size(70, 22)
        Me.lblPendienteDiasProm.Text = "P. DiasCred:"
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(88, 22)
        Me.ToolStripLabel1.Text = "ToolStripLabel1"
        '
        'frmAgregarProductoOC
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(1134, 561)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.MinimumSize = New System.Drawing.Size(1000, 500)
        Me.Name = "frmAgregarProductoOC"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.dgProductos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MenuInsertarSuprimir1 As Plantilla.MenuInsertarSuprimir
    Friend WithEvents dgProductos As System.Windows.Forms.DataGridView
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents rbtnTodos As System.Windows.Forms.RadioButton
    Friend WithEvents rbtnUfi As System.Windows.Forms.RadioButton
    Friend WithEvents rbtnEmp As System.Windows.Forms.RadioButton
    Friend WithEvents rbtnDiasProm As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents lblUmf As System.Windows.Forms.ToolStripLabel
    Friend WithEvents lblOriginal As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmbFabricante As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents lblFabricante As System.Windows.Forms.ToolStripLabel
    Friend WithEvents lblFiltrados As System.Windows.Forms.ToolStripLabel
    Friend WithEvents lblAgregados As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents lblAcumDiasProm As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents lblPendienteDiasProm As System.Windows.Forms.ToolStripLabel
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CantFarm As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents rbtnDctoUfi As System.Windows.Forms.RadioButton
    Friend WithEvents rbtnDctoCom As System.Windows.Forms.RadioButton
    Friend WithEvents lblCodigoBarra As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents lblPrincipoActivo As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
End Class
