<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRptNotadeEntregaporVendedor
  Inherits Plantilla.FrmPlantilla

  'Form overrides dispose to clean up the component list.
  <System.Diagnostics.DebuggerNonUserCode()> _
  Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    If disposing AndAlso components IsNot Nothing Then
      components.Dispose()
    End If
    MyBase.Dispose(disposing)
  End Sub

  'Required by the Windows Form Designer
  Private components As System.ComponentModel.IContainer

  'NOTE: The following procedure is required by the Windows Form Designer
  'It can be modified using the Windows Form Designer.  
  'Do not modify it using the code editor.
  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
    Me.MenuAceptarCancelar1 = New Presentacion.Plantilla.MenuAceptarCancelar()
    Me.gbNotadeEntregaporVendedor = New System.Windows.Forms.GroupBox()
    Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
    Me.Label1 = New System.Windows.Forms.Label()
    Me.Label2 = New System.Windows.Forms.Label()
    Me.DateFechaInicio = New System.Windows.Forms.DateTimePicker()
    Me.DateFechaFin = New System.Windows.Forms.DateTimePicker()
    Me.cmbCaja = New System.Windows.Forms.ComboBox()
    Me.cmbUsuario = New System.Windows.Forms.ComboBox()
    Me.chkCaja = New System.Windows.Forms.CheckBox()
    Me.chkUsuario = New System.Windows.Forms.CheckBox()
    Me.lblCaja = New System.Windows.Forms.Label()
    Me.lblUsuario = New System.Windows.Forms.Label()
    Me.gbNotadeEntregaporVendedor.SuspendLayout()
    Me.TableLayoutPanel1.SuspendLayout()
    Me.SuspendLayout()
    '
    'MenuAceptarCancelar1
    '
    Me.MenuAceptarCancelar1.Dock = System.Windows.Forms.DockStyle.Top
    Me.MenuAceptarCancelar1.Location = New System.Drawing.Point(0, 0)
    Me.MenuAceptarCancelar1.Name = "MenuAceptarCancelar1"
    Me.MenuAceptarCancelar1.Size = New System.Drawing.Size(405, 24)
    Me.MenuAceptarCancelar1.TabIndex = 0
    '
    'gbNotadeEntregaporVendedor
    '
    Me.gbNotadeEntregaporVendedor.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
    Me.gbNotadeEntregaporVendedor.Controls.Add(Me.TableLayoutPanel1)
    Me.gbNotadeEntregaporVendedor.Dock = System.Windows.Forms.DockStyle.Fill
    Me.gbNotadeEntregaporVendedor.Location = New System.Drawing.Point(0, 24)
    Me.gbNotadeEntregaporVendedor.Name = "gbNotadeEntregaporVendedor"
    Me.gbNotadeEntregaporVendedor.Size = New System.Drawing.Size(405, 141)
    Me.gbNotadeEntregaporVendedor.TabIndex = 3
    Me.gbNotadeEntregaporVendedor.TabStop = False
    '
    'TableLayoutPanel1
    '
    Me.TableLayoutPanel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
    Me.TableLayoutPanel1.ColumnCount = 5
    Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 37.98883!))
    Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 62.01117!))
    Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
    Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 92.0!))
    Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 82.0!))
    Me.TableLayoutPanel1.Controls.Add(Me.Label1, 0, 1)
    Me.TableLayoutPanel1.Controls.Add(Me.Label2, 2, 1)
    Me.TableLayoutPanel1.Controls.Add(Me.DateFechaInicio, 1, 1)
    Me.TableLayoutPanel1.Controls.Add(Me.DateFechaFin, 3, 1)
    Me.TableLayoutPanel1.Controls.Add(Me.cmbCaja, 1, 2)
    Me.TableLayoutPanel1.Controls.Add(Me.cmbUsuario, 1, 3)
    Me.TableLayoutPanel1.Controls.Add(Me.chkCaja, 4, 2)
    Me.TableLayoutPanel1.Controls.Add(Me.chkUsuario, 4, 3)
    Me.TableLayoutPanel1.Controls.Add(Me.lblCaja, 0, 2)
    Me.TableLayoutPanel1.Controls.Add(Me.lblUsuario, 0, 3)
    Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
    Me.TableLayoutPanel1.Location = New System.Drawing.Point(3, 16)
    Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
    Me.TableLayoutPanel1.RowCount = 5
    Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
    Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 49.0566!))
    Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.9434!))
    Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
    Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 19.0!))
    Me.TableLayoutPanel1.Size = New System.Drawing.Size(399, 122)
    Me.TableLayoutPanel1.TabIndex = 0
    '
    'Label1
    '
    Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Right
    Me.Label1.AutoSize = True
    Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
    Me.Label1.Location = New System.Drawing.Point(21, 28)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(38, 13)
    Me.Label1.TabIndex = 0
    Me.Label1.Text = "Desde"
    '
    'Label2
    '
    Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.Right
    Me.Label2.AutoSize = True
    Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
    Me.Label2.Location = New System.Drawing.Point(186, 28)
    Me.Label2.Name = "Label2"
    Me.Label2.Size = New System.Drawing.Size(35, 13)
    Me.Label2.TabIndex = 1
    Me.Label2.Text = "Hasta"
    '
    'DateFechaInicio
    '
    Me.DateFechaInicio.Dock = System.Windows.Forms.DockStyle.Fill
    Me.DateFechaInicio.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
    Me.DateFechaInicio.Location = New System.Drawing.Point(65, 25)
    Me.DateFechaInicio.Name = "DateFechaInicio"
    Me.DateFechaInicio.Size = New System.Drawing.Size(96, 20)
    Me.DateFechaInicio.TabIndex = 2
    '
    'DateFechaFin
    '
    Me.DateFechaFin.Dock = System.Windows.Forms.DockStyle.Fill
    Me.DateFechaFin.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
    Me.DateFechaFin.Location = New System.Drawing.Point(227, 25)
    Me.DateFechaFin.Name = "DateFechaFin"
    Me.DateFechaFin.Size = New System.Drawing.Size(86, 20)
    Me.DateFechaFin.TabIndex = 3
    '
    'cmbCaja
    '
    Me.TableLayoutPanel1.SetColumnSpan(Me.cmbCaja, 3)
    Me.cmbCaja.FormattingEnabled = True
    Me.cmbCaja.Location = New System.Drawing.Point(65, 51)
    Me.cmbCaja.Name = "cmbCaja"
    Me.cmbCaja.Size = New System.Drawing.Size(248, 21)
    Me.cmbCaja.TabIndex = 4
    '
    'cmbUsuario
    '
    Me.TableLayoutPanel1.SetColumnSpan(Me.cmbUsuario, 3)
    Me.cmbUsuario.FormattingEnabled = True
    Me.cmbUsuario.Location = New System.Drawing.Point(65, 78)
    Me.cmbUsuario.Name = "cmbUsuario"
    Me.cmbUsuario.Size = New System.Drawing.Size(248, 21)
    Me.cmbUsuario.TabIndex = 5
    '
    'chkCaja
    '
    Me.chkCaja.AutoSize = True
    Me.chkCaja.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
    Me.chkCaja.Location = New System.Drawing.Point(319, 51)
    Me.chkCaja.Name = "chkCaja"
    Me.chkCaja.Size = New System.Drawing.Size(56, 17)
    Me.chkCaja.TabIndex = 6
    Me.chkCaja.Text = "Todos"
    Me.chkCaja.UseVisualStyleBackColor = False
    '
    'chkUsuario
    '
    Me.chkUsuario.AutoSize = True
    Me.chkUsuario.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
    Me.chkUsuario.Location = New System.Drawing.Point(319, 78)
    Me.chkUsuario.Name = "chkUsuario"
    Me.chkUsuario.Size = New System.Drawing.Size(56, 17)
    Me.chkUsuario.TabIndex = 7
    Me.chkUsuario.Text = "Todos"
    Me.chkUsuario.UseVisualStyleBackColor = False
    '
    'lblCaja
    '
    Me.lblCaja.Anchor = System.Windows.Forms.AnchorStyles.Right
    Me.lblCaja.AutoSize = True
    Me.lblCaja.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
    Me.lblCaja.Location = New System.Drawing.Point(31, 55)
    Me.lblCaja.Name = "lblCaja"
    Me.lblCaja.Size = New System.Drawing.Size(28, 13)
    Me.lblCaja.TabIndex = 8
    Me.lblCaja.Text = "Caja"
    '
    'lblUsuario
    '
    Me.lblUsuario.Anchor = System.Windows.Forms.AnchorStyles.Right
    Me.lblUsuario.AutoSize = True
    Me.lblUsuario.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
    Me.lblUsuario.Location = New System.Drawing.Point(16, 82)
    Me.lblUsuario.Name = "lblUsuario"
    Me.lblUsuario.Size = New System.Drawing.Size(43, 13)
    Me.lblUsuario.TabIndex = 9
    Me.lblUsuario.Text = "Usuario"
    '
    'frmRptNotadeEntregaporVendedor
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.ClientSize = New System.Drawing.Size(405, 165)
    Me.Controls.Add(Me.gbNotadeEntregaporVendedor)
    Me.Controls.Add(Me.MenuAceptarCancelar1)
    Me.MaximizeBox = False
    Me.Name = "frmRptNotadeEntregaporVendedor"
    Me.Text = "Notas de Entrega General"
    Me.gbNotadeEntregaporVendedor.ResumeLayout(False)
    Me.TableLayoutPanel1.ResumeLayout(False)
    Me.TableLayoutPanel1.PerformLayout()
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents MenuAceptarCancelar1 As Plantilla.MenuAceptarCancelar
  Friend WithEvents gbNotadeEntregaporVendedor As System.Windows.Forms.GroupBox
  Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
  Friend WithEvents Label1 As System.Windows.Forms.Label
  Friend WithEvents Label2 As System.Windows.Forms.Label
  Friend WithEvents DateFechaInicio As System.Windows.Forms.DateTimePicker
  Friend WithEvents DateFechaFin As System.Windows.Forms.DateTimePicker
  Friend WithEvents cmbCaja As System.Windows.Forms.ComboBox
  Friend WithEvents cmbUsuario As System.Windows.Forms.ComboBox
  Friend WithEvents chkCaja As System.Windows.Forms.CheckBox
  Friend WithEvents chkUsuario As System.Windows.Forms.CheckBox
  Friend WithEvents lblCaja As System.Windows.Forms.Label
  Friend WithEvents lblUsuario As System.Windows.Forms.Label
End Class
