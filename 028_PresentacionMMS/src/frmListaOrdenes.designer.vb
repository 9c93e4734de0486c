<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmListaOrdenes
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmListaOrdenes))
        Me.dgOrdenes = New System.Windows.Forms.DataGridView()
        Me.Column7 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.tmsEnviar = New System.Windows.Forms.ToolStripButton()
        Me.tmsImprimir = New System.Windows.Forms.ToolStripButton()
        Me.tmsSalir = New System.Windows.Forms.ToolStripButton()
        Me.btnSeleccionar = New System.Windows.Forms.Button()
        CType(Me.dgOrdenes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgOrdenes
        '
        Me.dgOrdenes.AllowUserToAddRows = False
        Me.dgOrdenes.AllowUserToResizeRows = False
        Me.dgOrdenes.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.dgOrdenes.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgOrdenes.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column7, Me.Column1, Me.Column2, Me.Column3, Me.Column5, Me.Column6, Me.Column4, Me.Column8})
        Me.dgOrdenes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgOrdenes.Location = New System.Drawing.Point(0, 0)
        Me.dgOrdenes.MaximumSize = New System.Drawing.Size(650, 377)
        Me.dgOrdenes.MinimumSize = New System.Drawing.Size(650, 377)
        Me.dgOrdenes.Name = "dgOrdenes"
        Me.dgOrdenes.RowHeadersVisible = False
        Me.dgOrdenes.Size = New System.Drawing.Size(650, 377)
        Me.dgOrdenes.TabIndex = 0
        '
        'Column7
        '
        Me.Column7.DataPropertyName = "Seleccionado"
        Me.Column7.HeaderText = " "
        Me.Column7.Name = "Column7"
        Me.Column7.Width = 40
        '
        'Column1
        '
        Me.Column1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Column1.DataPropertyName = "Id"
        Me.Column1.HeaderText = "Orden"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Width = 61
        '
        'Column2
        '
        Me.Column2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.Column2.DataPropertyName = "ProveedorDescripcion"
        Me.Column2.HeaderText = "Proveedor"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Width = 5
        '
        'Column3
        '
        Me.Column3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.Column3.DataPropertyName = "SedeDescripcion"
        Me.Column3.HeaderText = "Sede"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.Width = 5
        '
        'Column5
        '
        Me.Column5.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.Column5.DataPropertyName = "Total"
        Me.Column5.HeaderText = "Monto"
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        Me.Column5.Width = 5
        '
        'Column6
        '
        Me.Column6.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.Column6.DataPropertyName = "Fecha"
        Me.Column6.HeaderText = "Fecha"
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        Me.Column6.Width = 5
        '
        'Column4
        '
        Me.Column4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.Column4.DataPropertyName = "EstatusOrdenDescripcion"
        Me.Column4.HeaderText = "Estatus"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        Me.Column4.Width = 5
        '
        'Column8
        '
        Me.Column8.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Column8.DataPropertyName = "Observacion"
        Me.Column8.HeaderText = "Observación"
        Me.Column8.Name = "Column8"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tmsEnviar, Me.tmsImprimir, Me.tmsSalir})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 377)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(650, 25)
        Me.ToolStrip1.TabIndex = 2
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'tmsEnviar
        '
        Me.tmsEnviar.Image = CType(resources.GetObject("tmsEnviar.Image"), System.Drawing.Image)
        Me.tmsEnviar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tmsEnviar.Name = "tmsEnviar"
        Me.tmsEnviar.Size = New System.Drawing.Size(59, 22)
        Me.tmsEnviar.Text = "Enviar"
        '
        'tmsImprimir
        '
        Me.tmsImprimir.Image = CType(resources.GetObject("tmsImprimir.Image"), System.Drawing.Image)
        Me.tmsImprimir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tmsImprimir.Name = "tmsImprimir"
        Me.tmsImprimir.Size = New System.Drawing.Size(73, 22)
        Me.tmsImprimir.Text = "Imprimir"
        '
        'tmsSalir
        '
        Me.tmsSalir.Image = CType(resources.GetObject("tmsSalir.Image"), System.Drawing.Image)
        Me.tmsSalir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tmsSalir.Name = "tmsSalir"
        Me.tmsSalir.Size = New System.Drawing.Size(49, 22)
        Me.tmsSalir.Text = "Salir"
        '
        'btnSeleccionar
        '
        Me.btnSeleccionar.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btnSeleccionar.Location = New System.Drawing.Point(441, 377)
        Me.btnSeleccionar.MaximumSize = New System.Drawing.Size(209, 23)
        Me.btnSeleccionar.MinimumSize = New System.Drawing.Size(209, 23)
        Me.btnSeleccionar.Name = "btnSeleccionar"
        Me.btnSeleccionar.Size = New System.Drawing.Size(209, 23)
        Me.btnSeleccionar.TabIndex = 3
        Me.btnSeleccionar.Text = "Seleccionar/Deseleccionar Todos"
        Me.btnSeleccionar.UseVisualStyleBackColor = False
        '
        'frmListaOrdenes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(650, 402)
        Me.Controls.Add(Me.btnSeleccionar)
        Me.Controls.Add(Me.dgOrdenes)
        Me.Controls.Add(Me.ToolStrip1)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(666, 440)
        Me.MinimumSize = New System.Drawing.Size(666, 440)
        Me.Name = "frmListaOrdenes"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Envio Ordenes de Compra"
        CType(Me.dgOrdenes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dgOrdenes As System.Windows.Forms.DataGridView
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents tmsEnviar As System.Windows.Forms.ToolStripButton
    Friend WithEvents tmsImprimir As System.Windows.Forms.ToolStripButton
    Friend WithEvents tmsSalir As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnSeleccionar As System.Windows.Forms.Button
End Class
