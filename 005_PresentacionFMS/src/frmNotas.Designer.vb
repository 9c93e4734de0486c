<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNotas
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.MenuGuardarCancelar1 = New Presentacion.Plantilla.MenuGuardarCancelar()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.MenuInsertarSuprimir1 = New Presentacion.Plantilla.MenuInsertarSuprimir()
        Me.dgNota = New System.Windows.Forms.DataGridView()
        Me.colTipo = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.colFecha = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colFechaVenc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colNro = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colExento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colGravado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colIva = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colImpuesto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTotal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTasa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colObservacion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        CType(Me.dgNota, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel2, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel3, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.dgNota, 0, 1)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.08646!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 89.91354!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 63.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1319, 480)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.TableLayoutPanel2.ColumnCount = 1
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.MenuGuardarCancelar1, 0, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(4, 4)
        Me.TableLayoutPanel2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(1311, 34)
        Me.TableLayoutPanel2.TabIndex = 1
        '
        'MenuGuardarCancelar1
        '
        Me.MenuGuardarCancelar1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MenuGuardarCancelar1.Location = New System.Drawing.Point(5, 5)
        Me.MenuGuardarCancelar1.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.MenuGuardarCancelar1.Name = "MenuGuardarCancelar1"
        Me.MenuGuardarCancelar1.Size = New System.Drawing.Size(1301, 24)
        Me.MenuGuardarCancelar1.TabIndex = 1
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.TableLayoutPanel3.ColumnCount = 1
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.MenuInsertarSuprimir1, 0, 0)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(4, 420)
        Me.TableLayoutPanel3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 1
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(1311, 56)
        Me.TableLayoutPanel3.TabIndex = 2
        '
        'MenuInsertarSuprimir1
        '
        Me.MenuInsertarSuprimir1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.MenuInsertarSuprimir1.Location = New System.Drawing.Point(5, 5)
        Me.MenuInsertarSuprimir1.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.MenuInsertarSuprimir1.MinimumSize = New System.Drawing.Size(533, 49)
        Me.MenuInsertarSuprimir1.Name = "MenuInsertarSuprimir1"
        Me.MenuInsertarSuprimir1.Size = New System.Drawing.Size(1301, 49)
        Me.MenuInsertarSuprimir1.TabIndex = 1
        '
        'dgNota
        '
        Me.dgNota.AllowUserToAddRows = False
        Me.dgNota.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.dgNota.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgNota.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colTipo, Me.colFecha, Me.colFechaVenc, Me.Column10, Me.colNro, Me.colExento, Me.colGravado, Me.colIva, Me.colImpuesto, Me.colTotal, Me.colTasa, Me.colObservacion})
        Me.dgNota.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgNota.Location = New System.Drawing.Point(4, 46)
        Me.dgNota.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.dgNota.Name = "dgNota"
        Me.dgNota.RowHeadersVisible = False
        Me.dgNota.Size = New System.Drawing.Size(1311, 366)
        Me.dgNota.TabIndex = 0
        '
        'colTipo
        '
        Me.colTipo.DataPropertyName = "Tipo"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.colTipo.DefaultCellStyle = DataGridViewCellStyle1
        Me.colTipo.HeaderText = "Tipo"
        Me.colTipo.Name = "colTipo"
        Me.colTipo.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colTipo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.colTipo.Width = 45
        '
        'colFecha
        '
        Me.colFecha.DataPropertyName = "Fecha"
        DataGridViewCellStyle2.Format = "yyy-MM-dd"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.colFecha.DefaultCellStyle = DataGridViewCellStyle2
        Me.colFecha.HeaderText = "Fecha (dd-mm-yyyy)"
        Me.colFecha.Name = "colFecha"
        Me.colFecha.Width = 125
        '
        'colFechaVenc
        '
        Me.colFechaVenc.DataPropertyName = "FechaVencimiento"
        Me.colFechaVenc.HeaderText = "Fecha V (dd-mm-yyyy)"
        Me.colFechaVenc.Name = "colFechaVenc"
        Me.colFechaVenc.Width = 135
        '
        'Column10
        '
        Me.Column10.DataPropertyName = "Referencia"
        Me.Column10.HeaderText = "Referencia"
        Me.Column10.Name = "Column10"
        Me.Column10.ReadOnly = True
        Me.Column10.Width = 75
        '
        'colNro
        '
        Me.colNro.DataPropertyName = "Nro"
        Me.colNro.HeaderText = "Nro"
        Me.colNro.Name = "colNro"
        Me.colNro.Width = 70
        '
        'colExento
        '
        Me.colExento.DataPropertyName = "MontoExento"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.Format = "N2"
        Me.colExento.DefaultCellStyle = DataGridViewCellStyle3
        Me.colExento.HeaderText = "Exento"
        Me.colExento.Name = "colExento"
        Me.colExento.Width = 80
        '
        'colGravado
        '
        Me.colGravado.DataPropertyName = "MontoGravado"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle4.Format = "N2"
        Me.colGravado.DefaultCellStyle = DataGridViewCellStyle4
        Me.colGravado.HeaderText = "Gravado"
        Me.colGravado.Name = "colGravado"
        Me.colGravado.Width = 80
        '
        'colIva
        '
        Me.colIva.DataPropertyName = "Iva"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle5.Format = "N2"
        Me.colIva.DefaultCellStyle = DataGridViewCellStyle5
        Me.colIva.HeaderText = "Iva"
        Me.colIva.Name = "colIva"
        Me.colIva.Width = 35
        '
        'colImpuesto
        '
        Me.colImpuesto.DataPropertyName = "MontoImpuesto"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.Format = "N2"
        Me.colImpuesto.DefaultCellStyle = DataGridViewCellStyle6
        Me.colImpuesto.HeaderText = "Impuesto"
        Me.colImpuesto.Name = "colImpuesto"
        Me.colImpuesto.ReadOnly = True
        Me.colImpuesto.Width = 80
        '
        'colTotal
        '
        Me.colTotal.DataPropertyName = "MontoTotal"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle7.Format = "N2"
        Me.colTotal.DefaultCellStyle = DataGridViewCellStyle7
        Me.colTotal.HeaderText = "Total"
        Me.colTotal.Name = "colTotal"
        Me.colTotal.ReadOnly = True
        Me.colTotal.Width = 90
        '
        'colTasa
        '
        Me.colTasa.DataPropertyName = "Tasa"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle8.Format = "N2"
        Me.colTasa.DefaultCellStyle = DataGridViewCellStyle8
        Me.colTasa.HeaderText = "Tasa $"
        Me.colTasa.Name = "colTasa"
        Me.colTasa.ReadOnly = True
        Me.colTasa.Width = 65
        '
        'colObservacion
        '
        Me.colObservacion.DataPropertyName = "Observacion"
        Me.colObservacion.HeaderText = "Observacion"
        Me.colObservacion.Name = "colObservacion"
        '
        'frmNotas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.ClientSize = New System.Drawing.Size(1319, 480)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.Name = "frmNotas"
        Me.Text = "Notas"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        CType(Me.dgNota, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents dgNota As System.Windows.Forms.DataGridView
    Friend WithEvents MenuInsertarSuprimir1 As Presentacion.Plantilla.MenuInsertarSuprimir
    Friend WithEvents MenuGuardarCancelar1 As Presentacion.Plantilla.MenuGuardarCancelar
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents colTipo As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents colFecha As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colFechaVenc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colNro As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colExento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colGravado As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colIva As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colImpuesto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colTotal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colTasa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colObservacion As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
