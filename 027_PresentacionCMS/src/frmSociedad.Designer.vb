<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSociedad
    Inherits Presentacion.Plantilla.FrmPlantilla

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
        Me.components = New System.ComponentModel.Container()
        Me.tabSociedad = New System.Windows.Forms.TableLayoutPanel()
        Me.lblRif = New System.Windows.Forms.Label()
        Me.lblNombre = New System.Windows.Forms.Label()
        Me.txtNombre = New System.Windows.Forms.TextBox()
        Me.lblDireccion = New System.Windows.Forms.Label()
        Me.txtRif = New System.Windows.Forms.TextBox()
        Me.cmbRif = New System.Windows.Forms.ComboBox()
        Me.chkActivo = New System.Windows.Forms.CheckBox()
        Me.txtNroSerial = New System.Windows.Forms.TextBox()
        Me.lblNroSerial = New System.Windows.Forms.Label()
        Me.txtPerContacto = New System.Windows.Forms.TextBox()
        Me.lblPercontacto = New System.Windows.Forms.Label()
        Me.txtTelfMovil = New System.Windows.Forms.TextBox()
        Me.lblTelfMovil = New System.Windows.Forms.Label()
        Me.txtTelefono = New System.Windows.Forms.TextBox()
        Me.lblTelefono = New System.Windows.Forms.Label()
        Me.txtCorreo = New System.Windows.Forms.TextBox()
        Me.lblCorreo = New System.Windows.Forms.Label()
        Me.txtDireccion = New System.Windows.Forms.TextBox()
        Me.btnLogo = New System.Windows.Forms.Button()
        Me.picImagen = New System.Windows.Forms.PictureBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.MenuMaestro1 = New Presentacion.Plantilla.MenuMaestro()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.tabSociedad.SuspendLayout()
        CType(Me.picImagen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'tabSociedad
        '
        Me.tabSociedad.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tabSociedad.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.tabSociedad.ColumnCount = 6
        Me.tabSociedad.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 116.0!))
        Me.tabSociedad.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 87.0!))
        Me.tabSociedad.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 79.0!))
        Me.tabSociedad.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 56.0!))
        Me.tabSociedad.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 23.0!))
        Me.tabSociedad.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 181.0!))
        Me.tabSociedad.Controls.Add(Me.lblRif, 0, 0)
        Me.tabSociedad.Controls.Add(Me.lblNombre, 0, 1)
        Me.tabSociedad.Controls.Add(Me.txtNombre, 1, 1)
        Me.tabSociedad.Controls.Add(Me.lblDireccion, 0, 2)
        Me.tabSociedad.Controls.Add(Me.txtRif, 2, 0)
        Me.tabSociedad.Controls.Add(Me.cmbRif, 1, 0)
        Me.tabSociedad.Controls.Add(Me.chkActivo, 0, 8)
        Me.tabSociedad.Controls.Add(Me.txtNroSerial, 1, 7)
        Me.tabSociedad.Controls.Add(Me.lblNroSerial, 0, 7)
        Me.tabSociedad.Controls.Add(Me.txtPerContacto, 1, 6)
        Me.tabSociedad.Controls.Add(Me.lblPercontacto, 0, 6)
        Me.tabSociedad.Controls.Add(Me.txtTelfMovil, 1, 5)
        Me.tabSociedad.Controls.Add(Me.lblTelfMovil, 0, 5)
        Me.tabSociedad.Controls.Add(Me.txtTelefono, 1, 4)
        Me.tabSociedad.Controls.Add(Me.lblTelefono, 0, 4)
        Me.tabSociedad.Controls.Add(Me.txtCorreo, 1, 3)
        Me.tabSociedad.Controls.Add(Me.lblCorreo, 0, 3)
        Me.tabSociedad.Controls.Add(Me.txtDireccion, 1, 2)
        Me.tabSociedad.Controls.Add(Me.btnLogo, 5, 8)
        Me.tabSociedad.Controls.Add(Me.picImagen, 5, 3)
        Me.tabSociedad.Location = New System.Drawing.Point(12, 19)
        Me.tabSociedad.Name = "tabSociedad"
        Me.tabSociedad.RowCount = 10
        Me.tabSociedad.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.tabSociedad.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.tabSociedad.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 48.0!))
        Me.tabSociedad.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.tabSociedad.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 29.0!))
        Me.tabSociedad.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.tabSociedad.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.tabSociedad.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.tabSociedad.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 33.0!))
        Me.tabSociedad.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.tabSociedad.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 46.0!))
        Me.tabSociedad.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tabSociedad.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tabSociedad.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tabSociedad.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tabSociedad.Size = New System.Drawing.Size(540, 291)
        Me.tabSociedad.TabIndex = 0
        '
        'lblRif
        '
        Me.lblRif.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblRif.AutoSize = True
        Me.lblRif.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lblRif.Location = New System.Drawing.Point(80, 7)
        Me.lblRif.Name = "lblRif"
        Me.lblRif.Size = New System.Drawing.Size(33, 13)
        Me.lblRif.TabIndex = 23
        Me.lblRif.Text = "Rif (*)"
        Me.lblRif.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblNombre
        '
        Me.lblNombre.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblNombre.AutoSize = True
        Me.lblNombre.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lblNombre.Location = New System.Drawing.Point(56, 35)
        Me.lblNombre.Name = "lblNombre"
        Me.lblNombre.Size = New System.Drawing.Size(57, 13)
        Me.lblNombre.TabIndex = 24
        Me.lblNombre.Text = "Nombre (*)"
        Me.lblNombre.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtNombre
        '
        Me.txtNombre.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tabSociedad.SetColumnSpan(Me.txtNombre, 3)
        Me.txtNombre.Location = New System.Drawing.Point(119, 31)
        Me.txtNombre.Name = "txtNombre"
        Me.txtNombre.Size = New System.Drawing.Size(216, 20)
        Me.txtNombre.TabIndex = 2
        '
        'lblDireccion
        '
        Me.lblDireccion.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblDireccion.AutoSize = True
        Me.lblDireccion.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lblDireccion.Location = New System.Drawing.Point(48, 72)
        Me.lblDireccion.Name = "lblDireccion"
        Me.lblDireccion.Size = New System.Drawing.Size(65, 13)
        Me.lblDireccion.TabIndex = 33
        Me.lblDireccion.Text = "Dirección (*)"
        Me.lblDireccion.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtRif
        '
        Me.txtRif.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtRif.Location = New System.Drawing.Point(206, 3)
        Me.txtRif.MaxLength = 9
        Me.txtRif.Name = "txtRif"
        Me.txtRif.Size = New System.Drawing.Size(73, 20)
        Me.txtRif.TabIndex = 1
        '
        'cmbRif
        '
        Me.cmbRif.FormattingEnabled = True
        Me.cmbRif.Location = New System.Drawing.Point(119, 3)
        Me.cmbRif.Name = "cmbRif"
        Me.cmbRif.Size = New System.Drawing.Size(81, 21)
        Me.cmbRif.TabIndex = 0
        '
        'chkActivo
        '
        Me.chkActivo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkActivo.AutoSize = True
        Me.chkActivo.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.chkActivo.Location = New System.Drawing.Point(57, 255)
        Me.chkActivo.Name = "chkActivo"
        Me.chkActivo.Size = New System.Drawing.Size(56, 17)
        Me.chkActivo.TabIndex = 39
        Me.chkActivo.Text = "Activo"
        Me.chkActivo.UseVisualStyleBackColor = False
        '
        'txtNroSerial
        '
        Me.txtNroSerial.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tabSociedad.SetColumnSpan(Me.txtNroSerial, 3)
        Me.txtNroSerial.Location = New System.Drawing.Point(119, 218)
        Me.txtNroSerial.Name = "txtNroSerial"
        Me.txtNroSerial.Size = New System.Drawing.Size(216, 20)
        Me.txtNroSerial.TabIndex = 8
        '
        'lblNroSerial
        '
        Me.lblNroSerial.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblNroSerial.AutoSize = True
        Me.lblNroSerial.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lblNroSerial.Location = New System.Drawing.Point(57, 222)
        Me.lblNroSerial.Name = "lblNroSerial"
        Me.lblNroSerial.Size = New System.Drawing.Size(56, 13)
        Me.lblNroSerial.TabIndex = 38
        Me.lblNroSerial.Text = "Nro. Serial"
        '
        'txtPerContacto
        '
        Me.txtPerContacto.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tabSociedad.SetColumnSpan(Me.txtPerContacto, 3)
        Me.txtPerContacto.Location = New System.Drawing.Point(119, 190)
        Me.txtPerContacto.Name = "txtPerContacto"
        Me.txtPerContacto.Size = New System.Drawing.Size(216, 20)
        Me.txtPerContacto.TabIndex = 7
        '
        'lblPercontacto
        '
        Me.lblPercontacto.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblPercontacto.AutoSize = True
        Me.lblPercontacto.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lblPercontacto.Location = New System.Drawing.Point(8, 194)
        Me.lblPercontacto.Name = "lblPercontacto"
        Me.lblPercontacto.Size = New System.Drawing.Size(105, 13)
        Me.lblPercontacto.TabIndex = 37
        Me.lblPercontacto.Text = "Persona Contacto (*)"
        '
        'txtTelfMovil
        '
        Me.txtTelfMovil.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tabSociedad.SetColumnSpan(Me.txtTelfMovil, 2)
        Me.txtTelfMovil.Location = New System.Drawing.Point(119, 162)
        Me.txtTelfMovil.MaxLength = 11
        Me.txtTelfMovil.Name = "txtTelfMovil"
        Me.txtTelfMovil.Size = New System.Drawing.Size(81, 20)
        Me.txtTelfMovil.TabIndex = 6
        '
        'lblTelfMovil
        '
        Me.lblTelfMovil.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblTelfMovil.AutoSize = True
        Me.lblTelfMovil.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lblTelfMovil.Location = New System.Drawing.Point(23, 166)
        Me.lblTelfMovil.Name = "lblTelfMovil"
        Me.lblTelfMovil.Size = New System.Drawing.Size(90, 13)
        Me.lblTelfMovil.TabIndex = 36
        Me.lblTelfMovil.Text = "Teléfono Móvil (*)"
        '
        'txtTelefono
        '
        Me.txtTelefono.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tabSociedad.SetColumnSpan(Me.txtTelefono, 2)
        Me.txtTelefono.Location = New System.Drawing.Point(119, 133)
        Me.txtTelefono.MaxLength = 11
        Me.txtTelefono.Name = "txtTelefono"
        Me.txtTelefono.Size = New System.Drawing.Size(81, 20)
        Me.txtTelefono.TabIndex = 5
        '
        'lblTelefono
        '
        Me.lblTelefono.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblTelefono.AutoSize = True
        Me.lblTelefono.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lblTelefono.Location = New System.Drawing.Point(51, 138)
        Me.lblTelefono.Name = "lblTelefono"
        Me.lblTelefono.Size = New System.Drawing.Size(62, 13)
        Me.lblTelefono.TabIndex = 35
        Me.lblTelefono.Text = "Teléfono (*)"
        '
        'txtCorreo
        '
        Me.txtCorreo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tabSociedad.SetColumnSpan(Me.txtCorreo, 3)
        Me.txtCorreo.Location = New System.Drawing.Point(119, 106)
        Me.txtCorreo.Name = "txtCorreo"
        Me.txtCorreo.Size = New System.Drawing.Size(216, 20)
        Me.txtCorreo.TabIndex = 4
        '
        'lblCorreo
        '
        Me.lblCorreo.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblCorreo.AutoSize = True
        Me.lblCorreo.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lblCorreo.Location = New System.Drawing.Point(62, 110)
        Me.lblCorreo.Name = "lblCorreo"
        Me.lblCorreo.Size = New System.Drawing.Size(51, 13)
        Me.lblCorreo.TabIndex = 34
        Me.lblCorreo.Text = "Correo (*)"
        Me.lblCorreo.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtDireccion
        '
        Me.txtDireccion.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tabSociedad.SetColumnSpan(Me.txtDireccion, 3)
        Me.txtDireccion.Location = New System.Drawing.Point(119, 58)
        Me.txtDireccion.Multiline = True
        Me.txtDireccion.Name = "txtDireccion"
        Me.txtDireccion.Size = New System.Drawing.Size(216, 42)
        Me.txtDireccion.TabIndex = 3
        '
        'btnLogo
        '
        Me.btnLogo.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnLogo.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btnLogo.Image = Global.Presentacion.CMS.My.Resources.Resources._16__Folder_search_
        Me.btnLogo.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnLogo.Location = New System.Drawing.Point(402, 245)
        Me.btnLogo.Name = "btnLogo"
        Me.btnLogo.Size = New System.Drawing.Size(98, 27)
        Me.btnLogo.TabIndex = 41
        Me.btnLogo.Text = "Cargar Logo"
        Me.btnLogo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnLogo.UseVisualStyleBackColor = False
        '
        'picImagen
        '
        Me.picImagen.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.picImagen.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.picImagen.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picImagen.Location = New System.Drawing.Point(379, 106)
        Me.picImagen.Name = "picImagen"
        Me.tabSociedad.SetRowSpan(Me.picImagen, 5)
        Me.picImagen.Size = New System.Drawing.Size(145, 133)
        Me.picImagen.TabIndex = 42
        Me.picImagen.TabStop = False
        '
        'MenuMaestro1
        '
        Me.MenuMaestro1.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.MenuMaestro1.Location = New System.Drawing.Point(0, 1)
        Me.MenuMaestro1.Name = "MenuMaestro1"
        Me.MenuMaestro1.Size = New System.Drawing.Size(456, 24)
        Me.MenuMaestro1.TabIndex = 15
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.GroupBox1.Controls.Add(Me.tabSociedad)
        Me.GroupBox1.Location = New System.Drawing.Point(15, 41)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(569, 327)
        Me.GroupBox1.TabIndex = 16
        Me.GroupBox1.TabStop = False
        '
        'frmSociedad
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(596, 382)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.MenuMaestro1)
        Me.Name = "frmSociedad"
        Me.Text = "Sociedad"
        Me.tabSociedad.ResumeLayout(False)
        Me.tabSociedad.PerformLayout()
        CType(Me.picImagen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tabSociedad As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblRif As System.Windows.Forms.Label
    Friend WithEvents lblNombre As System.Windows.Forms.Label
    Friend WithEvents txtNombre As System.Windows.Forms.TextBox
    Friend WithEvents txtCorreo As System.Windows.Forms.TextBox
    Friend WithEvents txtTelefono As System.Windows.Forms.TextBox
    Friend WithEvents txtTelfMovil As System.Windows.Forms.TextBox
    Friend WithEvents txtPerContacto As System.Windows.Forms.TextBox
    Friend WithEvents txtNroSerial As System.Windows.Forms.TextBox
    Friend WithEvents lblDireccion As System.Windows.Forms.Label
    Friend WithEvents lblCorreo As System.Windows.Forms.Label
    Friend WithEvents lblTelefono As System.Windows.Forms.Label
    Friend WithEvents lblTelfMovil As System.Windows.Forms.Label
    Friend WithEvents lblPercontacto As System.Windows.Forms.Label
    Friend WithEvents lblNroSerial As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents MenuMaestro1 As Presentacion.Plantilla.MenuMaestro
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents chkActivo As System.Windows.Forms.CheckBox
    Friend WithEvents cmbRif As System.Windows.Forms.ComboBox
    Friend WithEvents btnLogo As System.Windows.Forms.Button
    Friend WithEvents txtRif As System.Windows.Forms.TextBox
    Friend WithEvents txtDireccion As System.Windows.Forms.TextBox
    Friend WithEvents picImagen As System.Windows.Forms.PictureBox

End Class
