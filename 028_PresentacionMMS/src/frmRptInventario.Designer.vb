<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRptInventario
    Inherits Presentacion.Plantilla.FrmPlantilla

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
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmbAlmacen = New System.Windows.Forms.ComboBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbUbicacion = New System.Windows.Forms.ComboBox()
        Me.txtProductos = New System.Windows.Forms.TextBox()
        Me.txtPrincipioActivo = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dtpFechaExp = New System.Windows.Forms.DateTimePicker()
        Me.lblFechaExp = New System.Windows.Forms.Label()
        Me.chkAlmacen = New System.Windows.Forms.CheckBox()
        Me.chkUbicacion = New System.Windows.Forms.CheckBox()
        Me.chkProducto = New System.Windows.Forms.CheckBox()
        Me.chkPrincipioActivo = New System.Windows.Forms.CheckBox()
        Me.chkFechaExp = New System.Windows.Forms.CheckBox()
        Me.chkMoneda = New System.Windows.Forms.CheckBox()
        Me.cmbComportamiento = New System.Windows.Forms.ComboBox()
        Me.lblComportamiento = New System.Windows.Forms.Label()
        Me.chkComportamiento = New System.Windows.Forms.CheckBox()
        Me.chkPrecio = New System.Windows.Forms.CheckBox()
        Me.txtHasta = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtDesde = New System.Windows.Forms.TextBox()
        Me.chkCantidad = New System.Windows.Forms.CheckBox()
        Me.GroupBox1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuAceptarCancelar1
        '
        Me.MenuAceptarCancelar1.BackColor = System.Drawing.Color.LightSteelBlue
        Me.MenuAceptarCancelar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.MenuAceptarCancelar1.Location = New System.Drawing.Point(0, 0)
        Me.MenuAceptarCancelar1.Name = "MenuAceptarCancelar1"
        Me.MenuAceptarCancelar1.Size = New System.Drawing.Size(405, 24)
        Me.MenuAceptarCancelar1.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(45, 7)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(48, 13)
        Me.Label3.TabIndex = 20
        Me.Label3.Text = "Almacen"
        '
        'cmbAlmacen
        '
        Me.cmbAlmacen.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.SetColumnSpan(Me.cmbAlmacen, 3)
        Me.cmbAlmacen.FormattingEnabled = True
        Me.cmbAlmacen.Location = New System.Drawing.Point(99, 3)
        Me.cmbAlmacen.Name = "cmbAlmacen"
        Me.cmbAlmacen.Size = New System.Drawing.Size(221, 21)
        Me.cmbAlmacen.TabIndex = 14
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.GroupBox1.Controls.Add(Me.TableLayoutPanel1)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Location = New System.Drawing.Point(0, 24)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(405, 223)
        Me.GroupBox1.TabIndex = 23
        Me.GroupBox1.TabStop = False
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.TableLayoutPanel1.ColumnCount = 5
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 24.06015!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 18.29574!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 19.7995!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 18.79699!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 18.79699!))
        Me.TableLayoutPanel1.Controls.Add(Me.cmbAlmacen, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label4, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.cmbUbicacion, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label3, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.txtProductos, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.txtPrincipioActivo, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label2, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.dtpFechaExp, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.lblFechaExp, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.chkAlmacen, 4, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.chkUbicacion, 4, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.chkProducto, 4, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.chkPrincipioActivo, 4, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.chkFechaExp, 4, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.chkMoneda, 2, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.cmbComportamiento, 1, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.lblComportamiento, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.chkComportamiento, 4, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.chkPrecio, 1, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.txtHasta, 3, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.Label5, 0, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.Label6, 2, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.txtDesde, 1, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.chkCantidad, 3, 7)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(3, 16)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 8
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 13.72549!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 13.23529!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 13.23529!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.7451!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 13.72549!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.7451!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 13.23529!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.29412!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(399, 204)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'Label4
        '
        Me.Label4.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(38, 33)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(55, 13)
        Me.Label4.TabIndex = 23
        Me.Label4.Text = "Ubicación"
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(43, 59)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(50, 13)
        Me.Label1.TabIndex = 21
        Me.Label1.Text = "Producto"
        '
        'cmbUbicacion
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.cmbUbicacion, 3)
        Me.cmbUbicacion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbUbicacion.FormattingEnabled = True
        Me.cmbUbicacion.Location = New System.Drawing.Point(99, 30)
        Me.cmbUbicacion.Name = "cmbUbicacion"
        Me.cmbUbicacion.Size = New System.Drawing.Size(221, 21)
        Me.cmbUbicacion.TabIndex = 24
        '
        'txtProductos
        '
        Me.txtProductos.BackColor = System.Drawing.Color.White
        Me.txtProductos.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TableLayoutPanel1.SetColumnSpan(Me.txtProductos, 3)
        Me.txtProductos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtProductos.Location = New System.Drawing.Point(99, 56)
        Me.txtProductos.Name = "txtProductos"
        Me.txtProductos.Size = New System.Drawing.Size(221, 20)
        Me.txtProductos.TabIndex = 32
        '
        'txtPrincipioActivo
        '
        Me.txtPrincipioActivo.BackColor = System.Drawing.Color.White
        Me.TableLayoutPanel1.SetColumnSpan(Me.txtPrincipioActivo, 3)
        Me.txtPrincipioActivo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtPrincipioActivo.Location = New System.Drawing.Point(99, 82)
        Me.txtPrincipioActivo.Name = "txtPrincipioActivo"
        Me.txtPrincipioActivo.Size = New System.Drawing.Size(221, 20)
        Me.txtPrincipioActivo.TabIndex = 35
        '
        'Label2
        '
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(13, 85)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 13)
        Me.Label2.TabIndex = 36
        Me.Label2.Text = "Principio Activo"
        '
        'dtpFechaExp
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.dtpFechaExp, 3)
        Me.dtpFechaExp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dtpFechaExp.Location = New System.Drawing.Point(99, 107)
        Me.dtpFechaExp.Name = "dtpFechaExp"
        Me.dtpFechaExp.Size = New System.Drawing.Size(221, 20)
        Me.dtpFechaExp.TabIndex = 39
        '
        'lblFechaExp
        '
        Me.lblFechaExp.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblFechaExp.AutoSize = True
        Me.lblFechaExp.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.lblFechaExp.Location = New System.Drawing.Point(38, 111)
        Me.lblFechaExp.Name = "lblFechaExp"
        Me.lblFechaExp.Size = New System.Drawing.Size(55, 13)
        Me.lblFechaExp.TabIndex = 38
        Me.lblFechaExp.Text = "FechaExp"
        '
        'chkAlmacen
        '
        Me.chkAlmacen.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkAlmacen.AutoSize = True
        Me.chkAlmacen.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.chkAlmacen.Location = New System.Drawing.Point(326, 5)
        Me.chkAlmacen.Name = "chkAlmacen"
        Me.chkAlmacen.Size = New System.Drawing.Size(70, 17)
        Me.chkAlmacen.TabIndex = 31
        Me.chkAlmacen.Text = "Todos"
        Me.chkAlmacen.UseVisualStyleBackColor = False
        '
        'chkUbicacion
        '
        Me.chkUbicacion.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkUbicacion.AutoSize = True
        Me.chkUbicacion.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.chkUbicacion.Location = New System.Drawing.Point(326, 31)
        Me.chkUbicacion.Name = "chkUbicacion"
        Me.chkUbicacion.Size = New System.Drawing.Size(70, 17)
        Me.chkUbicacion.TabIndex = 30
        Me.chkUbicacion.Text = "Todos"
        Me.chkUbicacion.UseVisualStyleBackColor = False
        '
        'chkProducto
        '
        Me.chkProducto.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkProducto.AutoSize = True
        Me.chkProducto.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.chkProducto.Location = New System.Drawing.Point(326, 57)
        Me.chkProducto.Name = "chkProducto"
        Me.chkProducto.Size = New System.Drawing.Size(70, 17)
        Me.chkProducto.TabIndex = 29
        Me.chkProducto.Text = "Todos"
        Me.chkProducto.UseVisualStyleBackColor = False
        '
        'chkPrincipioActivo
        '
        Me.chkPrincipioActivo.AutoSize = True
        Me.chkPrincipioActivo.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.chkPrincipioActivo.Location = New System.Drawing.Point(326, 82)
        Me.chkPrincipioActivo.Name = "chkPrincipioActivo"
        Me.chkPrincipioActivo.Size = New System.Drawing.Size(56, 17)
        Me.chkPrincipioActivo.TabIndex = 37
        Me.chkPrincipioActivo.Text = "Todos"
        Me.chkPrincipioActivo.UseVisualStyleBackColor = False
        '
        'chkFechaExp
        '
        Me.chkFechaExp.AutoSize = True
        Me.chkFechaExp.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.chkFechaExp.Location = New System.Drawing.Point(326, 107)
        Me.chkFechaExp.Name = "chkFechaExp"
        Me.chkFechaExp.Size = New System.Drawing.Size(56, 17)
        Me.chkFechaExp.TabIndex = 40
        Me.chkFechaExp.Text = "Todos"
        Me.chkFechaExp.UseVisualStyleBackColor = False
        '
        'chkMoneda
        '
        Me.chkMoneda.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.chkMoneda.AutoSize = True
        Me.chkMoneda.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.chkMoneda.Location = New System.Drawing.Point(172, 186)
        Me.chkMoneda.Name = "chkMoneda"
        Me.chkMoneda.Size = New System.Drawing.Size(15, 14)
        Me.chkMoneda.TabIndex = 45
        Me.chkMoneda.UseVisualStyleBackColor = False
        '
        'cmbComportamiento
        '
        Me.cmbComportamiento.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.SetColumnSpan(Me.cmbComportamiento, 3)
        Me.cmbComportamiento.FormattingEnabled = True
        Me.cmbComportamiento.Location = New System.Drawing.Point(99, 134)
        Me.cmbComportamiento.Name = "cmbComportamiento"
        Me.cmbComportamiento.Size = New System.Drawing.Size(221, 21)
        Me.cmbComportamiento.TabIndex = 43
        '
        'lblComportamiento
        '
        Me.lblComportamiento.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblComportamiento.AutoSize = True
        Me.lblComportamiento.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.lblComportamiento.Location = New System.Drawing.Point(10, 137)
        Me.lblComportamiento.Name = "lblComportamiento"
        Me.lblComportamiento.Size = New System.Drawing.Size(83, 13)
        Me.lblComportamiento.TabIndex = 46
        Me.lblComportamiento.Text = "Comportamiento"
        '
        'chkComportamiento
        '
        Me.chkComportamiento.AutoSize = True
        Me.chkComportamiento.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.chkComportamiento.Location = New System.Drawing.Point(326, 134)
        Me.chkComportamiento.Name = "chkComportamiento"
        Me.chkComportamiento.Size = New System.Drawing.Size(56, 17)
        Me.chkComportamiento.TabIndex = 44
        Me.chkComportamiento.Text = "Todos"
        Me.chkComportamiento.UseVisualStyleBackColor = False
        '
        'chkPrecio
        '
        Me.chkPrecio.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.chkPrecio.AutoSize = True
        Me.chkPrecio.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.chkPrecio.Location = New System.Drawing.Point(99, 185)
        Me.chkPrecio.Name = "chkPrecio"
        Me.chkPrecio.Size = New System.Drawing.Size(56, 16)
        Me.chkPrecio.TabIndex = 34
        Me.chkPrecio.Text = "Precio"
        Me.chkPrecio.UseVisualStyleBackColor = False
        '
        'txtHasta
        '
        Me.txtHasta.BackColor = System.Drawing.Color.White
        Me.txtHasta.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtHasta.Location = New System.Drawing.Point(251, 159)
        Me.txtHasta.MaxLength = 1
        Me.txtHasta.Name = "txtHasta"
        Me.txtHasta.Size = New System.Drawing.Size(69, 20)
        Me.txtHasta.TabIndex = 50
        '
        'Label5
        '
        Me.Label5.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(25, 162)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(68, 13)
        Me.Label5.TabIndex = 52
        Me.Label5.Text = "Letra Desde:"
        '
        'Label6
        '
        Me.Label6.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(180, 162)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(65, 13)
        Me.Label6.TabIndex = 51
        Me.Label6.Text = "Letra Hasta:"
        '
        'txtDesde
        '
        Me.txtDesde.BackColor = System.Drawing.Color.White
        Me.txtDesde.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtDesde.Location = New System.Drawing.Point(99, 159)
        Me.txtDesde.MaxLength = 1
        Me.txtDesde.Name = "txtDesde"
        Me.txtDesde.Size = New System.Drawing.Size(67, 20)
        Me.txtDesde.TabIndex = 48
        '
        'chkCantidad
        '
        Me.chkCantidad.AutoSize = True
        Me.chkCantidad.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.chkCantidad.Location = New System.Drawing.Point(251, 185)
        Me.chkCantidad.Name = "chkCantidad"
        Me.chkCantidad.Size = New System.Drawing.Size(68, 16)
        Me.chkCantidad.TabIndex = 53
        Me.chkCantidad.Text = "Cantidad"
        Me.chkCantidad.UseVisualStyleBackColor = False
        '
        'frmRptInventario
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(405, 247)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.MenuAceptarCancelar1)
        Me.MaximizeBox = False
        Me.MinimumSize = New System.Drawing.Size(421, 268)
        Me.Name = "frmRptInventario"
        Me.Text = "Inventario de Productos"
        Me.GroupBox1.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MenuAceptarCancelar1 As Presentacion.Plantilla.MenuAceptarCancelar
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmbAlmacen As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbUbicacion As System.Windows.Forms.ComboBox
    Friend WithEvents chkProducto As System.Windows.Forms.CheckBox
    Friend WithEvents chkAlmacen As System.Windows.Forms.CheckBox
    Friend WithEvents chkUbicacion As System.Windows.Forms.CheckBox
    Friend WithEvents txtProductos As System.Windows.Forms.TextBox
    Friend WithEvents chkPrecio As System.Windows.Forms.CheckBox
    Friend WithEvents txtPrincipioActivo As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents chkPrincipioActivo As System.Windows.Forms.CheckBox
    Friend WithEvents lblFechaExp As System.Windows.Forms.Label
    Friend WithEvents dtpFechaExp As System.Windows.Forms.DateTimePicker
    Friend WithEvents chkFechaExp As System.Windows.Forms.CheckBox
    Friend WithEvents cmbComportamiento As System.Windows.Forms.ComboBox
    Friend WithEvents chkComportamiento As System.Windows.Forms.CheckBox
    Friend WithEvents chkMoneda As System.Windows.Forms.CheckBox
    Friend WithEvents lblComportamiento As System.Windows.Forms.Label
    Friend WithEvents txtDesde As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtHasta As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents chkCantidad As System.Windows.Forms.CheckBox
End Class
