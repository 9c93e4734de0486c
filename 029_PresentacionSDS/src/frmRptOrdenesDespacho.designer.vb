<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRptOrdenesDespacho
    Inherits Presentacion.Plantilla.FrmPlantilla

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRptOrdenesDespacho))
        Me.MenuAceptarCancelar1 = New Presentacion.Plantilla.MenuAceptarCancelar()
        Me.lblDesde = New System.Windows.Forms.Label()
        Me.lblHasta = New System.Windows.Forms.Label()
        Me.DateFechaInicio = New System.Windows.Forms.DateTimePicker()
        Me.DateFechaFin = New System.Windows.Forms.DateTimePicker()
        Me.cmbCaja = New System.Windows.Forms.ComboBox()
        Me.cmbEstatus = New System.Windows.Forms.ComboBox()
        Me.chkCaja = New System.Windows.Forms.CheckBox()
        Me.chkEstatus = New System.Windows.Forms.CheckBox()
        Me.lblCaja = New System.Windows.Forms.Label()
        Me.lblEstatus = New System.Windows.Forms.Label()
        Me.gbFechaOrdenesDespacho = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.gbFechaOrdenesDespacho.SuspendLayout()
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
        'lblDesde
        '
        Me.lblDesde.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblDesde.AutoSize = True
        Me.lblDesde.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.lblDesde.Location = New System.Drawing.Point(21, 28)
        Me.lblDesde.Name = "lblDesde"
        Me.lblDesde.Size = New System.Drawing.Size(38, 13)
        Me.lblDesde.TabIndex = 0
        Me.lblDesde.Text = "Desde"
        '
        'lblHasta
        '
        Me.lblHasta.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblHasta.AutoSize = True
        Me.lblHasta.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.lblHasta.Location = New System.Drawing.Point(186, 28)
        Me.lblHasta.Name = "lblHasta"
        Me.lblHasta.Size = New System.Drawing.Size(35, 13)
        Me.lblHasta.TabIndex = 1
        Me.lblHasta.Text = "Hasta"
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
        'cmbEstatus
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.cmbEstatus, 3)
        Me.cmbEstatus.FormattingEnabled = True
        Me.cmbEstatus.Location = New System.Drawing.Point(65, 78)
        Me.cmbEstatus.Name = "cmbEstatus"
        Me.cmbEstatus.Size = New System.Drawing.Size(248, 21)
        Me.cmbEstatus.TabIndex = 5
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
        'chkEstatus
        '
        Me.chkEstatus.AutoSize = True
        Me.chkEstatus.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.chkEstatus.Location = New System.Drawing.Point(319, 78)
        Me.chkEstatus.Name = "chkEstatus"
        Me.chkEstatus.Size = New System.Drawing.Size(56, 17)
        Me.chkEstatus.TabIndex = 7
        Me.chkEstatus.Text = "Todos"
        Me.chkEstatus.UseVisualStyleBackColor = False
        Me.chkEstatus.Visible = False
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
        'lblEstatus
        '
        Me.lblEstatus.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblEstatus.AutoSize = True
        Me.lblEstatus.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.lblEstatus.Location = New System.Drawing.Point(17, 82)
        Me.lblEstatus.Name = "lblEstatus"
        Me.lblEstatus.Size = New System.Drawing.Size(42, 13)
        Me.lblEstatus.TabIndex = 9
        Me.lblEstatus.Text = "Estatus"
        '
        'gbFechaOrdenesDespacho
        '
        Me.gbFechaOrdenesDespacho.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.gbFechaOrdenesDespacho.Controls.Add(Me.TableLayoutPanel1)
        Me.gbFechaOrdenesDespacho.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbFechaOrdenesDespacho.Location = New System.Drawing.Point(0, 24)
        Me.gbFechaOrdenesDespacho.Name = "gbFechaOrdenesDespacho"
        Me.gbFechaOrdenesDespacho.Size = New System.Drawing.Size(405, 141)
        Me.gbFechaOrdenesDespacho.TabIndex = 2
        Me.gbFechaOrdenesDespacho.TabStop = False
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
        Me.TableLayoutPanel1.Controls.Add(Me.lblDesde, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.lblHasta, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.DateFechaInicio, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.DateFechaFin, 3, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.cmbCaja, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.cmbEstatus, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.chkCaja, 4, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.chkEstatus, 4, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.lblCaja, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.lblEstatus, 0, 3)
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
        'frmRptOrdenesDespacho
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(405, 165)
        Me.Controls.Add(Me.gbFechaOrdenesDespacho)
        Me.Controls.Add(Me.MenuAceptarCancelar1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmRptOrdenesDespacho"
        Me.Text = ""
        Me.gbFechaOrdenesDespacho.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MenuAceptarCancelar1 As Plantilla.MenuAceptarCancelar
    Friend WithEvents lblDesde As System.Windows.Forms.Label
    Friend WithEvents lblHasta As System.Windows.Forms.Label
    Friend WithEvents DateFechaInicio As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateFechaFin As System.Windows.Forms.DateTimePicker
    Friend WithEvents cmbCaja As System.Windows.Forms.ComboBox
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents cmbEstatus As System.Windows.Forms.ComboBox
    Friend WithEvents chkCaja As System.Windows.Forms.CheckBox
    Friend WithEvents chkEstatus As System.Windows.Forms.CheckBox
    Friend WithEvents lblCaja As System.Windows.Forms.Label
    Friend WithEvents lblEstatus As System.Windows.Forms.Label
    Friend WithEvents gbFechaOrdenesDespacho As System.Windows.Forms.GroupBox
End Class
