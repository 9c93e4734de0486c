<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAccesos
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
        Me.MenuGuardarCancelar1 = New Presentacion.Plantilla.MenuGuardarCancelar()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtObjeto = New System.Windows.Forms.TextBox()
        Me.btnBuscar = New System.Windows.Forms.Button()
        Me.btnAgregar = New System.Windows.Forms.Button()
        Me.dgAccesos = New System.Windows.Forms.DataGridView()
        Me.ColIdAcceso = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColObjeto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColSistema = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColActivo = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ColEjecutar = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ColIncluir = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ColModificar = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ColEliminar = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ColConsultar = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.dgAccesos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuGuardarCancelar1
        '
        Me.MenuGuardarCancelar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.MenuGuardarCancelar1.Location = New System.Drawing.Point(0, 0)
        Me.MenuGuardarCancelar1.Name = "MenuGuardarCancelar1"
        Me.MenuGuardarCancelar1.Size = New System.Drawing.Size(784, 24)
        Me.MenuGuardarCancelar1.TabIndex = 0
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 4
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.txtObjeto, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnBuscar, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnAgregar, 3, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 24)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(784, 32)
        Me.TableLayoutPanel1.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1.AutoSize = True
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Objeto Controlado"
        '
        'txtObjeto
        '
        Me.txtObjeto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtObjeto.Name = "txtObjeto"
        Me.txtObjeto.ReadOnly = True
        Me.txtObjeto.TabIndex = 1
        '
        'btnBuscar
        '
        Me.btnBuscar.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btnBuscar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnBuscar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBuscar.Name = "btnBuscar"
        Me.btnBuscar.TabIndex = 2
        Me.btnBuscar.Text = "Buscar"
        Me.btnBuscar.UseVisualStyleBackColor = False
        '
        'btnAgregar
        '
        Me.btnAgregar.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btnAgregar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnAgregar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAgregar.Name = "btnAgregar"
        Me.btnAgregar.TabIndex = 3
        Me.btnAgregar.Text = "Nuevo Acceso"
        Me.btnAgregar.UseVisualStyleBackColor = False
        '
        'dgAccesos
        '
        Me.dgAccesos.AllowUserToAddRows = False
        Me.dgAccesos.AllowUserToDeleteRows = False
        Me.dgAccesos.AllowUserToResizeRows = False
        Me.dgAccesos.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.dgAccesos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgAccesos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColIdAcceso, Me.ColObjeto, Me.ColSistema, Me.ColActivo, Me.ColEjecutar, Me.ColIncluir, Me.ColModificar, Me.ColEliminar, Me.ColConsultar})
        Me.dgAccesos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgAccesos.Location = New System.Drawing.Point(0, 56)
        Me.dgAccesos.Name = "dgAccesos"
        Me.dgAccesos.RowHeadersVisible = False
        Me.dgAccesos.Size = New System.Drawing.Size(784, 345)
        Me.dgAccesos.TabIndex = 2
        '
        'ColIdAcceso
        '
        Me.ColIdAcceso.HeaderText = "Id Acceso"
        Me.ColIdAcceso.Name = "ColIdAcceso"
        Me.ColIdAcceso.ReadOnly = True
        Me.ColIdAcceso.Width = 60
        '
        'ColObjeto
        '
        Me.ColObjeto.HeaderText = "Objeto Controlado"
        Me.ColObjeto.Name = "ColObjeto"
        Me.ColObjeto.ReadOnly = True
        Me.ColObjeto.Width = 200
        '
        'ColSistema
        '
        Me.ColSistema.HeaderText = "Sistema"
        Me.ColSistema.Name = "ColSistema"
        Me.ColSistema.ReadOnly = True
        Me.ColSistema.Width = 60
        '
        'ColActivo
        '
        Me.ColActivo.HeaderText = "Activo"
        Me.ColActivo.Name = "ColActivo"
        Me.ColActivo.Width = 50
        '
        'ColEjecutar
        '
        Me.ColEjecutar.HeaderText = "Ejecutar"
        Me.ColEjecutar.Name = "ColEjecutar"
        Me.ColEjecutar.Width = 60
        '
        'ColIncluir
        '
        Me.ColIncluir.HeaderText = "Incluir"
        Me.ColIncluir.Name = "ColIncluir"
        Me.ColIncluir.Width = 60
        '
        'ColModificar
        '
        Me.ColModificar.HeaderText = "Modificar"
        Me.ColModificar.Name = "ColModificar"
        Me.ColModificar.Width = 60
        '
        'ColEliminar
        '
        Me.ColEliminar.HeaderText = "Eliminar"
        Me.ColEliminar.Name = "ColEliminar"
        Me.ColEliminar.Width = 60
        '
        'ColConsultar
        '
        Me.ColConsultar.HeaderText = "Consultar"
        Me.ColConsultar.Name = "ColConsultar"
        Me.ColConsultar.Width = 60
        '
        'frmAccesos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 401)
        Me.Controls.Add(Me.dgAccesos)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.MenuGuardarCancelar1)
        Me.KeyPreview = True
        Me.Name = "frmAccesos"
        Me.ShowIcon = False
        Me.Text = "Accesos"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.dgAccesos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents MenuGuardarCancelar1 As Presentacion.Plantilla.MenuGuardarCancelar
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtObjeto As System.Windows.Forms.TextBox
    Friend WithEvents btnBuscar As System.Windows.Forms.Button
    Friend WithEvents btnAgregar As System.Windows.Forms.Button
    Friend WithEvents dgAccesos As System.Windows.Forms.DataGridView
    Friend WithEvents ColIdAcceso As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColObjeto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColSistema As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColActivo As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ColEjecutar As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ColIncluir As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ColModificar As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ColEliminar As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ColConsultar As System.Windows.Forms.DataGridViewCheckBoxColumn
End Class
