<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMonitorOrdenCompra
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
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMonitorOrdenCompra))
        Me.dgMonitorOrdenCompra = New System.Windows.Forms.DataGridView()
        Me.ColSeleccionado = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MarcarTodosToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.DesmarcarTodosToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.EnviarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CancelarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VerAuditoriaOrdenCompraToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImprimirToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VerDetalleDeLaOrdenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnRefrescar = New System.Windows.Forms.Button()
        Me.btnEnviar = New System.Windows.Forms.Button()
        Me.btnSalir = New System.Windows.Forms.Button()
        CType(Me.dgMonitorOrdenCompra, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgMonitorOrdenCompra
        '
        Me.dgMonitorOrdenCompra.AllowUserToAddRows = False
        Me.dgMonitorOrdenCompra.AllowUserToResizeRows = False
        Me.dgMonitorOrdenCompra.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.dgMonitorOrdenCompra.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgMonitorOrdenCompra.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColSeleccionado, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.Column4, Me.Column5, Me.Column6})
        Me.TableLayoutPanel1.SetColumnSpan(Me.dgMonitorOrdenCompra, 4)
        Me.dgMonitorOrdenCompra.ContextMenuStrip = Me.ContextMenuStrip1
        Me.dgMonitorOrdenCompra.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgMonitorOrdenCompra.Location = New System.Drawing.Point(3, 3)
        Me.dgMonitorOrdenCompra.Name = "dgMonitorOrdenCompra"
        Me.dgMonitorOrdenCompra.RowHeadersVisible = False
        Me.dgMonitorOrdenCompra.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dgMonitorOrdenCompra.Size = New System.Drawing.Size(761, 384)
        Me.dgMonitorOrdenCompra.TabIndex = 10
        '
        'ColSeleccionado
        '
        Me.ColSeleccionado.DataPropertyName = "Seleccionado"
        Me.ColSeleccionado.HeaderText = ""
        Me.ColSeleccionado.Name = "ColSeleccionado"
        Me.ColSeleccionado.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColSeleccionado.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.ColSeleccionado.Width = 30
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Fecha"
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn2.HeaderText = "Fecha Orden"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 150
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Id"
        Me.DataGridViewTextBoxColumn3.HeaderText = "Nro. Orden"
        Me.DataGridViewTextBoxColumn3.MaxInputLength = 20
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn3.Width = 90
        '
        'Column4
        '
        Me.Column4.DataPropertyName = "DescripcionProveedor"
        Me.Column4.HeaderText = "Proveedor"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        Me.Column4.Width = 200
        '
        'Column5
        '
        Me.Column5.DataPropertyName = "FechaEnvio"
        Me.Column5.HeaderText = "Fecha Envio"
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        Me.Column5.Width = 150
        '
        'Column6
        '
        Me.Column6.DataPropertyName = "EstatusNombre"
        Me.Column6.HeaderText = "Estatus"
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MarcarTodosToolStripMenuItem1, Me.DesmarcarTodosToolStripMenuItem2, Me.EnviarToolStripMenuItem, Me.CancelarToolStripMenuItem, Me.VerAuditoriaOrdenCompraToolStripMenuItem, Me.ImprimirToolStripMenuItem, Me.VerDetalleDeLaOrdenToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(225, 158)
        '
        'MarcarTodosToolStripMenuItem1
        '
        Me.MarcarTodosToolStripMenuItem1.Name = "MarcarTodosToolStripMenuItem1"
        Me.MarcarTodosToolStripMenuItem1.Size = New System.Drawing.Size(224, 22)
        Me.MarcarTodosToolStripMenuItem1.Text = "Marcar Todos"
        '
        'DesmarcarTodosToolStripMenuItem2
        '
        Me.DesmarcarTodosToolStripMenuItem2.Name = "DesmarcarTodosToolStripMenuItem2"
        Me.DesmarcarTodosToolStripMenuItem2.Size = New System.Drawing.Size(224, 22)
        Me.DesmarcarTodosToolStripMenuItem2.Text = "Desmarcar Todos"
        '
        'EnviarToolStripMenuItem
        '
        Me.EnviarToolStripMenuItem.Name = "EnviarToolStripMenuItem"
        Me.EnviarToolStripMenuItem.Size = New System.Drawing.Size(224, 22)
        Me.EnviarToolStripMenuItem.Text = "Enviar"
        '
        'CancelarToolStripMenuItem
        '
        Me.CancelarToolStripMenuItem.Name = "CancelarToolStripMenuItem"
        Me.CancelarToolStripMenuItem.Size = New System.Drawing.Size(224, 22)
        Me.CancelarToolStripMenuItem.Text = "Cancelar"
        '
        'VerAuditoriaOrdenCompraToolStripMenuItem
        '
        Me.VerAuditoriaOrdenCompraToolStripMenuItem.Name = "VerAuditoriaOrdenCompraToolStripMenuItem"
        Me.VerAuditoriaOrdenCompraToolStripMenuItem.Size = New System.Drawing.Size(224, 22)
        Me.VerAuditoriaOrdenCompraToolStripMenuItem.Text = "Ver Auditoria Orden Compra"
        '
        'ImprimirToolStripMenuItem
        '
        Me.ImprimirToolStripMenuItem.Name = "ImprimirToolStripMenuItem"
        Me.ImprimirToolStripMenuItem.Size = New System.Drawing.Size(224, 22)
        Me.ImprimirToolStripMenuItem.Text = "Imprimir"
        '
        'VerDetalleDeLaOrdenToolStripMenuItem
        '
        Me.VerDetalleDeLaOrdenToolStripMenuItem.Name = "VerDetalleDeLaOrdenToolStripMenuItem"
        Me.VerDetalleDeLaOrdenToolStripMenuItem.Size = New System.Drawing.Size(224, 22)
        Me.VerDetalleDeLaOrdenToolStripMenuItem.Text = "Ver Detalle de la Orden"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.TableLayoutPanel1.ColumnCount = 4
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 99.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 99.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.dgMonitorOrdenCompra, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnRefrescar, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.btnEnviar, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.btnSalir, 3, 1)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 91.98113!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.018867!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(767, 424)
        Me.TableLayoutPanel1.TabIndex = 11
        '
        'btnRefrescar
        '
        Me.btnRefrescar.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btnRefrescar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnRefrescar.FlatAppearance.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.btnRefrescar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRefrescar.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.btnRefrescar.Image = CType(resources.GetObject("btnRefrescar.Image"), System.Drawing.Image)
        Me.btnRefrescar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRefrescar.Location = New System.Drawing.Point(561, 393)
        Me.btnRefrescar.Name = "btnRefrescar"
        Me.btnRefrescar.Size = New System.Drawing.Size(104, 28)
        Me.btnRefrescar.TabIndex = 11
        Me.btnRefrescar.Text = "Refrescar"
        Me.btnRefrescar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnRefrescar.UseVisualStyleBackColor = False
        '
        'btnEnviar
        '
        Me.btnEnviar.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btnEnviar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnEnviar.FlatAppearance.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.btnEnviar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEnviar.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.btnEnviar.Image = CType(resources.GetObject("btnEnviar.Image"), System.Drawing.Image)
        Me.btnEnviar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEnviar.Location = New System.Drawing.Point(462, 393)
        Me.btnEnviar.Name = "btnEnviar"
        Me.btnEnviar.Size = New System.Drawing.Size(93, 28)
        Me.btnEnviar.TabIndex = 13
        Me.btnEnviar.Text = "Enviar"
        Me.btnEnviar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnEnviar.UseVisualStyleBackColor = False
        '
        'btnSalir
        '
        Me.btnSalir.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btnSalir.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnSalir.FlatAppearance.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.btnSalir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSalir.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.btnSalir.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnSalir.Image = CType(resources.GetObject("btnSalir.Image"), System.Drawing.Image)
        Me.btnSalir.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSalir.Location = New System.Drawing.Point(671, 393)
        Me.btnSalir.Name = "btnSalir"
        Me.btnSalir.Size = New System.Drawing.Size(93, 28)
        Me.btnSalir.TabIndex = 14
        Me.btnSalir.Text = "Salir"
        Me.btnSalir.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSalir.UseVisualStyleBackColor = False
        '
        'frmMonitorOrdenCompra
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(767, 424)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Name = "frmMonitorOrdenCompra"
        Me.Text = "Monitor Orden de Compra"
        CType(Me.dgMonitorOrdenCompra, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents dgMonitorOrdenCompra As System.Windows.Forms.DataGridView
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents EnviarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MarcarTodosToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DesmarcarTodosToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CancelarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VerAuditoriaOrdenCompraToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImprimirToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnRefrescar As System.Windows.Forms.Button
    Friend WithEvents ColSeleccionado As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VerDetalleDeLaOrdenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnEnviar As System.Windows.Forms.Button
    Friend WithEvents btnSalir As System.Windows.Forms.Button
End Class
