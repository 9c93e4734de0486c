<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSincronizacion
    Inherits Plantilla.FrmPlantilla

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSincronizacion))
        Me.tlpContenidoPrincial = New System.Windows.Forms.TableLayoutPanel()
        Me.btnRestauracion = New System.Windows.Forms.Button()
        Me.lvNotiRestauracion = New System.Windows.Forms.ListView()
        Me.colAccion = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colEstatus = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.pbarRestauracion = New System.Windows.Forms.ProgressBar()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.chkConfiguracion = New System.Windows.Forms.CheckBox()
        Me.chkCompra = New System.Windows.Forms.CheckBox()
        Me.chkOrden = New System.Windows.Forms.CheckBox()
        Me.chkCliente = New System.Windows.Forms.CheckBox()
        Me.chkTipoLista = New System.Windows.Forms.CheckBox()
        Me.chkCorrelativo = New System.Windows.Forms.CheckBox()
        Me.chkTodos = New System.Windows.Forms.CheckBox()
        Me.chkProveedor = New System.Windows.Forms.CheckBox()
        Me.chkProducto = New System.Windows.Forms.CheckBox()
        Me.chkFacturacion = New System.Windows.Forms.CheckBox()
        Me.chkInventario = New System.Windows.Forms.CheckBox()
        Me.chkDevolucion = New System.Windows.Forms.CheckBox()
        Me.tlpContenidoPrincial.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'tlpContenidoPrincial
        '
        Me.tlpContenidoPrincial.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.tlpContenidoPrincial.ColumnCount = 2
        Me.tlpContenidoPrincial.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpContenidoPrincial.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpContenidoPrincial.Controls.Add(Me.btnRestauracion, 1, 0)
        Me.tlpContenidoPrincial.Controls.Add(Me.lvNotiRestauracion, 0, 3)
        Me.tlpContenidoPrincial.Controls.Add(Me.pbarRestauracion, 0, 0)
        Me.tlpContenidoPrincial.Controls.Add(Me.GroupBox1, 0, 2)
        Me.tlpContenidoPrincial.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpContenidoPrincial.Location = New System.Drawing.Point(0, 0)
        Me.tlpContenidoPrincial.Name = "tlpContenidoPrincial"
        Me.tlpContenidoPrincial.RowCount = 4
        Me.tlpContenidoPrincial.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpContenidoPrincial.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpContenidoPrincial.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpContenidoPrincial.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpContenidoPrincial.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpContenidoPrincial.Size = New System.Drawing.Size(862, 640)
        Me.tlpContenidoPrincial.TabIndex = 7
        '
        'btnRestauracion
        '
        Me.btnRestauracion.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRestauracion.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btnRestauracion.Image = CType(resources.GetObject("btnRestauracion.Image"), System.Drawing.Image)
        Me.btnRestauracion.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRestauracion.Location = New System.Drawing.Point(719, 3)
        Me.btnRestauracion.Name = "btnRestauracion"
        Me.btnRestauracion.Size = New System.Drawing.Size(140, 24)
        Me.btnRestauracion.TabIndex = 1
        Me.btnRestauracion.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnRestauracion.UseVisualStyleBackColor = False
        '
        'lvNotiRestauracion
        '
        Me.lvNotiRestauracion.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvNotiRestauracion.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lvNotiRestauracion.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colAccion, Me.colEstatus})
        Me.tlpContenidoPrincial.SetColumnSpan(Me.lvNotiRestauracion, 2)
        Me.lvNotiRestauracion.Location = New System.Drawing.Point(3, 154)
        Me.lvNotiRestauracion.Name = "lvNotiRestauracion"
        Me.lvNotiRestauracion.Size = New System.Drawing.Size(856, 483)
        Me.lvNotiRestauracion.TabIndex = 0
        Me.lvNotiRestauracion.UseCompatibleStateImageBehavior = False
        Me.lvNotiRestauracion.View = System.Windows.Forms.View.Details
        '
        'colAccion
        '
        Me.colAccion.Text = "Acción"
        Me.colAccion.Width = 300
        '
        'colEstatus
        '
        Me.colEstatus.Text = "Estatus"
        Me.colEstatus.Width = 520
        '
        'pbarRestauracion
        '
        Me.pbarRestauracion.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbarRestauracion.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.pbarRestauracion.Location = New System.Drawing.Point(3, 3)
        Me.pbarRestauracion.Name = "pbarRestauracion"
        Me.tlpContenidoPrincial.SetRowSpan(Me.pbarRestauracion, 2)
        Me.pbarRestauracion.Size = New System.Drawing.Size(710, 23)
        Me.pbarRestauracion.TabIndex = 3
        Me.pbarRestauracion.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.tlpContenidoPrincial.SetColumnSpan(Me.GroupBox1, 2)
        Me.GroupBox1.Controls.Add(Me.TableLayoutPanel1)
        Me.GroupBox1.Location = New System.Drawing.Point(3, 33)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(856, 115)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Sincronizar"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.TableLayoutPanel1.ColumnCount = 4
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.chkConfiguracion, 3, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.chkCompra, 3, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.chkOrden, 2, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.chkCliente, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.chkTipoLista, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.chkCorrelativo, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.chkTodos, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.chkProveedor, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.chkProducto, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.chkFacturacion, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.chkInventario, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.chkDevolucion, 2, 2)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(6, 19)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 4
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(845, 91)
        Me.TableLayoutPanel1.TabIndex = 9
        '
        'chkConfiguracion
        '
        Me.chkConfiguracion.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkConfiguracion.AutoSize = True
        Me.chkConfiguracion.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.chkConfiguracion.Checked = True
        Me.chkConfiguracion.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkConfiguracion.Location = New System.Drawing.Point(636, 49)
        Me.chkConfiguracion.Name = "chkConfiguracion"
        Me.chkConfiguracion.Size = New System.Drawing.Size(206, 17)
        Me.chkConfiguracion.TabIndex = 8
        Me.chkConfiguracion.Text = "Configuración"
        Me.chkConfiguracion.UseVisualStyleBackColor = False
        '
        'chkCompra
        '
        Me.chkCompra.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkCompra.AutoSize = True
        Me.chkCompra.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.chkCompra.Checked = True
        Me.chkCompra.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkCompra.Location = New System.Drawing.Point(636, 26)
        Me.chkCompra.Name = "chkCompra"
        Me.chkCompra.Size = New System.Drawing.Size(206, 17)
        Me.chkCompra.TabIndex = 3
        Me.chkCompra.Text = "Compra"
        Me.chkCompra.UseVisualStyleBackColor = False
        '
        'chkOrden
        '
        Me.chkOrden.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkOrden.AutoSize = True
        Me.chkOrden.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.chkOrden.Checked = True
        Me.chkOrden.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkOrden.Location = New System.Drawing.Point(425, 72)
        Me.chkOrden.Name = "chkOrden"
        Me.chkOrden.Size = New System.Drawing.Size(205, 17)
        Me.chkOrden.TabIndex = 10
        Me.chkOrden.Text = "Orden Compra"
        Me.chkOrden.UseVisualStyleBackColor = False
        '
        'chkCliente
        '
        Me.chkCliente.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkCliente.AutoSize = True
        Me.chkCliente.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.chkCliente.Checked = True
        Me.chkCliente.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkCliente.Location = New System.Drawing.Point(3, 72)
        Me.chkCliente.Name = "chkCliente"
        Me.chkCliente.Size = New System.Drawing.Size(205, 17)
        Me.chkCliente.TabIndex = 11
        Me.chkCliente.Text = "Clientes"
        Me.chkCliente.UseVisualStyleBackColor = False
        '
        'chkTipoLista
        '
        Me.chkTipoLista.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkTipoLista.AutoSize = True
        Me.chkTipoLista.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.chkTipoLista.Checked = True
        Me.chkTipoLista.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkTipoLista.Location = New System.Drawing.Point(3, 49)
        Me.chkTipoLista.Name = "chkTipoLista"
        Me.chkTipoLista.Size = New System.Drawing.Size(205, 17)
        Me.chkTipoLista.TabIndex = 7
        Me.chkTipoLista.Text = "Tipo Lista"
        Me.chkTipoLista.UseVisualStyleBackColor = False
        '
        'chkCorrelativo
        '
        Me.chkCorrelativo.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkCorrelativo.AutoSize = True
        Me.chkCorrelativo.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.chkCorrelativo.Checked = True
        Me.chkCorrelativo.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkCorrelativo.Location = New System.Drawing.Point(3, 26)
        Me.chkCorrelativo.Name = "chkCorrelativo"
        Me.chkCorrelativo.Size = New System.Drawing.Size(205, 17)
        Me.chkCorrelativo.TabIndex = 0
        Me.chkCorrelativo.Text = "Correlativo"
        Me.chkCorrelativo.UseVisualStyleBackColor = False
        '
        'chkTodos
        '
        Me.chkTodos.AutoSize = True
        Me.chkTodos.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.chkTodos.Checked = True
        Me.chkTodos.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkTodos.Location = New System.Drawing.Point(3, 3)
        Me.chkTodos.Name = "chkTodos"
        Me.chkTodos.Size = New System.Drawing.Size(115, 17)
        Me.chkTodos.TabIndex = 13
        Me.chkTodos.Text = "Seleccionar Todos"
        Me.chkTodos.UseVisualStyleBackColor = False
        '
        'chkProveedor
        '
        Me.chkProveedor.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkProveedor.AutoSize = True
        Me.chkProveedor.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.chkProveedor.Checked = True
        Me.chkProveedor.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkProveedor.Location = New System.Drawing.Point(214, 26)
        Me.chkProveedor.Name = "chkProveedor"
        Me.chkProveedor.Size = New System.Drawing.Size(205, 17)
        Me.chkProveedor.TabIndex = 4
        Me.chkProveedor.Text = "Proveedor"
        Me.chkProveedor.UseVisualStyleBackColor = False
        '
        'chkProducto
        '
        Me.chkProducto.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkProducto.AutoSize = True
        Me.chkProducto.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.chkProducto.Checked = True
        Me.chkProducto.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkProducto.Location = New System.Drawing.Point(214, 49)
        Me.chkProducto.Name = "chkProducto"
        Me.chkProducto.Size = New System.Drawing.Size(205, 17)
        Me.chkProducto.TabIndex = 2
        Me.chkProducto.Text = "Producto"
        Me.chkProducto.UseVisualStyleBackColor = False
        '
        'chkFacturacion
        '
        Me.chkFacturacion.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkFacturacion.AutoSize = True
        Me.chkFacturacion.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.chkFacturacion.Checked = True
        Me.chkFacturacion.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkFacturacion.Location = New System.Drawing.Point(425, 26)
        Me.chkFacturacion.Name = "chkFacturacion"
        Me.chkFacturacion.Size = New System.Drawing.Size(205, 17)
        Me.chkFacturacion.TabIndex = 9
        Me.chkFacturacion.Text = "Facturación"
        Me.chkFacturacion.UseVisualStyleBackColor = False
        '
        'chkInventario
        '
        Me.chkInventario.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkInventario.AutoSize = True
        Me.chkInventario.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.chkInventario.Checked = True
        Me.chkInventario.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkInventario.Location = New System.Drawing.Point(214, 72)
        Me.chkInventario.Name = "chkInventario"
        Me.chkInventario.Size = New System.Drawing.Size(205, 17)
        Me.chkInventario.TabIndex = 6
        Me.chkInventario.Text = "Inventario"
        Me.chkInventario.UseVisualStyleBackColor = False
        '
        'chkDevolucion
        '
        Me.chkDevolucion.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkDevolucion.AutoSize = True
        Me.chkDevolucion.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.chkDevolucion.Checked = True
        Me.chkDevolucion.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkDevolucion.Location = New System.Drawing.Point(425, 49)
        Me.chkDevolucion.Name = "chkDevolucion"
        Me.chkDevolucion.Size = New System.Drawing.Size(205, 17)
        Me.chkDevolucion.TabIndex = 12
        Me.chkDevolucion.Text = "Devolución"
        Me.chkDevolucion.UseVisualStyleBackColor = False
        '
        'frmSincronizacion
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ClientSize = New System.Drawing.Size(862, 640)
        Me.Controls.Add(Me.tlpContenidoPrincial)
        Me.MinimumSize = New System.Drawing.Size(878, 678)
        Me.Name = "frmSincronizacion"
        Me.Text = "Sincronizando Datos - Base de Datos"
        Me.tlpContenidoPrincial.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tlpContenidoPrincial As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnRestauracion As System.Windows.Forms.Button
    Friend WithEvents lvNotiRestauracion As System.Windows.Forms.ListView
    Friend WithEvents colAccion As System.Windows.Forms.ColumnHeader
    Friend WithEvents colEstatus As System.Windows.Forms.ColumnHeader
    Friend WithEvents pbarRestauracion As System.Windows.Forms.ProgressBar
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents chkDevolucion As System.Windows.Forms.CheckBox
    Friend WithEvents chkConfiguracion As System.Windows.Forms.CheckBox
    Friend WithEvents chkCompra As System.Windows.Forms.CheckBox
    Friend WithEvents chkOrden As System.Windows.Forms.CheckBox
    Friend WithEvents chkProducto As System.Windows.Forms.CheckBox
    Friend WithEvents chkFacturacion As System.Windows.Forms.CheckBox
    Friend WithEvents chkProveedor As System.Windows.Forms.CheckBox
    Friend WithEvents chkInventario As System.Windows.Forms.CheckBox
    Friend WithEvents chkCliente As System.Windows.Forms.CheckBox
    Friend WithEvents chkTipoLista As System.Windows.Forms.CheckBox
    Friend WithEvents chkCorrelativo As System.Windows.Forms.CheckBox
    Friend WithEvents chkTodos As System.Windows.Forms.CheckBox
End Class
