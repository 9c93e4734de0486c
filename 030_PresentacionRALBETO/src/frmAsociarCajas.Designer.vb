<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAsociarCajas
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
        Me.MenuAceptarCancelar1 = New Presentacion.Plantilla.MenuAceptarCancelar()
        Me.dgFormaPagoCajas = New System.Windows.Forms.DataGridView()
        Me.ColId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColDescripcion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.dgFormaPagoCajas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuAceptarCancelar1
        '
        Me.MenuAceptarCancelar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.MenuAceptarCancelar1.Location = New System.Drawing.Point(0, 0)
        Me.MenuAceptarCancelar1.Name = "MenuAceptarCancelar1"
        Me.MenuAceptarCancelar1.Size = New System.Drawing.Size(744, 29)
        Me.MenuAceptarCancelar1.TabIndex = 0
        '
        'dgFormaPagoCajas
        '
        Me.dgFormaPagoCajas.AllowUserToAddRows = False
        Me.dgFormaPagoCajas.AllowUserToDeleteRows = False
        Me.dgFormaPagoCajas.AllowUserToResizeRows = False
        Me.dgFormaPagoCajas.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.dgFormaPagoCajas.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgFormaPagoCajas.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColId, Me.ColDescripcion})
        Me.dgFormaPagoCajas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgFormaPagoCajas.Location = New System.Drawing.Point(0, 29)
        Me.dgFormaPagoCajas.MultiSelect = False
        Me.dgFormaPagoCajas.Name = "dgFormaPagoCajas"
        Me.dgFormaPagoCajas.RowHeadersVisible = False
        Me.dgFormaPagoCajas.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dgFormaPagoCajas.Size = New System.Drawing.Size(744, 372)
        Me.dgFormaPagoCajas.TabIndex = 1
        '
        'ColId
        '
        Me.ColId.DataPropertyName = "IdTipoPago"
        Me.ColId.HeaderText = "Id"
        Me.ColId.Name = "ColId"
        Me.ColId.ReadOnly = True
        Me.ColId.Visible = False
        Me.ColId.Width = 40
        '
        'ColDescripcion
        '
        Me.ColDescripcion.DataPropertyName = "Descripcion"
        Me.ColDescripcion.HeaderText = "Forma de Pago"
        Me.ColDescripcion.Name = "ColDescripcion"
        Me.ColDescripcion.ReadOnly = True
        Me.ColDescripcion.Width = 180
        '
        'frmAsociarCajas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(744, 401)
        Me.Controls.Add(Me.dgFormaPagoCajas)
        Me.Controls.Add(Me.MenuAceptarCancelar1)
        Me.KeyPreview = True
        Me.Name = "frmAsociarCajas"
        Me.ShowIcon = False
        Me.Text = "Formas de Pago por Caja"
        CType(Me.dgFormaPagoCajas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents MenuAceptarCancelar1 As Presentacion.Plantilla.MenuAceptarCancelar
    Friend WithEvents dgFormaPagoCajas As System.Windows.Forms.DataGridView
    Friend WithEvents ColId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColDescripcion As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
