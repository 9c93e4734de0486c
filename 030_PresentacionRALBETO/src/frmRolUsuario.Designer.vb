<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRolUsuario
    Inherits System.Windows.Forms.Form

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
        Me.dgRolUsuario = New System.Windows.Forms.DataGridView()
        Me.ColChk = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MenuGuardarCancelar1 = New Presentacion.Plantilla.MenuGuardarCancelar()
        CType(Me.dgRolUsuario, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgRolUsuario
        '
        Me.dgRolUsuario.AllowUserToAddRows = False
        Me.dgRolUsuario.AllowUserToResizeRows = False
        Me.dgRolUsuario.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.dgRolUsuario.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgRolUsuario.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColChk, Me.Column2, Me.Column1})
        Me.dgRolUsuario.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.dgRolUsuario.Location = New System.Drawing.Point(0, 30)
        Me.dgRolUsuario.Name = "dgRolUsuario"
        Me.dgRolUsuario.RowHeadersVisible = False
        Me.dgRolUsuario.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgRolUsuario.Size = New System.Drawing.Size(610, 396)
        Me.dgRolUsuario.TabIndex = 9
        '
        'ColChk
        '
        Me.ColChk.DataPropertyName = "Acceso"
        Me.ColChk.HeaderText = ""
        Me.ColChk.Name = "ColChk"
        Me.ColChk.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColChk.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.ColChk.Width = 30
        '
        'Column2
        '
        Me.Column2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Column2.DataPropertyName = "NomGrupo"
        Me.Column2.HeaderText = "Descripcion"
        Me.Column2.Name = "Column2"
        '
        'Column1
        '
        Me.Column1.DataPropertyName = "IdGrupo"
        Me.Column1.HeaderText = ""
        Me.Column1.Name = "Column1"
        Me.Column1.Visible = False
        Me.Column1.Width = 30
        '
        'MenuGuardarCancelar1
        '
        Me.MenuGuardarCancelar1.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.MenuGuardarCancelar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.MenuGuardarCancelar1.Location = New System.Drawing.Point(0, 0)
        Me.MenuGuardarCancelar1.Name = "MenuGuardarCancelar1"
        Me.MenuGuardarCancelar1.Size = New System.Drawing.Size(610, 24)
        Me.MenuGuardarCancelar1.TabIndex = 10
        '
        'frmRolUsuario
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(610, 426)
        Me.Controls.Add(Me.MenuGuardarCancelar1)
        Me.Controls.Add(Me.dgRolUsuario)
        Me.KeyPreview = True
        Me.Name = "frmRolUsuario"
        Me.ShowIcon = False
        Me.Text = "Rol Usuario"
        CType(Me.dgRolUsuario, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents dgRolUsuario As DataGridView
    Friend WithEvents MenuGuardarCancelar1 As Plantilla.MenuGuardarCancelar
    Friend WithEvents ColChk As DataGridViewCheckBoxColumn
    Friend WithEvents Column2 As DataGridViewTextBoxColumn
    Friend WithEvents Column1 As DataGridViewTextBoxColumn
End Class
