<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAsignarDctoLote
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.chkRegulado = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbTipo = New System.Windows.Forms.ComboBox()
        Me.chkTipoProd = New System.Windows.Forms.CheckBox()
        Me.gpDescuentos = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel()
        Me.infoDescuento = New System.Windows.Forms.StatusStrip()
        Me.InfoTipoDesc = New System.Windows.Forms.ToolStripStatusLabel()
        Me.valorInfoTipoDesc = New System.Windows.Forms.ToolStripStatusLabel()
        Me.infoUniEmpaque = New System.Windows.Forms.ToolStripStatusLabel()
        Me.valorinfoUniEmpaque = New System.Windows.Forms.ToolStripStatusLabel()
        Me.dgDescuentos = New System.Windows.Forms.DataGridView()
        Me.Column11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblProveedor = New System.Windows.Forms.Label()
        Me.MenuAceptarCancelar1 = New Presentacion.Plantilla.MenuAceptarCancelar()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.gpDescuentos.SuspendLayout()
        Me.TableLayoutPanel6.SuspendLayout()
        Me.infoDescuento.SuspendLayout()
        CType(Me.dgDescuentos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 317.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.GroupBox1, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.gpDescuentos, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label4, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lblProveedor, 1, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 24)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 368.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(393, 502)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.TableLayoutPanel1.SetColumnSpan(Me.GroupBox1, 2)
        Me.GroupBox1.Controls.Add(Me.TableLayoutPanel2)
        Me.GroupBox1.Location = New System.Drawing.Point(3, 28)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(387, 69)
        Me.GroupBox1.TabIndex = 11
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Asignar Por"
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.AutoSize = True
        Me.TableLayoutPanel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.TableLayoutPanel2.ColumnCount = 3
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.70175!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 69.29825!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 49.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.chkRegulado, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label1, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.cmbTipo, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.chkTipoProd, 2, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(3, 16)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 2
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 52.72727!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 47.27273!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(381, 50)
        Me.TableLayoutPanel2.TabIndex = 14
        '
        'chkRegulado
        '
        Me.chkRegulado.AutoSize = True
        Me.chkRegulado.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.TableLayoutPanel2.SetColumnSpan(Me.chkRegulado, 2)
        Me.chkRegulado.Location = New System.Drawing.Point(3, 29)
        Me.chkRegulado.Name = "chkRegulado"
        Me.chkRegulado.Size = New System.Drawing.Size(149, 17)
        Me.chkRegulado.TabIndex = 18
        Me.chkRegulado.Text = "Aplicar a Prod. Regulados"
        Me.chkRegulado.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(3, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(89, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Tipo de Producto"
        '
        'cmbTipo
        '
        Me.cmbTipo.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbTipo.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbTipo.FormattingEnabled = True
        Me.cmbTipo.Location = New System.Drawing.Point(104, 3)
        Me.cmbTipo.Name = "cmbTipo"
        Me.cmbTipo.Size = New System.Drawing.Size(224, 21)
        Me.cmbTipo.TabIndex = 7
        '
        'chkTipoProd
        '
        Me.chkTipoProd.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkTipoProd.AutoSize = True
        Me.chkTipoProd.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.chkTipoProd.Location = New System.Drawing.Point(348, 6)
        Me.chkTipoProd.Name = "chkTipoProd"
        Me.chkTipoProd.Size = New System.Drawing.Size(15, 14)
        Me.chkTipoProd.TabIndex = 14
        Me.chkTipoProd.UseVisualStyleBackColor = False
        Me.chkTipoProd.Visible = False
        '
        'gpDescuentos
        '
        Me.gpDescuentos.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.TableLayoutPanel1.SetColumnSpan(Me.gpDescuentos, 2)
        Me.gpDescuentos.Controls.Add(Me.TableLayoutPanel6)
        Me.gpDescuentos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gpDescuentos.Location = New System.Drawing.Point(3, 103)
        Me.gpDescuentos.Name = "gpDescuentos"
        Me.gpDescuentos.Size = New System.Drawing.Size(387, 396)
        Me.gpDescuentos.TabIndex = 10
        Me.gpDescuentos.TabStop = False
        Me.gpDescuentos.Text = "Descuentos Proveedor"
        '
        'TableLayoutPanel6
        '
        Me.TableLayoutPanel6.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.TableLayoutPanel6.ColumnCount = 1
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel6.Controls.Add(Me.infoDescuento, 0, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.dgDescuentos, 0, 0)
        Me.TableLayoutPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel6.Location = New System.Drawing.Point(3, 16)
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        Me.TableLayoutPanel6.RowCount = 2
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel6.Size = New System.Drawing.Size(381, 377)
        Me.TableLayoutPanel6.TabIndex = 1
        '
        'infoDescuento
        '
        Me.infoDescuento.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.infoDescuento.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.InfoTipoDesc, Me.valorInfoTipoDesc, Me.infoUniEmpaque, Me.valorinfoUniEmpaque})
        Me.infoDescuento.Location = New System.Drawing.Point(0, 355)
        Me.infoDescuento.Name = "infoDescuento"
        Me.infoDescuento.Size = New System.Drawing.Size(381, 22)
        Me.infoDescuento.TabIndex = 4
        Me.infoDescuento.Text = "StatusStrip1"
        '
        'InfoTipoDesc
        '
        Me.InfoTipoDesc.Name = "InfoTipoDesc"
        Me.InfoTipoDesc.Size = New System.Drawing.Size(34, 17)
        Me.InfoTipoDesc.Text = "Tipo:"
        '
        'valorInfoTipoDesc
        '
        Me.valorInfoTipoDesc.Name = "valorInfoTipoDesc"
        Me.valorInfoTipoDesc.Size = New System.Drawing.Size(0, 17)
        '
        'infoUniEmpaque
        '
        Me.infoUniEmpaque.Name = "infoUniEmpaque"
        Me.infoUniEmpaque.Size = New System.Drawing.Size(35, 17)
        Me.infoUniEmpaque.Text = "Unid:"
        '
        'valorinfoUniEmpaque
        '
        Me.valorinfoUniEmpaque.Name = "valorinfoUniEmpaque"
        Me.valorinfoUniEmpaque.Size = New System.Drawing.Size(0, 17)
        '
        'dgDescuentos
        '
        Me.dgDescuentos.AllowUserToAddRows = False
        Me.dgDescuentos.AllowUserToResizeRows = False
        Me.dgDescuentos.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.dgDescuentos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgDescuentos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column11, Me.Column15})
        Me.dgDescuentos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgDescuentos.Location = New System.Drawing.Point(3, 3)
        Me.dgDescuentos.Name = "dgDescuentos"
        Me.dgDescuentos.RowHeadersVisible = False
        Me.dgDescuentos.Size = New System.Drawing.Size(375, 349)
        Me.dgDescuentos.TabIndex = 0
        '
        'Column11
        '
        Me.Column11.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Column11.DataPropertyName = "Descripcion"
        Me.Column11.HeaderText = "Dcto Prod"
        Me.Column11.Name = "Column11"
        Me.Column11.ReadOnly = True
        '
        'Column15
        '
        Me.Column15.DataPropertyName = "Valor"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle1.Format = "N2"
        DataGridViewCellStyle1.NullValue = Nothing
        Me.Column15.DefaultCellStyle = DataGridViewCellStyle1
        Me.Column15.HeaderText = "Porc."
        Me.Column15.Name = "Column15"
        Me.Column15.Width = 60
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(3, 12)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(69, 13)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "Proveedor:"
        '
        'lblProveedor
        '
        Me.lblProveedor.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblProveedor.AutoSize = True
        Me.lblProveedor.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lblProveedor.Location = New System.Drawing.Point(79, 12)
        Me.lblProveedor.Name = "lblProveedor"
        Me.lblProveedor.Size = New System.Drawing.Size(44, 13)
        Me.lblProveedor.TabIndex = 13
        Me.lblProveedor.Text = "Nombre"
        '
        'MenuAceptarCancelar1
        '
        Me.MenuAceptarCancelar1.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.MenuAceptarCancelar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.MenuAceptarCancelar1.Location = New System.Drawing.Point(0, 0)
        Me.MenuAceptarCancelar1.Name = "MenuAceptarCancelar1"
        Me.MenuAceptarCancelar1.Size = New System.Drawing.Size(393, 24)
        Me.MenuAceptarCancelar1.TabIndex = 1
        '
        'frmAsignarDctoLote
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(393, 526)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.MenuAceptarCancelar1)
        Me.MaximizeBox = False
        Me.Name = "frmAsignarDctoLote"
        Me.Text = "Descuentos Proveedor"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.gpDescuentos.ResumeLayout(False)
        Me.TableLayoutPanel6.ResumeLayout(False)
        Me.TableLayoutPanel6.PerformLayout()
        Me.infoDescuento.ResumeLayout(False)
        Me.infoDescuento.PerformLayout()
        CType(Me.dgDescuentos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents MenuAceptarCancelar1 As Presentacion.Plantilla.MenuAceptarCancelar
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbTipo As System.Windows.Forms.ComboBox
    Friend WithEvents chkTipoProd As System.Windows.Forms.CheckBox
    Friend WithEvents gpDescuentos As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel6 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents infoDescuento As System.Windows.Forms.StatusStrip
    Friend WithEvents InfoTipoDesc As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents valorInfoTipoDesc As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents infoUniEmpaque As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents valorinfoUniEmpaque As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents dgDescuentos As System.Windows.Forms.DataGridView
    Friend WithEvents Column11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblProveedor As System.Windows.Forms.Label
    Friend WithEvents chkRegulado As System.Windows.Forms.CheckBox
End Class
