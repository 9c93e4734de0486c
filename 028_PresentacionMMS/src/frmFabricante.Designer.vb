<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFabricante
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
        Me.components = New System.ComponentModel.Container()
        Me.dgFabricantes = New System.Windows.Forms.DataGridView()
        Me.cstpMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MarcarTodosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DesmarcarTodosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuGuardarCancelar1 = New Presentacion.Plantilla.MenuGuardarCancelar()
        Me.MenuInsertarSuprimir1 = New Presentacion.Plantilla.MenuInsertarSuprimir()
        Me.ColChk = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.dgFabricantes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cstpMenu.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgFabricantes
        '
        Me.dgFabricantes.AllowUserToAddRows = False
        Me.dgFabricantes.AllowUserToResizeRows = False
        Me.dgFabricantes.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.dgFabricantes.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgFabricantes.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColChk, Me.Column2, Me.Column1})
        Me.dgFabricantes.ContextMenuStrip = Me.cstpMenu
        Me.dgFabricantes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgFabricantes.Location = New System.Drawing.Point(0, 31)
        Me.dgFabricantes.Name = "dgFabricantes"
        Me.dgFabricantes.RowHeadersVisible = False
        Me.dgFabricantes.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgFabricantes.Size = New System.Drawing.Size(584, 290)
        Me.dgFabricantes.TabIndex = 8
        '
        'cstpMenu
        '
        Me.cstpMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MarcarTodosToolStripMenuItem, Me.DesmarcarTodosToolStripMenuItem})
        Me.cstpMenu.Name = "cstpMenu"
        Me.cstpMenu.Size = New System.Drawing.Size(165, 48)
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
        'MenuGuardarCancelar1
        '
        Me.MenuGuardarCancelar1.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.MenuGuardarCancelar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.MenuGuardarCancelar1.Location = New System.Drawing.Point(0, 0)
        Me.MenuGuardarCancelar1.Name = "MenuGuardarCancelar1"
        Me.MenuGuardarCancelar1.Size = New System.Drawing.Size(584, 31)
        Me.MenuGuardarCancelar1.TabIndex = 10
        '
        'MenuInsertarSuprimir1
        '
        Me.MenuInsertarSuprimir1.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.MenuInsertarSuprimir1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.MenuInsertarSuprimir1.Location = New System.Drawing.Point(0, 321)
        Me.MenuInsertarSuprimir1.MinimumSize = New System.Drawing.Size(400, 40)
        Me.MenuInsertarSuprimir1.Name = "MenuInsertarSuprimir1"
        Me.MenuInsertarSuprimir1.Size = New System.Drawing.Size(584, 40)
        Me.MenuInsertarSuprimir1.TabIndex = 9
        '
        'ColChk
        '
        Me.ColChk.DataPropertyName = "Seleccionado"
        Me.ColChk.HeaderText = ""
        Me.ColChk.Name = "ColChk"
        Me.ColChk.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColChk.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.ColChk.Width = 40
        '
        'Column2
        '
        Me.Column2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Column2.DataPropertyName = "Descripcion"
        Me.Column2.HeaderText = "Descripcion"
        Me.Column2.Name = "Column2"
        '
        'Column1
        '
        Me.Column1.DataPropertyName = "Codigo"
        Me.Column1.HeaderText = ""
        Me.Column1.Name = "Column1"
        Me.Column1.Visible = False
        Me.Column1.Width = 30
        '
        'frmFabricante
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(584, 361)
        Me.Controls.Add(Me.dgFabricantes)
        Me.Controls.Add(Me.MenuGuardarCancelar1)
        Me.Controls.Add(Me.MenuInsertarSuprimir1)
        Me.MaximumSize = New System.Drawing.Size(600, 400)
        Me.MinimumSize = New System.Drawing.Size(600, 400)
        Me.Name = "frmFabricante"
        Me.Text = "Fabricante"
        CType(Me.dgFabricantes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cstpMenu.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dgFabricantes As DataGridView
    Friend WithEvents MenuInsertarSuprimir1 As Plantilla.MenuInsertarSuprimir
    Friend WithEvents MenuGuardarCancelar1 As Plantilla.MenuGuardarCancelar
    Friend WithEvents cstpMenu As ContextMenuStrip
    Friend WithEvents MarcarTodosToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents DesmarcarTodosToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ColChk As DataGridViewCheckBoxColumn
    Friend WithEvents Column2 As DataGridViewTextBoxColumn
    Friend WithEvents Column1 As DataGridViewTextBoxColumn
End Class
