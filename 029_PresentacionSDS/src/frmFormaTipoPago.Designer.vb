<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFormaTipoPago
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.MenuGuardarCancelar1 = New Presentacion.Plantilla.MenuGuardarCancelar()
        Me.dgFormaTipoPago = New System.Windows.Forms.DataGridView()
        Me.colId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colDescripcion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colImpresora1 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.colImpresora2 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.colImpresora3 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.colImpresora4 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.colImpresora5 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.colImpresora6 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.colImpresora7 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.colImpresora8 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.colImpresora9 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.colImpresora10 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.colConfiguracion = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.colEditable = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        CType(Me.dgFormaTipoPago, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuGuardarCancelar1
        '
        Me.MenuGuardarCancelar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.MenuGuardarCancelar1.Name = "MenuGuardarCancelar1"
        Me.MenuGuardarCancelar1.TabIndex = 1
        '
        'dgFormaTipoPago
        '
        Me.dgFormaTipoPago.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colId, Me.colDescripcion, Me.colImpresora1, Me.colImpresora2, Me.colImpresora3, Me.colImpresora4, Me.colImpresora5, Me.colImpresora6, Me.colImpresora7, Me.colImpresora8, Me.colImpresora9, Me.colImpresora10, Me.colConfiguracion, Me.colEditable})
        Me.dgFormaTipoPago.AllowUserToAddRows = False
        Me.dgFormaTipoPago.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgFormaTipoPago.Name = "dgFormaTipoPago"
        Me.dgFormaTipoPago.RowHeadersVisible = False
        Me.dgFormaTipoPago.TabIndex = 0
        Me.colId.DataPropertyName = "IdTipoPago"
        Me.colId.HeaderText = "Código"
        Me.colId.Name = "colId"
        Me.colId.ReadOnly = True
        Me.colDescripcion.DataPropertyName = "Descripcion"
        Me.colDescripcion.HeaderText = "Forma de Pago"
        Me.colDescripcion.Name = "colDescripcion"
        Me.colDescripcion.Width = 180
        Me.colImpresora1.DataPropertyName = "TipoPago1"
        Me.colImpresora1.HeaderText = "Impresora 1"
        Me.colImpresora1.Name = "colImpresora1"
        Me.colImpresora2.DataPropertyName = "TipoPago2"
        Me.colImpresora2.HeaderText = "Impresora 2"
        Me.colImpresora2.Name = "colImpresora2"
        Me.colImpresora3.DataPropertyName = "TipoPago3"
        Me.colImpresora3.HeaderText = "Impresora 3"
        Me.colImpresora3.Name = "colImpresora3"
        Me.colImpresora4.DataPropertyName = "TipoPago4"
        Me.colImpresora4.HeaderText = "Impresora 4"
        Me.colImpresora4.Name = "colImpresora4"
        Me.colImpresora5.DataPropertyName = "TipoPago5"
        Me.colImpresora5.HeaderText = "Impresora 5"
        Me.colImpresora5.Name = "colImpresora5"
        Me.colImpresora6.DataPropertyName = "TipoPago6"
        Me.colImpresora6.HeaderText = "Impresora 6"
        Me.colImpresora6.Name = "colImpresora6"
        Me.colImpresora7.DataPropertyName = "TipoPago7"
        Me.colImpresora7.HeaderText = "Impresora 7"
        Me.colImpresora7.Name = "colImpresora7"
        Me.colImpresora8.DataPropertyName = "TipoPago8"
        Me.colImpresora8.HeaderText = "Impresora 8"
        Me.colImpresora8.Name = "colImpresora8"
        Me.colImpresora9.DataPropertyName = "TipoPago9"
        Me.colImpresora9.HeaderText = "Impresora 9"
        Me.colImpresora9.Name = "colImpresora9"
        Me.colImpresora10.DataPropertyName = "TipoPago10"
        Me.colImpresora10.HeaderText = "Impresora 10"
        Me.colImpresora10.Name = "colImpresora10"
        Me.colConfiguracion.DataPropertyName = "TipopagoConfiguracion"
        Me.colConfiguracion.HeaderText = "Configuración"
        Me.colConfiguracion.Name = "colConfiguracion"
        Me.colEditable.DataPropertyName = "Editable"
        Me.colEditable.HeaderText = "Editable"
        Me.colEditable.Name = "colEditable"
        '
        'frmFormaTipoPago
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(900, 420)
        Me.Controls.Add(Me.dgFormaTipoPago)
        Me.Controls.Add(Me.MenuGuardarCancelar1)
        Me.KeyPreview = True
        Me.Name = "frmFormaTipoPago"
        Me.Text = "Formas de Pago por Impresora"
        CType(Me.dgFormaTipoPago, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MenuGuardarCancelar1 As Presentacion.Plantilla.MenuGuardarCancelar
    Friend WithEvents dgFormaTipoPago As System.Windows.Forms.DataGridView
    Friend WithEvents colId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colDescripcion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colImpresora1 As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents colImpresora2 As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents colImpresora3 As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents colImpresora4 As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents colImpresora5 As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents colImpresora6 As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents colImpresora7 As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents colImpresora8 As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents colImpresora9 As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents colImpresora10 As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents colConfiguracion As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents colEditable As System.Windows.Forms.DataGridViewCheckBoxColumn
End Class
