<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCliente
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
        Me.MenuGuardarCancelar1 = New Presentacion.Plantilla.MenuGuardarCancelar()
        Me.MenuInsertarSuprimir1 = New Presentacion.Plantilla.MenuInsertarSuprimir()
        Me.lblRif = New System.Windows.Forms.Label()
        Me.txtRif = New System.Windows.Forms.TextBox()
        Me.lblNombre = New System.Windows.Forms.Label()
        Me.txtNombre = New System.Windows.Forms.TextBox()
        Me.lblDireccion = New System.Windows.Forms.Label()
        Me.txtDireccion = New System.Windows.Forms.TextBox()
        Me.lblCiudad = New System.Windows.Forms.Label()
        Me.txtCiudad = New System.Windows.Forms.TextBox()
        Me.lblTelefono = New System.Windows.Forms.Label()
        Me.txtTelefono = New System.Windows.Forms.TextBox()
        Me.lblContribuyente = New System.Windows.Forms.Label()
        Me.cmbContribuyente = New System.Windows.Forms.ComboBox()
        Me.chkActivo = New System.Windows.Forms.CheckBox()
        Me.dgContactos = New System.Windows.Forms.DataGridView()
        Me.colTipo = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.colValor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colNota = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.dgContactos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuGuardarCancelar1
        '
        Me.MenuGuardarCancelar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.MenuGuardarCancelar1.Location = New System.Drawing.Point(0, 0)
        Me.MenuGuardarCancelar1.Name = "MenuGuardarCancelar1"
        Me.MenuGuardarCancelar1.Size = New System.Drawing.Size(560, 24)
        Me.MenuGuardarCancelar1.TabIndex = 0
        '
        'lblRif
        '
        Me.lblRif.AutoSize = True
        Me.lblRif.Location = New System.Drawing.Point(12, 38)
        Me.lblRif.Name = "lblRif"
        Me.lblRif.Text = "Cédula/RIF"
        '
        'txtRif
        '
        Me.txtRif.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtRif.Location = New System.Drawing.Point(110, 35)
        Me.txtRif.MaxLength = 20
        Me.txtRif.Name = "txtRif"
        Me.txtRif.Size = New System.Drawing.Size(150, 20)
        Me.txtRif.TabIndex = 1
        '
        'lblNombre
        '
        Me.lblNombre.AutoSize = True
        Me.lblNombre.Location = New System.Drawing.Point(12, 64)
        Me.lblNombre.Name = "lblNombre"
        Me.lblNombre.Text = "Nombre"
        '
        'txtNombre
        '
        Me.txtNombre.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNombre.Location = New System.Drawing.Point(110, 61)
        Me.txtNombre.MaxLength = 150
        Me.txtNombre.Name = "txtNombre"
        Me.txtNombre.Size = New System.Drawing.Size(436, 20)
        Me.txtNombre.TabIndex = 2
        '
        'lblDireccion
        '
        Me.lblDireccion.AutoSize = True
        Me.lblDireccion.Location = New System.Drawing.Point(12, 90)
        Me.lblDireccion.Name = "lblDireccion"
        Me.lblDireccion.Text = "Dirección"
        '
        'txtDireccion
        '
        Me.txtDireccion.Location = New System.Drawing.Point(110, 87)
        Me.txtDireccion.MaxLength = 300
        Me.txtDireccion.Multiline = True
        Me.txtDireccion.Name = "txtDireccion"
        Me.txtDireccion.Size = New System.Drawing.Size(436, 40)
        Me.txtDireccion.TabIndex = 3
        '
        'lblCiudad
        '
        Me.lblCiudad.AutoSize = True
        Me.lblCiudad.Location = New System.Drawing.Point(12, 136)
        Me.lblCiudad.Name = "lblCiudad"
        Me.lblCiudad.Text = "Ciudad"
        '
        'txtCiudad
        '
        Me.txtCiudad.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtCiudad.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtCiudad.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCiudad.Location = New System.Drawing.Point(110, 133)
        Me.txtCiudad.MaxLength = 100
        Me.txtCiudad.Name = "txtCiudad"
        Me.txtCiudad.Size = New System.Drawing.Size(200, 20)
        Me.txtCiudad.TabIndex = 4
        '
        'lblTelefono
        '
        Me.lblTelefono.AutoSize = True
        Me.lblTelefono.Location = New System.Drawing.Point(320, 136)
        Me.lblTelefono.Name = "lblTelefono"
        Me.lblTelefono.Text = "Teléfono"
        '
        'txtTelefono
        '
        Me.txtTelefono.Location = New System.Drawing.Point(386, 133)
        Me.txtTelefono.MaxLength = 50
        Me.txtTelefono.Name = "txtTelefono"
        Me.txtTelefono.Size = New System.Drawing.Size(160, 20)
        Me.txtTelefono.TabIndex = 5
        '
        'lblContribuyente
        '
        Me.lblContribuyente.AutoSize = True
        Me.lblContribuyente.Location = New System.Drawing.Point(12, 162)
        Me.lblContribuyente.Name = "lblContribuyente"
        Me.lblContribuyente.Text = "Contribuyente"
        '
        'cmbContribuyente
        '
        Me.cmbContribuyente.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbContribuyente.Location = New System.Drawing.Point(110, 159)
        Me.cmbContribuyente.Name = "cmbContribuyente"
        Me.cmbContribuyente.Size = New System.Drawing.Size(150, 21)
        Me.cmbContribuyente.TabIndex = 6
        '
        'chkActivo
        '
        Me.chkActivo.AutoSize = True
        Me.chkActivo.Location = New System.Drawing.Point(320, 161)
        Me.chkActivo.Name = "chkActivo"
        Me.chkActivo.TabIndex = 7
        Me.chkActivo.Text = "Activo"
        '
        'dgContactos
        '
        Me.dgContactos.AllowUserToAddRows = False
        Me.dgContactos.AllowUserToResizeRows = False
        Me.dgContactos.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.dgContactos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgContactos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colTipo, Me.colValor, Me.colNota})
        Me.dgContactos.Location = New System.Drawing.Point(12, 190)
        Me.dgContactos.Name = "dgContactos"
        Me.dgContactos.RowHeadersVisible = False
        Me.dgContactos.Size = New System.Drawing.Size(534, 150)
        Me.dgContactos.TabIndex = 8
        '
        'colTipo
        '
        Me.colTipo.DataPropertyName = "IContacto"
        Me.colTipo.HeaderText = "Contacto"
        Me.colTipo.Name = "colTipo"
        Me.colTipo.Width = 130
        '
        'colValor
        '
        Me.colValor.DataPropertyName = "ValorContacto"
        Me.colValor.HeaderText = "Valor"
        Me.colValor.Name = "colValor"
        Me.colValor.Width = 180
        '
        'colNota
        '
        Me.colNota.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colNota.DataPropertyName = "Nota"
        Me.colNota.HeaderText = "Nota"
        Me.colNota.Name = "colNota"
        '
        'MenuInsertarSuprimir1
        '
        Me.MenuInsertarSuprimir1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.MenuInsertarSuprimir1.Location = New System.Drawing.Point(0, 346)
        Me.MenuInsertarSuprimir1.Name = "MenuInsertarSuprimir1"
        Me.MenuInsertarSuprimir1.Size = New System.Drawing.Size(560, 24)
        Me.MenuInsertarSuprimir1.TabIndex = 9
        '
        'frmCliente
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(560, 370)
        Me.Controls.Add(Me.dgContactos)
        Me.Controls.Add(Me.chkActivo)
        Me.Controls.Add(Me.cmbContribuyente)
        Me.Controls.Add(Me.lblContribuyente)
        Me.Controls.Add(Me.txtTelefono)
        Me.Controls.Add(Me.lblTelefono)
        Me.Controls.Add(Me.txtCiudad)
        Me.Controls.Add(Me.lblCiudad)
        Me.Controls.Add(Me.txtDireccion)
        Me.Controls.Add(Me.lblDireccion)
        Me.Controls.Add(Me.txtNombre)
        Me.Controls.Add(Me.lblNombre)
        Me.Controls.Add(Me.txtRif)
        Me.Controls.Add(Me.lblRif)
        Me.Controls.Add(Me.MenuInsertarSuprimir1)
        Me.Controls.Add(Me.MenuGuardarCancelar1)
        Me.KeyPreview = True
        Me.Name = "frmCliente"
        Me.Text = "Cliente"
        CType(Me.dgContactos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuGuardarCancelar1 As Presentacion.Plantilla.MenuGuardarCancelar
    Friend WithEvents MenuInsertarSuprimir1 As Presentacion.Plantilla.MenuInsertarSuprimir
    Friend WithEvents lblRif As System.Windows.Forms.Label
    Friend WithEvents txtRif As System.Windows.Forms.TextBox
    Friend WithEvents lblNombre As System.Windows.Forms.Label
    Friend WithEvents txtNombre As System.Windows.Forms.TextBox
    Friend WithEvents lblDireccion As System.Windows.Forms.Label
    Friend WithEvents txtDireccion As System.Windows.Forms.TextBox
    Friend WithEvents lblCiudad As System.Windows.Forms.Label
    Friend WithEvents txtCiudad As System.Windows.Forms.TextBox
    Friend WithEvents lblTelefono As System.Windows.Forms.Label
    Friend WithEvents txtTelefono As System.Windows.Forms.TextBox
    Friend WithEvents lblContribuyente As System.Windows.Forms.Label
    Friend WithEvents cmbContribuyente As System.Windows.Forms.ComboBox
    Friend WithEvents chkActivo As System.Windows.Forms.CheckBox
    Friend WithEvents dgContactos As System.Windows.Forms.DataGridView
    Friend WithEvents colTipo As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents colValor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colNota As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
