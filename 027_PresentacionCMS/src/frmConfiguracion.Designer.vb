<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmConfiguracion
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
        Me.tabConfiguracion = New System.Windows.Forms.TabControl()
        Me.MMS = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.dgValProductos = New System.Windows.Forms.DataGridView()
        Me.colValorProd = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgProductos = New System.Windows.Forms.DataGridView()
        Me.colIdSistemaProd = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCodigoProd = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colDescripcionProd = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colMultiValorProd = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.SDS = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.dgValVentas = New System.Windows.Forms.DataGridView()
        Me.colValorVent = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgVentas = New System.Windows.Forms.DataGridView()
        Me.colIdSistemaVent = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCodigoVent = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colDescripcionVent = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colMultiValorVent = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.FMS = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.dgValFinanzas = New System.Windows.Forms.DataGridView()
        Me.colValorFina = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgFinanzas = New System.Windows.Forms.DataGridView()
        Me.colIdSistemaFina = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCodigoFina = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colDescripcionFina = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colMultiValorFina = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.CMS = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.dgValMantenimiento = New System.Windows.Forms.DataGridView()
        Me.colValorMant = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgMantenimiento = New System.Windows.Forms.DataGridView()
        Me.colIdSistemaMant = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCodigoMant = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colDescripcionMant = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colMultiValorMant = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.RALBETO = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel()
        Me.dgValSeguridad = New System.Windows.Forms.DataGridView()
        Me.colValorSeg = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgSeguridad = New System.Windows.Forms.DataGridView()
        Me.colIdSistemaSeg = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCodigoSeg = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colDescripcionSeg = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colMultiValorSeg = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.MenuGuardarCancelar1 = New Presentacion.Plantilla.MenuGuardarCancelar()
        Me.tabConfiguracion.SuspendLayout()
        Me.MMS.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.dgValProductos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgProductos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SDS.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        CType(Me.dgValVentas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgVentas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FMS.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        CType(Me.dgValFinanzas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgFinanzas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CMS.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        CType(Me.dgValMantenimiento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgMantenimiento, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RALBETO.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        CType(Me.dgValSeguridad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgSeguridad, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tabConfiguracion
        '
        Me.tabConfiguracion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.tabConfiguracion.Controls.Add(Me.MMS)
        Me.tabConfiguracion.Controls.Add(Me.SDS)
        Me.tabConfiguracion.Controls.Add(Me.FMS)
        Me.tabConfiguracion.Controls.Add(Me.CMS)
        Me.tabConfiguracion.Controls.Add(Me.RALBETO)
        Me.tabConfiguracion.Location = New System.Drawing.Point(5, 30)
        Me.tabConfiguracion.Name = "tabConfiguracion"
        Me.tabConfiguracion.SelectedIndex = 0
        Me.tabConfiguracion.Size = New System.Drawing.Size(783, 510)
        Me.tabConfiguracion.TabIndex = 0
        '
        'MMS
        '
        Me.MMS.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.MMS.Controls.Add(Me.TableLayoutPanel1)
        Me.MMS.Location = New System.Drawing.Point(4, 22)
        Me.MMS.Name = "MMS"
        Me.MMS.Size = New System.Drawing.Size(775, 484)
        Me.MMS.TabIndex = 5
        Me.MMS.Text = "Productos"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 71.78153!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 28.21847!))
        Me.TableLayoutPanel1.Controls.Add(Me.dgValProductos, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.dgProductos, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(775, 484)
        Me.TableLayoutPanel1.TabIndex = 3
        '
        'dgValProductos
        '
        Me.dgValProductos.AllowUserToAddRows = False
        Me.dgValProductos.AllowUserToResizeRows = False
        Me.dgValProductos.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.dgValProductos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgValProductos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colValorProd})
        Me.dgValProductos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgValProductos.Location = New System.Drawing.Point(559, 3)
        Me.dgValProductos.MultiSelect = False
        Me.dgValProductos.Name = "dgValProductos"
        Me.dgValProductos.RowHeadersVisible = False
        Me.dgValProductos.Size = New System.Drawing.Size(213, 478)
        Me.dgValProductos.TabIndex = 1
        '
        'colValorProd
        '
        Me.colValorProd.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colValorProd.DataPropertyName = "Valor"
        Me.colValorProd.HeaderText = "Valores"
        Me.colValorProd.Name = "colValorProd"
        '
        'dgProductos
        '
        Me.dgProductos.AllowUserToAddRows = False
        Me.dgProductos.AllowUserToResizeRows = False
        Me.dgProductos.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.dgProductos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgProductos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colIdSistemaProd, Me.colCodigoProd, Me.colDescripcionProd, Me.colMultiValorProd})
        Me.dgProductos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgProductos.Location = New System.Drawing.Point(3, 3)
        Me.dgProductos.MultiSelect = False
        Me.dgProductos.Name = "dgProductos"
        Me.dgProductos.RowHeadersVisible = False
        Me.dgProductos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgProductos.Size = New System.Drawing.Size(550, 478)
        Me.dgProductos.TabIndex = 0
        '
        'colIdSistemaProd
        '
        Me.colIdSistemaProd.DataPropertyName = "IdSistema"
        Me.colIdSistemaProd.HeaderText = "IdSistema"
        Me.colIdSistemaProd.Name = "colIdSistemaProd"
        Me.colIdSistemaProd.ReadOnly = True
        Me.colIdSistemaProd.Visible = False
        '
        'colCodigoProd
        '
        Me.colCodigoProd.DataPropertyName = "Codigo"
        Me.colCodigoProd.HeaderText = "Codigo"
        Me.colCodigoProd.Name = "colCodigoProd"
        Me.colCodigoProd.ReadOnly = True
        Me.colCodigoProd.Width = 150
        '
        'colDescripcionProd
        '
        Me.colDescripcionProd.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colDescripcionProd.DataPropertyName = "Descripcion"
        Me.colDescripcionProd.HeaderText = "Descripcion"
        Me.colDescripcionProd.Name = "colDescripcionProd"
        Me.colDescripcionProd.ReadOnly = True
        '
        'colMultiValorProd
        '
        Me.colMultiValorProd.DataPropertyName = "MultiValor"
        Me.colMultiValorProd.HeaderText = "MultiValor"
        Me.colMultiValorProd.Name = "colMultiValorProd"
        Me.colMultiValorProd.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colMultiValorProd.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.colMultiValorProd.Width = 80
        '
        'SDS
        '
        Me.SDS.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.SDS.Controls.Add(Me.TableLayoutPanel2)
        Me.SDS.Location = New System.Drawing.Point(4, 22)
        Me.SDS.Name = "SDS"
        Me.SDS.Size = New System.Drawing.Size(775, 484)
        Me.SDS.TabIndex = 6
        Me.SDS.Text = "Ventas y Distribucion"
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 71.78153!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 28.21847!))
        Me.TableLayoutPanel2.Controls.Add(Me.dgValVentas, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.dgVentas, 0, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(775, 484)
        Me.TableLayoutPanel2.TabIndex = 3
        '
        'dgValVentas
        '
        Me.dgValVentas.AllowUserToAddRows = False
        Me.dgValVentas.AllowUserToResizeRows = False
        Me.dgValVentas.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.dgValVentas.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgValVentas.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colValorVent})
        Me.dgValVentas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgValVentas.Location = New System.Drawing.Point(559, 3)
        Me.dgValVentas.MultiSelect = False
        Me.dgValVentas.Name = "dgValVentas"
        Me.dgValVentas.RowHeadersVisible = False
        Me.dgValVentas.Size = New System.Drawing.Size(213, 478)
        Me.dgValVentas.TabIndex = 1
        '
        'colValorVent
        '
        Me.colValorVent.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colValorVent.DataPropertyName = "Valor"
        Me.colValorVent.HeaderText = "Valores"
        Me.colValorVent.Name = "colValorVent"
        '
        'dgVentas
        '
        Me.dgVentas.AllowUserToAddRows = False
        Me.dgVentas.AllowUserToResizeRows = False
        Me.dgVentas.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.dgVentas.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgVentas.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colIdSistemaVent, Me.colCodigoVent, Me.colDescripcionVent, Me.colMultiValorVent})
        Me.dgVentas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgVentas.Location = New System.Drawing.Point(3, 3)
        Me.dgVentas.MultiSelect = False
        Me.dgVentas.Name = "dgVentas"
        Me.dgVentas.RowHeadersVisible = False
        Me.dgVentas.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgVentas.Size = New System.Drawing.Size(550, 478)
        Me.dgVentas.TabIndex = 0
        '
        'colIdSistemaVent
        '
        Me.colIdSistemaVent.DataPropertyName = "IdSistema"
        Me.colIdSistemaVent.HeaderText = "IdSistema"
        Me.colIdSistemaVent.Name = "colIdSistemaVent"
        Me.colIdSistemaVent.ReadOnly = True
        Me.colIdSistemaVent.Visible = False
        '
        'colCodigoVent
        '
        Me.colCodigoVent.DataPropertyName = "Codigo"
        Me.colCodigoVent.HeaderText = "Codigo"
        Me.colCodigoVent.Name = "colCodigoVent"
        Me.colCodigoVent.ReadOnly = True
        Me.colCodigoVent.Width = 150
        '
        'colDescripcionVent
        '
        Me.colDescripcionVent.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colDescripcionVent.DataPropertyName = "Descripcion"
        Me.colDescripcionVent.HeaderText = "Descripcion"
        Me.colDescripcionVent.Name = "colDescripcionVent"
        Me.colDescripcionVent.ReadOnly = True
        '
        'colMultiValorVent
        '
        Me.colMultiValorVent.DataPropertyName = "MultiValor"
        Me.colMultiValorVent.HeaderText = "MultiValor"
        Me.colMultiValorVent.Name = "colMultiValorVent"
        Me.colMultiValorVent.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colMultiValorVent.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.colMultiValorVent.Width = 80
        '
        'FMS
        '
        Me.FMS.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.FMS.Controls.Add(Me.TableLayoutPanel3)
        Me.FMS.Location = New System.Drawing.Point(4, 22)
        Me.FMS.Name = "FMS"
        Me.FMS.Size = New System.Drawing.Size(775, 484)
        Me.FMS.TabIndex = 2
        Me.FMS.Text = "Finanzas"
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.TableLayoutPanel3.ColumnCount = 2
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 71.78153!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 28.21847!))
        Me.TableLayoutPanel3.Controls.Add(Me.dgValFinanzas, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.dgFinanzas, 0, 0)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 1
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(775, 484)
        Me.TableLayoutPanel3.TabIndex = 2
        '
        'dgValFinanzas
        '
        Me.dgValFinanzas.AllowUserToAddRows = False
        Me.dgValFinanzas.AllowUserToResizeRows = False
        Me.dgValFinanzas.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.dgValFinanzas.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgValFinanzas.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colValorFina})
        Me.dgValFinanzas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgValFinanzas.Location = New System.Drawing.Point(559, 3)
        Me.dgValFinanzas.MultiSelect = False
        Me.dgValFinanzas.Name = "dgValFinanzas"
        Me.dgValFinanzas.RowHeadersVisible = False
        Me.dgValFinanzas.Size = New System.Drawing.Size(213, 478)
        Me.dgValFinanzas.TabIndex = 1
        '
        'colValorFina
        '
        Me.colValorFina.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colValorFina.DataPropertyName = "Valor"
        Me.colValorFina.HeaderText = "Valores"
        Me.colValorFina.Name = "colValorFina"
        '
        'dgFinanzas
        '
        Me.dgFinanzas.AllowUserToAddRows = False
        Me.dgFinanzas.AllowUserToResizeRows = False
        Me.dgFinanzas.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.dgFinanzas.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgFinanzas.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colIdSistemaFina, Me.colCodigoFina, Me.colDescripcionFina, Me.colMultiValorFina})
        Me.dgFinanzas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgFinanzas.Location = New System.Drawing.Point(3, 3)
        Me.dgFinanzas.MultiSelect = False
        Me.dgFinanzas.Name = "dgFinanzas"
        Me.dgFinanzas.RowHeadersVisible = False
        Me.dgFinanzas.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgFinanzas.Size = New System.Drawing.Size(550, 478)
        Me.dgFinanzas.TabIndex = 0
        '
        'colIdSistemaFina
        '
        Me.colIdSistemaFina.DataPropertyName = "IdSistema"
        Me.colIdSistemaFina.HeaderText = "IdSistema"
        Me.colIdSistemaFina.Name = "colIdSistemaFina"
        Me.colIdSistemaFina.ReadOnly = True
        Me.colIdSistemaFina.Visible = False
        '
        'colCodigoFina
        '
        Me.colCodigoFina.DataPropertyName = "Codigo"
        Me.colCodigoFina.HeaderText = "Codigo"
        Me.colCodigoFina.Name = "colCodigoFina"
        Me.colCodigoFina.ReadOnly = True
        Me.colCodigoFina.Width = 150
        '
        'colDescripcionFina
        '
        Me.colDescripcionFina.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colDescripcionFina.DataPropertyName = "Descripcion"
        Me.colDescripcionFina.HeaderText = "Descripcion"
        Me.colDescripcionFina.Name = "colDescripcionFina"
        Me.colDescripcionFina.ReadOnly = True
        '
        'colMultiValorFina
        '
        Me.colMultiValorFina.DataPropertyName = "MultiValor"
        Me.colMultiValorFina.HeaderText = "MultiValor"
        Me.colMultiValorFina.Name = "colMultiValorFina"
        Me.colMultiValorFina.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colMultiValorFina.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.colMultiValorFina.Width = 80
        '
        'CMS
        '
        Me.CMS.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.CMS.Controls.Add(Me.TableLayoutPanel4)
        Me.CMS.Location = New System.Drawing.Point(4, 22)
        Me.CMS.Name = "CMS"
        Me.CMS.Size = New System.Drawing.Size(775, 484)
        Me.CMS.TabIndex = 3
        Me.CMS.Text = "Mantenimiento"
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.TableLayoutPanel4.ColumnCount = 2
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 71.78153!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 28.21847!))
        Me.TableLayoutPanel4.Controls.Add(Me.dgValMantenimiento, 1, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.dgMantenimiento, 0, 0)
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 1
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(775, 484)
        Me.TableLayoutPanel4.TabIndex = 2
        '
        'dgValMantenimiento
        '
        Me.dgValMantenimiento.AllowUserToAddRows = False
        Me.dgValMantenimiento.AllowUserToResizeRows = False
        Me.dgValMantenimiento.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.dgValMantenimiento.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgValMantenimiento.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colValorMant})
        Me.dgValMantenimiento.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgValMantenimiento.Location = New System.Drawing.Point(559, 3)
        Me.dgValMantenimiento.MultiSelect = False
        Me.dgValMantenimiento.Name = "dgValMantenimiento"
        Me.dgValMantenimiento.RowHeadersVisible = False
        Me.dgValMantenimiento.Size = New System.Drawing.Size(213, 478)
        Me.dgValMantenimiento.TabIndex = 1
        '
        'colValorMant
        '
        Me.colValorMant.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colValorMant.DataPropertyName = "Valor"
        Me.colValorMant.HeaderText = "Valores"
        Me.colValorMant.Name = "colValorMant"
        '
        'dgMantenimiento
        '
        Me.dgMantenimiento.AllowUserToAddRows = False
        Me.dgMantenimiento.AllowUserToResizeRows = False
        Me.dgMantenimiento.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.dgMantenimiento.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgMantenimiento.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colIdSistemaMant, Me.colCodigoMant, Me.colDescripcionMant, Me.colMultiValorMant})
        Me.dgMantenimiento.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgMantenimiento.Location = New System.Drawing.Point(3, 3)
        Me.dgMantenimiento.MultiSelect = False
        Me.dgMantenimiento.Name = "dgMantenimiento"
        Me.dgMantenimiento.RowHeadersVisible = False
        Me.dgMantenimiento.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgMantenimiento.Size = New System.Drawing.Size(550, 478)
        Me.dgMantenimiento.TabIndex = 0
        '
        'colIdSistemaMant
        '
        Me.colIdSistemaMant.DataPropertyName = "IdSistema"
        Me.colIdSistemaMant.HeaderText = "IdSistema"
        Me.colIdSistemaMant.Name = "colIdSistemaMant"
        Me.colIdSistemaMant.ReadOnly = True
        Me.colIdSistemaMant.Visible = False
        '
        'colCodigoMant
        '
        Me.colCodigoMant.DataPropertyName = "Codigo"
        Me.colCodigoMant.HeaderText = "Codigo"
        Me.colCodigoMant.Name = "colCodigoMant"
        Me.colCodigoMant.ReadOnly = True
        Me.colCodigoMant.Width = 150
        '
        'colDescripcionMant
        '
        Me.colDescripcionMant.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colDescripcionMant.DataPropertyName = "Descripcion"
        Me.colDescripcionMant.HeaderText = "Descripcion"
        Me.colDescripcionMant.Name = "colDescripcionMant"
        Me.colDescripcionMant.ReadOnly = True
        '
        'colMultiValorMant
        '
        Me.colMultiValorMant.DataPropertyName = "MultiValor"
        Me.colMultiValorMant.HeaderText = "MultiValor"
        Me.colMultiValorMant.Name = "colMultiValorMant"
        Me.colMultiValorMant.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colMultiValorMant.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.colMultiValorMant.Width = 80
        '
        'RALBETO
        '
        Me.RALBETO.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.RALBETO.Controls.Add(Me.TableLayoutPanel5)
        Me.RALBETO.Location = New System.Drawing.Point(4, 22)
        Me.RALBETO.Name = "RALBETO"
        Me.RALBETO.Size = New System.Drawing.Size(775, 484)
        Me.RALBETO.TabIndex = 4
        Me.RALBETO.Text = "Seguridad"
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.TableLayoutPanel5.ColumnCount = 2
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 71.78153!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 28.21847!))
        Me.TableLayoutPanel5.Controls.Add(Me.dgValSeguridad, 1, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.dgSeguridad, 0, 0)
        Me.TableLayoutPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 1
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(775, 484)
        Me.TableLayoutPanel5.TabIndex = 2
        '
        'dgValSeguridad
        '
        Me.dgValSeguridad.AllowUserToAddRows = False
        Me.dgValSeguridad.AllowUserToResizeRows = False
        Me.dgValSeguridad.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.dgValSeguridad.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgValSeguridad.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colValorSeg})
        Me.dgValSeguridad.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgValSeguridad.Location = New System.Drawing.Point(559, 3)
        Me.dgValSeguridad.MultiSelect = False
        Me.dgValSeguridad.Name = "dgValSeguridad"
        Me.dgValSeguridad.RowHeadersVisible = False
        Me.dgValSeguridad.Size = New System.Drawing.Size(213, 478)
        Me.dgValSeguridad.TabIndex = 1
        '
        'colValorSeg
        '
        Me.colValorSeg.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colValorSeg.DataPropertyName = "Valor"
        Me.colValorSeg.HeaderText = "Valores"
        Me.colValorSeg.Name = "colValorSeg"
        '
        'dgSeguridad
        '
        Me.dgSeguridad.AllowUserToAddRows = False
        Me.dgSeguridad.AllowUserToResizeRows = False
        Me.dgSeguridad.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.dgSeguridad.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgSeguridad.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colIdSistemaSeg, Me.colCodigoSeg, Me.colDescripcionSeg, Me.colMultiValorSeg})
        Me.dgSeguridad.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgSeguridad.Location = New System.Drawing.Point(3, 3)
        Me.dgSeguridad.MultiSelect = False
        Me.dgSeguridad.Name = "dgSeguridad"
        Me.dgSeguridad.RowHeadersVisible = False
        Me.dgSeguridad.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgSeguridad.Size = New System.Drawing.Size(550, 478)
        Me.dgSeguridad.TabIndex = 0
        '
        'colIdSistemaSeg
        '
        Me.colIdSistemaSeg.DataPropertyName = "IdSistema"
        Me.colIdSistemaSeg.HeaderText = "IdSistema"
        Me.colIdSistemaSeg.Name = "colIdSistemaSeg"
        Me.colIdSistemaSeg.ReadOnly = True
        Me.colIdSistemaSeg.Visible = False
        '
        'colCodigoSeg
        '
        Me.colCodigoSeg.DataPropertyName = "Codigo"
        Me.colCodigoSeg.HeaderText = "Codigo"
        Me.colCodigoSeg.Name = "colCodigoSeg"
        Me.colCodigoSeg.ReadOnly = True
        Me.colCodigoSeg.Width = 150
        '
        'colDescripcionSeg
        '
        Me.colDescripcionSeg.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colDescripcionSeg.DataPropertyName = "Descripcion"
        Me.colDescripcionSeg.HeaderText = "Descripcion"
        Me.colDescripcionSeg.Name = "colDescripcionSeg"
        Me.colDescripcionSeg.ReadOnly = True
        '
        'colMultiValorSeg
        '
        Me.colMultiValorSeg.DataPropertyName = "MultiValor"
        Me.colMultiValorSeg.HeaderText = "MultiValor"
        Me.colMultiValorSeg.Name = "colMultiValorSeg"
        Me.colMultiValorSeg.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colMultiValorSeg.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.colMultiValorSeg.Width = 80
        '
        'MenuGuardarCancelar1
        '
        Me.MenuGuardarCancelar1.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.MenuGuardarCancelar1.Location = New System.Drawing.Point(5, 2)
        Me.MenuGuardarCancelar1.Name = "MenuGuardarCancelar1"
        Me.MenuGuardarCancelar1.Size = New System.Drawing.Size(783, 24)
        Me.MenuGuardarCancelar1.TabIndex = 3
        '
        'frmConfiguracion
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(790, 543)
        Me.Controls.Add(Me.MenuGuardarCancelar1)
        Me.Controls.Add(Me.tabConfiguracion)
        Me.Name = "frmConfiguracion"
        Me.Text = "Configuracion General"
        Me.tabConfiguracion.ResumeLayout(False)
        Me.MMS.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.dgValProductos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgProductos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SDS.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        CType(Me.dgValVentas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgVentas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FMS.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        CType(Me.dgValFinanzas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgFinanzas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CMS.ResumeLayout(False)
        Me.TableLayoutPanel4.ResumeLayout(False)
        CType(Me.dgValMantenimiento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgMantenimiento, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RALBETO.ResumeLayout(False)
        Me.TableLayoutPanel5.ResumeLayout(False)
        CType(Me.dgValSeguridad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgSeguridad, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tabConfiguracion As System.Windows.Forms.TabControl
    Friend WithEvents FMS As System.Windows.Forms.TabPage
    Friend WithEvents CMS As System.Windows.Forms.TabPage
    Friend WithEvents RALBETO As System.Windows.Forms.TabPage
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents dgValFinanzas As System.Windows.Forms.DataGridView
    Friend WithEvents dgFinanzas As System.Windows.Forms.DataGridView
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents dgValMantenimiento As System.Windows.Forms.DataGridView
    Friend WithEvents dgMantenimiento As System.Windows.Forms.DataGridView
    Friend WithEvents TableLayoutPanel5 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents dgValSeguridad As System.Windows.Forms.DataGridView
    Friend WithEvents dgSeguridad As System.Windows.Forms.DataGridView
    Friend WithEvents MMS As System.Windows.Forms.TabPage
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents dgValProductos As System.Windows.Forms.DataGridView
    Friend WithEvents dgProductos As System.Windows.Forms.DataGridView
    Friend WithEvents SDS As System.Windows.Forms.TabPage
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents dgValVentas As System.Windows.Forms.DataGridView
    Friend WithEvents dgVentas As System.Windows.Forms.DataGridView
    Friend WithEvents MenuGuardarCancelar1 As Presentacion.Plantilla.MenuGuardarCancelar
    Friend WithEvents colValorProd As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colValorVent As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colValorFina As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colValorMant As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colValorSeg As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colIdSistemaProd As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCodigoProd As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colDescripcionProd As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colMultiValorProd As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents colIdSistemaVent As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCodigoVent As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colDescripcionVent As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colMultiValorVent As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents colIdSistemaFina As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCodigoFina As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colDescripcionFina As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colMultiValorFina As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents colIdSistemaMant As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCodigoMant As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colDescripcionMant As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colMultiValorMant As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents colIdSistemaSeg As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCodigoSeg As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colDescripcionSeg As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colMultiValorSeg As System.Windows.Forms.DataGridViewCheckBoxColumn

End Class
