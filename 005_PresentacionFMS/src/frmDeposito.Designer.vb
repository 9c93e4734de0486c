<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDeposito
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.MenuMaestro1 = New Presentacion.Plantilla.MenuMaestro
        Me.gbDetalle = New System.Windows.Forms.GroupBox
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.dgDetalle = New System.Windows.Forms.DataGridView
        Me.colBanco = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.colCheque = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colMonto = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MenuInsertarSuprimir1 = New Presentacion.Plantilla.MenuInsertarSuprimir
        Me.TableLayoutPanel8 = New System.Windows.Forms.TableLayoutPanel
        Me.lblTotalDeposito = New System.Windows.Forms.Label
        Me.lblMontoCheque = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.gbCabecera = New System.Windows.Forms.GroupBox
        Me.TableLayoutPanel7 = New System.Windows.Forms.TableLayoutPanel
        Me.txtDeposito = New System.Windows.Forms.TextBox
        Me.cmbCuenta = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.dtpFecha = New System.Windows.Forms.DateTimePicker
        Me.txtObservaciones = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.cmbEstatus = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtEfectivo = New System.Windows.Forms.TextBox
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel
        Me.gbDetalle.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.dgDetalle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel8.SuspendLayout()
        Me.gbCabecera.SuspendLayout()
        Me.TableLayoutPanel7.SuspendLayout()
        Me.TableLayoutPanel6.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuMaestro1
        '
        Me.MenuMaestro1.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.MenuMaestro1.Dock = System.Windows.Forms.DockStyle.Top
        Me.MenuMaestro1.Location = New System.Drawing.Point(0, 0)
        Me.MenuMaestro1.Name = "MenuMaestro1"
        Me.MenuMaestro1.Size = New System.Drawing.Size(586, 24)
        Me.MenuMaestro1.TabIndex = 0
        '
        'gbDetalle
        '
        Me.gbDetalle.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.gbDetalle.Controls.Add(Me.TableLayoutPanel1)
        Me.gbDetalle.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbDetalle.Location = New System.Drawing.Point(3, 223)
        Me.gbDetalle.Name = "gbDetalle"
        Me.gbDetalle.Size = New System.Drawing.Size(580, 320)
        Me.gbDetalle.TabIndex = 1
        Me.gbDetalle.TabStop = False
        Me.gbDetalle.Text = "Cheques"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.dgDetalle, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.MenuInsertarSuprimir1, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel8, 0, 2)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(3, 16)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 85.51402!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.48598!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 68.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(574, 301)
        Me.TableLayoutPanel1.TabIndex = 1
        '
        'dgDetalle
        '
        Me.dgDetalle.AllowUserToAddRows = False
        Me.dgDetalle.AllowUserToResizeRows = False
        Me.dgDetalle.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.dgDetalle.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgDetalle.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colBanco, Me.colCheque, Me.colMonto})
        Me.dgDetalle.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgDetalle.Location = New System.Drawing.Point(3, 3)
        Me.dgDetalle.Name = "dgDetalle"
        Me.dgDetalle.RowHeadersVisible = False
        Me.dgDetalle.Size = New System.Drawing.Size(568, 193)
        Me.dgDetalle.TabIndex = 0
        '
        'colBanco
        '
        Me.colBanco.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colBanco.DataPropertyName = "IdBanco"
        Me.colBanco.HeaderText = "Banco"
        Me.colBanco.Name = "colBanco"
        '
        'colCheque
        '
        Me.colCheque.DataPropertyName = "NumeroIdentificador"
        Me.colCheque.HeaderText = "N° Cheque"
        Me.colCheque.Name = "colCheque"
        Me.colCheque.Width = 250
        '
        'colMonto
        '
        Me.colMonto.DataPropertyName = "Monto"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.colMonto.DefaultCellStyle = DataGridViewCellStyle1
        Me.colMonto.HeaderText = "Monto"
        Me.colMonto.Name = "colMonto"
        '
        'MenuInsertarSuprimir1
        '
        Me.MenuInsertarSuprimir1.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.MenuInsertarSuprimir1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MenuInsertarSuprimir1.Location = New System.Drawing.Point(3, 202)
        Me.MenuInsertarSuprimir1.Name = "MenuInsertarSuprimir1"
        Me.MenuInsertarSuprimir1.Size = New System.Drawing.Size(568, 27)
        Me.MenuInsertarSuprimir1.TabIndex = 1
        '
        'TableLayoutPanel8
        '
        Me.TableLayoutPanel8.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.TableLayoutPanel8.ColumnCount = 2
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel8.Controls.Add(Me.lblTotalDeposito, 1, 1)
        Me.TableLayoutPanel8.Controls.Add(Me.lblMontoCheque, 1, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.Label8, 0, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.Label7, 0, 1)
        Me.TableLayoutPanel8.Dock = System.Windows.Forms.DockStyle.Right
        Me.TableLayoutPanel8.Location = New System.Drawing.Point(369, 235)
        Me.TableLayoutPanel8.Name = "TableLayoutPanel8"
        Me.TableLayoutPanel8.RowCount = 2
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel8.Size = New System.Drawing.Size(202, 63)
        Me.TableLayoutPanel8.TabIndex = 13
        '
        'lblTotalDeposito
        '
        Me.lblTotalDeposito.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTotalDeposito.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lblTotalDeposito.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTotalDeposito.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalDeposito.Location = New System.Drawing.Point(104, 34)
        Me.lblTotalDeposito.Name = "lblTotalDeposito"
        Me.lblTotalDeposito.Size = New System.Drawing.Size(95, 26)
        Me.lblTotalDeposito.TabIndex = 3
        Me.lblTotalDeposito.Text = "0,00"
        Me.lblTotalDeposito.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMontoCheque
        '
        Me.lblMontoCheque.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblMontoCheque.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lblMontoCheque.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMontoCheque.Location = New System.Drawing.Point(104, 5)
        Me.lblMontoCheque.Name = "lblMontoCheque"
        Me.lblMontoCheque.Size = New System.Drawing.Size(95, 21)
        Me.lblMontoCheque.TabIndex = 1
        Me.lblMontoCheque.Text = "0,00"
        Me.lblMontoCheque.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(16, 9)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(82, 13)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Monto Cheques"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(8, 40)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(90, 13)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "Total Deposito"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'gbCabecera
        '
        Me.gbCabecera.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.gbCabecera.Controls.Add(Me.TableLayoutPanel7)
        Me.gbCabecera.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbCabecera.Location = New System.Drawing.Point(3, 3)
        Me.gbCabecera.Name = "gbCabecera"
        Me.gbCabecera.Size = New System.Drawing.Size(580, 214)
        Me.gbCabecera.TabIndex = 0
        Me.gbCabecera.TabStop = False
        Me.gbCabecera.Text = "Datos Generales"
        '
        'TableLayoutPanel7
        '
        Me.TableLayoutPanel7.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.TableLayoutPanel7.ColumnCount = 4
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel7.Controls.Add(Me.txtDeposito, 1, 1)
        Me.TableLayoutPanel7.Controls.Add(Me.cmbCuenta, 1, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.Label2, 0, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.Label3, 0, 2)
        Me.TableLayoutPanel7.Controls.Add(Me.Label1, 0, 1)
        Me.TableLayoutPanel7.Controls.Add(Me.dtpFecha, 1, 2)
        Me.TableLayoutPanel7.Controls.Add(Me.txtObservaciones, 1, 3)
        Me.TableLayoutPanel7.Controls.Add(Me.Label4, 0, 3)
        Me.TableLayoutPanel7.Controls.Add(Me.Label6, 2, 1)
        Me.TableLayoutPanel7.Controls.Add(Me.cmbEstatus, 3, 1)
        Me.TableLayoutPanel7.Controls.Add(Me.Label5, 2, 4)
        Me.TableLayoutPanel7.Controls.Add(Me.txtEfectivo, 3, 4)
        Me.TableLayoutPanel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel7.Location = New System.Drawing.Point(3, 16)
        Me.TableLayoutPanel7.Name = "TableLayoutPanel7"
        Me.TableLayoutPanel7.RowCount = 5
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 51.78571!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 48.21429!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 88.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel7.Size = New System.Drawing.Size(574, 195)
        Me.TableLayoutPanel7.TabIndex = 0
        '
        'txtDeposito
        '
        Me.txtDeposito.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtDeposito.Location = New System.Drawing.Point(87, 30)
        Me.txtDeposito.Name = "txtDeposito"
        Me.txtDeposito.Size = New System.Drawing.Size(273, 20)
        Me.txtDeposito.TabIndex = 3
        Me.txtDeposito.Text = " "
        '
        'cmbCuenta
        '
        Me.cmbCuenta.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbCuenta.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCuenta.FormattingEnabled = True
        Me.cmbCuenta.Location = New System.Drawing.Point(87, 3)
        Me.cmbCuenta.Name = "cmbCuenta"
        Me.cmbCuenta.Size = New System.Drawing.Size(273, 21)
        Me.cmbCuenta.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(25, 7)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "N° Cuenta"
        '
        'Label3
        '
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(44, 60)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(37, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Fecha"
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(17, 33)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "N° Deposito"
        '
        'dtpFecha
        '
        Me.dtpFecha.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.dtpFecha.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dtpFecha.Location = New System.Drawing.Point(87, 56)
        Me.dtpFecha.Name = "dtpFecha"
        Me.dtpFecha.Size = New System.Drawing.Size(273, 20)
        Me.dtpFecha.TabIndex = 7
        '
        'txtObservaciones
        '
        Me.TableLayoutPanel7.SetColumnSpan(Me.txtObservaciones, 3)
        Me.txtObservaciones.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtObservaciones.Location = New System.Drawing.Point(87, 83)
        Me.txtObservaciones.Multiline = True
        Me.txtObservaciones.Name = "txtObservaciones"
        Me.txtObservaciones.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtObservaciones.Size = New System.Drawing.Size(484, 82)
        Me.txtObservaciones.TabIndex = 9
        '
        'Label4
        '
        Me.Label4.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(3, 117)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(78, 13)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Observaciónes"
        '
        'Label6
        '
        Me.Label6.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(405, 33)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(40, 13)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "Estado"
        '
        'cmbEstatus
        '
        Me.cmbEstatus.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbEstatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbEstatus.FormattingEnabled = True
        Me.cmbEstatus.Location = New System.Drawing.Point(451, 30)
        Me.cmbEstatus.Name = "cmbEstatus"
        Me.cmbEstatus.Size = New System.Drawing.Size(120, 21)
        Me.cmbEstatus.TabIndex = 5
        '
        'Label5
        '
        Me.Label5.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(366, 175)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(79, 13)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Monto Efectivo"
        '
        'txtEfectivo
        '
        Me.txtEfectivo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtEfectivo.Location = New System.Drawing.Point(451, 171)
        Me.txtEfectivo.Name = "txtEfectivo"
        Me.txtEfectivo.Size = New System.Drawing.Size(120, 20)
        Me.txtEfectivo.TabIndex = 11
        Me.txtEfectivo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TableLayoutPanel6
        '
        Me.TableLayoutPanel6.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.TableLayoutPanel6.ColumnCount = 1
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel6.Controls.Add(Me.gbCabecera, 0, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.gbDetalle, 0, 1)
        Me.TableLayoutPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel6.Location = New System.Drawing.Point(0, 24)
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        Me.TableLayoutPanel6.RowCount = 2
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel6.Size = New System.Drawing.Size(586, 546)
        Me.TableLayoutPanel6.TabIndex = 1
        '
        'frmDeposito
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ClientSize = New System.Drawing.Size(586, 570)
        Me.Controls.Add(Me.TableLayoutPanel6)
        Me.Controls.Add(Me.MenuMaestro1)
        Me.MinimumSize = New System.Drawing.Size(602, 608)
        Me.Name = "frmDeposito"
        Me.Text = "Deposito"
        Me.gbDetalle.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.dgDetalle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel8.ResumeLayout(False)
        Me.TableLayoutPanel8.PerformLayout()
        Me.gbCabecera.ResumeLayout(False)
        Me.TableLayoutPanel7.ResumeLayout(False)
        Me.TableLayoutPanel7.PerformLayout()
        Me.TableLayoutPanel6.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MenuMaestro1 As Presentacion.Plantilla.MenuMaestro
    Friend WithEvents gbDetalle As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel6 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents gbCabecera As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel7 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents txtDeposito As System.Windows.Forms.TextBox
    Friend WithEvents cmbCuenta As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dtpFecha As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtObservaciones As System.Windows.Forms.TextBox
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel8 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblTotalDeposito As System.Windows.Forms.Label
    Friend WithEvents lblMontoCheque As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents dgDetalle As System.Windows.Forms.DataGridView
    Friend WithEvents MenuInsertarSuprimir1 As Presentacion.Plantilla.MenuInsertarSuprimir
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtEfectivo As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cmbEstatus As System.Windows.Forms.ComboBox
    Friend WithEvents colBanco As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents colCheque As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colMonto As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
