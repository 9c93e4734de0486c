<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MenuPuntoVenta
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MenuPuntoVenta))
        Me.mstpPuntoVenta = New System.Windows.Forms.MenuStrip()
        Me.mstpItemDelivery = New System.Windows.Forms.ToolStripMenuItem()
        Me.mstpItemFacturarDelivery = New System.Windows.Forms.ToolStripMenuItem()
        Me.mstpItemPausar = New System.Windows.Forms.ToolStripMenuItem()
        Me.mstpItemActivar = New System.Windows.Forms.ToolStripMenuItem()
        Me.mstpItemPresupuesto = New System.Windows.Forms.ToolStripMenuItem()
        Me.mstpItemFacturar = New System.Windows.Forms.ToolStripMenuItem()
        Me.mstpItemCancelar = New System.Windows.Forms.ToolStripMenuItem()
        Me.mstpItemSalir = New System.Windows.Forms.ToolStripMenuItem()
        Me.mstpPuntoVenta.SuspendLayout()
        Me.SuspendLayout()
        '
        'mstpPuntoVenta
        '
        Me.mstpPuntoVenta.BackColor = System.Drawing.Color.Transparent
        Me.mstpPuntoVenta.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mstpItemDelivery, Me.mstpItemFacturarDelivery, Me.mstpItemPausar, Me.mstpItemActivar, Me.mstpItemPresupuesto, Me.mstpItemFacturar, Me.mstpItemCancelar, Me.mstpItemSalir})
        Me.mstpPuntoVenta.Location = New System.Drawing.Point(0, 0)
        Me.mstpPuntoVenta.Margin = New System.Windows.Forms.Padding(2)
        Me.mstpPuntoVenta.Name = "mstpPuntoVenta"
        Me.mstpPuntoVenta.Padding = New System.Windows.Forms.Padding(6, 2, 0, 0)
        Me.mstpPuntoVenta.ShowItemToolTips = True
        Me.mstpPuntoVenta.Size = New System.Drawing.Size(673, 24)
        Me.mstpPuntoVenta.TabIndex = 3
        Me.mstpPuntoVenta.Text = "MenuStrip1"
        '
        'mstpItemDelivery
        '
        Me.mstpItemDelivery.BackColor = System.Drawing.Color.LightSteelBlue
        Me.mstpItemDelivery.Enabled = False
        Me.mstpItemDelivery.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mstpItemDelivery.Image = CType(resources.GetObject("mstpItemDelivery.Image"), System.Drawing.Image)
        Me.mstpItemDelivery.Margin = New System.Windows.Forms.Padding(6, 0, 0, 0)
        Me.mstpItemDelivery.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.mstpItemDelivery.Name = "mstpItemDelivery"
        Me.mstpItemDelivery.Size = New System.Drawing.Size(57, 22)
        Me.mstpItemDelivery.Text = "(F5)"
        Me.mstpItemDelivery.ToolTipText = "Nota E"
        Me.mstpItemDelivery.Visible = False
        '
        'mstpItemFacturarDelivery
        '
        Me.mstpItemFacturarDelivery.BackColor = System.Drawing.Color.LightSteelBlue
        Me.mstpItemFacturarDelivery.Enabled = False
        Me.mstpItemFacturarDelivery.Image = CType(resources.GetObject("mstpItemFacturarDelivery.Image"), System.Drawing.Image)
        Me.mstpItemFacturarDelivery.Margin = New System.Windows.Forms.Padding(6, 0, 0, 0)
        Me.mstpItemFacturarDelivery.Name = "mstpItemFacturarDelivery"
        Me.mstpItemFacturarDelivery.Size = New System.Drawing.Size(55, 22)
        Me.mstpItemFacturarDelivery.Text = "(F6)"
        Me.mstpItemFacturarDelivery.ToolTipText = "Factura Nota E"
        Me.mstpItemFacturarDelivery.Visible = False
        '
        'mstpItemPausar
        '
        Me.mstpItemPausar.BackColor = System.Drawing.Color.LightSteelBlue
        Me.mstpItemPausar.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mstpItemPausar.Image = CType(resources.GetObject("mstpItemPausar.Image"), System.Drawing.Image)
        Me.mstpItemPausar.Margin = New System.Windows.Forms.Padding(6, 0, 0, 0)
        Me.mstpItemPausar.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.mstpItemPausar.Name = "mstpItemPausar"
        Me.mstpItemPausar.Size = New System.Drawing.Size(61, 22)
        Me.mstpItemPausar.Text = "(F7) "
        Me.mstpItemPausar.ToolTipText = "Pausar Venta"
        '
        'mstpItemActivar
        '
        Me.mstpItemActivar.BackColor = System.Drawing.Color.LightSteelBlue
        Me.mstpItemActivar.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mstpItemActivar.Image = CType(resources.GetObject("mstpItemActivar.Image"), System.Drawing.Image)
        Me.mstpItemActivar.Margin = New System.Windows.Forms.Padding(6, 0, 0, 0)
        Me.mstpItemActivar.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.mstpItemActivar.Name = "mstpItemActivar"
        Me.mstpItemActivar.Size = New System.Drawing.Size(57, 22)
        Me.mstpItemActivar.Text = "(F8)"
        Me.mstpItemActivar.ToolTipText = "Activar Venta "
        '
        'mstpItemPresupuesto
        '
        Me.mstpItemPresupuesto.BackColor = System.Drawing.Color.LightSteelBlue
        Me.mstpItemPresupuesto.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mstpItemPresupuesto.Image = CType(resources.GetObject("mstpItemPresupuesto.Image"), System.Drawing.Image)
        Me.mstpItemPresupuesto.Margin = New System.Windows.Forms.Padding(6, 0, 0, 0)
        Me.mstpItemPresupuesto.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.mstpItemPresupuesto.Name = "mstpItemPresupuesto"
        Me.mstpItemPresupuesto.Size = New System.Drawing.Size(57, 22)
        Me.mstpItemPresupuesto.Text = "(F9)"
        Me.mstpItemPresupuesto.ToolTipText = "Cargar Presupuesto "
        '
        'mstpItemFacturar
        '
        Me.mstpItemFacturar.BackColor = System.Drawing.Color.LightSteelBlue
        Me.mstpItemFacturar.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mstpItemFacturar.Image = CType(resources.GetObject("mstpItemFacturar.Image"), System.Drawing.Image)
        Me.mstpItemFacturar.Margin = New System.Windows.Forms.Padding(6, 0, 0, 0)
        Me.mstpItemFacturar.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.mstpItemFacturar.Name = "mstpItemFacturar"
        Me.mstpItemFacturar.Size = New System.Drawing.Size(64, 22)
        Me.mstpItemFacturar.Text = "(F10)"
        Me.mstpItemFacturar.ToolTipText = "Facturar "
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
        Me.mstpItemSalir.Size = New System.Drawing.Size(63, 22)
        Me.mstpItemSalir.Text = "(Esc)"
        Me.mstpItemSalir.ToolTipText = "Salir "
        '
        'MenuPuntoVenta
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.mstpPuntoVenta)
        Me.Name = "MenuPuntoVenta"
        Me.Size = New System.Drawing.Size(673, 24)
        Me.mstpPuntoVenta.ResumeLayout(False)
        Me.mstpPuntoVenta.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents mstpPuntoVenta As System.Windows.Forms.MenuStrip
    Public WithEvents mstpItemPausar As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mstpItemActivar As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mstpItemPresupuesto As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mstpItemFacturar As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mstpItemCancelar As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mstpItemSalir As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mstpItemDelivery As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mstpItemFacturarDelivery As System.Windows.Forms.ToolStripMenuItem

End Class
