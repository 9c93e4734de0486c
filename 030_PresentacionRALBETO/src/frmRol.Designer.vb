<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRol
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbClase = New System.Windows.Forms.ComboBox()
        Me.dgRoles = New System.Windows.Forms.DataGridView()
        Me.ColClase = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColRol = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnUsuarios = New System.Windows.Forms.Button()
        Me.btnAccesos = New System.Windows.Forms.Button()
        Me.btnSalir = New System.Windows.Forms.Button()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.dgRoles, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 4
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 34.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.cmbClase, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.dgRoles, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.btnUsuarios, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.btnAccesos, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.btnSalir, 3, 2)
        Me.TableLayoutPanel1.SetColumnSpan(Me.dgRoles, 4)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(524, 361)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1.AutoSize = True
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Clase de Rol"
        '
        'cmbClase
        '
        Me.cmbClase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbClase.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbClase.Name = "cmbClase"
        Me.cmbClase.TabIndex = 1
        '
        'dgRoles
        '
        Me.dgRoles.AllowUserToAddRows = False
        Me.dgRoles.AllowUserToDeleteRows = False
        Me.dgRoles.AllowUserToResizeRows = False
        Me.dgRoles.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.dgRoles.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgRoles.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColClase, Me.ColRol})
        Me.dgRoles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgRoles.MultiSelect = False
        Me.dgRoles.Name = "dgRoles"
        Me.dgRoles.ReadOnly = True
        Me.dgRoles.RowHeadersVisible = False
        Me.dgRoles.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgRoles.TabIndex = 2
        '
        'ColClase
        '
        Me.ColClase.DataPropertyName = "CodigoClaseGrupo"
        Me.ColClase.HeaderText = "Clase Rol"
        Me.ColClase.Name = "ColClase"
        Me.ColClase.ReadOnly = True
        Me.ColClase.Width = 80
        '
        'ColRol
        '
        Me.ColRol.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.ColRol.DataPropertyName = "NombreGrupo"
        Me.ColRol.HeaderText = "Rol"
        Me.ColRol.Name = "ColRol"
        Me.ColRol.ReadOnly = True
        '
        'btnUsuarios
        '
        Me.btnUsuarios.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btnUsuarios.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnUsuarios.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnUsuarios.Name = "btnUsuarios"
        Me.btnUsuarios.TabIndex = 3
        Me.btnUsuarios.Text = "Usuarios del Rol"
        Me.btnUsuarios.UseVisualStyleBackColor = False
        '
        'btnAccesos
        '
        Me.btnAccesos.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btnAccesos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnAccesos.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAccesos.Name = "btnAccesos"
        Me.btnAccesos.TabIndex = 4
        Me.btnAccesos.Text = "Accesos del Rol"
        Me.btnAccesos.UseVisualStyleBackColor = False
        '
        'btnSalir
        '
        Me.btnSalir.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btnSalir.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnSalir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSalir.Name = "btnSalir"
        Me.btnSalir.TabIndex = 5
        Me.btnSalir.Text = "Salir"
        Me.btnSalir.UseVisualStyleBackColor = False
        '
        'frmRol
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(524, 361)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Name = "frmRol"
        Me.ShowIcon = False
        Me.Text = "Roles"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.dgRoles, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbClase As System.Windows.Forms.ComboBox
    Friend WithEvents dgRoles As System.Windows.Forms.DataGridView
    Friend WithEvents ColClase As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColRol As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnUsuarios As System.Windows.Forms.Button
    Friend WithEvents btnAccesos As System.Windows.Forms.Button
    Friend WithEvents btnSalir As System.Windows.Forms.Button
End Class
