<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTipoPagoImpresora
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
        Me.MenuAceptarCancelar1 = New Presentacion.Plantilla.MenuAceptarCancelar()
        Me.dgTipoPagoImpresora = New System.Windows.Forms.DataGridView()
        Me.ColTipoPago = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColDescripcion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.dgTipoPagoImpresora, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuAceptarCancelar1
        '
        Me.MenuAceptarCancelar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.MenuAceptarCancelar1.Location = New System.Drawing.Point(0, 0)
        Me.MenuAceptarCancelar1.Name = "MenuAceptarCancelar1"
        Me.MenuAceptarCancelar1.Size = New System.Drawing.Size(253, 35)
        Me.MenuAceptarCancelar1.TabIndex = 0
        '
        'dgTipoPagoImpresora
        '
        Me.dgTipoPagoImpresora.AllowUserToAddRows = False
        Me.dgTipoPagoImpresora.AllowUserToResizeRows = False
        Me.dgTipoPagoImpresora.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.dgTipoPagoImpresora.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgTipoPagoImpresora.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColTipoPago, Me.ColDescripcion})
        Me.dgTipoPagoImpresora.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.dgTipoPagoImpresora.Location = New System.Drawing.Point(0, 29)
        Me.dgTipoPagoImpresora.MultiSelect = False
        Me.dgTipoPagoImpresora.Name = "dgTipoPagoImpresora"
        Me.dgTipoPagoImpresora.RowHeadersVisible = False
        Me.dgTipoPagoImpresora.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgTipoPagoImpresora.Size = New System.Drawing.Size(253, 467)
        Me.dgTipoPagoImpresora.TabIndex = 16
        '
        'ColTipoPago
        '
        Me.ColTipoPago.DataPropertyName = "TipoPagoImpresora"
        Me.ColTipoPago.HeaderText = "Id"
        Me.ColTipoPago.Name = "ColTipoPago"
        Me.ColTipoPago.ReadOnly = True
        Me.ColTipoPago.Width = 40
        '
        'ColDescripcion
        '
        Me.ColDescripcion.DataPropertyName = "Descripcion"
        Me.ColDescripcion.HeaderText = "Descripción"
        Me.ColDescripcion.MaxInputLength = 22
        Me.ColDescripcion.Name = "ColDescripcion"
        Me.ColDescripcion.Width = 180
        '
        'frmTipoPagoImpresora
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(253, 496)
        Me.Controls.Add(Me.dgTipoPagoImpresora)
        Me.Controls.Add(Me.MenuAceptarCancelar1)
        Me.Name = "frmTipoPagoImpresora"
        Me.Text = "Tipo Pago "
        CType(Me.dgTipoPagoImpresora, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents MenuAceptarCancelar1 As Plantilla.MenuAceptarCancelar
    Friend WithEvents dgTipoPagoImpresora As DataGridView
    Friend WithEvents ColTipoPago As DataGridViewTextBoxColumn
    Friend WithEvents ColDescripcion As DataGridViewTextBoxColumn
End Class
