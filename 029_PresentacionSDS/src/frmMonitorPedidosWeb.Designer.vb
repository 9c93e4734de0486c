<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMonitorPedidosWeb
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
        Me.tlpFiltro = New System.Windows.Forms.TableLayoutPanel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dtpDesde = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dtpHasta = New System.Windows.Forms.DateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmbEstatus = New System.Windows.Forms.ComboBox()
        Me.btnBuscar = New System.Windows.Forms.Button()
        Me.dgMonitorPedidosWeb = New System.Windows.Forms.DataGridView()
        Me.colNroPedido = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colFecha = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCliente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colMonto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colEstatus = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colUsuario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tlpEstatus = New System.Windows.Forms.TableLayoutPanel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cmbNuevoEstatus = New System.Windows.Forms.ComboBox()
        Me.btnCambiarEstatus = New System.Windows.Forms.Button()
        CType(Me.dgMonitorPedidosWeb, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tlpFiltro.SuspendLayout()
        Me.tlpEstatus.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuAceptarCancelar1
        '
        Me.MenuAceptarCancelar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.MenuAceptarCancelar1.Name = "MenuAceptarCancelar1"
        Me.MenuAceptarCancelar1.TabIndex = 3
        '
        'tlpFiltro
        '
        Me.tlpFiltro.ColumnCount = 7
        Me.tlpFiltro.Controls.Add(Me.Label1, 0, 0)
        Me.tlpFiltro.Controls.Add(Me.dtpDesde, 1, 0)
        Me.tlpFiltro.Controls.Add(Me.Label2, 2, 0)
        Me.tlpFiltro.Controls.Add(Me.dtpHasta, 3, 0)
        Me.tlpFiltro.Controls.Add(Me.Label3, 4, 0)
        Me.tlpFiltro.Controls.Add(Me.cmbEstatus, 5, 0)
        Me.tlpFiltro.Controls.Add(Me.btnBuscar, 6, 0)
        Me.tlpFiltro.Dock = System.Windows.Forms.DockStyle.Top
        Me.tlpFiltro.Name = "tlpFiltro"
        Me.tlpFiltro.RowCount = 1
        Me.tlpFiltro.Size = New System.Drawing.Size(760, 30)
        Me.tlpFiltro.TabIndex = 0
        Me.Label1.AutoSize = True
        Me.Label1.Text = "Desde:"
        Me.dtpDesde.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDesde.Name = "dtpDesde"
        Me.dtpDesde.Width = 100
        Me.Label2.AutoSize = True
        Me.Label2.Text = "Hasta:"
        Me.dtpHasta.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpHasta.Name = "dtpHasta"
        Me.dtpHasta.Width = 100
        Me.Label3.AutoSize = True
        Me.Label3.Text = "Estatus:"
        Me.cmbEstatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbEstatus.Name = "cmbEstatus"
        Me.cmbEstatus.Width = 160
        Me.btnBuscar.Name = "btnBuscar"
        Me.btnBuscar.Text = "Buscar"
        '
        'dgMonitorPedidosWeb
        '
        Me.dgMonitorPedidosWeb.AllowUserToAddRows = False
        Me.dgMonitorPedidosWeb.AllowUserToDeleteRows = False
        Me.dgMonitorPedidosWeb.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colNroPedido, Me.colFecha, Me.colCliente, Me.colMonto, Me.colEstatus, Me.colUsuario})
        Me.dgMonitorPedidosWeb.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgMonitorPedidosWeb.Name = "dgMonitorPedidosWeb"
        Me.dgMonitorPedidosWeb.ReadOnly = True
        Me.dgMonitorPedidosWeb.RowHeadersVisible = False
        Me.dgMonitorPedidosWeb.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgMonitorPedidosWeb.TabIndex = 1
        Me.colNroPedido.DataPropertyName = "NroPedidoWeb"
        Me.colNroPedido.HeaderText = "Pedido"
        Me.colNroPedido.Name = "colNroPedido"
        Me.colFecha.DataPropertyName = "FechaPedido"
        Me.colFecha.HeaderText = "Fecha"
        Me.colFecha.Name = "colFecha"
        Me.colCliente.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colCliente.DataPropertyName = "Cliente"
        Me.colCliente.HeaderText = "Cliente"
        Me.colCliente.Name = "colCliente"
        Me.colMonto.DataPropertyName = "Monto"
        Me.colMonto.DefaultCellStyle.Format = "N2"
        Me.colMonto.HeaderText = "Monto"
        Me.colMonto.Name = "colMonto"
        Me.colEstatus.DataPropertyName = "VEstatus"
        Me.colEstatus.HeaderText = "Estatus"
        Me.colEstatus.Name = "colEstatus"
        Me.colUsuario.DataPropertyName = "VUsuario"
        Me.colUsuario.HeaderText = "Usuario"
        Me.colUsuario.Name = "colUsuario"
        '
        'tlpEstatus
        '
        Me.tlpEstatus.ColumnCount = 3
        Me.tlpEstatus.Controls.Add(Me.Label4, 0, 0)
        Me.tlpEstatus.Controls.Add(Me.cmbNuevoEstatus, 1, 0)
        Me.tlpEstatus.Controls.Add(Me.btnCambiarEstatus, 2, 0)
        Me.tlpEstatus.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.tlpEstatus.Name = "tlpEstatus"
        Me.tlpEstatus.RowCount = 1
        Me.tlpEstatus.Size = New System.Drawing.Size(760, 30)
        Me.tlpEstatus.TabIndex = 2
        Me.Label4.AutoSize = True
        Me.Label4.Text = "Cambiar a:"
        Me.cmbNuevoEstatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbNuevoEstatus.Name = "cmbNuevoEstatus"
        Me.cmbNuevoEstatus.Width = 160
        Me.btnCambiarEstatus.AutoSize = True
        Me.btnCambiarEstatus.Name = "btnCambiarEstatus"
        Me.btnCambiarEstatus.Text = "Cambiar Estatus"
        '
        'frmMonitorPedidosWeb
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(760, 420)
        Me.Controls.Add(Me.dgMonitorPedidosWeb)
        Me.Controls.Add(Me.tlpEstatus)
        Me.Controls.Add(Me.tlpFiltro)
        Me.Controls.Add(Me.MenuAceptarCancelar1)
        Me.KeyPreview = True
        Me.Name = "frmMonitorPedidosWeb"
        Me.Text = "Monitor de Pedidos Web"
        CType(Me.dgMonitorPedidosWeb, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tlpFiltro.ResumeLayout(False)
        Me.tlpFiltro.PerformLayout()
        Me.tlpEstatus.ResumeLayout(False)
        Me.tlpEstatus.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuAceptarCancelar1 As Presentacion.Plantilla.MenuAceptarCancelar
    Friend WithEvents tlpFiltro As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dtpDesde As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dtpHasta As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmbEstatus As System.Windows.Forms.ComboBox
    Friend WithEvents btnBuscar As System.Windows.Forms.Button
    Friend WithEvents dgMonitorPedidosWeb As System.Windows.Forms.DataGridView
    Friend WithEvents colNroPedido As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colFecha As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCliente As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colMonto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colEstatus As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colUsuario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tlpEstatus As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmbNuevoEstatus As System.Windows.Forms.ComboBox
    Friend WithEvents btnCambiarEstatus As System.Windows.Forms.Button
End Class
