<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCategoria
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCategoria))
        Me.cstpMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.NuevoNivelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ModificarCategoriaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EliminarCategoriaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.MenuGuardarCancelar1 = New Presentacion.Plantilla.MenuGuardarCancelar()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.tvCategoria = New System.Windows.Forms.TreeView()
        Me.MenuInsertarSuprimir1 = New Presentacion.Plantilla.MenuInsertarSuprimir()
        Me.cstpMenu.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'cstpMenu
        '
        Me.cstpMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NuevoNivelToolStripMenuItem, Me.ModificarCategoriaToolStripMenuItem, Me.EliminarCategoriaToolStripMenuItem})
        Me.cstpMenu.Name = "cstpMenu"
        Me.cstpMenu.Size = New System.Drawing.Size(163, 70)
        '
        'NuevoNivelToolStripMenuItem
        '
        Me.NuevoNivelToolStripMenuItem.Name = "NuevoNivelToolStripMenuItem"
        Me.NuevoNivelToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.NuevoNivelToolStripMenuItem.Text = "Nueva Categoria"
        '
        'ModificarCategoriaToolStripMenuItem
        '
        Me.ModificarCategoriaToolStripMenuItem.Name = "ModificarCategoriaToolStripMenuItem"
        Me.ModificarCategoriaToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.ModificarCategoriaToolStripMenuItem.Text = "Modificar "
        '
        'EliminarCategoriaToolStripMenuItem
        '
        Me.EliminarCategoriaToolStripMenuItem.Name = "EliminarCategoriaToolStripMenuItem"
        Me.EliminarCategoriaToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.EliminarCategoriaToolStripMenuItem.Text = "Eliminar"
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "icons8-abrir-carpeta-20.png")
        Me.ImageList1.Images.SetKeyName(1, "icons8-carpeta-20.png")
        Me.ImageList1.Images.SetKeyName(2, "16 (Move to).ico")
        Me.ImageList1.Images.SetKeyName(3, "16 (Close).ico")
        '
        'MenuGuardarCancelar1
        '
        Me.MenuGuardarCancelar1.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.MenuGuardarCancelar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.MenuGuardarCancelar1.Location = New System.Drawing.Point(0, 0)
        Me.MenuGuardarCancelar1.Name = "MenuGuardarCancelar1"
        Me.MenuGuardarCancelar1.Size = New System.Drawing.Size(584, 28)
        Me.MenuGuardarCancelar1.TabIndex = 3
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.GroupBox2.Controls.Add(Me.tvCategoria)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox2.Location = New System.Drawing.Point(0, 28)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(584, 333)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        '
        'tvCategoria
        '
        Me.tvCategoria.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.tvCategoria.ContextMenuStrip = Me.cstpMenu
        Me.tvCategoria.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tvCategoria.FullRowSelect = True
        Me.tvCategoria.ImageIndex = 0
        Me.tvCategoria.ImageList = Me.ImageList1
        Me.tvCategoria.Location = New System.Drawing.Point(3, 16)
        Me.tvCategoria.Name = "tvCategoria"
        Me.tvCategoria.SelectedImageIndex = 0
        Me.tvCategoria.Size = New System.Drawing.Size(578, 314)
        Me.tvCategoria.TabIndex = 1
        '
        'MenuInsertarSuprimir1
        '
        Me.MenuInsertarSuprimir1.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.MenuInsertarSuprimir1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.MenuInsertarSuprimir1.Location = New System.Drawing.Point(0, 321)
        Me.MenuInsertarSuprimir1.MinimumSize = New System.Drawing.Size(400, 40)
        Me.MenuInsertarSuprimir1.Name = "MenuInsertarSuprimir1"
        Me.MenuInsertarSuprimir1.Size = New System.Drawing.Size(584, 40)
        Me.MenuInsertarSuprimir1.TabIndex = 10
        '
        'frmCategoria
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(584, 361)
        Me.Controls.Add(Me.MenuInsertarSuprimir1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.MenuGuardarCancelar1)
        Me.Name = "frmCategoria"
        Me.Text = "Categoria"
        Me.cstpMenu.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cstpMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents NuevoNivelToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ModificarCategoriaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EliminarCategoriaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuGuardarCancelar1 As Presentacion.Plantilla.MenuGuardarCancelar
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents tvCategoria As TreeView
    Friend WithEvents MenuInsertarSuprimir1 As Plantilla.MenuInsertarSuprimir
End Class
