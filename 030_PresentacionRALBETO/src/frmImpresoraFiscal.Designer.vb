<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmImpresoraFiscal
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
        Me.btnAgregar = New System.Windows.Forms.Button()
        Me.dgImpresoraFiscal = New System.Windows.Forms.DataGridView()
        Me.ColId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColCaja = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.ColModelo = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.ColPuerto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColSerial = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColIGTF = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ColTipoPago = New System.Windows.Forms.DataGridViewButtonColumn()
        CType(Me.dgImpresoraFiscal, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuAceptarCancelar1
        '
        Me.MenuAceptarCancelar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.MenuAceptarCancelar1.Location = New System.Drawing.Point(0, 0)
        Me.MenuAceptarCancelar1.Name = "MenuAceptarCancelar1"
        Me.MenuAceptarCancelar1.Size = New System.Drawing.Size(644, 29)
        Me.MenuAceptarCancelar1.TabIndex = 0
        '
        'btnAgregar
        '
        Me.btnAgregar.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btnAgregar.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.btnAgregar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAgregar.Location = New System.Drawing.Point(0, 317)
        Me.btnAgregar.Name = "btnAgregar"
        Me.btnAgregar.Size = New System.Drawing.Size(644, 28)
        Me.btnAgregar.TabIndex = 2
        Me.btnAgregar.Text = "Nueva Impresora"
        Me.btnAgregar.UseVisualStyleBackColor = False
        '
        'dgImpresoraFiscal
        '
        Me.dgImpresoraFiscal.AllowUserToAddRows = False
        Me.dgImpresoraFiscal.AllowUserToDeleteRows = False
        Me.dgImpresoraFiscal.AllowUserToResizeRows = False
        Me.dgImpresoraFiscal.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.dgImpresoraFiscal.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgImpresoraFiscal.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColId, Me.ColCaja, Me.ColModelo, Me.ColPuerto, Me.ColSerial, Me.ColIGTF, Me.ColTipoPago})
        Me.dgImpresoraFiscal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgImpresoraFiscal.Location = New System.Drawing.Point(0, 29)
        Me.dgImpresoraFiscal.MultiSelect = False
        Me.dgImpresoraFiscal.Name = "dgImpresoraFiscal"
        Me.dgImpresoraFiscal.RowHeadersVisible = False
        Me.dgImpresoraFiscal.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dgImpresoraFiscal.Size = New System.Drawing.Size(644, 288)
        Me.dgImpresoraFiscal.TabIndex = 1
        '
        'ColId
        '
        Me.ColId.DataPropertyName = "IImpresoraFiscal"
        Me.ColId.HeaderText = "Id"
        Me.ColId.Name = "ColId"
        Me.ColId.ReadOnly = True
        Me.ColId.Width = 50
        '
        'ColCaja
        '
        Me.ColCaja.DataPropertyName = "ICaja"
        Me.ColCaja.HeaderText = "Caja"
        Me.ColCaja.Name = "ColCaja"
        Me.ColCaja.Width = 60
        '
        'ColModelo
        '
        Me.ColModelo.DataPropertyName = "IImpresora"
        Me.ColModelo.HeaderText = "Modelo"
        Me.ColModelo.Name = "ColModelo"
        Me.ColModelo.Width = 160
        '
        'ColPuerto
        '
        Me.ColPuerto.DataPropertyName = "Puerto"
        Me.ColPuerto.HeaderText = "Puerto"
        Me.ColPuerto.Name = "ColPuerto"
        Me.ColPuerto.Width = 80
        '
        'ColSerial
        '
        Me.ColSerial.DataPropertyName = "Serial"
        Me.ColSerial.HeaderText = "Serial"
        Me.ColSerial.Name = "ColSerial"
        Me.ColSerial.Width = 120
        '
        'ColIGTF
        '
        Me.ColIGTF.DataPropertyName = "BIGTF"
        Me.ColIGTF.HeaderText = "IGTF"
        Me.ColIGTF.Name = "ColIGTF"
        Me.ColIGTF.Width = 50
        '
        'ColTipoPago
        '
        Me.ColTipoPago.HeaderText = ""
        Me.ColTipoPago.Name = "ColTipoPago"
        Me.ColTipoPago.Text = "Tipos de Pago"
        Me.ColTipoPago.UseColumnTextForButtonValue = True
        Me.ColTipoPago.Width = 100
        '
        'frmImpresoraFiscal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(644, 345)
        Me.Controls.Add(Me.dgImpresoraFiscal)
        Me.Controls.Add(Me.btnAgregar)
        Me.Controls.Add(Me.MenuAceptarCancelar1)
        Me.KeyPreview = True
        Me.Name = "frmImpresoraFiscal"
        Me.ShowIcon = False
        Me.Text = "Impresora Fiscal"
        CType(Me.dgImpresoraFiscal, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents MenuAceptarCancelar1 As Presentacion.Plantilla.MenuAceptarCancelar
    Friend WithEvents btnAgregar As System.Windows.Forms.Button
    Friend WithEvents dgImpresoraFiscal As System.Windows.Forms.DataGridView
    Friend WithEvents ColId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColCaja As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents ColModelo As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents ColPuerto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColSerial As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColIGTF As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ColTipoPago As System.Windows.Forms.DataGridViewButtonColumn
End Class
