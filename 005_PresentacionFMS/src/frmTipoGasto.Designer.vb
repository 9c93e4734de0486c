<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTipoGasto
    Inherits Plantilla.FrmPlantilla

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
    'Se puede modificar utilizando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.MenuInsertarSuprimir1 = New Presentacion.Plantilla.MenuInsertarSuprimir()
        Me.dgTipoGasto = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Estatus = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.MenuGuardarCancelar1 = New Presentacion.Plantilla.MenuGuardarCancelar()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        CType(Me.dgTipoGasto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuInsertarSuprimir1
        '
        Me.MenuInsertarSuprimir1.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.MenuInsertarSuprimir1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.MenuInsertarSuprimir1.Location = New System.Drawing.Point(0, 353)
        Me.MenuInsertarSuprimir1.Name = "MenuInsertarSuprimir1"
        Me.MenuInsertarSuprimir1.Size = New System.Drawing.Size(710, 24)
        Me.MenuInsertarSuprimir1.TabIndex = 11
        '
        'dgTipoGasto
        '
        Me.dgTipoGasto.AllowUserToAddRows = False
        Me.dgTipoGasto.AllowUserToResizeRows = False
        Me.dgTipoGasto.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.dgTipoGasto.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgTipoGasto.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column3, Me.Column4, Me.Column2, Me.Estatus})
        Me.dgTipoGasto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgTipoGasto.Location = New System.Drawing.Point(0, 24)
        Me.dgTipoGasto.Name = "dgTipoGasto"
        Me.dgTipoGasto.RowHeadersVisible = False
        Me.dgTipoGasto.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgTipoGasto.Size = New System.Drawing.Size(710, 329)
        Me.dgTipoGasto.TabIndex = 10
        '
        'Column1
        '
        Me.Column1.DataPropertyName = "Id"
        Me.Column1.HeaderText = "Id"
        Me.Column1.Name = "Column1"
        Me.Column1.Visible = False
        Me.Column1.Width = 70
        '
        'Column3
        '
        Me.Column3.DataPropertyName = "IdPadre"
        Me.Column3.HeaderText = "IdPadre"
        Me.Column3.Name = "Column3"
        Me.Column3.Visible = False
        '
        'Column4
        '
        Me.Column4.DataPropertyName = "Atributo"
        Me.Column4.HeaderText = "Código"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        Me.Column4.Width = 80
        '
        'Column2
        '
        Me.Column2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Column2.DataPropertyName = "Descripcion"
        Me.Column2.HeaderText = "Descripcion"
        Me.Column2.Name = "Column2"
        '
        'Estatus
        '
        Me.Estatus.DataPropertyName = "Estatus"
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.White
        Me.Estatus.DefaultCellStyle = DataGridViewCellStyle1
        Me.Estatus.HeaderText = "Estatus"
        Me.Estatus.Name = "Estatus"
        Me.Estatus.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Estatus.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'MenuGuardarCancelar1
        '
        Me.MenuGuardarCancelar1.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.MenuGuardarCancelar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.MenuGuardarCancelar1.Location = New System.Drawing.Point(0, 0)
        Me.MenuGuardarCancelar1.Name = "MenuGuardarCancelar1"
        Me.MenuGuardarCancelar1.Size = New System.Drawing.Size(710, 24)
        Me.MenuGuardarCancelar1.TabIndex = 13
        '
        'DataGridView1
        '
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Location = New System.Drawing.Point(0, 28)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.Size = New System.Drawing.Size(484, 225)
        Me.DataGridView1.TabIndex = 10
        '
        'frmTipoGasto
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(710, 377)
        Me.Controls.Add(Me.dgTipoGasto)
        Me.Controls.Add(Me.MenuGuardarCancelar1)
        Me.Controls.Add(Me.MenuInsertarSuprimir1)
        Me.Name = "frmTipoGasto"
        Me.Text = "Tipo de Gasto"
        CType(Me.dgTipoGasto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MenuInsertarSuprimir1 As Presentacion.Plantilla.MenuInsertarSuprimir
    Friend WithEvents dgTipoGasto As System.Windows.Forms.DataGridView
    Friend WithEvents MenuGuardarCancelar1 As Presentacion.Plantilla.MenuGuardarCancelar
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Estatus As System.Windows.Forms.DataGridViewComboBoxColumn
End Class
