<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVariacionEnPresupuesto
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
        Me.dgVariacion = New System.Windows.Forms.DataGridView()
        Me.Descripcion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CantidadSolicitada = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Precio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Existencia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PrecioVenta = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.dgVariacion, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuAceptarCancelar1
        '
        Me.MenuAceptarCancelar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.MenuAceptarCancelar1.Name = "MenuAceptarCancelar1"
        Me.MenuAceptarCancelar1.TabIndex = 1
        '
        'dgVariacion
        '
        Me.dgVariacion.AllowUserToAddRows = False
        Me.dgVariacion.AllowUserToDeleteRows = False
        Me.dgVariacion.ReadOnly = True
        Me.dgVariacion.RowHeadersVisible = False
        Me.dgVariacion.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Descripcion, Me.CantidadSolicitada, Me.Precio, Me.Existencia, Me.PrecioVenta})
        Me.dgVariacion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgVariacion.Name = "dgVariacion"
        Me.dgVariacion.TabIndex = 0
        '
        'Columns
        '
        Me.Descripcion.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Descripcion.HeaderText = "Descripción"
        Me.Descripcion.Name = "Descripcion"
        Me.CantidadSolicitada.HeaderText = "Cantidad"
        Me.CantidadSolicitada.Name = "CantidadSolicitada"
        Me.Precio.HeaderText = "Precio Presupuesto"
        Me.Precio.Name = "Precio"
        Me.Precio.DefaultCellStyle.Format = "N2"
        Me.Existencia.HeaderText = "Existencia"
        Me.Existencia.Name = "Existencia"
        Me.PrecioVenta.HeaderText = "Precio Actual"
        Me.PrecioVenta.Name = "PrecioVenta"
        Me.PrecioVenta.DefaultCellStyle.Format = "N2"
        '
        'frmVariacionEnPresupuesto
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(640, 320)
        Me.Controls.Add(Me.dgVariacion)
        Me.Controls.Add(Me.MenuAceptarCancelar1)
        Me.KeyPreview = True
        Me.Name = "frmVariacionEnPresupuesto"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Variación en Presupuesto"
        CType(Me.dgVariacion, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MenuAceptarCancelar1 As Presentacion.Plantilla.MenuAceptarCancelar
    Friend WithEvents dgVariacion As System.Windows.Forms.DataGridView
    Friend WithEvents Descripcion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CantidadSolicitada As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Precio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Existencia As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PrecioVenta As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
