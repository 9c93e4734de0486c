Partial Class frmPagoVenta
    Inherits Plantilla.FrmPlantilla

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel5 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents txtNombre As System.Windows.Forms.TextBox
    Friend WithEvents txtCedulaRif As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents dgPagoPrincipal As System.Windows.Forms.DataGridView
    Friend WithEvents lblTotalPago As System.Windows.Forms.Label
    Friend WithEvents lblTotalFactura As System.Windows.Forms.Label
    Friend WithEvents lblCambio As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents MenuAceptarCancelar1 As Presentacion.Plantilla.MenuAceptarCancelar
    Friend WithEvents btnCatalogo As System.Windows.Forms.Button
    Friend WithEvents MenuInsertarSuprimir1 As Presentacion.Plantilla.MenuInsertarSuprimir
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents CalculadoraF2ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CalculadoraTicketToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CalculadoraDenominaciones As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnCompletarDatosCliente As System.Windows.Forms.Button
    Friend WithEvents MenuStrip2 As System.Windows.Forms.MenuStrip
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblTotalPagoDolares As System.Windows.Forms.Label
    Friend WithEvents lblTotalFacturaDolares As System.Windows.Forms.Label
    Friend WithEvents lblCambioDolares As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Codigo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCaja As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Nombre As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents Cantidad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Factor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Monto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Documento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Aprobacion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Banco As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents PuntoVenta As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents CajaBitacora As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents lblSaldoNotaCredito As System.Windows.Forms.Label
    Friend WithEvents lblSaldoNotaCreditoDolares As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents TableLayoutPanel3 As TableLayoutPanel
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents TableLayoutPanel6 As TableLayoutPanel
    Friend WithEvents Label13 As Label

    ''' <summary>
    ''' Plain layout of the payment dialog: customer on top, one grid row per payment type, the
    ''' credit-note balance and the totals in Bs and $ below.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.MenuAceptarCancelar1 = New Presentacion.Plantilla.MenuAceptarCancelar()
        Me.MenuInsertarSuprimir1 = New Presentacion.Plantilla.MenuInsertarSuprimir()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.CalculadoraF2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CalculadoraTicketToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CalculadoraDenominaciones = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip2 = New System.Windows.Forms.MenuStrip()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtCedulaRif = New System.Windows.Forms.TextBox()
        Me.btnCatalogo = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtNombre = New System.Windows.Forms.TextBox()
        Me.btnCompletarDatosCliente = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.dgPagoPrincipal = New System.Windows.Forms.DataGridView()
        Me.Codigo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCaja = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Nombre = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.Cantidad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Factor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Monto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Documento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Aprobacion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Banco = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.PuntoVenta = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.CajaBitacora = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.lblSaldoNotaCredito = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.lblSaldoNotaCreditoDolares = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.lblTotalFactura = New System.Windows.Forms.Label()
        Me.lblTotalFacturaIGTF = New System.Windows.Forms.Label()
        Me.lblTotalPago = New System.Windows.Forms.Label()
        Me.lblCambio = New System.Windows.Forms.Label()
        Me.lblTotalFacturaDolares = New System.Windows.Forms.Label()
        Me.lblTotalFacturaDolaresIGTF = New System.Windows.Forms.Label()
        Me.lblTotalPagoDolares = New System.Windows.Forms.Label()
        Me.lblCambioDolares = New System.Windows.Forms.Label()
        CType(Me.dgPagoPrincipal, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuAceptarCancelar1
        '
        Me.MenuAceptarCancelar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.MenuAceptarCancelar1.Name = "MenuAceptarCancelar1"
        '
        'MenuInsertarSuprimir1
        '
        Me.MenuInsertarSuprimir1.Name = "MenuInsertarSuprimir1"
        Me.MenuInsertarSuprimir1.Visible = False
        '
        'MenuStrip1: calculators
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CalculadoraF2ToolStripMenuItem, Me.CalculadoraTicketToolStripMenuItem, Me.CalculadoraDenominaciones})
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.CalculadoraF2ToolStripMenuItem.Text = "Calculadora (F2)"
        Me.CalculadoraTicketToolStripMenuItem.Text = "Calculadora Ticket"
        Me.CalculadoraDenominaciones.Text = "Calculadora Denominaciones"
        Me.MenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.ToolStripMenuItem2, Me.ToolStripMenuItem3})
        Me.MenuStrip2.Name = "MenuStrip2"
        Me.MenuStrip2.Visible = False
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.ColumnCount = 1
        Me.TableLayoutPanel4.RowCount = 4
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 56.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 48.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.GroupBox2, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.GroupBox1, 0, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.GroupBox3, 0, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.TableLayoutPanel1, 0, 3)
        '
        'GroupBox2: customer
        '
        Me.GroupBox2.Text = "Cliente"
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox2.Controls.Add(Me.TableLayoutPanel5)
        Me.TableLayoutPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel5.ColumnCount = 6
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 130.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.TableLayoutPanel5.Controls.Add(Me.Label6, 0, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.txtCedulaRif, 1, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.btnCatalogo, 2, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.Label7, 3, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.txtNombre, 4, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.btnCompletarDatosCliente, 5, 0)
        Me.Label6.Text = "Cédula/RIF:"
        Me.Label6.AutoSize = True
        Me.txtCedulaRif.Name = "txtCedulaRif"
        Me.txtCedulaRif.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnCatalogo.Name = "btnCatalogo"
        Me.btnCatalogo.Text = "..."
        Me.Label7.Text = "Nombre:"
        Me.Label7.AutoSize = True
        Me.txtNombre.Name = "txtNombre"
        Me.txtNombre.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnCompletarDatosCliente.Name = "btnCompletarDatosCliente"
        Me.btnCompletarDatosCliente.Text = "Datos (F5)"
        Me.btnCompletarDatosCliente.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'GroupBox1: payments
        '
        Me.GroupBox1.Text = "Formas de Pago"
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Controls.Add(Me.dgPagoPrincipal)
        Me.dgPagoPrincipal.Name = "dgPagoPrincipal"
        Me.dgPagoPrincipal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgPagoPrincipal.AllowUserToAddRows = False
        Me.dgPagoPrincipal.AllowUserToDeleteRows = False
        Me.dgPagoPrincipal.RowHeadersVisible = False
        Me.dgPagoPrincipal.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Codigo, Me.colCaja, Me.Nombre, Me.Cantidad, Me.Factor, Me.Monto, Me.Documento, Me.Aprobacion, Me.Banco, Me.PuntoVenta, Me.CajaBitacora})
        Me.Codigo.DataPropertyName = "IdTipoPago"
        Me.Codigo.Name = "Codigo"
        Me.Codigo.Visible = False
        Me.colCaja.DataPropertyName = "NumeroCaja"
        Me.colCaja.Name = "colCaja"
        Me.colCaja.Visible = False
        Me.Nombre.DataPropertyName = "IdTipoPago"
        Me.Nombre.HeaderText = "Tipo de Pago"
        Me.Nombre.Name = "Nombre"
        Me.Nombre.ReadOnly = True
        Me.Nombre.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Cantidad.DataPropertyName = "Cantidad"
        Me.Cantidad.HeaderText = "Cantidad"
        Me.Cantidad.Name = "Cantidad"
        Me.Factor.DataPropertyName = "Factor"
        Me.Factor.HeaderText = "Factor"
        Me.Factor.Name = "Factor"
        Me.Monto.DataPropertyName = "Monto"
        Me.Monto.DefaultCellStyle.Format = "N2"
        Me.Monto.HeaderText = "Monto"
        Me.Monto.Name = "Monto"
        Me.Documento.DataPropertyName = "Documento"
        Me.Documento.HeaderText = "Documento"
        Me.Documento.Name = "Documento"
        Me.Aprobacion.DataPropertyName = "AprobacionLote"
        Me.Aprobacion.HeaderText = "Aprobación/Lote"
        Me.Aprobacion.Name = "Aprobacion"
        Me.Banco.DataPropertyName = "Banco"
        Me.Banco.HeaderText = "Banco"
        Me.Banco.Name = "Banco"
        Me.PuntoVenta.DataPropertyName = "PuntoVenta"
        Me.PuntoVenta.HeaderText = "Punto de Venta"
        Me.PuntoVenta.Name = "PuntoVenta"
        Me.CajaBitacora.DataPropertyName = "NumeroCajaBitacora"
        Me.CajaBitacora.Name = "CajaBitacora"
        Me.CajaBitacora.Visible = False
        '
        'GroupBox3: credit-note balance
        '
        Me.GroupBox3.Text = "Nota de Crédito"
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox3.Controls.Add(Me.TableLayoutPanel6)
        Me.TableLayoutPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel6.ColumnCount = 6
        Me.TableLayoutPanel6.Controls.Add(Me.Label14, 0, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.TextBox1, 1, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.Label12, 2, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.lblSaldoNotaCredito, 3, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.Label13, 4, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.lblSaldoNotaCreditoDolares, 5, 0)
        Me.Label14.Text = "Número:"
        Me.Label14.AutoSize = True
        Me.TextBox1.Name = "TextBox1"
        Me.Label12.Text = "Saldo Bs:"
        Me.Label12.AutoSize = True
        Me.lblSaldoNotaCredito.Text = "0.00"
        Me.lblSaldoNotaCredito.AutoSize = True
        Me.Label13.Text = "Saldo $:"
        Me.Label13.AutoSize = True
        Me.lblSaldoNotaCreditoDolares.Text = "0.00"
        Me.lblSaldoNotaCreditoDolares.AutoSize = True
        '
        'TableLayoutPanel1: totals, Bs on the left and $ on the right
        '
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel2, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel3, 1, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.Controls.Add(Me.Label3, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.lblTotalFactura, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label15, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.lblTotalFacturaIGTF, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label4, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.lblTotalPago, 1, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Label5, 0, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.lblCambio, 1, 3)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.ColumnCount = 2
        Me.TableLayoutPanel3.Controls.Add(Me.Label1, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.lblTotalFacturaDolares, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Label19, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.lblTotalFacturaDolaresIGTF, 1, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.Label2, 0, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.lblTotalPagoDolares, 1, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.Label8, 0, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.lblCambioDolares, 1, 3)
        Me.Label3.Text = "Total Factura Bs:"
        Me.Label15.Text = "Total con IGTF Bs:"
        Me.Label4.Text = "Total Pagado Bs:"
        Me.Label5.Text = "Cambio Bs:"
        Me.Label1.Text = "Total Factura $:"
        Me.Label19.Text = "Total con IGTF $:"
        Me.Label2.Text = "Total Pagado $:"
        Me.Label8.Text = "Cambio $:"
        For Each _etiqueta As System.Windows.Forms.Label In {Me.Label1, Me.Label2, Me.Label3, Me.Label4, Me.Label5, Me.Label8, Me.Label15, Me.Label19,
                                                            Me.lblTotalFactura, Me.lblTotalFacturaIGTF, Me.lblTotalPago, Me.lblCambio,
                                                            Me.lblTotalFacturaDolares, Me.lblTotalFacturaDolaresIGTF, Me.lblTotalPagoDolares, Me.lblCambioDolares}
            _etiqueta.AutoSize = True
        Next
        For Each _etiqueta As System.Windows.Forms.Label In {Me.lblTotalFactura, Me.lblTotalFacturaIGTF, Me.lblTotalPago, Me.lblCambio,
                                                            Me.lblTotalFacturaDolares, Me.lblTotalFacturaDolaresIGTF, Me.lblTotalPagoDolares, Me.lblCambioDolares}
            _etiqueta.Text = "0.00"
            _etiqueta.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Next
        Me.lblTotalFactura.Name = "lblTotalFactura"
        Me.lblTotalFacturaIGTF.Name = "lblTotalFacturaIGTF"
        Me.lblTotalPago.Name = "lblTotalPago"
        Me.lblCambio.Name = "lblCambio"
        '
        'frmPagoVenta
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(900, 520)
        Me.Controls.Add(Me.TableLayoutPanel4)
        Me.Controls.Add(Me.MenuAceptarCancelar1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.MenuStrip2)
        Me.Controls.Add(Me.MenuInsertarSuprimir1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.KeyPreview = True
        Me.Name = "frmPagoVenta"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Pago de Factura"
        CType(Me.dgPagoPrincipal, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
