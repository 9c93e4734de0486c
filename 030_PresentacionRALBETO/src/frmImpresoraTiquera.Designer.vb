<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmImpresoraTiquera
    Inherits Plantilla.FrmPlantilla

    'Form invalida a Dispose para limpiar la lista de componentes.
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
        Me.MenuAceptarCancelar1 = New Presentacion.Plantilla.MenuAceptarCancelar()
        Me.dgImpresoraTikera = New System.Windows.Forms.DataGridView()
        Me.ColId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColTikera = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.ColCaja = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.ColAncho = New System.Windows.Forms.DataGridViewComboBoxColumn()
        CType(Me.dgImpresoraTikera, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuAceptarCancelar1
        '
        Me.MenuAceptarCancelar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.MenuAceptarCancelar1.Location = New System.Drawing.Point(0, 0)
        Me.MenuAceptarCancelar1.Name = "MenuAceptarCancelar1"
        Me.MenuAceptarCancelar1.Size = New System.Drawing.Size(405, 29)
        Me.MenuAceptarCancelar1.TabIndex = 0
        '
        'dgImpresoraTikera
        '
        Me.dgImpresoraTikera.AllowUserToResizeRows = False
        Me.dgImpresoraTikera.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.dgImpresoraTikera.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgImpresoraTikera.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColId, Me.ColTikera, Me.ColCaja, Me.ColAncho})
        Me.dgImpresoraTikera.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgImpresoraTikera.Location = New System.Drawing.Point(0, 29)
        Me.dgImpresoraTikera.MultiSelect = False
        Me.dgImpresoraTikera.Name = "dgImpresoraTikera"
        Me.dgImpresoraTikera.RowHeadersVisible = False
        Me.dgImpresoraTikera.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dgImpresoraTikera.Size = New System.Drawing.Size(405, 262)
        Me.dgImpresoraTikera.TabIndex = 16
        '
        'ColId
        '
        Me.ColId.DataPropertyName = "Id"
        Me.ColId.HeaderText = "Id"
        Me.ColId.Name = "ColId"
        Me.ColId.ReadOnly = True
        Me.ColId.Width = 50
        '
        'ColTikera
        '
        Me.ColTikera.DataPropertyName = "Descripcion"
        Me.ColTikera.HeaderText = "Descripcion"
        Me.ColTikera.Name = "ColTikera"
        Me.ColTikera.Width = 230
        '
        'ColCaja
        '
        Me.ColCaja.DataPropertyName = "Caja"
        Me.ColCaja.HeaderText = "Caja"
        Me.ColCaja.Name = "ColCaja"
        Me.ColCaja.Width = 50
        '
        'ColAncho
        '
        Me.ColAncho.DataPropertyName = "Ancho"
        Me.ColAncho.HeaderText = "Ancho"
        Me.ColAncho.Name = "ColAncho"
        Me.ColAncho.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColAncho.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.ColAncho.Width = 60
        '
        'frmImpresoraTiquera
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(405, 291)
        Me.Controls.Add(Me.dgImpresoraTikera)
        Me.Controls.Add(Me.MenuAceptarCancelar1)
        Me.MaximumSize = New System.Drawing.Size(421, 330)
        Me.MinimumSize = New System.Drawing.Size(421, 330)
        Me.Name = "frmImpresoraTiquera"
        Me.Text = "Impresora Tiquera"
        CType(Me.dgImpresoraTikera, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents MenuAceptarCancelar1 As Presentacion.Plantilla.MenuAceptarCancelar
    Friend WithEvents dgImpresoraTikera As System.Windows.Forms.DataGridView
    Friend WithEvents ColId As DataGridViewTextBoxColumn
    Friend WithEvents ColTikera As DataGridViewComboBoxColumn
    Friend WithEvents ColCaja As DataGridViewComboBoxColumn
    Friend WithEvents ColAncho As DataGridViewComboBoxColumn
End Class
