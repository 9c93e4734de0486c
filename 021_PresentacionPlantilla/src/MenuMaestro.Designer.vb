<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MenuMaestro
    Inherits System.Windows.Forms.UserControl

    'UserControl reemplaza a Dispose para limpiar la lista de componentes.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MenuMaestro))
        Me.mstpItemNuevo = New System.Windows.Forms.ToolStripMenuItem()
        Me.mstpItemBuscar = New System.Windows.Forms.ToolStripMenuItem()
        Me.mstpItemModificar = New System.Windows.Forms.ToolStripMenuItem()
        Me.mstpItemGuardar = New System.Windows.Forms.ToolStripMenuItem()
        Me.mstpItemEliminar = New System.Windows.Forms.ToolStripMenuItem()
        Me.mstpItemCancelar = New System.Windows.Forms.ToolStripMenuItem()
        Me.mstpItemSalir = New System.Windows.Forms.ToolStripMenuItem()
        Me.mstpMenuMaestro = New System.Windows.Forms.MenuStrip()
        Me.mstpMenuMaestro.SuspendLayout()
        Me.SuspendLayout()
        '
        'mstpItemNuevo
        '
        Me.mstpItemNuevo.BackColor = System.Drawing.Color.LightSteelBlue
        Me.mstpItemNuevo.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mstpItemNuevo.ForeColor = System.Drawing.Color.Black
        Me.mstpItemNuevo.Image = CType(resources.GetObject("mstpItemNuevo.Image"), System.Drawing.Image)
        Me.mstpItemNuevo.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.mstpItemNuevo.Name = "mstpItemNuevo"
        Me.mstpItemNuevo.Padding = New System.Windows.Forms.Padding(4, 2, 4, 0)
        Me.mstpItemNuevo.Size = New System.Drawing.Size(57, 22)
        Me.mstpItemNuevo.Text = "(F7)"
        Me.mstpItemNuevo.ToolTipText = "Nuevo"
        '
        'mstpItemBuscar
        '
        Me.mstpItemBuscar.BackColor = System.Drawing.Color.LightSteelBlue
        Me.mstpItemBuscar.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mstpItemBuscar.ForeColor = System.Drawing.Color.Black
        Me.mstpItemBuscar.Image = CType(resources.GetObject("mstpItemBuscar.Image"), System.Drawing.Image)
        Me.mstpItemBuscar.Margin = New System.Windows.Forms.Padding(6, 0, 0, 0)
        Me.mstpItemBuscar.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.mstpItemBuscar.Name = "mstpItemBuscar"
        Me.mstpItemBuscar.Size = New System.Drawing.Size(57, 22)
        Me.mstpItemBuscar.Text = "(F8)"
        Me.mstpItemBuscar.ToolTipText = "Buscar"
        '
        'mstpItemModificar
        '
        Me.mstpItemModificar.BackColor = System.Drawing.Color.LightSteelBlue
        Me.mstpItemModificar.Enabled = False
        Me.mstpItemModificar.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mstpItemModificar.ForeColor = System.Drawing.Color.Black
        Me.mstpItemModificar.Image = CType(resources.GetObject("mstpItemModificar.Image"), System.Drawing.Image)
        Me.mstpItemModificar.Margin = New System.Windows.Forms.Padding(6, 0, 0, 0)
        Me.mstpItemModificar.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.mstpItemModificar.Name = "mstpItemModificar"
        Me.mstpItemModificar.Size = New System.Drawing.Size(57, 22)
        Me.mstpItemModificar.Text = "(F9)"
        Me.mstpItemModificar.ToolTipText = "Modificar"
        '
        'mstpItemGuardar
        '
        Me.mstpItemGuardar.BackColor = System.Drawing.Color.LightSteelBlue
        Me.mstpItemGuardar.Enabled = False
        Me.mstpItemGuardar.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mstpItemGuardar.ForeColor = System.Drawing.Color.Black
        Me.mstpItemGuardar.Image = CType(resources.GetObject("mstpItemGuardar.Image"), System.Drawing.Image)
        Me.mstpItemGuardar.Margin = New System.Windows.Forms.Padding(6, 0, 0, 0)
        Me.mstpItemGuardar.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.mstpItemGuardar.Name = "mstpItemGuardar"
        Me.mstpItemGuardar.Size = New System.Drawing.Size(64, 22)
        Me.mstpItemGuardar.Text = "(F10)"
        Me.mstpItemGuardar.ToolTipText = "Guardar"
        '
        'mstpItemEliminar
        '
        Me.mstpItemEliminar.BackColor = System.Drawing.Color.LightSteelBlue
        Me.mstpItemEliminar.Enabled = False
        Me.mstpItemEliminar.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mstpItemEliminar.ForeColor = System.Drawing.Color.Black
        Me.mstpItemEliminar.Image = CType(resources.GetObject("mstpItemEliminar.Image"), System.Drawing.Image)
        Me.mstpItemEliminar.Margin = New System.Windows.Forms.Padding(6, 0, 0, 0)
        Me.mstpItemEliminar.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.mstpItemEliminar.Name = "mstpItemEliminar"
        Me.mstpItemEliminar.Size = New System.Drawing.Size(64, 22)
        Me.mstpItemEliminar.Text = "(F11)"
        Me.mstpItemEliminar.ToolTipText = "Eliminar"
        '
        'mstpItemCancelar
        '
        Me.mstpItemCancelar.BackColor = System.Drawing.Color.LightSteelBlue
        Me.mstpItemCancelar.Enabled = False
        Me.mstpItemCancelar.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mstpItemCancelar.ForeColor = System.Drawing.Color.Black
        Me.mstpItemCancelar.Image = CType(resources.GetObject("mstpItemCancelar.Image"), System.Drawing.Image)
        Me.mstpItemCancelar.Margin = New System.Windows.Forms.Padding(6, 0, 0, 0)
        Me.mstpItemCancelar.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.mstpItemCancelar.Name = "mstpItemCancelar"
        Me.mstpItemCancelar.Size = New System.Drawing.Size(64, 22)
        Me.mstpItemCancelar.Text = "(F12)"
        Me.mstpItemCancelar.ToolTipText = "Cancelar"
        '
        'mstpItemSalir
        '
        Me.mstpItemSalir.BackColor = System.Drawing.Color.LightSteelBlue
        Me.mstpItemSalir.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mstpItemSalir.ForeColor = System.Drawing.Color.Black
        Me.mstpItemSalir.Image = CType(resources.GetObject("mstpItemSalir.Image"), System.Drawing.Image)
        Me.mstpItemSalir.Margin = New System.Windows.Forms.Padding(6, 0, 0, 0)
        Me.mstpItemSalir.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.mstpItemSalir.Name = "mstpItemSalir"
        Me.mstpItemSalir.Size = New System.Drawing.Size(63, 22)
        Me.mstpItemSalir.Text = "(Esc)"
        Me.mstpItemSalir.ToolTipText = "Salir"
        '
        'mstpMenuMaestro
        '
        Me.mstpMenuMaestro.BackColor = System.Drawing.Color.Transparent
        Me.mstpMenuMaestro.Dock = System.Windows.Forms.DockStyle.Fill
        Me.mstpMenuMaestro.GripMargin = New System.Windows.Forms.Padding(2)
        Me.mstpMenuMaestro.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mstpItemNuevo, Me.mstpItemBuscar, Me.mstpItemModificar, Me.mstpItemGuardar, Me.mstpItemEliminar, Me.mstpItemCancelar, Me.mstpItemSalir})
        Me.mstpMenuMaestro.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.mstpMenuMaestro.Location = New System.Drawing.Point(0, 0)
        Me.mstpMenuMaestro.Name = "mstpMenuMaestro"
        Me.mstpMenuMaestro.Padding = New System.Windows.Forms.Padding(6, 2, 0, 0)
        Me.mstpMenuMaestro.ShowItemToolTips = True
        Me.mstpMenuMaestro.Size = New System.Drawing.Size(701, 24)
        Me.mstpMenuMaestro.TabIndex = 4
        Me.mstpMenuMaestro.Text = "MenuStrip1"
        '
        'MenuMaestro
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightGray
        Me.Controls.Add(Me.mstpMenuMaestro)
        Me.Name = "MenuMaestro"
        Me.Size = New System.Drawing.Size(701, 24)
        Me.mstpMenuMaestro.ResumeLayout(False)
        Me.mstpMenuMaestro.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents mstpItemNuevo As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mstpItemBuscar As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mstpItemModificar As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mstpItemGuardar As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mstpItemEliminar As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mstpItemCancelar As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mstpItemSalir As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mstpMenuMaestro As System.Windows.Forms.MenuStrip
End Class
