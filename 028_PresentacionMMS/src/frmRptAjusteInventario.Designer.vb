<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRptAjusteInventario
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRptAjusteInventario))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.DateFechaFin = New System.Windows.Forms.DateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.DateFechaInicio = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtProducto = New System.Windows.Forms.TextBox()
        Me.chkProducto = New System.Windows.Forms.CheckBox()
        Me.cmbOrigen = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.chkOrigen = New System.Windows.Forms.CheckBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblPrincipioActivo = New System.Windows.Forms.Label()
        Me.chkPrincipioActivo = New System.Windows.Forms.CheckBox()
        Me.txtPrincipioActivo = New System.Windows.Forms.TextBox()
        Me.MenuAceptarCancelar1 = New Presentacion.Plantilla.MenuAceptarCancelar()
        Me.GroupBox1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.GroupBox1.Controls.Add(Me.TableLayoutPanel1)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupBox1.Location = New System.Drawing.Point(0, 24)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(405, 141)
        Me.GroupBox1.TabIndex = 41
        Me.GroupBox1.TabStop = False
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.TableLayoutPanel1.ColumnCount = 5
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.23669!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 98.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 52.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 96.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 64.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.DateFechaFin, 3, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label3, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.DateFechaInicio, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label2, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.txtProducto, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.chkProducto, 4, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.cmbOrigen, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.chkOrigen, 4, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label4, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.lblPrincipioActivo, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.chkPrincipioActivo, 4, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.txtPrincipioActivo, 1, 4)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(3, 16)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 6
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 45.07042!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 11.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(399, 122)
        Me.TableLayoutPanel1.TabIndex = 35
        '
        'DateFechaFin
        '
        Me.DateFechaFin.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.DateFechaFin.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DateFechaFin.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateFechaFin.Location = New System.Drawing.Point(242, 12)
        Me.DateFechaFin.Name = "DateFechaFin"
        Me.DateFechaFin.Size = New System.Drawing.Size(90, 20)
        Me.DateFechaFin.TabIndex = 28
        '
        'Label3
        '
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(201, 14)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(35, 13)
        Me.Label3.TabIndex = 27
        Me.Label3.Text = "Hasta"
        '
        'DateFechaInicio
        '
        Me.DateFechaInicio.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.DateFechaInicio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DateFechaInicio.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateFechaInicio.Location = New System.Drawing.Point(92, 12)
        Me.DateFechaInicio.Name = "DateFechaInicio"
        Me.DateFechaInicio.Size = New System.Drawing.Size(92, 20)
        Me.DateFechaInicio.TabIndex = 38
        Me.DateFechaInicio.Value = New Date(2013, 1, 22, 15, 9, 21, 0)
        '
        'Label2
        '
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(48, 14)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(38, 13)
        Me.Label2.TabIndex = 25
        Me.Label2.Text = "Desde"
        '
        'txtProducto
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.txtProducto, 3)
        Me.txtProducto.Location = New System.Drawing.Point(92, 36)
        Me.txtProducto.Name = "txtProducto"
        Me.txtProducto.Size = New System.Drawing.Size(240, 20)
        Me.txtProducto.TabIndex = 45
        '
        'chkProducto
        '
        Me.chkProducto.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkProducto.AutoSize = True
        Me.chkProducto.Location = New System.Drawing.Point(338, 37)
        Me.chkProducto.Name = "chkProducto"
        Me.chkProducto.Size = New System.Drawing.Size(58, 17)
        Me.chkProducto.TabIndex = 43
        Me.chkProducto.Text = "Todos"
        Me.chkProducto.UseVisualStyleBackColor = True
        '
        'cmbOrigen
        '
        Me.cmbOrigen.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.SetColumnSpan(Me.cmbOrigen, 3)
        Me.cmbOrigen.FormattingEnabled = True
        Me.cmbOrigen.Items.AddRange(New Object() {"AJUSTE DE INVENTARIO", "COMPRAS", "VENTAS"})
        Me.cmbOrigen.Location = New System.Drawing.Point(92, 61)
        Me.cmbOrigen.Name = "cmbOrigen"
        Me.cmbOrigen.Size = New System.Drawing.Size(240, 21)
        Me.cmbOrigen.TabIndex = 41
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(36, 39)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(50, 13)
        Me.Label1.TabIndex = 39
        Me.Label1.Text = "Producto"
        '
        'chkOrigen
        '
        Me.chkOrigen.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkOrigen.AutoSize = True
        Me.chkOrigen.Location = New System.Drawing.Point(338, 63)
        Me.chkOrigen.Name = "chkOrigen"
        Me.chkOrigen.Size = New System.Drawing.Size(58, 17)
        Me.chkOrigen.TabIndex = 44
        Me.chkOrigen.Text = "Todos"
        Me.chkOrigen.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(48, 65)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(38, 13)
        Me.Label4.TabIndex = 42
        Me.Label4.Text = "Origen"
        '
        'lblPrincipioActivo
        '
        Me.lblPrincipioActivo.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblPrincipioActivo.AutoSize = True
        Me.lblPrincipioActivo.Location = New System.Drawing.Point(6, 91)
        Me.lblPrincipioActivo.Name = "lblPrincipioActivo"
        Me.lblPrincipioActivo.Size = New System.Drawing.Size(80, 13)
        Me.lblPrincipioActivo.TabIndex = 46
        Me.lblPrincipioActivo.Text = "Principio Activo"
        '
        'chkPrincipioActivo
        '
        Me.chkPrincipioActivo.AutoSize = True
        Me.chkPrincipioActivo.Location = New System.Drawing.Point(338, 88)
        Me.chkPrincipioActivo.Name = "chkPrincipioActivo"
        Me.chkPrincipioActivo.Size = New System.Drawing.Size(56, 17)
        Me.chkPrincipioActivo.TabIndex = 47
        Me.chkPrincipioActivo.Text = "Todos"
        Me.chkPrincipioActivo.UseVisualStyleBackColor = True
        '
        'txtPrincipioActivo
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.txtPrincipioActivo, 3)
        Me.txtPrincipioActivo.Location = New System.Drawing.Point(92, 88)
        Me.txtPrincipioActivo.Name = "txtPrincipioActivo"
        Me.txtPrincipioActivo.Size = New System.Drawing.Size(240, 20)
        Me.txtPrincipioActivo.TabIndex = 48
        '
        'MenuAceptarCancelar1
        '
        Me.MenuAceptarCancelar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.MenuAceptarCancelar1.Location = New System.Drawing.Point(0, 0)
        Me.MenuAceptarCancelar1.Name = "MenuAceptarCancelar1"
        Me.MenuAceptarCancelar1.Size = New System.Drawing.Size(405, 24)
        Me.MenuAceptarCancelar1.TabIndex = 36
        '
        'frmRptAjusteInventario
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(405, 165)
        Me.Controls.Add(Me.MenuAceptarCancelar1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(421, 204)
        Me.MinimumSize = New System.Drawing.Size(421, 204)
        Me.Name = "frmRptAjusteInventario"
        Me.Text = "Ajuste de Inventario"
        Me.GroupBox1.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents DateFechaFin As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents DateFechaInicio As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbOrigen As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents chkProducto As System.Windows.Forms.CheckBox
    Friend WithEvents chkOrigen As System.Windows.Forms.CheckBox
    Friend WithEvents txtProducto As System.Windows.Forms.TextBox
    Friend WithEvents MenuAceptarCancelar1 As Presentacion.Plantilla.MenuAceptarCancelar
    Friend WithEvents lblPrincipioActivo As System.Windows.Forms.Label
    Friend WithEvents chkPrincipioActivo As System.Windows.Forms.CheckBox
    Friend WithEvents txtPrincipioActivo As System.Windows.Forms.TextBox
End Class
