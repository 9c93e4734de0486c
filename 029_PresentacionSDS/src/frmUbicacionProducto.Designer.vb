<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUbicacionProducto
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
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.dgUbicacionProducto = New System.Windows.Forms.DataGridView()
        Me.CProducto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CAlmacen = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CUbicacion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CCantidad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColLote = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColFechaExp = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MenuAceptarCancelar1 = New Presentacion.Plantilla.MenuAceptarCancelar()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.dgUbicacionProducto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.dgUbicacionProducto, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.MenuAceptarCancelar1, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 29.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 86.77686!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(954, 279)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'dgUbicacionProducto
        '
        Me.dgUbicacionProducto.AllowUserToResizeRows = False
        Me.dgUbicacionProducto.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgUbicacionProducto.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.dgUbicacionProducto.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgUbicacionProducto.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CProducto, Me.CAlmacen, Me.CUbicacion, Me.CCantidad, Me.ColLote, Me.ColFechaExp})
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgUbicacionProducto.DefaultCellStyle = DataGridViewCellStyle8
        Me.dgUbicacionProducto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgUbicacionProducto.Location = New System.Drawing.Point(3, 32)
        Me.dgUbicacionProducto.MultiSelect = False
        Me.dgUbicacionProducto.Name = "dgUbicacionProducto"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgUbicacionProducto.RowHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.dgUbicacionProducto.RowHeadersVisible = False
        Me.dgUbicacionProducto.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgUbicacionProducto.Size = New System.Drawing.Size(948, 244)
        Me.dgUbicacionProducto.TabIndex = 0
        '
        'CProducto
        '
        Me.CProducto.DataPropertyName = "Descripcion"
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle10.Format = "N2"
        DataGridViewCellStyle10.NullValue = Nothing
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.Color.Black
        Me.CProducto.DefaultCellStyle = DataGridViewCellStyle10
        Me.CProducto.HeaderText = "Producto"
        Me.CProducto.Name = "CProducto"
        Me.CProducto.ReadOnly = True
        Me.CProducto.Width = 200
        '
        'CAlmacen
        '
        Me.CAlmacen.DataPropertyName = "AlmacenDescripcion"
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle11.NullValue = Nothing
        Me.CAlmacen.DefaultCellStyle = DataGridViewCellStyle11
        Me.CAlmacen.HeaderText = "Almacen"
        Me.CAlmacen.Name = "CAlmacen"
        Me.CAlmacen.ReadOnly = True
        Me.CAlmacen.Width = 200
        '
        'CUbicacion
        '
        Me.CUbicacion.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.CUbicacion.DataPropertyName = "UbicacionDescripcion"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle12.Format = "C2"
        DataGridViewCellStyle12.NullValue = Nothing
        Me.CUbicacion.DefaultCellStyle = DataGridViewCellStyle12
        Me.CUbicacion.HeaderText = "Ubicacion"
        Me.CUbicacion.Name = "CUbicacion"
        Me.CUbicacion.ReadOnly = True
        '
        'CCantidad
        '
        Me.CCantidad.DataPropertyName = "Cantidad"
        Me.CCantidad.HeaderText = "Cantidad"
        Me.CCantidad.Name = "CCantidad"
        Me.CCantidad.ReadOnly = True
        '
        'ColLote
        '
        Me.ColLote.DataPropertyName = "CodigoLote"
        Me.ColLote.HeaderText = "Lote"
        Me.ColLote.Name = "ColLote"
        '
        'ColFechaExp
        '
        Me.ColFechaExp.DataPropertyName = "ExpiracionLote"
        Me.ColFechaExp.HeaderText = "Expiración"
        Me.ColFechaExp.Name = "ColFechaExp"
        '
        'MenuAceptarCancelar1
        '
        Me.MenuAceptarCancelar1.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.MenuAceptarCancelar1.Location = New System.Drawing.Point(3, 3)
        Me.MenuAceptarCancelar1.Name = "MenuAceptarCancelar1"
        Me.MenuAceptarCancelar1.Size = New System.Drawing.Size(322, 23)
        Me.MenuAceptarCancelar1.TabIndex = 6
        '
        'frmUbicacionProducto
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(954, 279)
        Me.ControlBox = False
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(334, 307)
        Me.Name = "frmUbicacionProducto"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ubicacion del Producto"
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.dgUbicacionProducto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dgUbicacionProducto As System.Windows.Forms.DataGridView
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents MenuAceptarCancelar1 As Presentacion.Plantilla.MenuAceptarCancelar
    Friend WithEvents CProducto As DataGridViewTextBoxColumn
    Friend WithEvents CAlmacen As DataGridViewTextBoxColumn
    Friend WithEvents CUbicacion As DataGridViewTextBoxColumn
    Friend WithEvents CCantidad As DataGridViewTextBoxColumn
    Friend WithEvents ColLote As DataGridViewTextBoxColumn
    Friend WithEvents ColFechaExp As DataGridViewTextBoxColumn
End Class
