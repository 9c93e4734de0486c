<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMarca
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
        Me.MenuInsertarSuprimir1 = New Presentacion.Plantilla.MenuInsertarSuprimir
        Me.dgMarcas = New System.Windows.Forms.DataGridView
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column3 = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.MenuMaestro1 = New Presentacion.Plantilla.MenuMaestro
        CType(Me.dgMarcas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuInsertarSuprimir1
        '
        Me.MenuInsertarSuprimir1.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.MenuInsertarSuprimir1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.MenuInsertarSuprimir1.Location = New System.Drawing.Point(0, 353)
        Me.MenuInsertarSuprimir1.Name = "MenuInsertarSuprimir1"
        Me.MenuInsertarSuprimir1.Size = New System.Drawing.Size(710, 24)
        Me.MenuInsertarSuprimir1.TabIndex = 12
        '
        'dgMarcas
        '
        Me.dgMarcas.AllowUserToAddRows = False
        Me.dgMarcas.AllowUserToResizeRows = False
        Me.dgMarcas.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.dgMarcas.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgMarcas.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column2, Me.Column3})
        Me.dgMarcas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgMarcas.Location = New System.Drawing.Point(0, 24)
        Me.dgMarcas.Name = "dgMarcas"
        Me.dgMarcas.RowHeadersVisible = False
        Me.dgMarcas.Size = New System.Drawing.Size(710, 353)
        Me.dgMarcas.TabIndex = 11
        '
        'Column2
        '
        Me.Column2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Column2.DataPropertyName = "Descripcion"
        Me.Column2.HeaderText = "Descripcion"
        Me.Column2.Name = "Column2"
        '
        'Column3
        '
        Me.Column3.DataPropertyName = "Estatus"
        Me.Column3.HeaderText = "Estatus"
        Me.Column3.Name = "Column3"
        Me.Column3.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'MenuMaestro1
        '
        Me.MenuMaestro1.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.MenuMaestro1.Dock = System.Windows.Forms.DockStyle.Top
        Me.MenuMaestro1.Location = New System.Drawing.Point(0, 0)
        Me.MenuMaestro1.Name = "MenuMaestro1"
        Me.MenuMaestro1.Size = New System.Drawing.Size(710, 24)
        Me.MenuMaestro1.TabIndex = 10
        '
        'frmMarca
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(710, 377)
        Me.Controls.Add(Me.MenuInsertarSuprimir1)
        Me.Controls.Add(Me.dgMarcas)
        Me.Controls.Add(Me.MenuMaestro1)
        Me.Name = "frmMarca"
        Me.Text = "Marcas"
        CType(Me.dgMarcas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MenuInsertarSuprimir1 As Presentacion.Plantilla.MenuInsertarSuprimir
    Friend WithEvents dgMarcas As System.Windows.Forms.DataGridView
    Friend WithEvents MenuMaestro1 As Presentacion.Plantilla.MenuMaestro
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewComboBoxColumn
End Class
