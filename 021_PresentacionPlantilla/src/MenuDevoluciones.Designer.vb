<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MenuDevoluciones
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MenuDevoluciones))
        Me.mstpDevoluciones = New System.Windows.Forms.MenuStrip()
        Me.mstpItemProcesar = New System.Windows.Forms.ToolStripMenuItem()
        Me.mstpItemCancelar = New System.Windows.Forms.ToolStripMenuItem()
        Me.mstpItemSalir = New System.Windows.Forms.ToolStripMenuItem()
        Me.mstpDevoluciones.SuspendLayout()
        Me.SuspendLayout()
        '
        'mstpDevoluciones
        '
        Me.mstpDevoluciones.BackColor = System.Drawing.Color.Transparent
        Me.mstpDevoluciones.GripMargin = New System.Windows.Forms.Padding(2)
        Me.mstpDevoluciones.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mstpItemProcesar, Me.mstpItemCancelar, Me.mstpItemSalir})
        Me.mstpDevoluciones.Location = New System.Drawing.Point(0, 0)
        Me.mstpDevoluciones.Name = "mstpDevoluciones"
        Me.mstpDevoluciones.Padding = New System.Windows.Forms.Padding(6, 2, 0, 0)
        Me.mstpDevoluciones.ShowItemToolTips = True
        Me.mstpDevoluciones.Size = New System.Drawing.Size(443, 24)
        Me.mstpDevoluciones.TabIndex = 4
        Me.mstpDevoluciones.Text = "MenuStrip1"
        '
        'mstpItemProcesar
        '
        Me.mstpItemProcesar.BackColor = System.Drawing.Color.LightSteelBlue
        Me.mstpItemProcesar.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mstpItemProcesar.Image = CType(resources.GetObject("mstpItemProcesar.Image"), System.Drawing.Image)
        Me.mstpItemProcesar.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.mstpItemProcesar.Name = "mstpItemProcesar"
        Me.mstpItemProcesar.Size = New System.Drawing.Size(64, 22)
        Me.mstpItemProcesar.Text = "(F10)"
        Me.mstpItemProcesar.ToolTipText = "Procesar"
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
        Me.mstpItemCancelar.ToolTipText = "Cancelar "
        '
        'mstpItemSalir
        '
        Me.mstpItemSalir.BackColor = System.Drawing.Color.LightSteelBlue
        Me.mstpItemSalir.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mstpItemSalir.Image = CType(resources.GetObject("mstpItemSalir.Image"), System.Drawing.Image)
        Me.mstpItemSalir.Margin = New System.Windows.Forms.Padding(6, 0, 0, 0)
        Me.mstpItemSalir.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.mstpItemSalir.Name = "mstpItemSalir"
        Me.mstpItemSalir.Size = New System.Drawing.Size(67, 22)
        Me.mstpItemSalir.Text = " (Esc)"
        Me.mstpItemSalir.ToolTipText = "Salir"
        '
        'MenuDevoluciones
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.mstpDevoluciones)
        Me.Name = "MenuDevoluciones"
        Me.Size = New System.Drawing.Size(443, 24)
        Me.mstpDevoluciones.ResumeLayout(False)
        Me.mstpDevoluciones.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents mstpDevoluciones As System.Windows.Forms.MenuStrip
    Public WithEvents mstpItemProcesar As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mstpItemCancelar As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mstpItemSalir As System.Windows.Forms.ToolStripMenuItem
End Class
