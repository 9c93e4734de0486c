<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MenuGuardarCancelar
    Inherits System.Windows.Forms.UserControl

    'UserControl1 reemplaza a Dispose para limpiar la lista de componentes.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MenuGuardarCancelar))
        Me.mstpGuardarCancelar = New System.Windows.Forms.MenuStrip()
        Me.mstpItemGuardar = New System.Windows.Forms.ToolStripMenuItem()
        Me.mstpItemCancelar = New System.Windows.Forms.ToolStripMenuItem()
        Me.mstpItemSalir = New System.Windows.Forms.ToolStripMenuItem()
        Me.mstpGuardarCancelar.SuspendLayout()
        Me.SuspendLayout()
        '
        'mstpGuardarCancelar
        '
        Me.mstpGuardarCancelar.BackColor = System.Drawing.Color.Transparent
        Me.mstpGuardarCancelar.GripMargin = New System.Windows.Forms.Padding(2)
        Me.mstpGuardarCancelar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mstpItemGuardar, Me.mstpItemCancelar, Me.mstpItemSalir})
        Me.mstpGuardarCancelar.Location = New System.Drawing.Point(0, 0)
        Me.mstpGuardarCancelar.Name = "mstpGuardarCancelar"
        Me.mstpGuardarCancelar.Padding = New System.Windows.Forms.Padding(6, 2, 0, 0)
        Me.mstpGuardarCancelar.ShowItemToolTips = True
        Me.mstpGuardarCancelar.Size = New System.Drawing.Size(347, 24)
        Me.mstpGuardarCancelar.TabIndex = 6
        Me.mstpGuardarCancelar.Text = "MenuStrip2"
        '
        'mstpItemGuardar
        '
        Me.mstpItemGuardar.BackColor = System.Drawing.Color.LightSteelBlue
        Me.mstpItemGuardar.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mstpItemGuardar.Image = CType(resources.GetObject("mstpItemGuardar.Image"), System.Drawing.Image)
        Me.mstpItemGuardar.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.mstpItemGuardar.Name = "mstpItemGuardar"
        Me.mstpItemGuardar.Size = New System.Drawing.Size(64, 22)
        Me.mstpItemGuardar.Text = "(F10)"
        Me.mstpItemGuardar.ToolTipText = "Guardar"
        '
        'mstpItemCancelar
        '
        Me.mstpItemCancelar.BackColor = System.Drawing.Color.LightSteelBlue
        Me.mstpItemCancelar.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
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
        Me.mstpItemSalir.Image = CType(resources.GetObject("mstpItemSalir.Image"), System.Drawing.Image)
        Me.mstpItemSalir.Margin = New System.Windows.Forms.Padding(6, 0, 0, 0)
        Me.mstpItemSalir.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.mstpItemSalir.Name = "mstpItemSalir"
        Me.mstpItemSalir.Size = New System.Drawing.Size(63, 22)
        Me.mstpItemSalir.Text = "(Esc)"
        Me.mstpItemSalir.ToolTipText = "Salir"
        '
        'MenuGuardarCancelar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.mstpGuardarCancelar)
        Me.Name = "MenuGuardarCancelar"
        Me.Size = New System.Drawing.Size(347, 24)
        Me.mstpGuardarCancelar.ResumeLayout(False)
        Me.mstpGuardarCancelar.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents mstpGuardarCancelar As System.Windows.Forms.MenuStrip
    Public WithEvents mstpItemGuardar As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mstpItemCancelar As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mstpItemSalir As System.Windows.Forms.ToolStripMenuItem

End Class
