<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmListaPrecio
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
        Me.tlpFiltro = New System.Windows.Forms.TableLayoutPanel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbTipo = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmbFabricante = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmbCategoria = New System.Windows.Forms.ComboBox()
        Me.btnBuscar = New System.Windows.Forms.Button()
        Me.dgListaPrecio = New System.Windows.Forms.DataGridView()
        Me.colId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colDescripcion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colFabricante = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCostoProveedor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCosto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colRentabilidad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colPrecio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colPrecioDolar = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colPrecioSugerido = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.dgListaPrecio, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tlpFiltro.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuGuardarCancelar1
        '
        Me.MenuGuardarCancelar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.MenuGuardarCancelar1.Name = "MenuGuardarCancelar1"
        Me.MenuGuardarCancelar1.TabIndex = 2
        '
        'tlpFiltro
        '
        Me.tlpFiltro.ColumnCount = 7
        Me.tlpFiltro.Controls.Add(Me.Label1, 0, 0)
        Me.tlpFiltro.Controls.Add(Me.cmbTipo, 1, 0)
        Me.tlpFiltro.Controls.Add(Me.Label2, 2, 0)
        Me.tlpFiltro.Controls.Add(Me.cmbFabricante, 3, 0)
        Me.tlpFiltro.Controls.Add(Me.Label3, 4, 0)
        Me.tlpFiltro.Controls.Add(Me.cmbCategoria, 5, 0)
        Me.tlpFiltro.Controls.Add(Me.btnBuscar, 6, 0)
        Me.tlpFiltro.Dock = System.Windows.Forms.DockStyle.Top
        Me.tlpFiltro.Name = "tlpFiltro"
        Me.tlpFiltro.RowCount = 1
        Me.tlpFiltro.Size = New System.Drawing.Size(900, 30)
        Me.tlpFiltro.TabIndex = 0
        Me.Label1.AutoSize = True
        Me.Label1.Text = "Tipo:"
        Me.cmbTipo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipo.Name = "cmbTipo"
        Me.cmbTipo.Width = 160
        Me.Label2.AutoSize = True
        Me.Label2.Text = "Fabricante:"
        Me.cmbFabricante.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFabricante.Name = "cmbFabricante"
        Me.cmbFabricante.Width = 180
        Me.Label3.AutoSize = True
        Me.Label3.Text = "Categoría:"
        Me.cmbCategoria.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCategoria.Name = "cmbCategoria"
        Me.cmbCategoria.Width = 160
        Me.btnBuscar.Name = "btnBuscar"
        Me.btnBuscar.Text = "Buscar"
        '
        'dgListaPrecio
        '
        Me.dgListaPrecio.AllowUserToAddRows = False
        Me.dgListaPrecio.AllowUserToDeleteRows = False
        Me.dgListaPrecio.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colId, Me.colDescripcion, Me.colFabricante, Me.colCostoProveedor, Me.colCosto, Me.colRentabilidad, Me.colPrecio, Me.colPrecioDolar, Me.colPrecioSugerido})
        Me.dgListaPrecio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgListaPrecio.Name = "dgListaPrecio"
        Me.dgListaPrecio.RowHeadersVisible = False
        Me.dgListaPrecio.TabIndex = 1
        Me.colId.DataPropertyName = "Id"
        Me.colId.HeaderText = "Código"
        Me.colId.Name = "colId"
        Me.colId.ReadOnly = True
        Me.colDescripcion.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colDescripcion.DataPropertyName = "ProductoDescripcion"
        Me.colDescripcion.HeaderText = "Producto"
        Me.colDescripcion.Name = "colDescripcion"
        Me.colDescripcion.ReadOnly = True
        Me.colFabricante.DataPropertyName = "DescripcionFabricante"
        Me.colFabricante.HeaderText = "Fabricante"
        Me.colFabricante.Name = "colFabricante"
        Me.colFabricante.ReadOnly = True
        Me.colCostoProveedor.DataPropertyName = "CostoProveedor"
        Me.colCostoProveedor.DefaultCellStyle.Format = "N2"
        Me.colCostoProveedor.HeaderText = "Costo Proveedor"
        Me.colCostoProveedor.Name = "colCostoProveedor"
        Me.colCostoProveedor.ReadOnly = True
        Me.colCosto.DataPropertyName = "Costo"
        Me.colCosto.DefaultCellStyle.Format = "N2"
        Me.colCosto.HeaderText = "Costo"
        Me.colCosto.Name = "colCosto"
        Me.colRentabilidad.DataPropertyName = "RentProducto"
        Me.colRentabilidad.DefaultCellStyle.Format = "N2"
        Me.colRentabilidad.HeaderText = "% Rent."
        Me.colRentabilidad.Name = "colRentabilidad"
        Me.colPrecio.DataPropertyName = "Precio"
        Me.colPrecio.DefaultCellStyle.Format = "N2"
        Me.colPrecio.HeaderText = "Precio"
        Me.colPrecio.Name = "colPrecio"
        Me.colPrecioDolar.DataPropertyName = "PrecioDolar"
        Me.colPrecioDolar.DefaultCellStyle.Format = "N2"
        Me.colPrecioDolar.HeaderText = "Precio $"
        Me.colPrecioDolar.Name = "colPrecioDolar"
        Me.colPrecioDolar.ReadOnly = True
        Me.colPrecioSugerido.DataPropertyName = "PrecioNuevo"
        Me.colPrecioSugerido.DefaultCellStyle.Format = "N2"
        Me.colPrecioSugerido.HeaderText = "Precio Sugerido"
        Me.colPrecioSugerido.Name = "colPrecioSugerido"
        Me.colPrecioSugerido.ReadOnly = True
        '
        'frmListaPrecio
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(900, 480)
        Me.Controls.Add(Me.dgListaPrecio)
        Me.Controls.Add(Me.tlpFiltro)
        Me.Controls.Add(Me.MenuGuardarCancelar1)
        Me.KeyPreview = True
        Me.Name = "frmListaPrecio"
        Me.Text = "Lista de Precios"
        CType(Me.dgListaPrecio, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tlpFiltro.ResumeLayout(False)
        Me.tlpFiltro.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuGuardarCancelar1 As Presentacion.Plantilla.MenuGuardarCancelar
    Friend WithEvents tlpFiltro As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbTipo As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmbFabricante As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmbCategoria As System.Windows.Forms.ComboBox
    Friend WithEvents btnBuscar As System.Windows.Forms.Button
    Friend WithEvents dgListaPrecio As System.Windows.Forms.DataGridView
    Friend WithEvents colId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colDescripcion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colFabricante As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCostoProveedor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCosto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colRentabilidad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colPrecio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colPrecioDolar As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colPrecioSugerido As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
