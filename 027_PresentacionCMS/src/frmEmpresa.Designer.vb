<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEmpresa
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
        Me.MenuGuardarCancelar1 = New Presentacion.Plantilla.MenuGuardarCancelar()
        Me.MenuInsertarSuprimir1 = New Presentacion.Plantilla.MenuInsertarSuprimir()
        Me.dgEmpresas = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colEstatus = New System.Windows.Forms.DataGridViewComboBoxColumn()
        CType(Me.dgEmpresas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuGuardarCancelar1
        '
        Me.MenuGuardarCancelar1.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.MenuGuardarCancelar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.MenuGuardarCancelar1.Location = New System.Drawing.Point(0, 0)
        Me.MenuGuardarCancelar1.Name = "MenuGuardarCancelar1"
        Me.MenuGuardarCancelar1.Size = New System.Drawing.Size(712, 24)
        Me.MenuGuardarCancelar1.TabIndex = 13
        '
        'MenuInsertarSuprimir1
        '
        Me.MenuInsertarSuprimir1.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.MenuInsertarSuprimir1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.MenuInsertarSuprimir1.Location = New System.Drawing.Point(0, 239)
        Me.MenuInsertarSuprimir1.Name = "MenuInsertarSuprimir1"
        Me.MenuInsertarSuprimir1.Size = New System.Drawing.Size(712, 27)
        Me.MenuInsertarSuprimir1.TabIndex = 12
        '
        'dgEmpresas
        '
        Me.dgEmpresas.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.dgEmpresas.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgEmpresas.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.colEstatus})
        Me.dgEmpresas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgEmpresas.Location = New System.Drawing.Point(0, 24)
        Me.dgEmpresas.Name = "dgEmpresas"
        Me.dgEmpresas.RowHeadersVisible = False
        Me.dgEmpresas.Size = New System.Drawing.Size(712, 215)
        Me.dgEmpresas.TabIndex = 11
        '
        'Column1
        '
        Me.Column1.DataPropertyName = "Rif"
        Me.Column1.HeaderText = "Rif"
        Me.Column1.Name = "Column1"
        '
        'Column2
        '
        Me.Column2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Column2.DataPropertyName = "Nombre"
        Me.Column2.HeaderText = "Nombre"
        Me.Column2.Name = "Column2"
        '
        'Column3
        '
        Me.Column3.DataPropertyName = "CodRegenciaSanidad"
        Me.Column3.HeaderText = "Cod. Reg. Sanidad"
        Me.Column3.Name = "Column3"
        '
        'colEstatus
        '
        Me.colEstatus.DataPropertyName = "Status"
        Me.colEstatus.HeaderText = "Estatus"
        Me.colEstatus.Name = "colEstatus"
        Me.colEstatus.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colEstatus.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'frmEmpresa
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(712, 266)
        Me.Controls.Add(Me.dgEmpresas)
        Me.Controls.Add(Me.MenuGuardarCancelar1)
        Me.Controls.Add(Me.MenuInsertarSuprimir1)
        Me.Name = "frmEmpresa"
        Me.Text = "Empresa"
        CType(Me.dgEmpresas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MenuGuardarCancelar1 As Presentacion.Plantilla.MenuGuardarCancelar
    Friend WithEvents MenuInsertarSuprimir1 As Presentacion.Plantilla.MenuInsertarSuprimir
    Friend WithEvents dgEmpresas As System.Windows.Forms.DataGridView
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colEstatus As System.Windows.Forms.DataGridViewComboBoxColumn
End Class
