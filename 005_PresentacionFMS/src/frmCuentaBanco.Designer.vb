<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCuentaBanco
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
        Me.MenuInsertarSuprimir1 = New Presentacion.Plantilla.MenuInsertarSuprimir()
        Me.dgCuentas = New System.Windows.Forms.DataGridView()
        Me.colBanco = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTipoCuenta = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.colEstatus = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.MenuGuardarCancelar1 = New Presentacion.Plantilla.MenuGuardarCancelar()
        CType(Me.dgCuentas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuInsertarSuprimir1
        '
        Me.MenuInsertarSuprimir1.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.MenuInsertarSuprimir1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.MenuInsertarSuprimir1.Location = New System.Drawing.Point(0, 353)
        Me.MenuInsertarSuprimir1.Name = "MenuInsertarSuprimir1"
        Me.MenuInsertarSuprimir1.Size = New System.Drawing.Size(886, 24)
        Me.MenuInsertarSuprimir1.TabIndex = 11
        '
        'dgCuentas
        '
        Me.dgCuentas.AllowUserToAddRows = False
        Me.dgCuentas.AllowUserToResizeRows = False
        Me.dgCuentas.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgCuentas.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.dgCuentas.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgCuentas.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colBanco, Me.Column2, Me.Column5, Me.colTipoCuenta, Me.Column4, Me.colEstatus})
        Me.dgCuentas.Location = New System.Drawing.Point(0, 30)
        Me.dgCuentas.Name = "dgCuentas"
        Me.dgCuentas.RowHeadersVisible = False
        Me.dgCuentas.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dgCuentas.Size = New System.Drawing.Size(883, 311)
        Me.dgCuentas.TabIndex = 10
        '
        'colBanco
        '
        Me.colBanco.DataPropertyName = "IdBanco"
        Me.colBanco.HeaderText = "Banco"
        Me.colBanco.Name = "colBanco"
        Me.colBanco.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colBanco.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.colBanco.Width = 200
        '
        'Column2
        '
        Me.Column2.DataPropertyName = "Cuenta"
        Me.Column2.HeaderText = "Cuenta"
        Me.Column2.Name = "Column2"
        Me.Column2.Width = 200
        '
        'Column5
        '
        Me.Column5.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Column5.DataPropertyName = "Descripcion"
        Me.Column5.HeaderText = "Descripcion"
        Me.Column5.Name = "Column5"
        '
        'colTipoCuenta
        '
        Me.colTipoCuenta.DataPropertyName = "IdTipoCuenta"
        Me.colTipoCuenta.HeaderText = "TipoCuenta"
        Me.colTipoCuenta.Name = "colTipoCuenta"
        Me.colTipoCuenta.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colTipoCuenta.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'Column4
        '
        Me.Column4.DataPropertyName = "PuntoVenta"
        Me.Column4.HeaderText = "Pto.Venta"
        Me.Column4.Name = "Column4"
        Me.Column4.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Column4.Width = 60
        '
        'colEstatus
        '
        Me.colEstatus.DataPropertyName = "Estatus"
        Me.colEstatus.HeaderText = "Estatus"
        Me.colEstatus.Name = "colEstatus"
        Me.colEstatus.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colEstatus.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'MenuGuardarCancelar1
        '
        Me.MenuGuardarCancelar1.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.MenuGuardarCancelar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.MenuGuardarCancelar1.Location = New System.Drawing.Point(0, 0)
        Me.MenuGuardarCancelar1.Name = "MenuGuardarCancelar1"
        Me.MenuGuardarCancelar1.Size = New System.Drawing.Size(886, 24)
        Me.MenuGuardarCancelar1.TabIndex = 12
        '
        'frmCuentaBanco
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(886, 377)
        Me.Controls.Add(Me.MenuGuardarCancelar1)
        Me.Controls.Add(Me.MenuInsertarSuprimir1)
        Me.Controls.Add(Me.dgCuentas)
        Me.Name = "frmCuentaBanco"
        Me.Text = "Cuenta de Banco"
        CType(Me.dgCuentas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MenuInsertarSuprimir1 As Presentacion.Plantilla.MenuInsertarSuprimir
    Friend WithEvents dgCuentas As System.Windows.Forms.DataGridView
    Friend WithEvents MenuGuardarCancelar1 As Presentacion.Plantilla.MenuGuardarCancelar
    Friend WithEvents colBanco As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colTipoCuenta As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents colEstatus As System.Windows.Forms.DataGridViewComboBoxColumn
End Class
