<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRespaldoBD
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
        Me.components = New System.ComponentModel.Container
        Me.MenuGuardarCancelar1 = New Presentacion.Plantilla.MenuGuardarCancelar
        Me.dtmFechaRespaldo = New System.Windows.Forms.DateTimePicker
        Me.Label1 = New System.Windows.Forms.Label
        Me.pbarRespaldando = New System.Windows.Forms.ProgressBar
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txtNombreUsuario = New System.Windows.Forms.TextBox
        Me.lblUsr = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.btnExaminar = New System.Windows.Forms.Button
        Me.cmbServidor = New System.Windows.Forms.ComboBox
        Me.txtDescripcionBackup = New System.Windows.Forms.TextBox
        Me.cbmBaseDatos = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtNombreBackup = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtDirPathBackup = New System.Windows.Forms.TextBox
        Me.tmrRespaldar = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuGuardarCancelar1
        '
        Me.MenuGuardarCancelar1.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.MenuGuardarCancelar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.MenuGuardarCancelar1.Location = New System.Drawing.Point(0, 0)
        Me.MenuGuardarCancelar1.Name = "MenuGuardarCancelar1"
        Me.MenuGuardarCancelar1.Size = New System.Drawing.Size(659, 24)
        Me.MenuGuardarCancelar1.TabIndex = 12
        '
        'dtmFechaRespaldo
        '
        Me.dtmFechaRespaldo.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.dtmFechaRespaldo.Enabled = False
        Me.dtmFechaRespaldo.Location = New System.Drawing.Point(113, 96)
        Me.dtmFechaRespaldo.Name = "dtmFechaRespaldo"
        Me.dtmFechaRespaldo.Size = New System.Drawing.Size(215, 20)
        Me.dtmFechaRespaldo.TabIndex = 16
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(13, 99)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 13)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = "Fecha:"
        '
        'pbarRespaldando
        '
        Me.pbarRespaldando.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.pbarRespaldando.Location = New System.Drawing.Point(113, 190)
        Me.pbarRespaldando.Name = "pbarRespaldando"
        Me.pbarRespaldando.Size = New System.Drawing.Size(470, 23)
        Me.pbarRespaldando.TabIndex = 18
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.GroupBox1.Controls.Add(Me.txtNombreUsuario)
        Me.GroupBox1.Controls.Add(Me.lblUsr)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.btnExaminar)
        Me.GroupBox1.Controls.Add(Me.cmbServidor)
        Me.GroupBox1.Controls.Add(Me.pbarRespaldando)
        Me.GroupBox1.Controls.Add(Me.txtDescripcionBackup)
        Me.GroupBox1.Controls.Add(Me.dtmFechaRespaldo)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.cbmBaseDatos)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txtNombreBackup)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.txtDirPathBackup)
        Me.GroupBox1.Location = New System.Drawing.Point(22, 30)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(614, 228)
        Me.GroupBox1.TabIndex = 33
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Informacion del Backup"
        '
        'txtNombreUsuario
        '
        Me.txtNombreUsuario.Enabled = False
        Me.txtNombreUsuario.Location = New System.Drawing.Point(441, 96)
        Me.txtNombreUsuario.MaxLength = 20
        Me.txtNombreUsuario.Name = "txtNombreUsuario"
        Me.txtNombreUsuario.Size = New System.Drawing.Size(142, 20)
        Me.txtNombreUsuario.TabIndex = 31
        '
        'lblUsr
        '
        Me.lblUsr.AutoSize = True
        Me.lblUsr.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lblUsr.Location = New System.Drawing.Point(334, 99)
        Me.lblUsr.Name = "lblUsr"
        Me.lblUsr.Size = New System.Drawing.Size(101, 13)
        Me.lblUsr.TabIndex = 30
        Me.lblUsr.Text = "Nombre de Usuario:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(13, 21)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(81, 13)
        Me.Label2.TabIndex = 19
        Me.Label2.Text = "Servidor Local :"
        '
        'btnExaminar
        '
        Me.btnExaminar.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btnExaminar.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnExaminar.Location = New System.Drawing.Point(514, 42)
        Me.btnExaminar.Name = "btnExaminar"
        Me.btnExaminar.Size = New System.Drawing.Size(69, 23)
        Me.btnExaminar.TabIndex = 21
        Me.btnExaminar.Text = "Examinar"
        Me.btnExaminar.UseVisualStyleBackColor = False
        '
        'cmbServidor
        '
        Me.cmbServidor.Enabled = False
        Me.cmbServidor.FormattingEnabled = True
        Me.cmbServidor.Location = New System.Drawing.Point(113, 18)
        Me.cmbServidor.Margin = New System.Windows.Forms.Padding(2)
        Me.cmbServidor.Name = "cmbServidor"
        Me.cmbServidor.Size = New System.Drawing.Size(180, 21)
        Me.cmbServidor.TabIndex = 18
        '
        'txtDescripcionBackup
        '
        Me.txtDescripcionBackup.Location = New System.Drawing.Point(113, 122)
        Me.txtDescripcionBackup.MaxLength = 100
        Me.txtDescripcionBackup.Multiline = True
        Me.txtDescripcionBackup.Name = "txtDescripcionBackup"
        Me.txtDescripcionBackup.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtDescripcionBackup.Size = New System.Drawing.Size(470, 62)
        Me.txtDescripcionBackup.TabIndex = 29
        '
        'cbmBaseDatos
        '
        Me.cbmBaseDatos.Enabled = False
        Me.cbmBaseDatos.FormattingEnabled = True
        Me.cbmBaseDatos.Location = New System.Drawing.Point(403, 18)
        Me.cbmBaseDatos.Margin = New System.Windows.Forms.Padding(2)
        Me.cbmBaseDatos.Name = "cbmBaseDatos"
        Me.cbmBaseDatos.Size = New System.Drawing.Size(180, 21)
        Me.cbmBaseDatos.TabIndex = 20
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(13, 125)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(70, 13)
        Me.Label5.TabIndex = 28
        Me.Label5.Text = "Observación:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(319, 21)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 13)
        Me.Label3.TabIndex = 22
        Me.Label3.Text = "Base de Datos:"
        '
        'txtNombreBackup
        '
        Me.txtNombreBackup.Enabled = False
        Me.txtNombreBackup.Location = New System.Drawing.Point(113, 70)
        Me.txtNombreBackup.MaxLength = 20
        Me.txtNombreBackup.Name = "txtNombreBackup"
        Me.txtNombreBackup.Size = New System.Drawing.Size(470, 20)
        Me.txtNombreBackup.TabIndex = 27
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(13, 47)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(94, 13)
        Me.Label4.TabIndex = 24
        Me.Label4.Text = "Directorio Destino:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(13, 73)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(87, 13)
        Me.Label6.TabIndex = 26
        Me.Label6.Text = "Nombre Backup:"
        '
        'txtDirPathBackup
        '
        Me.txtDirPathBackup.Enabled = False
        Me.txtDirPathBackup.Location = New System.Drawing.Point(113, 44)
        Me.txtDirPathBackup.Name = "txtDirPathBackup"
        Me.txtDirPathBackup.Size = New System.Drawing.Size(395, 20)
        Me.txtDirPathBackup.TabIndex = 25
        '
        'tmrRespaldar
        '
        '
        'frmRespaldoBD
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ClientSize = New System.Drawing.Size(659, 278)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.MenuGuardarCancelar1)
        Me.Name = "frmRespaldoBD"
        Me.Text = "Respaldo"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MenuGuardarCancelar1 As Presentacion.Plantilla.MenuGuardarCancelar
    Friend WithEvents dtmFechaRespaldo As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents pbarRespaldando As System.Windows.Forms.ProgressBar
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnExaminar As System.Windows.Forms.Button
    Friend WithEvents cmbServidor As System.Windows.Forms.ComboBox
    Friend WithEvents txtDescripcionBackup As System.Windows.Forms.TextBox
    Friend WithEvents cbmBaseDatos As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtNombreBackup As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtDirPathBackup As System.Windows.Forms.TextBox
    Friend WithEvents lblUsr As System.Windows.Forms.Label
    Friend WithEvents txtNombreUsuario As System.Windows.Forms.TextBox
    Friend WithEvents tmrRespaldar As System.Windows.Forms.Timer
End Class
