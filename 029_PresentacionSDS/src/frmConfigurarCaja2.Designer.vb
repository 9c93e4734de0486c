<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmConfigurarCaja2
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.dgCajas = New System.Windows.Forms.DataGridView()
        Me.colNumeroCaja = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colEstacion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colImpresora = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCajaImpresora = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTiquera = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colPullImpresion = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.colCajaDelivery = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.colFacturaDelivery = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.colConsolidaDelivery = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.colActivo = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.dgTipoPagos = New System.Windows.Forms.DataGridView()
        Me.colSeleccionado = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.colTipoPago = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTasa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colPtoVenta = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.colPredeterminado = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.btnGuardarTipoPago = New System.Windows.Forms.Button()
        Me.btnDisplay = New System.Windows.Forms.Button()
        Me.tlpTasa = New System.Windows.Forms.TableLayoutPanel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtTasa = New System.Windows.Forms.TextBox()
        Me.btnActualizarTasa = New System.Windows.Forms.Button()
        CType(Me.dgCajas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgTipoPagos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.tlpTasa.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuGuardarCancelar1
        '
        Me.MenuGuardarCancelar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.MenuGuardarCancelar1.Name = "MenuGuardarCancelar1"
        Me.MenuGuardarCancelar1.TabIndex = 3
        '
        'GroupBox1: registers
        '
        Me.GroupBox1.Controls.Add(Me.dgCajas)
        Me.GroupBox1.Controls.Add(Me.btnDisplay)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.Text = "Cajas"
        Me.dgCajas.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colNumeroCaja, Me.colEstacion, Me.colImpresora, Me.colCajaImpresora, Me.colTiquera, Me.colPullImpresion, Me.colCajaDelivery, Me.colFacturaDelivery, Me.colConsolidaDelivery, Me.colActivo})
        Me.dgCajas.AllowUserToAddRows = False
        Me.dgCajas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgCajas.Name = "dgCajas"
        Me.dgCajas.RowHeadersVisible = False
        Me.colNumeroCaja.DataPropertyName = "NumeroCaja"
        Me.colNumeroCaja.HeaderText = "Caja"
        Me.colNumeroCaja.Name = "colNumeroCaja"
        Me.colNumeroCaja.ReadOnly = True
        Me.colEstacion.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colEstacion.MinimumWidth = 120
        Me.colEstacion.DataPropertyName = "NombreEstacion"
        Me.colEstacion.HeaderText = "Estación"
        Me.colEstacion.Name = "colEstacion"
        Me.colImpresora.DataPropertyName = "NombreImpresora"
        Me.colImpresora.HeaderText = "Impresora"
        Me.colImpresora.Name = "colImpresora"
        Me.colCajaImpresora.DataPropertyName = "NroCajaImpresora"
        Me.colCajaImpresora.HeaderText = "Caja Impresión"
        Me.colCajaImpresora.Name = "colCajaImpresora"
        Me.colTiquera.DataPropertyName = "Tiquera"
        Me.colTiquera.HeaderText = "Tiquera"
        Me.colTiquera.Name = "colTiquera"
        Me.colPullImpresion.DataPropertyName = "PullImpresion"
        Me.colPullImpresion.HeaderText = "Pull Impresión"
        Me.colPullImpresion.Name = "colPullImpresion"
        Me.colCajaDelivery.DataPropertyName = "EsCajaDelivery"
        Me.colCajaDelivery.HeaderText = "Caja Delivery"
        Me.colCajaDelivery.Name = "colCajaDelivery"
        Me.colFacturaDelivery.DataPropertyName = "FacturaDelivery"
        Me.colFacturaDelivery.HeaderText = "Factura Delivery"
        Me.colFacturaDelivery.Name = "colFacturaDelivery"
        Me.colConsolidaDelivery.DataPropertyName = "ConsolidaDelivery"
        Me.colConsolidaDelivery.HeaderText = "Consolida Delivery"
        Me.colConsolidaDelivery.Name = "colConsolidaDelivery"
        Me.colActivo.DataPropertyName = "Estatus"
        Me.colActivo.HeaderText = "Activa"
        Me.colActivo.Name = "colActivo"
        '
        'GroupBox2: payment types of the selected register
        '
        Me.GroupBox2.Controls.Add(Me.dgTipoPagos)
        Me.GroupBox2.Controls.Add(Me.btnGuardarTipoPago)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupBox2.Height = 200
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.Text = "Formas de Pago de la Caja"
        Me.dgTipoPagos.AllowUserToAddRows = False
        Me.dgTipoPagos.AllowUserToDeleteRows = False
        Me.dgTipoPagos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colSeleccionado, Me.colTipoPago, Me.colTasa, Me.colPtoVenta, Me.colPredeterminado})
        Me.dgTipoPagos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgTipoPagos.Name = "dgTipoPagos"
        Me.dgTipoPagos.RowHeadersVisible = False
        Me.colSeleccionado.DataPropertyName = "Seleccionado"
        Me.colSeleccionado.HeaderText = "Usa"
        Me.colSeleccionado.Name = "colSeleccionado"
        Me.colTipoPago.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colTipoPago.DataPropertyName = "Descripcion"
        Me.colTipoPago.HeaderText = "Forma de Pago"
        Me.colTipoPago.Name = "colTipoPago"
        Me.colTipoPago.ReadOnly = True
        Me.colTasa.DataPropertyName = "Tasa"
        Me.colTasa.DefaultCellStyle.Format = "N2"
        Me.colTasa.HeaderText = "Tasa"
        Me.colTasa.Name = "colTasa"
        Me.colPtoVenta.DataPropertyName = "PtoVenta"
        Me.colPtoVenta.HeaderText = "Punto de Venta"
        Me.colPtoVenta.Name = "colPtoVenta"
        Me.colPredeterminado.DataPropertyName = "PtoVtaPredeterminado"
        Me.colPredeterminado.HeaderText = "Predeterminado"
        Me.colPredeterminado.Name = "colPredeterminado"
        Me.btnGuardarTipoPago.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.btnGuardarTipoPago.Name = "btnGuardarTipoPago"
        Me.btnGuardarTipoPago.Text = "Guardar Formas de Pago"
        Me.btnDisplay.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.btnDisplay.Name = "btnDisplay"
        Me.btnDisplay.Text = "Display de la Caja"
        '
        'tlpTasa
        '
        Me.tlpTasa.ColumnCount = 3
        Me.tlpTasa.Controls.Add(Me.Label1, 0, 0)
        Me.tlpTasa.Controls.Add(Me.txtTasa, 1, 0)
        Me.tlpTasa.Controls.Add(Me.btnActualizarTasa, 2, 0)
        Me.tlpTasa.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.tlpTasa.Name = "tlpTasa"
        Me.tlpTasa.RowCount = 1
        Me.tlpTasa.Size = New System.Drawing.Size(760, 32)
        Me.tlpTasa.TabIndex = 2
        Me.Label1.AutoSize = True
        Me.Label1.Text = "Tasa $ del día:"
        Me.txtTasa.Name = "txtTasa"
        Me.txtTasa.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.btnActualizarTasa.AutoSize = True
        Me.btnActualizarTasa.Name = "btnActualizarTasa"
        Me.btnActualizarTasa.Text = "Actualizar Tasa"
        '
        'frmConfigurarCaja2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(760, 520)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.tlpTasa)
        Me.Controls.Add(Me.MenuGuardarCancelar1)
        Me.KeyPreview = True
        Me.Name = "frmConfigurarCaja2"
        Me.Text = "Configurar Cajas"
        CType(Me.dgCajas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgTipoPagos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.tlpTasa.ResumeLayout(False)
        Me.tlpTasa.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuGuardarCancelar1 As Presentacion.Plantilla.MenuGuardarCancelar
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents dgCajas As System.Windows.Forms.DataGridView
    Friend WithEvents colNumeroCaja As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colEstacion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colImpresora As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCajaImpresora As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colTiquera As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colPullImpresion As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents colCajaDelivery As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents colFacturaDelivery As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents colConsolidaDelivery As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents colActivo As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents dgTipoPagos As System.Windows.Forms.DataGridView
    Friend WithEvents colSeleccionado As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents colTipoPago As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colTasa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colPtoVenta As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents colPredeterminado As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents btnGuardarTipoPago As System.Windows.Forms.Button
    Friend WithEvents btnDisplay As System.Windows.Forms.Button
    Friend WithEvents tlpTasa As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtTasa As System.Windows.Forms.TextBox
    Friend WithEvents btnActualizarTasa As System.Windows.Forms.Button
End Class
