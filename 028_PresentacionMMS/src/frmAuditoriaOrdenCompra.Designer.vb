<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmAuditoriaOrdenCompra
    Inherits Presentacion.Plantilla.FrmPlantilla

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.dgAuditoria = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColCosto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColPrecio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColRentabilidad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.dgAuditoria, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgAuditoria
        '
        Me.dgAuditoria.AllowUserToAddRows = False
        Me.dgAuditoria.AllowUserToResizeRows = False
        Me.dgAuditoria.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.dgAuditoria.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgAuditoria.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.ColCosto, Me.ColPrecio, Me.Column1, Me.Column2, Me.ColRentabilidad})
        Me.dgAuditoria.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgAuditoria.Location = New System.Drawing.Point(0, 0)
        Me.dgAuditoria.Name = "dgAuditoria"
        Me.dgAuditoria.RowHeadersVisible = False
        Me.dgAuditoria.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dgAuditoria.Size = New System.Drawing.Size(639, 310)
        Me.dgAuditoria.TabIndex = 11
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "CodigoAuditoria"
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewTextBoxColumn2.HeaderText = "Codigo"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 50
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "EstatusProductoAuditoria"
        Me.DataGridViewTextBoxColumn3.HeaderText = "Estatus Producto"
        Me.DataGridViewTextBoxColumn3.MaxInputLength = 20
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'ColCosto
        '
        Me.ColCosto.DataPropertyName = "ObservacionProductoAuditoria"
        Me.ColCosto.HeaderText = "Observación Producto"
        Me.ColCosto.Name = "ColCosto"
        Me.ColCosto.ReadOnly = True
        Me.ColCosto.Width = 90
        '
        'ColPrecio
        '
        Me.ColPrecio.DataPropertyName = "EstatusOrdenAuditoria"
        Me.ColPrecio.HeaderText = "Estatus Orden "
        Me.ColPrecio.Name = "ColPrecio"
        Me.ColPrecio.ReadOnly = True
        Me.ColPrecio.Width = 90
        '
        'Column1
        '
        Me.Column1.DataPropertyName = "NroOrdenServicioAuditoria"
        Me.Column1.HeaderText = "Nro de Orden Servicio "
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        '
        'Column2
        '
        Me.Column2.DataPropertyName = "NroOrdenCompraAuditoria"
        Me.Column2.HeaderText = "Nro de Orden Compra"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        '
        'ColRentabilidad
        '
        Me.ColRentabilidad.DataPropertyName = "ObservacionServicioAuditoria"
        Me.ColRentabilidad.HeaderText = "Observación Servicio"
        Me.ColRentabilidad.Name = "ColRentabilidad"
        Me.ColRentabilidad.ReadOnly = True
        Me.ColRentabilidad.Width = 80
        '
        'frmAuditoriaOrdenCompra
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(639, 310)
        Me.Controls.Add(Me.dgAuditoria)
        Me.Name = "frmAuditoriaOrdenCompra"
        Me.ShowIcon = False
        Me.Text = "Auditoria de Orden de Compra"
        CType(Me.dgAuditoria, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents dgAuditoria As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColCosto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColPrecio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColRentabilidad As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
