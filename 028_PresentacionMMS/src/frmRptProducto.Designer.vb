<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRptProducto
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRptProducto))
        Me.tlpproducto = New System.Windows.Forms.TableLayoutPanel()
        Me.chkProveedor = New System.Windows.Forms.CheckBox()
        Me.lblProveedor = New System.Windows.Forms.Label()
        Me.cmbProveedor = New System.Windows.Forms.ComboBox()
        Me.cmbFabricante = New System.Windows.Forms.ComboBox()
        Me.cmbTipo = New System.Windows.Forms.ComboBox()
        Me.cmbPrincipioActivo = New System.Windows.Forms.ComboBox()
        Me.lbl = New System.Windows.Forms.Label()
        Me.lblFabricante = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.chkPrincipioActivo = New System.Windows.Forms.CheckBox()
        Me.chkTipo = New System.Windows.Forms.CheckBox()
        Me.chKFabricante = New System.Windows.Forms.CheckBox()
        Me.gbProducto = New System.Windows.Forms.GroupBox()
        Me.MenuAceptarCancelar1 = New Presentacion.Plantilla.MenuAceptarCancelar()
        Me.tlpproducto.SuspendLayout()
        Me.gbProducto.SuspendLayout()
        Me.SuspendLayout()
        '
        'tlpproducto
        '
        Me.tlpproducto.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.tlpproducto.ColumnCount = 3
        Me.tlpproducto.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.45454!))
        Me.tlpproducto.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 66.54546!))
        Me.tlpproducto.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 97.0!))
        Me.tlpproducto.Controls.Add(Me.chkProveedor, 2, 0)
        Me.tlpproducto.Controls.Add(Me.lblProveedor, 0, 0)
        Me.tlpproducto.Controls.Add(Me.cmbProveedor, 1, 0)
        Me.tlpproducto.Controls.Add(Me.cmbFabricante, 1, 1)
        Me.tlpproducto.Controls.Add(Me.cmbTipo, 1, 2)
        Me.tlpproducto.Controls.Add(Me.cmbPrincipioActivo, 1, 3)
        Me.tlpproducto.Controls.Add(Me.lbl, 0, 2)
        Me.tlpproducto.Controls.Add(Me.lblFabricante, 0, 1)
        Me.tlpproducto.Controls.Add(Me.Label4, 0, 3)
        Me.tlpproducto.Controls.Add(Me.chkPrincipioActivo, 2, 3)
        Me.tlpproducto.Controls.Add(Me.chkTipo, 2, 2)
        Me.tlpproducto.Controls.Add(Me.chKFabricante, 2, 1)
        Me.tlpproducto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpproducto.Location = New System.Drawing.Point(3, 16)
        Me.tlpproducto.Name = "tlpproducto"
        Me.tlpproducto.RowCount = 4
        Me.tlpproducto.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 49.12281!))
        Me.tlpproducto.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.87719!))
        Me.tlpproducto.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.tlpproducto.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.tlpproducto.Size = New System.Drawing.Size(399, 122)
        Me.tlpproducto.TabIndex = 1
        '
        'chkProveedor
        '
        Me.chkProveedor.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.chkProveedor.AutoSize = True
        Me.chkProveedor.Location = New System.Drawing.Point(304, 6)
        Me.chkProveedor.Name = "chkProveedor"
        Me.chkProveedor.Size = New System.Drawing.Size(56, 17)
        Me.chkProveedor.TabIndex = 11
        Me.chkProveedor.Text = "Todos"
        Me.chkProveedor.UseVisualStyleBackColor = True
        '
        'lblProveedor
        '
        Me.lblProveedor.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblProveedor.AutoSize = True
        Me.lblProveedor.Location = New System.Drawing.Point(42, 8)
        Me.lblProveedor.Name = "lblProveedor"
        Me.lblProveedor.Size = New System.Drawing.Size(56, 13)
        Me.lblProveedor.TabIndex = 0
        Me.lblProveedor.Text = "Proveedor"
        Me.lblProveedor.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmbProveedor
        '
        Me.cmbProveedor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbProveedor.FormattingEnabled = True
        Me.cmbProveedor.Location = New System.Drawing.Point(104, 3)
        Me.cmbProveedor.Name = "cmbProveedor"
        Me.cmbProveedor.Size = New System.Drawing.Size(194, 21)
        Me.cmbProveedor.TabIndex = 1
        '
        'cmbFabricante
        '
        Me.cmbFabricante.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbFabricante.FormattingEnabled = True
        Me.cmbFabricante.Location = New System.Drawing.Point(104, 32)
        Me.cmbFabricante.Name = "cmbFabricante"
        Me.cmbFabricante.Size = New System.Drawing.Size(194, 21)
        Me.cmbFabricante.TabIndex = 2
        '
        'cmbTipo
        '
        Me.cmbTipo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbTipo.FormattingEnabled = True
        Me.cmbTipo.Location = New System.Drawing.Point(104, 62)
        Me.cmbTipo.Name = "cmbTipo"
        Me.cmbTipo.Size = New System.Drawing.Size(194, 21)
        Me.cmbTipo.TabIndex = 3
        '
        'cmbPrincipioActivo
        '
        Me.cmbPrincipioActivo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbPrincipioActivo.FormattingEnabled = True
        Me.cmbPrincipioActivo.Location = New System.Drawing.Point(104, 94)
        Me.cmbPrincipioActivo.Name = "cmbPrincipioActivo"
        Me.cmbPrincipioActivo.Size = New System.Drawing.Size(194, 21)
        Me.cmbPrincipioActivo.TabIndex = 4
        '
        'lbl
        '
        Me.lbl.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lbl.AutoSize = True
        Me.lbl.Location = New System.Drawing.Point(70, 68)
        Me.lbl.Name = "lbl"
        Me.lbl.Size = New System.Drawing.Size(28, 13)
        Me.lbl.TabIndex = 5
        Me.lbl.Text = "Tipo"
        '
        'lblFabricante
        '
        Me.lblFabricante.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblFabricante.AutoSize = True
        Me.lblFabricante.Location = New System.Drawing.Point(41, 37)
        Me.lblFabricante.Name = "lblFabricante"
        Me.lblFabricante.Size = New System.Drawing.Size(57, 13)
        Me.lblFabricante.TabIndex = 6
        Me.lblFabricante.Text = "Fabricante"
        '
        'Label4
        '
        Me.Label4.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(18, 100)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(80, 13)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Principio Activo"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'chkPrincipioActivo
        '
        Me.chkPrincipioActivo.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.chkPrincipioActivo.AutoSize = True
        Me.chkPrincipioActivo.Location = New System.Drawing.Point(304, 98)
        Me.chkPrincipioActivo.Name = "chkPrincipioActivo"
        Me.chkPrincipioActivo.Size = New System.Drawing.Size(56, 17)
        Me.chkPrincipioActivo.TabIndex = 10
        Me.chkPrincipioActivo.Text = "Todos"
        Me.chkPrincipioActivo.UseVisualStyleBackColor = True
        '
        'chkTipo
        '
        Me.chkTipo.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.chkTipo.AutoSize = True
        Me.chkTipo.Location = New System.Drawing.Point(304, 66)
        Me.chkTipo.Name = "chkTipo"
        Me.chkTipo.Size = New System.Drawing.Size(56, 17)
        Me.chkTipo.TabIndex = 9
        Me.chkTipo.Text = "Todos"
        Me.chkTipo.UseVisualStyleBackColor = True
        '
        'chKFabricante
        '
        Me.chKFabricante.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.chKFabricante.AutoSize = True
        Me.chKFabricante.Location = New System.Drawing.Point(304, 35)
        Me.chKFabricante.Name = "chKFabricante"
        Me.chKFabricante.Size = New System.Drawing.Size(56, 17)
        Me.chKFabricante.TabIndex = 8
        Me.chKFabricante.Text = "Todos"
        Me.chKFabricante.UseVisualStyleBackColor = True
        '
        'gbProducto
        '
        Me.gbProducto.Controls.Add(Me.tlpproducto)
        Me.gbProducto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbProducto.Location = New System.Drawing.Point(0, 24)
        Me.gbProducto.Name = "gbProducto"
        Me.gbProducto.Size = New System.Drawing.Size(405, 141)
        Me.gbProducto.TabIndex = 2
        Me.gbProducto.TabStop = False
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
        'frmRptProducto
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(405, 165)
        Me.Controls.Add(Me.gbProducto)
        Me.Controls.Add(Me.MenuAceptarCancelar1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "frmRptProducto"
        Me.Text = "Productos"
        Me.tlpproducto.ResumeLayout(False)
        Me.tlpproducto.PerformLayout()
        Me.gbProducto.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MenuAceptarCancelar1 As Plantilla.MenuAceptarCancelar
    Friend WithEvents tlpproducto As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents gbProducto As System.Windows.Forms.GroupBox
    Friend WithEvents lblProveedor As System.Windows.Forms.Label
    Friend WithEvents cmbProveedor As System.Windows.Forms.ComboBox
    Friend WithEvents cmbFabricante As System.Windows.Forms.ComboBox
    Friend WithEvents cmbTipo As System.Windows.Forms.ComboBox
    Friend WithEvents cmbPrincipioActivo As System.Windows.Forms.ComboBox
    Friend WithEvents lbl As System.Windows.Forms.Label
    Friend WithEvents lblFabricante As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents chkPrincipioActivo As System.Windows.Forms.CheckBox
    Friend WithEvents chkTipo As System.Windows.Forms.CheckBox
    Friend WithEvents chKFabricante As System.Windows.Forms.CheckBox
    Friend WithEvents chkProveedor As System.Windows.Forms.CheckBox
End Class
