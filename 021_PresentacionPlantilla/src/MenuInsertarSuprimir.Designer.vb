<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MenuInsertarSuprimir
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MenuInsertarSuprimir))
        Me.mstpInsSupr = New System.Windows.Forms.MenuStrip()
        Me.mstpItemInsert = New System.Windows.Forms.ToolStripMenuItem()
        Me.mstpItemSupr = New System.Windows.Forms.ToolStripMenuItem()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.grbBuscar = New System.Windows.Forms.GroupBox()
        Me.txtBuscar = New System.Windows.Forms.TextBox()
        Me.grbInsrSpr = New System.Windows.Forms.GroupBox()
        Me.mstpInsSupr.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.grbBuscar.SuspendLayout()
        Me.grbInsrSpr.SuspendLayout()
        Me.SuspendLayout()
        '
        'mstpInsSupr
        '
        Me.mstpInsSupr.BackColor = System.Drawing.Color.Transparent
        Me.mstpInsSupr.Dock = System.Windows.Forms.DockStyle.None
        Me.mstpInsSupr.GripMargin = New System.Windows.Forms.Padding(1)
        Me.mstpInsSupr.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mstpItemInsert, Me.mstpItemSupr})
        Me.mstpInsSupr.Location = New System.Drawing.Point(4, 11)
        Me.mstpInsSupr.Name = "mstpInsSupr"
        Me.mstpInsSupr.Padding = New System.Windows.Forms.Padding(1)
        Me.mstpInsSupr.Size = New System.Drawing.Size(155, 24)
        Me.mstpInsSupr.Stretch = False
        Me.mstpInsSupr.TabIndex = 4
        Me.mstpInsSupr.Text = "MenuStrip2"
        '
        'mstpItemInsert
        '
        Me.mstpItemInsert.BackColor = System.Drawing.Color.LightSteelBlue
        Me.mstpItemInsert.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mstpItemInsert.Image = CType(resources.GetObject("mstpItemInsert.Image"), System.Drawing.Image)
        Me.mstpItemInsert.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.mstpItemInsert.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.mstpItemInsert.Name = "mstpItemInsert"
        Me.mstpItemInsert.Size = New System.Drawing.Size(76, 22)
        Me.mstpItemInsert.Text = "(Insert)"
        '
        'mstpItemSupr
        '
        Me.mstpItemSupr.BackColor = System.Drawing.Color.LightSteelBlue
        Me.mstpItemSupr.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mstpItemSupr.Image = CType(resources.GetObject("mstpItemSupr.Image"), System.Drawing.Image)
        Me.mstpItemSupr.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.mstpItemSupr.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.mstpItemSupr.Name = "mstpItemSupr"
        Me.mstpItemSupr.ShowShortcutKeys = False
        Me.mstpItemSupr.Size = New System.Drawing.Size(71, 22)
        Me.mstpItemSupr.Text = "(Supr)"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.grbBuscar, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.grbInsrSpr, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(400, 40)
        Me.TableLayoutPanel1.TabIndex = 5
        '
        'grbBuscar
        '
        Me.grbBuscar.Controls.Add(Me.txtBuscar)
        Me.grbBuscar.Dock = System.Windows.Forms.DockStyle.Top
        Me.grbBuscar.Location = New System.Drawing.Point(161, 0)
        Me.grbBuscar.Margin = New System.Windows.Forms.Padding(0)
        Me.grbBuscar.Name = "grbBuscar"
        Me.grbBuscar.Padding = New System.Windows.Forms.Padding(1)
        Me.grbBuscar.Size = New System.Drawing.Size(239, 39)
        Me.grbBuscar.TabIndex = 5
        Me.grbBuscar.TabStop = False
        Me.grbBuscar.Text = "Buscar:"
        '
        'txtBuscar
        '
        Me.txtBuscar.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtBuscar.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBuscar.Location = New System.Drawing.Point(6, 13)
        Me.txtBuscar.Name = "txtBuscar"
        Me.txtBuscar.Size = New System.Drawing.Size(226, 22)
        Me.txtBuscar.TabIndex = 5
        '
        'grbInsrSpr
        '
        Me.grbInsrSpr.Controls.Add(Me.mstpInsSupr)
        Me.grbInsrSpr.Dock = System.Windows.Forms.DockStyle.Top
        Me.grbInsrSpr.Location = New System.Drawing.Point(0, 0)
        Me.grbInsrSpr.Margin = New System.Windows.Forms.Padding(0)
        Me.grbInsrSpr.Name = "grbInsrSpr"
        Me.grbInsrSpr.Padding = New System.Windows.Forms.Padding(1)
        Me.grbInsrSpr.Size = New System.Drawing.Size(161, 39)
        Me.grbInsrSpr.TabIndex = 6
        Me.grbInsrSpr.TabStop = False
        '
        'MenuInsertarSuprimir
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.MinimumSize = New System.Drawing.Size(400, 40)
        Me.Name = "MenuInsertarSuprimir"
        Me.Size = New System.Drawing.Size(400, 40)
        Me.mstpInsSupr.ResumeLayout(False)
        Me.mstpInsSupr.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.grbBuscar.ResumeLayout(False)
        Me.grbBuscar.PerformLayout()
        Me.grbInsrSpr.ResumeLayout(False)
        Me.grbInsrSpr.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents mstpInsSupr As System.Windows.Forms.MenuStrip
    Public WithEvents mstpItemInsert As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mstpItemSupr As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents grbInsrSpr As GroupBox
    Public WithEvents txtBuscar As TextBox
    Public WithEvents grbBuscar As GroupBox
End Class
