<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOrdenPuntoVenta
    Inherits System.Windows.Forms.Form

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOrdenPuntoVenta))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.dgOrdenPuntoVenta = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnSubir = New System.Windows.Forms.Button()
        Me.btnBajar = New System.Windows.Forms.Button()
        Me.MenuAceptarCancelar1 = New Presentacion.Plantilla.MenuAceptarCancelar()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.dgOrdenPuntoVenta, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 57.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.dgOrdenPuntoVenta, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnSubir, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.btnBajar, 1, 1)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 29)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 89.75903!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.24096!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(584, 332)
        Me.TableLayoutPanel1.TabIndex = 1
        '
        'dgOrdenPuntoVenta
        '
        Me.dgOrdenPuntoVenta.AllowUserToAddRows = False
        Me.dgOrdenPuntoVenta.AllowUserToDeleteRows = False
        Me.dgOrdenPuntoVenta.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.dgOrdenPuntoVenta.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgOrdenPuntoVenta.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1})
        Me.TableLayoutPanel1.SetColumnSpan(Me.dgOrdenPuntoVenta, 2)
        Me.dgOrdenPuntoVenta.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgOrdenPuntoVenta.Location = New System.Drawing.Point(3, 3)
        Me.dgOrdenPuntoVenta.MultiSelect = False
        Me.dgOrdenPuntoVenta.Name = "dgOrdenPuntoVenta"
        Me.dgOrdenPuntoVenta.ReadOnly = True
        Me.dgOrdenPuntoVenta.RowHeadersVisible = False
        Me.dgOrdenPuntoVenta.Size = New System.Drawing.Size(578, 292)
        Me.dgOrdenPuntoVenta.TabIndex = 0
        '
        'Column1
        '
        Me.Column1.DataPropertyName = "Descripcion"
        Me.Column1.HeaderText = "Descripción"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Width = 575
        '
        'btnSubir
        '
        Me.btnSubir.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btnSubir.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnSubir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSubir.Image = CType(resources.GetObject("btnSubir.Image"), System.Drawing.Image)
        Me.btnSubir.Location = New System.Drawing.Point(3, 301)
        Me.btnSubir.Name = "btnSubir"
        Me.btnSubir.Size = New System.Drawing.Size(51, 28)
        Me.btnSubir.TabIndex = 1
        Me.btnSubir.UseVisualStyleBackColor = False
        '
        'btnBajar
        '
        Me.btnBajar.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btnBajar.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnBajar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBajar.Image = CType(resources.GetObject("btnBajar.Image"), System.Drawing.Image)
        Me.btnBajar.Location = New System.Drawing.Point(60, 301)
        Me.btnBajar.Name = "btnBajar"
        Me.btnBajar.Size = New System.Drawing.Size(58, 28)
        Me.btnBajar.TabIndex = 2
        Me.btnBajar.UseVisualStyleBackColor = False
        '
        'MenuAceptarCancelar1
        '
        Me.MenuAceptarCancelar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.MenuAceptarCancelar1.Location = New System.Drawing.Point(0, 0)
        Me.MenuAceptarCancelar1.Name = "MenuAceptarCancelar1"
        Me.MenuAceptarCancelar1.Size = New System.Drawing.Size(584, 29)
        Me.MenuAceptarCancelar1.TabIndex = 0
        '
        'frmOrdenPuntoVenta
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(584, 361)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.MenuAceptarCancelar1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximumSize = New System.Drawing.Size(600, 400)
        Me.MinimumSize = New System.Drawing.Size(600, 400)
        Me.Name = "frmOrdenPuntoVenta"
        Me.ShowInTaskbar = False
        Me.Text = "Ordenamiento Punto Venta"
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.dgOrdenPuntoVenta, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents MenuAceptarCancelar1 As Presentacion.Plantilla.MenuAceptarCancelar
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents dgOrdenPuntoVenta As System.Windows.Forms.DataGridView
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnSubir As System.Windows.Forms.Button
    Friend WithEvents btnBajar As System.Windows.Forms.Button
End Class
