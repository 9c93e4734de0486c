<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmActualizacionMasiva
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
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MarcarTodosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DesmarcarTodosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrioridadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tstPrioridad = New System.Windows.Forms.ToolStripTextBox()
        Me.BloqVentasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MarcarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DesmarcarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DescuentoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PorcentajeToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tstPorcentaje = New System.Windows.Forms.ToolStripTextBox()
        Me.DiasToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tstDias = New System.Windows.Forms.ToolStripTextBox()
        Me.SensibleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MarcarToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.DesmarcarToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.DolarizadoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MarcarToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.DesmarcarToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.InvFarmaciaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MarcarToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.DesmarcarToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CantidadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tstCantidadInvFar = New System.Windows.Forms.ToolStripTextBox()
        Me.InvProveedorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MarcarToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.DesmarcarToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CantidadToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tstCantidadInvProv = New System.Windows.Forms.ToolStripTextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtBuscar = New System.Windows.Forms.TextBox()
        Me.dgActualizacionMasiva = New System.Windows.Forms.DataGridView()
        Me.ColSeleccionado = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colPrioridad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colDescuento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colFechaEnvio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColInvFar = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ColumInvFar = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColInvProv = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ColumInvProv = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.MenuAceptarCancelar1 = New Presentacion.Plantilla.MenuAceptarCancelar()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbTipoProducto = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmbFabricante = New System.Windows.Forms.ComboBox()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.dgActualizacionMasiva, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MarcarTodosToolStripMenuItem, Me.DesmarcarTodosToolStripMenuItem, Me.PrioridadToolStripMenuItem, Me.BloqVentasToolStripMenuItem, Me.DescuentoToolStripMenuItem, Me.SensibleToolStripMenuItem, Me.DolarizadoToolStripMenuItem, Me.InvFarmaciaToolStripMenuItem, Me.InvProveedorToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(165, 202)
        '
        'MarcarTodosToolStripMenuItem
        '
        Me.MarcarTodosToolStripMenuItem.Name = "MarcarTodosToolStripMenuItem"
        Me.MarcarTodosToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.MarcarTodosToolStripMenuItem.Text = "Marcar Todos"
        '
        'DesmarcarTodosToolStripMenuItem
        '
        Me.DesmarcarTodosToolStripMenuItem.Name = "DesmarcarTodosToolStripMenuItem"
        Me.DesmarcarTodosToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.DesmarcarTodosToolStripMenuItem.Text = "Desmarcar Todos"
        '
        'PrioridadToolStripMenuItem
        '
        Me.PrioridadToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tstPrioridad})
        Me.PrioridadToolStripMenuItem.Name = "PrioridadToolStripMenuItem"
        Me.PrioridadToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.PrioridadToolStripMenuItem.Text = "Prioridad"
        '
        'tstPrioridad
        '
        Me.tstPrioridad.Name = "tstPrioridad"
        Me.tstPrioridad.Size = New System.Drawing.Size(100, 23)
        '
        'BloqVentasToolStripMenuItem
        '
        Me.BloqVentasToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MarcarToolStripMenuItem, Me.DesmarcarToolStripMenuItem})
        Me.BloqVentasToolStripMenuItem.Name = "BloqVentasToolStripMenuItem"
        Me.BloqVentasToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.BloqVentasToolStripMenuItem.Text = "Bloq. Ventas"
        '
        'MarcarToolStripMenuItem
        '
        Me.MarcarToolStripMenuItem.Name = "MarcarToolStripMenuItem"
        Me.MarcarToolStripMenuItem.Size = New System.Drawing.Size(130, 22)
        Me.MarcarToolStripMenuItem.Text = "Marcar"
        '
        'DesmarcarToolStripMenuItem
        '
        Me.DesmarcarToolStripMenuItem.Name = "DesmarcarToolStripMenuItem"
        Me.DesmarcarToolStripMenuItem.Size = New System.Drawing.Size(130, 22)
        Me.DesmarcarToolStripMenuItem.Text = "Desmarcar"
        '
        'DescuentoToolStripMenuItem
        '
        Me.DescuentoToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PorcentajeToolStripMenuItem1, Me.DiasToolStripMenuItem2})
        Me.DescuentoToolStripMenuItem.Name = "DescuentoToolStripMenuItem"
        Me.DescuentoToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.DescuentoToolStripMenuItem.Text = "Descuento"
        '
        'PorcentajeToolStripMenuItem1
        '
        Me.PorcentajeToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tstPorcentaje})
        Me.PorcentajeToolStripMenuItem1.Name = "PorcentajeToolStripMenuItem1"
        Me.PorcentajeToolStripMenuItem1.Size = New System.Drawing.Size(130, 22)
        Me.PorcentajeToolStripMenuItem1.Text = "Porcentaje"
        '
        'tstPorcentaje
        '
        Me.tstPorcentaje.Name = "tstPorcentaje"
        Me.tstPorcentaje.Size = New System.Drawing.Size(100, 23)
        '
        'DiasToolStripMenuItem2
        '
        Me.DiasToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tstDias})
        Me.DiasToolStripMenuItem2.Name = "DiasToolStripMenuItem2"
        Me.DiasToolStripMenuItem2.Size = New System.Drawing.Size(130, 22)
        Me.DiasToolStripMenuItem2.Text = "Dias"
        '
        'tstDias
        '
        Me.tstDias.Name = "tstDias"
        Me.tstDias.Size = New System.Drawing.Size(100, 23)
        '
        'SensibleToolStripMenuItem
        '
        Me.SensibleToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MarcarToolStripMenuItem1, Me.DesmarcarToolStripMenuItem1})
        Me.SensibleToolStripMenuItem.Name = "SensibleToolStripMenuItem"
        Me.SensibleToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.SensibleToolStripMenuItem.Text = "Sensible"
        '
        'MarcarToolStripMenuItem1
        '
        Me.MarcarToolStripMenuItem1.Name = "MarcarToolStripMenuItem1"
        Me.MarcarToolStripMenuItem1.Size = New System.Drawing.Size(130, 22)
        Me.MarcarToolStripMenuItem1.Text = "Marcar"
        '
        'DesmarcarToolStripMenuItem1
        '
        Me.DesmarcarToolStripMenuItem1.Name = "DesmarcarToolStripMenuItem1"
        Me.DesmarcarToolStripMenuItem1.Size = New System.Drawing.Size(130, 22)
        Me.DesmarcarToolStripMenuItem1.Text = "Desmarcar"
        '
        'DolarizadoToolStripMenuItem
        '
        Me.DolarizadoToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MarcarToolStripMenuItem2, Me.DesmarcarToolStripMenuItem2})
        Me.DolarizadoToolStripMenuItem.Name = "DolarizadoToolStripMenuItem"
        Me.DolarizadoToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.DolarizadoToolStripMenuItem.Text = "Dolarizado"
        '
        'MarcarToolStripMenuItem2
        '
        Me.MarcarToolStripMenuItem2.Name = "MarcarToolStripMenuItem2"
        Me.MarcarToolStripMenuItem2.Size = New System.Drawing.Size(130, 22)
        Me.MarcarToolStripMenuItem2.Text = "Marcar"
        '
        'DesmarcarToolStripMenuItem2
        '
        Me.DesmarcarToolStripMenuItem2.Name = "DesmarcarToolStripMenuItem2"
        Me.DesmarcarToolStripMenuItem2.Size = New System.Drawing.Size(130, 22)
        Me.DesmarcarToolStripMenuItem2.Text = "Desmarcar"
        '
        'InvFarmaciaToolStripMenuItem
        '
        Me.InvFarmaciaToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MarcarToolStripMenuItem3, Me.DesmarcarToolStripMenuItem3, Me.CantidadToolStripMenuItem})
        Me.InvFarmaciaToolStripMenuItem.Name = "InvFarmaciaToolStripMenuItem"
        Me.InvFarmaciaToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.InvFarmaciaToolStripMenuItem.Text = "Inv. Farmacia"
        '
        'MarcarToolStripMenuItem3
        '
        Me.MarcarToolStripMenuItem3.Name = "MarcarToolStripMenuItem3"
        Me.MarcarToolStripMenuItem3.Size = New System.Drawing.Size(130, 22)
        Me.MarcarToolStripMenuItem3.Text = "Marcar"
        '
        'DesmarcarToolStripMenuItem3
        '
        Me.DesmarcarToolStripMenuItem3.Name = "DesmarcarToolStripMenuItem3"
        Me.DesmarcarToolStripMenuItem3.Size = New System.Drawing.Size(130, 22)
        Me.DesmarcarToolStripMenuItem3.Text = "Desmarcar"
        '
        'CantidadToolStripMenuItem
        '
        Me.CantidadToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tstCantidadInvFar})
        Me.CantidadToolStripMenuItem.Name = "CantidadToolStripMenuItem"
        Me.CantidadToolStripMenuItem.Size = New System.Drawing.Size(130, 22)
        Me.CantidadToolStripMenuItem.Text = "Cantidad"
        '
        'tstCantidadInvFar
        '
        Me.tstCantidadInvFar.Name = "tstCantidadInvFar"
        Me.tstCantidadInvFar.Size = New System.Drawing.Size(100, 23)
        '
        'InvProveedorToolStripMenuItem
        '
        Me.InvProveedorToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MarcarToolStripMenuItem4, Me.DesmarcarToolStripMenuItem4, Me.CantidadToolStripMenuItem1})
        Me.InvProveedorToolStripMenuItem.Name = "InvProveedorToolStripMenuItem"
        Me.InvProveedorToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.InvProveedorToolStripMenuItem.Text = "Inv. Proveedor"
        '
        'MarcarToolStripMenuItem4
        '
        Me.MarcarToolStripMenuItem4.Name = "MarcarToolStripMenuItem4"
        Me.MarcarToolStripMenuItem4.Size = New System.Drawing.Size(130, 22)
        Me.MarcarToolStripMenuItem4.Text = "Marcar"
        '
        'DesmarcarToolStripMenuItem4
        '
        Me.DesmarcarToolStripMenuItem4.Name = "DesmarcarToolStripMenuItem4"
        Me.DesmarcarToolStripMenuItem4.Size = New System.Drawing.Size(130, 22)
        Me.DesmarcarToolStripMenuItem4.Text = "Desmarcar"
        '
        'CantidadToolStripMenuItem1
        '
        Me.CantidadToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tstCantidadInvProv})
        Me.CantidadToolStripMenuItem1.Name = "CantidadToolStripMenuItem1"
        Me.CantidadToolStripMenuItem1.Size = New System.Drawing.Size(130, 22)
        Me.CantidadToolStripMenuItem1.Text = "Cantidad"
        '
        'tstCantidadInvProv
        '
        Me.tstCantidadInvProv.Name = "tstCantidadInvProv"
        Me.tstCantidadInvProv.Size = New System.Drawing.Size(100, 23)
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.GroupBox1.Controls.Add(Me.txtBuscar)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Location = New System.Drawing.Point(3, 408)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1046, 46)
        Me.GroupBox1.TabIndex = 14
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Buscar"
        '
        'txtBuscar
        '
        Me.txtBuscar.BackColor = System.Drawing.Color.White
        Me.txtBuscar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtBuscar.Location = New System.Drawing.Point(3, 16)
        Me.txtBuscar.Name = "txtBuscar"
        Me.txtBuscar.Size = New System.Drawing.Size(1040, 20)
        Me.txtBuscar.TabIndex = 0
        '
        'dgActualizacionMasiva
        '
        Me.dgActualizacionMasiva.AllowUserToAddRows = False
        Me.dgActualizacionMasiva.AllowUserToResizeRows = False
        Me.dgActualizacionMasiva.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.dgActualizacionMasiva.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgActualizacionMasiva.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColSeleccionado, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.colPrioridad, Me.colDescuento, Me.colFechaEnvio, Me.ColInvFar, Me.ColumInvFar, Me.ColInvProv, Me.ColumInvProv, Me.Column3, Me.Column4, Me.Column1})
        Me.dgActualizacionMasiva.ContextMenuStrip = Me.ContextMenuStrip1
        Me.dgActualizacionMasiva.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgActualizacionMasiva.Location = New System.Drawing.Point(3, 16)
        Me.dgActualizacionMasiva.Name = "dgActualizacionMasiva"
        Me.dgActualizacionMasiva.RowHeadersVisible = False
        Me.dgActualizacionMasiva.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dgActualizacionMasiva.Size = New System.Drawing.Size(1040, 297)
        Me.dgActualizacionMasiva.TabIndex = 11
        '
        'ColSeleccionado
        '
        Me.ColSeleccionado.DataPropertyName = "Seleccionado"
        Me.ColSeleccionado.HeaderText = ""
        Me.ColSeleccionado.Name = "ColSeleccionado"
        Me.ColSeleccionado.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColSeleccionado.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.ColSeleccionado.Width = 40
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Id"
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewTextBoxColumn2.HeaderText = "Codigo"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 60
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Descripcion"
        Me.DataGridViewTextBoxColumn3.HeaderText = "Descripción"
        Me.DataGridViewTextBoxColumn3.MaxInputLength = 20
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn3.Width = 330
        '
        'colPrioridad
        '
        Me.colPrioridad.DataPropertyName = "Prioridad"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        Me.colPrioridad.DefaultCellStyle = DataGridViewCellStyle2
        Me.colPrioridad.HeaderText = "Prioridad"
        Me.colPrioridad.Name = "colPrioridad"
        Me.colPrioridad.Width = 54
        '
        'colDescuento
        '
        Me.colDescuento.DataPropertyName = "Descuento"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle5.Format = "N2"
        DataGridViewCellStyle5.NullValue = Nothing
        Me.colDescuento.DefaultCellStyle = DataGridViewCellStyle5
        Me.colDescuento.HeaderText = "% Descuento"
        Me.colDescuento.Name = "colDescuento"
        Me.colDescuento.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colDescuento.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colDescuento.Width = 80
        '
        'colFechaEnvio
        '
        Me.colFechaEnvio.DataPropertyName = "FechaDescueno"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle7.NullValue = Nothing
        Me.colFechaEnvio.DefaultCellStyle = DataGridViewCellStyle7
        Me.colFechaEnvio.HeaderText = "Dcto. Hasta"
        Me.colFechaEnvio.Name = "colFechaEnvio"
        Me.colFechaEnvio.ReadOnly = True
        Me.colFechaEnvio.Width = 90
        '
        'ColInvFar
        '
        Me.ColInvFar.DataPropertyName = "BInvFar"
        Me.ColInvFar.HeaderText = "IF"
        Me.ColInvFar.Name = "ColInvFar"
        Me.ColInvFar.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColInvFar.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.ColInvFar.Width = 30
        '
        'ColumInvFar
        '
        Me.ColumInvFar.DataPropertyName = "InvFar"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        Me.ColumInvFar.DefaultCellStyle = DataGridViewCellStyle6
        Me.ColumInvFar.HeaderText = "InvFar"
        Me.ColumInvFar.Name = "ColumInvFar"
        Me.ColumInvFar.Width = 50
        '
        'ColInvProv
        '
        Me.ColInvProv.DataPropertyName = "BInvProv"
        Me.ColInvProv.HeaderText = "IP"
        Me.ColInvProv.Name = "ColInvProv"
        Me.ColInvProv.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColInvProv.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.ColInvProv.Width = 30
        '
        'ColumInvProv
        '
        Me.ColumInvProv.DataPropertyName = "InvProv"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        Me.ColumInvProv.DefaultCellStyle = DataGridViewCellStyle8
        Me.ColumInvProv.HeaderText = "InvProv"
        Me.ColumInvProv.Name = "ColumInvProv"
        Me.ColumInvProv.Width = 50
        '
        'Column3
        '
        Me.Column3.DataPropertyName = "BloqVentas"
        Me.Column3.HeaderText = "Bloq. Ventas"
        Me.Column3.Name = "Column3"
        Me.Column3.Width = 75
        '
        'Column4
        '
        Me.Column4.DataPropertyName = "Sensible"
        Me.Column4.HeaderText = "Sensible"
        Me.Column4.Name = "Column4"
        Me.Column4.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Column4.Width = 60
        '
        'Column1
        '
        Me.Column1.DataPropertyName = "Dolarizado"
        Me.Column1.HeaderText = "Dolarizado"
        Me.Column1.Name = "Column1"
        Me.Column1.Width = 60
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 936.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.GroupBox1, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.MenuAceptarCancelar1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.GroupBox3, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.GroupBox2, 0, 1)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 4
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 34.88372!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 65.11628!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 322.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 51.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1052, 457)
        Me.TableLayoutPanel1.TabIndex = 15
        '
        'MenuAceptarCancelar1
        '
        Me.MenuAceptarCancelar1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MenuAceptarCancelar1.Location = New System.Drawing.Point(3, 3)
        Me.MenuAceptarCancelar1.Name = "MenuAceptarCancelar1"
        Me.MenuAceptarCancelar1.Size = New System.Drawing.Size(1046, 23)
        Me.MenuAceptarCancelar1.TabIndex = 16
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.GroupBox3.Controls.Add(Me.dgActualizacionMasiva)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox3.Location = New System.Drawing.Point(3, 86)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(1046, 316)
        Me.GroupBox3.TabIndex = 16
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Productos"
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.GroupBox2.Controls.Add(Me.TableLayoutPanel2)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox2.Location = New System.Drawing.Point(3, 32)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(1046, 48)
        Me.GroupBox2.TabIndex = 16
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Filtrar por:"
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.TableLayoutPanel2.ColumnCount = 5
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 92.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 169.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 69.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 182.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 528.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.Label1, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.cmbTipoProducto, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label2, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.cmbFabricante, 3, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(3, 16)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(1040, 29)
        Me.TableLayoutPanel2.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(12, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(77, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Tipo Producto:"
        '
        'cmbTipoProducto
        '
        Me.cmbTipoProducto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbTipoProducto.FormattingEnabled = True
        Me.cmbTipoProducto.Location = New System.Drawing.Point(95, 3)
        Me.cmbTipoProducto.Name = "cmbTipoProducto"
        Me.cmbTipoProducto.Size = New System.Drawing.Size(163, 21)
        Me.cmbTipoProducto.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(267, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(60, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Fabricante:"
        '
        'cmbFabricante
        '
        Me.cmbFabricante.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbFabricante.FormattingEnabled = True
        Me.cmbFabricante.Location = New System.Drawing.Point(333, 3)
        Me.cmbFabricante.Name = "cmbFabricante"
        Me.cmbFabricante.Size = New System.Drawing.Size(176, 21)
        Me.cmbFabricante.TabIndex = 1
        '
        'frmActualizacionMasiva
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1052, 457)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.MinimumSize = New System.Drawing.Size(600, 400)
        Me.Name = "frmActualizacionMasiva"
        Me.Text = "Actualización Masiva "
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.dgActualizacionMasiva, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents MarcarTodosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DesmarcarTodosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrioridadToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tstPrioridad As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents dgActualizacionMasiva As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtBuscar As System.Windows.Forms.TextBox
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents cmbTipoProducto As System.Windows.Forms.ComboBox
    Friend WithEvents cmbFabricante As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents DescuentoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PorcentajeToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tstPorcentaje As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents DiasToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tstDias As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents BloqVentasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MarcarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DesmarcarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SensibleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MarcarToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DesmarcarToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DolarizadoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MarcarToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DesmarcarToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuAceptarCancelar1 As Presentacion.Plantilla.MenuAceptarCancelar
    Friend WithEvents InvFarmaciaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MarcarToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DesmarcarToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InvProveedorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MarcarToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DesmarcarToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CantidadToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tstCantidadInvFar As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents CantidadToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tstCantidadInvProv As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ColSeleccionado As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colPrioridad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colDescuento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colFechaEnvio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColInvFar As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ColumInvFar As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColInvProv As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ColumInvProv As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewCheckBoxColumn

End Class
