<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmComprarA
    Inherits Presentacion.Plantilla.FrmPlantilla

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.MenuAceptarCancelar1 = New Presentacion.Plantilla.MenuAceptarCancelar()
        Me.dgProveedores = New System.Windows.Forms.DataGridView()
        Me.colSeleccionado = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.colProveedor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.dgProveedores, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuAceptarCancelar1
        '
        Me.MenuAceptarCancelar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.MenuAceptarCancelar1.Location = New System.Drawing.Point(0, 135)
        Me.MenuAceptarCancelar1.Name = "MenuAceptarCancelar1"
        Me.MenuAceptarCancelar1.Size = New System.Drawing.Size(384, 27)
        Me.MenuAceptarCancelar1.TabIndex = 2
        '
        'dgProveedores
        '
        Me.dgProveedores.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.dgProveedores.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgProveedores.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colSeleccionado, Me.colProveedor})
        Me.dgProveedores.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgProveedores.Location = New System.Drawing.Point(0, 0)
        Me.dgProveedores.Name = "dgProveedores"
        Me.dgProveedores.RowHeadersVisible = False
        Me.dgProveedores.Size = New System.Drawing.Size(384, 135)
        Me.dgProveedores.TabIndex = 3
        '
        'colSeleccionado
        '
        Me.colSeleccionado.DataPropertyName = "Seleccionado"
        Me.colSeleccionado.HeaderText = ""
        Me.colSeleccionado.Name = "colSeleccionado"
        Me.colSeleccionado.Width = 30
        '
        'colProveedor
        '
        Me.colProveedor.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colProveedor.DataPropertyName = "Descripcion"
        Me.colProveedor.HeaderText = "Proveedor"
        Me.colProveedor.Name = "colProveedor"
        Me.colProveedor.ReadOnly = True
        Me.colProveedor.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colProveedor.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'frmComprarA
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(384, 162)
        Me.Controls.Add(Me.dgProveedores)
        Me.Controls.Add(Me.MenuAceptarCancelar1)
        Me.MinimumSize = New System.Drawing.Size(400, 200)
        Me.Name = "frmComprarA"
        Me.Text = "Comprar a:"
        CType(Me.dgProveedores, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents MenuAceptarCancelar1 As Plantilla.MenuAceptarCancelar
    Friend WithEvents dgProveedores As DataGridView
    Friend WithEvents colSeleccionado As DataGridViewCheckBoxColumn
    Friend WithEvents colProveedor As DataGridViewTextBoxColumn
End Class
