<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRptLibroCompras
    Inherits Plantilla.FrmPlantilla

    'NOTAS DE ATENCIÓN
    'TAB INDEX en forms y tab index en el menuaceptarcancelar 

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
        MenuAceptarCancelar1 = New Presentacion.Plantilla.MenuAceptarCancelar()
        GroupBox1 = New System.Windows.Forms.GroupBox()
        TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        DateFechaFin = New System.Windows.Forms.DateTimePicker()
        Label3 = New System.Windows.Forms.Label()
        DateFechaInicio = New System.Windows.Forms.DateTimePicker()
        Label2 = New System.Windows.Forms.Label()
        chkFactura = New System.Windows.Forms.CheckBox()
        GroupBox1.SuspendLayout()
        TableLayoutPanel1.SuspendLayout()
        SuspendLayout()
        ' 
        ' MenuAceptarCancelar1
        ' 
        MenuAceptarCancelar1.BackColor = System.Drawing.Color.LightSteelBlue
        MenuAceptarCancelar1.Dock = System.Windows.Forms.DockStyle.Top
        MenuAceptarCancelar1.Location = New System.Drawing.Point(0, 0)
        MenuAceptarCancelar1.Name = "MenuAceptarCancelar1"
        MenuAceptarCancelar1.Size = New System.Drawing.Size(405, 24)
        MenuAceptarCancelar1.TabIndex = 1
        ' 
        ' GroupBox1
        ' 
        GroupBox1.BackColor = System.Drawing.Color.FromArgb(CInt(CByte(232)), CInt(CByte(244)), CInt(CByte(249)))
        GroupBox1.Controls.Add(TableLayoutPanel1)
        GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        GroupBox1.Location = New System.Drawing.Point(0, 24)
        GroupBox1.Name = "GroupBox1"
        GroupBox1.Size = New System.Drawing.Size(405, 141)
        GroupBox1.TabIndex = 41
        GroupBox1.TabStop = False
        ' 
        ' TableLayoutPanel1
        ' 
        TableLayoutPanel1.BackColor = System.Drawing.Color.FromArgb(CInt(CByte(232)), CInt(CByte(244)), CInt(CByte(249)))
        TableLayoutPanel1.ColumnCount = 5
        TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.23669F))
        TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 134F))
        TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 43F))
        TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 130F))
        TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 34F))
        TableLayoutPanel1.Controls.Add(DateFechaFin, 3, 1)
        TableLayoutPanel1.Controls.Add(Label3, 2, 1)
        TableLayoutPanel1.Controls.Add(DateFechaInicio, 1, 1)
        TableLayoutPanel1.Controls.Add(Label2, 0, 1)
        TableLayoutPanel1.Controls.Add(chkFactura, 1, 3)
        TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        TableLayoutPanel1.Location = New System.Drawing.Point(3, 16)
        TableLayoutPanel1.Name = "TableLayoutPanel1"
        TableLayoutPanel1.RowCount = 4
        TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 45.07042F))
        TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25F))
        TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 17F))
        TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 38F))
        TableLayoutPanel1.Size = New System.Drawing.Size(399, 122)
        TableLayoutPanel1.TabIndex = 35
        ' 
        ' DateFechaFin
        ' 
        DateFechaFin.BackColor = System.Drawing.Color.FromArgb(CInt(CByte(175)), CInt(CByte(214)), CInt(CByte(239)))
        DateFechaFin.Dock = System.Windows.Forms.DockStyle.Fill
        DateFechaFin.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        DateFechaFin.Location = New System.Drawing.Point(238, 45)
        DateFechaFin.Name = "DateFechaFin"
        DateFechaFin.Size = New System.Drawing.Size(124, 20)
        DateFechaFin.TabIndex = 28
        ' 
        ' Label3
        ' 
        Label3.Anchor = System.Windows.Forms.AnchorStyles.Right
        Label3.AutoSize = True
        Label3.BackColor = System.Drawing.Color.FromArgb(CInt(CByte(232)), CInt(CByte(244)), CInt(CByte(249)))
        Label3.Location = New System.Drawing.Point(197, 48)
        Label3.Name = "Label3"
        Label3.Size = New System.Drawing.Size(35, 13)
        Label3.TabIndex = 27
        Label3.Text = "Hasta"
        ' 
        ' DateFechaInicio
        ' 
        DateFechaInicio.BackColor = System.Drawing.Color.FromArgb(CInt(CByte(175)), CInt(CByte(214)), CInt(CByte(239)))
        DateFechaInicio.Dock = System.Windows.Forms.DockStyle.Fill
        DateFechaInicio.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        DateFechaInicio.Location = New System.Drawing.Point(61, 45)
        DateFechaInicio.Name = "DateFechaInicio"
        DateFechaInicio.Size = New System.Drawing.Size(128, 20)
        DateFechaInicio.TabIndex = 38
        DateFechaInicio.Value = New System.DateTime(2013, 1, 22, 15, 9, 21, 0)
        ' 
        ' Label2
        ' 
        Label2.Anchor = System.Windows.Forms.AnchorStyles.Right
        Label2.AutoSize = True
        Label2.BackColor = System.Drawing.Color.FromArgb(CInt(CByte(232)), CInt(CByte(244)), CInt(CByte(249)))
        Label2.Location = New System.Drawing.Point(17, 48)
        Label2.Name = "Label2"
        Label2.Size = New System.Drawing.Size(38, 13)
        Label2.TabIndex = 25
        Label2.Text = "Desde"
        ' 
        ' chkFactura
        ' 
        chkFactura.AutoSize = True
        chkFactura.BackColor = System.Drawing.Color.FromArgb(CInt(CByte(232)), CInt(CByte(244)), CInt(CByte(249)))
        chkFactura.Location = New System.Drawing.Point(61, 87)
        chkFactura.Name = "chkFactura"
        chkFactura.Size = New System.Drawing.Size(15, 14)
        chkFactura.TabIndex = 39
        chkFactura.UseVisualStyleBackColor = False
        ' 
        ' frmRptLibroCompras
        ' 
        AutoScaleDimensions = New System.Drawing.SizeF(6F, 13F)
        ClientSize = New System.Drawing.Size(405, 165)
        Controls.Add(GroupBox1)
        Controls.Add(MenuAceptarCancelar1)
        MaximizeBox = False
        MaximumSize = New System.Drawing.Size(421, 204)
        MinimumSize = New System.Drawing.Size(421, 204)
        Name = "frmRptLibroCompras"
        Text = "Libro de Compras"
        GroupBox1.ResumeLayout(False)
        TableLayoutPanel1.ResumeLayout(False)
        TableLayoutPanel1.PerformLayout()
        ResumeLayout(False)
    End Sub
    Friend WithEvents MenuAceptarCancelar1 As Presentacion.Plantilla.MenuAceptarCancelar
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents DateFechaFin As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents DateFechaInicio As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents chkFactura As System.Windows.Forms.CheckBox
End Class
