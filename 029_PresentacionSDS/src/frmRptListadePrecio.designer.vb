<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRptListadePrecio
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRptListadePrecio))
        Me.gbProducto = New System.Windows.Forms.GroupBox()
        Me.tlpproducto = New System.Windows.Forms.TableLayoutPanel()
        Me.txtProducto = New System.Windows.Forms.TextBox()
        Me.lblProducto = New System.Windows.Forms.Label()
        Me.chkProducto = New System.Windows.Forms.CheckBox()
        Me.chkPrecio = New System.Windows.Forms.CheckBox()
        Me.MenuAceptarCancelar1 = New Presentacion.Plantilla.MenuAceptarCancelar()
        Me.gbProducto.SuspendLayout()
        Me.tlpproducto.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbProducto
        '
        Me.gbProducto.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.gbProducto.Controls.Add(Me.tlpproducto)
        Me.gbProducto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbProducto.Location = New System.Drawing.Point(0, 24)
        Me.gbProducto.Name = "gbProducto"
        Me.gbProducto.Size = New System.Drawing.Size(405, 141)
        Me.gbProducto.TabIndex = 6
        Me.gbProducto.TabStop = False
        '
        'tlpproducto
        '
        Me.tlpproducto.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.tlpproducto.ColumnCount = 3
        Me.tlpproducto.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.45454!))
        Me.tlpproducto.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 66.54546!))
        Me.tlpproducto.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 109.0!))
        Me.tlpproducto.Controls.Add(Me.txtProducto, 1, 1)
        Me.tlpproducto.Controls.Add(Me.lblProducto, 0, 1)
        Me.tlpproducto.Controls.Add(Me.chkProducto, 2, 1)
        Me.tlpproducto.Controls.Add(Me.chkPrecio, 1, 2)
        Me.tlpproducto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpproducto.Location = New System.Drawing.Point(3, 16)
        Me.tlpproducto.Name = "tlpproducto"
        Me.tlpproducto.RowCount = 3
        Me.tlpproducto.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 35.63218!))
        Me.tlpproducto.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 64.36781!))
        Me.tlpproducto.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 45.0!))
        Me.tlpproducto.Size = New System.Drawing.Size(399, 122)
        Me.tlpproducto.TabIndex = 1
        '
        'txtProducto
        '
        Me.txtProducto.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtProducto.Location = New System.Drawing.Point(100, 41)
        Me.txtProducto.Name = "txtProducto"
        Me.txtProducto.Size = New System.Drawing.Size(186, 20)
        Me.txtProducto.TabIndex = 46
        '
        'lblProducto
        '
        Me.lblProducto.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblProducto.AutoSize = True
        Me.lblProducto.Location = New System.Drawing.Point(44, 45)
        Me.lblProducto.Name = "lblProducto"
        Me.lblProducto.Size = New System.Drawing.Size(50, 13)
        Me.lblProducto.TabIndex = 0
        Me.lblProducto.Text = "Producto"
        Me.lblProducto.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkProducto
        '
        Me.chkProducto.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.chkProducto.AutoSize = True
        Me.chkProducto.Location = New System.Drawing.Point(292, 43)
        Me.chkProducto.Name = "chkProducto"
        Me.chkProducto.Size = New System.Drawing.Size(56, 17)
        Me.chkProducto.TabIndex = 11
        Me.chkProducto.Text = "Todos"
        Me.chkProducto.UseVisualStyleBackColor = True
        '
        'chkPrecio
        '
        Me.chkPrecio.AutoSize = True
        Me.chkPrecio.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.chkPrecio.Dock = System.Windows.Forms.DockStyle.Top
        Me.chkPrecio.Location = New System.Drawing.Point(100, 79)
        Me.chkPrecio.Name = "chkPrecio"
        Me.chkPrecio.Size = New System.Drawing.Size(186, 17)
        Me.chkPrecio.TabIndex = 47
        Me.chkPrecio.Text = "Precio"
        Me.chkPrecio.UseVisualStyleBackColor = False
        '
        'MenuAceptarCancelar1
        '
        Me.MenuAceptarCancelar1.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.MenuAceptarCancelar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.MenuAceptarCancelar1.Location = New System.Drawing.Point(0, 0)
        Me.MenuAceptarCancelar1.Name = "MenuAceptarCancelar1"
        Me.MenuAceptarCancelar1.Size = New System.Drawing.Size(405, 24)
        Me.MenuAceptarCancelar1.TabIndex = 5
        '
        'frmRptListadePrecio
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(405, 165)
        Me.Controls.Add(Me.gbProducto)
        Me.Controls.Add(Me.MenuAceptarCancelar1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(421, 204)
        Me.MinimumSize = New System.Drawing.Size(421, 204)
        Me.Name = "frmRptListadePrecio"
        Me.Text = "Lista de Precios"
        Me.gbProducto.ResumeLayout(False)
        Me.tlpproducto.ResumeLayout(False)
        Me.tlpproducto.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MenuAceptarCancelar1 As Presentacion.Plantilla.MenuAceptarCancelar
    Friend WithEvents gbProducto As System.Windows.Forms.GroupBox
    Friend WithEvents tlpproducto As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents chkProducto As System.Windows.Forms.CheckBox
    Friend WithEvents lblProducto As System.Windows.Forms.Label
    Friend WithEvents txtProducto As System.Windows.Forms.TextBox
    Friend WithEvents chkPrecio As System.Windows.Forms.CheckBox
End Class
