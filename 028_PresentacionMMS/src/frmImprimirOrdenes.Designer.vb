<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmImprimirOrdenes
    Inherits Plantilla.FrmPlantilla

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
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rbtnConsolidadas = New System.Windows.Forms.RadioButton()
        Me.rbtnProveedor = New System.Windows.Forms.RadioButton()
        Me.cmbProveedor = New System.Windows.Forms.ComboBox()
        Me.rbtnIndividuales = New System.Windows.Forms.RadioButton()
        Me.MenuAceptarCancelar1 = New Presentacion.Plantilla.MenuAceptarCancelar()
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Location = New System.Drawing.Point(2, 28)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(354, 73)
        Me.Panel1.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.GroupBox1.Controls.Add(Me.rbtnConsolidadas)
        Me.GroupBox1.Controls.Add(Me.rbtnProveedor)
        Me.GroupBox1.Controls.Add(Me.cmbProveedor)
        Me.GroupBox1.Controls.Add(Me.rbtnIndividuales)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(354, 73)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        '
        'rbtnConsolidadas
        '
        Me.rbtnConsolidadas.AutoSize = True
        Me.rbtnConsolidadas.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.rbtnConsolidadas.Location = New System.Drawing.Point(6, 19)
        Me.rbtnConsolidadas.Name = "rbtnConsolidadas"
        Me.rbtnConsolidadas.Size = New System.Drawing.Size(88, 17)
        Me.rbtnConsolidadas.TabIndex = 1
        Me.rbtnConsolidadas.TabStop = True
        Me.rbtnConsolidadas.Text = "Consolidadas"
        Me.rbtnConsolidadas.UseVisualStyleBackColor = False
        '
        'rbtnProveedor
        '
        Me.rbtnProveedor.AutoSize = True
        Me.rbtnProveedor.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.rbtnProveedor.Location = New System.Drawing.Point(220, 19)
        Me.rbtnProveedor.Name = "rbtnProveedor"
        Me.rbtnProveedor.Size = New System.Drawing.Size(93, 17)
        Me.rbtnProveedor.TabIndex = 3
        Me.rbtnProveedor.TabStop = True
        Me.rbtnProveedor.Text = "Por Proveedor"
        Me.rbtnProveedor.UseVisualStyleBackColor = False
        '
        'cmbProveedor
        '
        Me.cmbProveedor.FormattingEnabled = True
        Me.cmbProveedor.Location = New System.Drawing.Point(220, 39)
        Me.cmbProveedor.Name = "cmbProveedor"
        Me.cmbProveedor.Size = New System.Drawing.Size(121, 21)
        Me.cmbProveedor.TabIndex = 0
        '
        'rbtnIndividuales
        '
        Me.rbtnIndividuales.AutoSize = True
        Me.rbtnIndividuales.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.rbtnIndividuales.Location = New System.Drawing.Point(110, 19)
        Me.rbtnIndividuales.Name = "rbtnIndividuales"
        Me.rbtnIndividuales.Size = New System.Drawing.Size(81, 17)
        Me.rbtnIndividuales.TabIndex = 2
        Me.rbtnIndividuales.TabStop = True
        Me.rbtnIndividuales.Text = "Individuales"
        Me.rbtnIndividuales.UseVisualStyleBackColor = False
        '
        'MenuAceptarCancelar1
        '
        Me.MenuAceptarCancelar1.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.MenuAceptarCancelar1.Location = New System.Drawing.Point(2, -2)
        Me.MenuAceptarCancelar1.Name = "MenuAceptarCancelar1"
        Me.MenuAceptarCancelar1.Size = New System.Drawing.Size(329, 24)
        Me.MenuAceptarCancelar1.TabIndex = 1
        '
        'frmImprimirOrdenes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(360, 102)
        Me.Controls.Add(Me.MenuAceptarCancelar1)
        Me.Controls.Add(Me.Panel1)
        Me.MaximumSize = New System.Drawing.Size(376, 140)
        Me.MinimumSize = New System.Drawing.Size(376, 140)
        Me.Name = "frmImprimirOrdenes"
        Me.Text = "Impresión Orden(es) de Compra"
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents cmbProveedor As System.Windows.Forms.ComboBox
    Friend WithEvents rbtnProveedor As System.Windows.Forms.RadioButton
    Friend WithEvents rbtnIndividuales As System.Windows.Forms.RadioButton
    Friend WithEvents rbtnConsolidadas As System.Windows.Forms.RadioButton
    Friend WithEvents MenuAceptarCancelar1 As Plantilla.MenuAceptarCancelar
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
End Class
