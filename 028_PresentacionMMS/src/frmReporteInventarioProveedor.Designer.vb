<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReporteInventarioProveedor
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmReporteInventarioProveedor))
        Me.MenuAceptarCancelar1 = New Presentacion.Plantilla.MenuAceptarCancelar()
        Me.gbProveedor = New System.Windows.Forms.GroupBox()
        Me.tlpproducto = New System.Windows.Forms.TableLayoutPanel()
        Me.cmbCosto = New System.Windows.Forms.ComboBox()
        Me.cmbProveedor = New System.Windows.Forms.ComboBox()
        Me.lblCosto = New System.Windows.Forms.Label()
        Me.lblProveedor = New System.Windows.Forms.Label()
        Me.chkCosto = New System.Windows.Forms.CheckBox()
        Me.chkProveedor = New System.Windows.Forms.CheckBox()
        Me.gbProveedor.SuspendLayout()
        Me.tlpproducto.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuAceptarCancelar1
        '
        Me.MenuAceptarCancelar1.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.MenuAceptarCancelar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.MenuAceptarCancelar1.Location = New System.Drawing.Point(0, 0)
        Me.MenuAceptarCancelar1.Name = "MenuAceptarCancelar1"
        Me.MenuAceptarCancelar1.Size = New System.Drawing.Size(405, 24)
        Me.MenuAceptarCancelar1.TabIndex = 0
        '
        'gbProveedor
        '
        Me.gbProveedor.Controls.Add(Me.tlpproducto)
        Me.gbProveedor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbProveedor.Location = New System.Drawing.Point(0, 24)
        Me.gbProveedor.Name = "gbProveedor"
        Me.gbProveedor.Size = New System.Drawing.Size(405, 141)
        Me.gbProveedor.TabIndex = 3
        Me.gbProveedor.TabStop = False
        '
        'tlpproducto
        '
        Me.tlpproducto.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.tlpproducto.ColumnCount = 3
        Me.tlpproducto.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.45454!))
        Me.tlpproducto.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 66.54546!))
        Me.tlpproducto.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 96.0!))
        Me.tlpproducto.Controls.Add(Me.cmbCosto, 1, 2)
        Me.tlpproducto.Controls.Add(Me.cmbProveedor, 1, 1)
        Me.tlpproducto.Controls.Add(Me.lblCosto, 0, 2)
        Me.tlpproducto.Controls.Add(Me.lblProveedor, 0, 1)
        Me.tlpproducto.Controls.Add(Me.chkCosto, 2, 2)
        Me.tlpproducto.Controls.Add(Me.chkProveedor, 2, 1)
        Me.tlpproducto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpproducto.Location = New System.Drawing.Point(3, 16)
        Me.tlpproducto.Name = "tlpproducto"
        Me.tlpproducto.RowCount = 4
        Me.tlpproducto.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 54.09836!))
        Me.tlpproducto.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 45.90164!))
        Me.tlpproducto.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.tlpproducto.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.tlpproducto.Size = New System.Drawing.Size(399, 122)
        Me.tlpproducto.TabIndex = 1
        '
        'cmbCosto
        '
        Me.cmbCosto.FormattingEnabled = True
        Me.cmbCosto.Items.AddRange(New Object() {"Todos", "Por debajo", "Por arriba", "Iguales"})
        Me.cmbCosto.Location = New System.Drawing.Point(104, 64)
        Me.cmbCosto.Name = "cmbCosto"
        Me.cmbCosto.Size = New System.Drawing.Size(195, 21)
        Me.cmbCosto.TabIndex = 13
        '
        'cmbProveedor
        '
        Me.cmbProveedor.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbProveedor.FormattingEnabled = True
        Me.cmbProveedor.Location = New System.Drawing.Point(104, 36)
        Me.cmbProveedor.Name = "cmbProveedor"
        Me.cmbProveedor.Size = New System.Drawing.Size(195, 21)
        Me.cmbProveedor.TabIndex = 1
        '
        'lblCosto
        '
        Me.lblCosto.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblCosto.AutoSize = True
        Me.lblCosto.Location = New System.Drawing.Point(64, 68)
        Me.lblCosto.Name = "lblCosto"
        Me.lblCosto.Size = New System.Drawing.Size(34, 13)
        Me.lblCosto.TabIndex = 12
        Me.lblCosto.Text = "Costo"
        '
        'lblProveedor
        '
        Me.lblProveedor.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblProveedor.AutoSize = True
        Me.lblProveedor.Location = New System.Drawing.Point(42, 40)
        Me.lblProveedor.Name = "lblProveedor"
        Me.lblProveedor.Size = New System.Drawing.Size(56, 13)
        Me.lblProveedor.TabIndex = 0
        Me.lblProveedor.Text = "Proveedor"
        Me.lblProveedor.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkCosto
        '
        Me.chkCosto.AutoSize = True
        Me.chkCosto.Location = New System.Drawing.Point(305, 64)
        Me.chkCosto.Name = "chkCosto"
        Me.chkCosto.Size = New System.Drawing.Size(56, 17)
        Me.chkCosto.TabIndex = 14
        Me.chkCosto.Text = "Todos"
        Me.chkCosto.UseVisualStyleBackColor = True
        '
        'chkProveedor
        '
        Me.chkProveedor.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.chkProveedor.AutoSize = True
        Me.chkProveedor.Location = New System.Drawing.Point(305, 38)
        Me.chkProveedor.Name = "chkProveedor"
        Me.chkProveedor.Size = New System.Drawing.Size(56, 17)
        Me.chkProveedor.TabIndex = 11
        Me.chkProveedor.Text = "Todos"
        Me.chkProveedor.UseVisualStyleBackColor = True
        '
        'frmReporteInventarioProveedor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(405, 165)
        Me.Controls.Add(Me.gbProveedor)
        Me.Controls.Add(Me.MenuAceptarCancelar1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(421, 204)
        Me.MinimumSize = New System.Drawing.Size(421, 204)
        Me.Name = "frmReporteInventarioProveedor"
        Me.ShowInTaskbar = False
        Me.Text = "Inventario Proveedor"
        Me.gbProveedor.ResumeLayout(False)
        Me.tlpproducto.ResumeLayout(False)
        Me.tlpproducto.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MenuAceptarCancelar1 As Presentacion.Plantilla.MenuAceptarCancelar
    Friend WithEvents gbProveedor As System.Windows.Forms.GroupBox
    Friend WithEvents tlpproducto As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents chkProveedor As System.Windows.Forms.CheckBox
    Friend WithEvents lblProveedor As System.Windows.Forms.Label
    Friend WithEvents cmbProveedor As System.Windows.Forms.ComboBox
    Friend WithEvents lblCosto As System.Windows.Forms.Label
    Friend WithEvents chkCosto As System.Windows.Forms.CheckBox
    Friend WithEvents cmbCosto As System.Windows.Forms.ComboBox
End Class
