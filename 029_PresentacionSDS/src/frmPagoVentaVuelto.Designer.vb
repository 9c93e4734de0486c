<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPagoVentaVuelto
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
        Me.MenuAceptarCancelar1 = New Presentacion.Plantilla.MenuAceptarCancelar()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblTotalFactura = New System.Windows.Forms.Label()
        Me.lblTotalPagado = New System.Windows.Forms.Label()
        Me.lblCambio = New System.Windows.Forms.Label()
        Me.lblEntregado = New System.Windows.Forms.Label()
        Me.lblPendiente = New System.Windows.Forms.Label()
        Me.dgVuelto = New System.Windows.Forms.DataGridView()
        Me.colDescripcion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCantidad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colFactor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colMonto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colDocumento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.dgVuelto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuAceptarCancelar1
        '
        Me.MenuAceptarCancelar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.MenuAceptarCancelar1.Name = "MenuAceptarCancelar1"
        Me.MenuAceptarCancelar1.TabIndex = 2
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lblTotalFactura, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label2, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.lblTotalPagado, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label3, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.lblCambio, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label4, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.lblEntregado, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label5, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.lblPendiente, 1, 4)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 5
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(520, 110)
        Me.TableLayoutPanel1.TabIndex = 1
        '
        'Labels
        '
        Me.Label1.AutoSize = True
        Me.Label1.Text = "Total Factura:"
        Me.Label2.AutoSize = True
        Me.Label2.Text = "Total Pagado:"
        Me.Label3.AutoSize = True
        Me.Label3.Text = "Cambio:"
        Me.Label4.AutoSize = True
        Me.Label4.Text = "Entregado:"
        Me.Label5.AutoSize = True
        Me.Label5.Text = "Pendiente:"
        Me.lblTotalFactura.AutoSize = True
        Me.lblTotalFactura.Name = "lblTotalFactura"
        Me.lblTotalPagado.AutoSize = True
        Me.lblTotalPagado.Name = "lblTotalPagado"
        Me.lblCambio.AutoSize = True
        Me.lblCambio.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblCambio.Name = "lblCambio"
        Me.lblEntregado.AutoSize = True
        Me.lblEntregado.Name = "lblEntregado"
        Me.lblPendiente.AutoSize = True
        Me.lblPendiente.Name = "lblPendiente"
        '
        'dgVuelto
        '
        Me.dgVuelto.AllowUserToAddRows = False
        Me.dgVuelto.AllowUserToDeleteRows = False
        Me.dgVuelto.RowHeadersVisible = False
        Me.dgVuelto.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colDescripcion, Me.colCantidad, Me.colFactor, Me.colMonto, Me.colDocumento})
        Me.dgVuelto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgVuelto.Name = "dgVuelto"
        Me.dgVuelto.TabIndex = 0
        '
        'Columns
        '
        Me.colDescripcion.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colDescripcion.DataPropertyName = "Descripcion"
        Me.colDescripcion.HeaderText = "Tipo de Pago"
        Me.colDescripcion.Name = "colDescripcion"
        Me.colDescripcion.ReadOnly = True
        Me.colCantidad.DataPropertyName = "Cantidad"
        Me.colCantidad.HeaderText = "Cantidad"
        Me.colCantidad.Name = "colCantidad"
        Me.colFactor.DataPropertyName = "Factor"
        Me.colFactor.HeaderText = "Factor"
        Me.colFactor.Name = "colFactor"
        Me.colFactor.ReadOnly = True
        Me.colMonto.DataPropertyName = "Monto"
        Me.colMonto.DefaultCellStyle.Format = "N2"
        Me.colMonto.HeaderText = "Monto"
        Me.colMonto.Name = "colMonto"
        Me.colDocumento.DataPropertyName = "Documento"
        Me.colDocumento.HeaderText = "Documento"
        Me.colDocumento.Name = "colDocumento"
        '
        'frmPagoVentaVuelto
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(520, 340)
        Me.Controls.Add(Me.dgVuelto)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.MenuAceptarCancelar1)
        Me.KeyPreview = True
        Me.Name = "frmPagoVentaVuelto"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Vuelto"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.dgVuelto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MenuAceptarCancelar1 As Presentacion.Plantilla.MenuAceptarCancelar
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblTotalFactura As System.Windows.Forms.Label
    Friend WithEvents lblTotalPagado As System.Windows.Forms.Label
    Friend WithEvents lblCambio As System.Windows.Forms.Label
    Friend WithEvents lblEntregado As System.Windows.Forms.Label
    Friend WithEvents lblPendiente As System.Windows.Forms.Label
    Friend WithEvents dgVuelto As System.Windows.Forms.DataGridView
    Friend WithEvents colDescripcion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCantidad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colFactor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colMonto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colDocumento As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
