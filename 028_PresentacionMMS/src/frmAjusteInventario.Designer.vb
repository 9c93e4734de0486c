Imports Presentacion.Plantilla

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAjusteInventario
    Inherits Presentacion.Plantilla.FrmPlantilla

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.gbAjuste = New System.Windows.Forms.GroupBox()
        Me.dgInventario = New System.Windows.Forms.DataGridView()
        Me.cstpMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MarcarTodosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DesmarcarTodosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CrearInventarioToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DetallarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImprimirToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MoverAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.lblAjuste = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblInfoAjuste = New System.Windows.Forms.ToolStripStatusLabel()
        Me.labelFecha = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblInfoFecha = New System.Windows.Forms.ToolStripStatusLabel()
        Me.MenuInsertarSuprimir1 = New Presentacion.Plantilla.MenuInsertarSuprimir()
        Me.MenuMaestro1 = New Presentacion.Plantilla.MenuMaestro()
        Me.LoteBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.colSeleccionado = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.colTroquelado = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.colProducto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colUbicacion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colLote = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colPrecio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colFecha = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCantidad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.celAjuste = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.celMotivo = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.CelObservacion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gbAjuste.SuspendLayout()
        CType(Me.dgInventario, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cstpMenu.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        CType(Me.LoteBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gbAjuste
        '
        Me.gbAjuste.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.gbAjuste.Controls.Add(Me.dgInventario)
        Me.gbAjuste.Controls.Add(Me.StatusStrip1)
        Me.gbAjuste.Controls.Add(Me.MenuInsertarSuprimir1)
        Me.gbAjuste.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbAjuste.Location = New System.Drawing.Point(0, 0)
        Me.gbAjuste.Name = "gbAjuste"
        Me.gbAjuste.Size = New System.Drawing.Size(984, 546)
        Me.gbAjuste.TabIndex = 0
        Me.gbAjuste.TabStop = False
        Me.gbAjuste.Text = "Lista de Ajustes"
        '
        'dgInventario
        '
        Me.dgInventario.AllowUserToAddRows = False
        Me.dgInventario.AllowUserToResizeRows = False
        Me.dgInventario.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.dgInventario.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgInventario.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colSeleccionado, Me.colTroquelado, Me.colProducto, Me.colUbicacion, Me.colLote, Me.colPrecio, Me.colFecha, Me.colCantidad, Me.celAjuste, Me.celMotivo, Me.CelObservacion})
        Me.dgInventario.ContextMenuStrip = Me.cstpMenu
        Me.dgInventario.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgInventario.Location = New System.Drawing.Point(3, 16)
        Me.dgInventario.Name = "dgInventario"
        Me.dgInventario.RowHeadersVisible = False
        Me.dgInventario.Size = New System.Drawing.Size(978, 465)
        Me.dgInventario.TabIndex = 6
        '
        'cstpMenu
        '
        Me.cstpMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MarcarTodosToolStripMenuItem, Me.DesmarcarTodosToolStripMenuItem, Me.CrearInventarioToolStripMenuItem, Me.DetallarToolStripMenuItem, Me.ImprimirToolStripMenuItem, Me.MoverAToolStripMenuItem})
        Me.cstpMenu.Name = "cstpMenu"
        Me.cstpMenu.Size = New System.Drawing.Size(166, 136)
        '
        'MarcarTodosToolStripMenuItem
        '
        Me.MarcarTodosToolStripMenuItem.Name = "MarcarTodosToolStripMenuItem"
        Me.MarcarTodosToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.MarcarTodosToolStripMenuItem.Text = "Marcar Todos"
        '
        'DesmarcarTodosToolStripMenuItem
        '
        Me.DesmarcarTodosToolStripMenuItem.Name = "DesmarcarTodosToolStripMenuItem"
        Me.DesmarcarTodosToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.DesmarcarTodosToolStripMenuItem.Text = "Desmarcar Todos"
        '
        'CrearInventarioToolStripMenuItem
        '
        Me.CrearInventarioToolStripMenuItem.Name = "CrearInventarioToolStripMenuItem"
        Me.CrearInventarioToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.CrearInventarioToolStripMenuItem.Text = "Crear Inventario"
        '
        'DetallarToolStripMenuItem
        '
        Me.DetallarToolStripMenuItem.Name = "DetallarToolStripMenuItem"
        Me.DetallarToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.DetallarToolStripMenuItem.Text = "Detallar"
        '
        'ImprimirToolStripMenuItem
        '
        Me.ImprimirToolStripMenuItem.Name = "ImprimirToolStripMenuItem"
        Me.ImprimirToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.ImprimirToolStripMenuItem.Text = "Imprimir"
        '
        'MoverAToolStripMenuItem
        '
        Me.MoverAToolStripMenuItem.Name = "MoverAToolStripMenuItem"
        Me.MoverAToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.MoverAToolStripMenuItem.Text = "Mover a"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lblAjuste, Me.lblInfoAjuste, Me.labelFecha, Me.lblInfoFecha})
        Me.StatusStrip1.Location = New System.Drawing.Point(3, 481)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(978, 22)
        Me.StatusStrip1.TabIndex = 5
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'lblAjuste
        '
        Me.lblAjuste.Name = "lblAjuste"
        Me.lblAjuste.Size = New System.Drawing.Size(43, 17)
        Me.lblAjuste.Text = "Ajuste:"
        '
        'lblInfoAjuste
        '
        Me.lblInfoAjuste.Name = "lblInfoAjuste"
        Me.lblInfoAjuste.Size = New System.Drawing.Size(0, 17)
        '
        'labelFecha
        '
        Me.labelFecha.Name = "labelFecha"
        Me.labelFecha.Size = New System.Drawing.Size(41, 17)
        Me.labelFecha.Text = "Fecha:"
        '
        'lblInfoFecha
        '
        Me.lblInfoFecha.Name = "lblInfoFecha"
        Me.lblInfoFecha.Size = New System.Drawing.Size(0, 17)
        '
        'MenuInsertarSuprimir1
        '
        Me.MenuInsertarSuprimir1.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.MenuInsertarSuprimir1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.MenuInsertarSuprimir1.Enabled = False
        Me.MenuInsertarSuprimir1.Location = New System.Drawing.Point(3, 503)
        Me.MenuInsertarSuprimir1.MinimumSize = New System.Drawing.Size(400, 40)
        Me.MenuInsertarSuprimir1.Name = "MenuInsertarSuprimir1"
        Me.MenuInsertarSuprimir1.Size = New System.Drawing.Size(978, 40)
        Me.MenuInsertarSuprimir1.TabIndex = 3
        '
        'MenuMaestro1
        '
        Me.MenuMaestro1.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.MenuMaestro1.Dock = System.Windows.Forms.DockStyle.Top
        Me.MenuMaestro1.Location = New System.Drawing.Point(0, 0)
        Me.MenuMaestro1.Name = "MenuMaestro1"
        Me.MenuMaestro1.Size = New System.Drawing.Size(984, 23)
        Me.MenuMaestro1.TabIndex = 1
        '
        'LoteBindingSource
        '
        Me.LoteBindingSource.DataSource = GetType(EntidadNegocio.MMS.Lote)
        '
        'colSeleccionado
        '
        Me.colSeleccionado.DataPropertyName = "Seleccionado"
        Me.colSeleccionado.HeaderText = ""
        Me.colSeleccionado.Name = "colSeleccionado"
        Me.colSeleccionado.Width = 30
        '
        'colTroquelado
        '
        Me.colTroquelado.DataPropertyName = "ProductoTroquelado"
        Me.colTroquelado.HeaderText = "Troquelado"
        Me.colTroquelado.Name = "colTroquelado"
        Me.colTroquelado.ReadOnly = True
        Me.colTroquelado.Visible = False
        Me.colTroquelado.Width = 68
        '
        'colProducto
        '
        Me.colProducto.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colProducto.DataPropertyName = "ProductoDescripcion"
        Me.colProducto.HeaderText = "Producto"
        Me.colProducto.Name = "colProducto"
        Me.colProducto.ReadOnly = True
        '
        'colUbicacion
        '
        Me.colUbicacion.DataPropertyName = "UbicacionDescripcion"
        Me.colUbicacion.HeaderText = "Ubicación"
        Me.colUbicacion.Name = "colUbicacion"
        Me.colUbicacion.ReadOnly = True
        Me.colUbicacion.Width = 140
        '
        'colLote
        '
        Me.colLote.DataPropertyName = "LoteCodigo"
        Me.colLote.HeaderText = "Lote"
        Me.colLote.Name = "colLote"
        Me.colLote.ReadOnly = True
        Me.colLote.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colLote.Width = 50
        '
        'colPrecio
        '
        Me.colPrecio.DataPropertyName = "PrecioLote"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle1.Format = "###,###0.00"
        Me.colPrecio.DefaultCellStyle = DataGridViewCellStyle1
        Me.colPrecio.HeaderText = "Precio"
        Me.colPrecio.Name = "colPrecio"
        Me.colPrecio.ReadOnly = True
        Me.colPrecio.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colPrecio.Width = 70
        '
        'colFecha
        '
        Me.colFecha.DataPropertyName = "LoteFechaExpiracion"
        Me.colFecha.HeaderText = "Fecha Expiración"
        Me.colFecha.Name = "colFecha"
        Me.colFecha.ReadOnly = True
        '
        'colCantidad
        '
        Me.colCantidad.DataPropertyName = "Cantidad"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.colCantidad.DefaultCellStyle = DataGridViewCellStyle2
        Me.colCantidad.HeaderText = "Cantidad"
        Me.colCantidad.Name = "colCantidad"
        Me.colCantidad.ReadOnly = True
        Me.colCantidad.Width = 60
        '
        'celAjuste
        '
        Me.celAjuste.DataPropertyName = "AjusteCantidad"
        Me.celAjuste.HeaderText = "Ajuste"
        Me.celAjuste.Name = "celAjuste"
        Me.celAjuste.Width = 60
        '
        'celMotivo
        '
        Me.celMotivo.DataPropertyName = "MotivoID"
        Me.celMotivo.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.celMotivo.HeaderText = "Motivo"
        Me.celMotivo.Name = "celMotivo"
        Me.celMotivo.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.celMotivo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.celMotivo.Width = 130
        '
        'CelObservacion
        '
        Me.CelObservacion.DataPropertyName = "Observacion"
        Me.CelObservacion.HeaderText = "Observación"
        Me.CelObservacion.Name = "CelObservacion"
        '
        'frmAjusteInventario
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(984, 546)
        Me.Controls.Add(Me.MenuMaestro1)
        Me.Controls.Add(Me.gbAjuste)
        Me.MinimumSize = New System.Drawing.Size(1000, 585)
        Me.Name = "frmAjusteInventario"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ajuste de Inventario"
        Me.gbAjuste.ResumeLayout(False)
        Me.gbAjuste.PerformLayout()
        CType(Me.dgInventario, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cstpMenu.ResumeLayout(False)
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        CType(Me.LoteBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gbAjuste As System.Windows.Forms.GroupBox
    Friend WithEvents LoteBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents cstpMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents MarcarTodosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DesmarcarTodosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CrearInventarioToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DetallarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuMaestro1 As Presentacion.Plantilla.MenuMaestro
    Friend WithEvents ImprimirToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents lblAjuste As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblInfoAjuste As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents labelFecha As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblInfoFecha As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents MenuInsertarSuprimir1 As Presentacion.Plantilla.MenuInsertarSuprimir
    Friend WithEvents dgInventario As System.Windows.Forms.DataGridView
    Friend WithEvents MoverAToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents colSeleccionado As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents colTroquelado As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents colProducto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colUbicacion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colLote As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colPrecio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colFecha As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCantidad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents celAjuste As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents celMotivo As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents CelObservacion As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
