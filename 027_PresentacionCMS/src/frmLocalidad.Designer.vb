<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLocalidad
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
        Me.gbEstado = New System.Windows.Forms.GroupBox
        Me.dgEstado = New System.Windows.Forms.DataGridView
        Me.colCodigoEsta = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colDescripcionEsta = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colEstatusEsta = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.gbMunicipio = New System.Windows.Forms.GroupBox
        Me.dgMunicipio = New System.Windows.Forms.DataGridView
        Me.colCodigoMuni = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colDescripcionMuni = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colEstatusMuni = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.gbCiudad = New System.Windows.Forms.GroupBox
        Me.dgCiudad = New System.Windows.Forms.DataGridView
        Me.colCodigoCiud = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colDescripcionCiud = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colEstatusCiud = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel
        Me.gbEstado.SuspendLayout()
        CType(Me.dgEstado, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbMunicipio.SuspendLayout()
        CType(Me.dgMunicipio, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbCiudad.SuspendLayout()
        CType(Me.dgCiudad, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbEstado
        '
        Me.gbEstado.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.gbEstado.Controls.Add(Me.dgEstado)
        Me.gbEstado.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbEstado.Location = New System.Drawing.Point(3, 3)
        Me.gbEstado.Name = "gbEstado"
        Me.gbEstado.Size = New System.Drawing.Size(527, 166)
        Me.gbEstado.TabIndex = 2
        Me.gbEstado.TabStop = False
        Me.gbEstado.Text = "Estados"
        '
        'dgEstado
        '
        Me.dgEstado.AllowUserToAddRows = False
        Me.dgEstado.AllowUserToDeleteRows = False
        Me.dgEstado.AllowUserToResizeRows = False
        Me.dgEstado.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.dgEstado.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgEstado.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colCodigoEsta, Me.colDescripcionEsta, Me.colEstatusEsta})
        Me.dgEstado.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgEstado.Location = New System.Drawing.Point(3, 16)
        Me.dgEstado.MultiSelect = False
        Me.dgEstado.Name = "dgEstado"
        Me.dgEstado.ReadOnly = True
        Me.dgEstado.RowHeadersVisible = False
        Me.dgEstado.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgEstado.Size = New System.Drawing.Size(521, 147)
        Me.dgEstado.TabIndex = 10
        '
        'colCodigoEsta
        '
        Me.colCodigoEsta.DataPropertyName = "Id"
        Me.colCodigoEsta.HeaderText = "Codigo"
        Me.colCodigoEsta.Name = "colCodigoEsta"
        Me.colCodigoEsta.ReadOnly = True
        '
        'colDescripcionEsta
        '
        Me.colDescripcionEsta.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colDescripcionEsta.DataPropertyName = "Descripcion"
        Me.colDescripcionEsta.HeaderText = "Descripcion"
        Me.colDescripcionEsta.Name = "colDescripcionEsta"
        Me.colDescripcionEsta.ReadOnly = True
        '
        'colEstatusEsta
        '
        Me.colEstatusEsta.DataPropertyName = "Status"
        Me.colEstatusEsta.HeaderText = "Estatus"
        Me.colEstatusEsta.Name = "colEstatusEsta"
        Me.colEstatusEsta.ReadOnly = True
        Me.colEstatusEsta.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colEstatusEsta.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'gbMunicipio
        '
        Me.gbMunicipio.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.gbMunicipio.Controls.Add(Me.dgMunicipio)
        Me.gbMunicipio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbMunicipio.Location = New System.Drawing.Point(3, 175)
        Me.gbMunicipio.Name = "gbMunicipio"
        Me.gbMunicipio.Size = New System.Drawing.Size(527, 166)
        Me.gbMunicipio.TabIndex = 3
        Me.gbMunicipio.TabStop = False
        Me.gbMunicipio.Text = "Municipios"
        '
        'dgMunicipio
        '
        Me.dgMunicipio.AllowUserToAddRows = False
        Me.dgMunicipio.AllowUserToDeleteRows = False
        Me.dgMunicipio.AllowUserToResizeRows = False
        Me.dgMunicipio.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.dgMunicipio.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgMunicipio.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colCodigoMuni, Me.colDescripcionMuni, Me.colEstatusMuni})
        Me.dgMunicipio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgMunicipio.Location = New System.Drawing.Point(3, 16)
        Me.dgMunicipio.MultiSelect = False
        Me.dgMunicipio.Name = "dgMunicipio"
        Me.dgMunicipio.ReadOnly = True
        Me.dgMunicipio.RowHeadersVisible = False
        Me.dgMunicipio.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgMunicipio.Size = New System.Drawing.Size(521, 147)
        Me.dgMunicipio.TabIndex = 9
        '
        'colCodigoMuni
        '
        Me.colCodigoMuni.DataPropertyName = "Id"
        Me.colCodigoMuni.HeaderText = "Codigo"
        Me.colCodigoMuni.Name = "colCodigoMuni"
        Me.colCodigoMuni.ReadOnly = True
        '
        'colDescripcionMuni
        '
        Me.colDescripcionMuni.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colDescripcionMuni.DataPropertyName = "Descripcion"
        Me.colDescripcionMuni.HeaderText = "Descripcion"
        Me.colDescripcionMuni.Name = "colDescripcionMuni"
        Me.colDescripcionMuni.ReadOnly = True
        '
        'colEstatusMuni
        '
        Me.colEstatusMuni.DataPropertyName = "Status"
        Me.colEstatusMuni.HeaderText = "Estatus"
        Me.colEstatusMuni.Name = "colEstatusMuni"
        Me.colEstatusMuni.ReadOnly = True
        Me.colEstatusMuni.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colEstatusMuni.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'gbCiudad
        '
        Me.gbCiudad.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.gbCiudad.Controls.Add(Me.dgCiudad)
        Me.gbCiudad.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbCiudad.Location = New System.Drawing.Point(3, 347)
        Me.gbCiudad.Name = "gbCiudad"
        Me.gbCiudad.Size = New System.Drawing.Size(527, 167)
        Me.gbCiudad.TabIndex = 4
        Me.gbCiudad.TabStop = False
        Me.gbCiudad.Text = "Ciudades"
        '
        'dgCiudad
        '
        Me.dgCiudad.AllowUserToAddRows = False
        Me.dgCiudad.AllowUserToDeleteRows = False
        Me.dgCiudad.AllowUserToResizeRows = False
        Me.dgCiudad.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.dgCiudad.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgCiudad.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colCodigoCiud, Me.colDescripcionCiud, Me.colEstatusCiud})
        Me.dgCiudad.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgCiudad.Location = New System.Drawing.Point(3, 16)
        Me.dgCiudad.MultiSelect = False
        Me.dgCiudad.Name = "dgCiudad"
        Me.dgCiudad.ReadOnly = True
        Me.dgCiudad.RowHeadersVisible = False
        Me.dgCiudad.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgCiudad.Size = New System.Drawing.Size(521, 148)
        Me.dgCiudad.TabIndex = 10
        '
        'colCodigoCiud
        '
        Me.colCodigoCiud.DataPropertyName = "Id"
        Me.colCodigoCiud.HeaderText = "Codigo"
        Me.colCodigoCiud.Name = "colCodigoCiud"
        Me.colCodigoCiud.ReadOnly = True
        '
        'colDescripcionCiud
        '
        Me.colDescripcionCiud.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colDescripcionCiud.DataPropertyName = "Descripcion"
        Me.colDescripcionCiud.HeaderText = "Descripcion"
        Me.colDescripcionCiud.Name = "colDescripcionCiud"
        Me.colDescripcionCiud.ReadOnly = True
        '
        'colEstatusCiud
        '
        Me.colEstatusCiud.DataPropertyName = "Status"
        Me.colEstatusCiud.HeaderText = "Estatus"
        Me.colEstatusCiud.Name = "colEstatusCiud"
        Me.colEstatusCiud.ReadOnly = True
        Me.colEstatusCiud.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colEstatusCiud.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.TableLayoutPanel4.ColumnCount = 1
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.gbEstado, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.gbCiudad, 0, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.gbMunicipio, 0, 1)
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 3
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(533, 517)
        Me.TableLayoutPanel4.TabIndex = 5
        '
        'frmLocalidad
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(533, 517)
        Me.Controls.Add(Me.TableLayoutPanel4)
        Me.MinimumSize = New System.Drawing.Size(549, 555)
        Me.Name = "frmLocalidad"
        Me.Text = "Localidad"
        Me.gbEstado.ResumeLayout(False)
        CType(Me.dgEstado, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbMunicipio.ResumeLayout(False)
        CType(Me.dgMunicipio, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbCiudad.ResumeLayout(False)
        CType(Me.dgCiudad, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gbEstado As System.Windows.Forms.GroupBox
    Friend WithEvents gbMunicipio As System.Windows.Forms.GroupBox
    Friend WithEvents gbCiudad As System.Windows.Forms.GroupBox
    Friend WithEvents dgEstado As System.Windows.Forms.DataGridView
    Friend WithEvents dgMunicipio As System.Windows.Forms.DataGridView
    Friend WithEvents dgCiudad As System.Windows.Forms.DataGridView
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents colCodigoEsta As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colDescripcionEsta As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colEstatusEsta As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents colCodigoMuni As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colDescripcionMuni As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colEstatusMuni As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents colCodigoCiud As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colDescripcionCiud As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colEstatusCiud As System.Windows.Forms.DataGridViewComboBoxColumn

End Class
