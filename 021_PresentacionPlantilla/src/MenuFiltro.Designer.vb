<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MenuFiltro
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MenuFiltro))
        Me.mstpAceptarCancelar = New System.Windows.Forms.MenuStrip()
        Me.mstpItemAceptar = New System.Windows.Forms.ToolStripMenuItem()
        Me.mstpItemCancelar = New System.Windows.Forms.ToolStripMenuItem()
        Me.mstpItemEliminar = New System.Windows.Forms.ToolStripMenuItem()
        Me.mstpAceptarCancelar.SuspendLayout()
        Me.SuspendLayout()
        '
        'mstpAceptarCancelar
        '
        Me.mstpAceptarCancelar.BackColor = System.Drawing.Color.Transparent
        Me.mstpAceptarCancelar.GripMargin = New System.Windows.Forms.Padding(2)
        Me.mstpAceptarCancelar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mstpItemAceptar, Me.mstpItemCancelar, Me.mstpItemEliminar})
        Me.mstpAceptarCancelar.Location = New System.Drawing.Point(0, 0)
        Me.mstpAceptarCancelar.Name = "mstpAceptarCancelar"
        Me.mstpAceptarCancelar.Padding = New System.Windows.Forms.Padding(6, 2, 0, 0)
        Me.mstpAceptarCancelar.ShowItemToolTips = True
        Me.mstpAceptarCancelar.Size = New System.Drawing.Size(406, 24)
        Me.mstpAceptarCancelar.TabIndex = 5
        Me.mstpAceptarCancelar.Text = "MenuStrip2"
        '
        'mstpItemAceptar
        '
        Me.mstpItemAceptar.BackColor = System.Drawing.Color.LightSteelBlue
        Me.mstpItemAceptar.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mstpItemAceptar.Image = CType(resources.GetObject("mstpItemAceptar.Image"), System.Drawing.Image)
        Me.mstpItemAceptar.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.mstpItemAceptar.Name = "mstpItemAceptar"
        Me.mstpItemAceptar.Size = New System.Drawing.Size(64, 22)
        Me.mstpItemAceptar.Text = "(F10)"
        Me.mstpItemAceptar.ToolTipText = "Aceptar "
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
        'mstpItemEliminar
        '
        Me.mstpItemEliminar.BackColor = System.Drawing.Color.LightSteelBlue
        Me.mstpItemEliminar.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mstpItemEliminar.Image = CType(resources.GetObject("mstpItemEliminar.Image"), System.Drawing.Image)
        Me.mstpItemEliminar.Margin = New System.Windows.Forms.Padding(6, 0, 0, 0)
        Me.mstpItemEliminar.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.mstpItemEliminar.Name = "mstpItemEliminar"
        Me.mstpItemEliminar.Size = New System.Drawing.Size(63, 22)
        Me.mstpItemEliminar.Text = "(F11)"
        Me.mstpItemEliminar.ToolTipText = "Eliminar"
        '
        'MenuFiltro
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.mstpAceptarCancelar)
        Me.Name = "MenuFiltro"
        Me.Size = New System.Drawing.Size(406, 27)
        Me.mstpAceptarCancelar.ResumeLayout(False)
        Me.mstpAceptarCancelar.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Public WithEvents mstpItemAceptar As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mstpItemCancelar As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mstpItemEliminar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mstpAceptarCancelar As System.Windows.Forms.MenuStrip

End Class
