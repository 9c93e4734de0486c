<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDatosCategoria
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDatosCategoria))
        Me.MenuAceptarCancelar1 = New Presentacion.Plantilla.MenuAceptarCancelar()
        Me.gbDatos = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblNivel = New System.Windows.Forms.Label()
        Me.txtCategoria = New System.Windows.Forms.TextBox()
        Me.mstpAceptarCancelar = New System.Windows.Forms.MenuStrip()
        Me.mstpItemAceptar = New System.Windows.Forms.ToolStripMenuItem()
        Me.mstpItemCancelar = New System.Windows.Forms.ToolStripMenuItem()
        Me.mstpItemSalir = New System.Windows.Forms.ToolStripMenuItem()
        Me.gbDatos.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.mstpAceptarCancelar.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuAceptarCancelar1
        '
        Me.MenuAceptarCancelar1.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.MenuAceptarCancelar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.MenuAceptarCancelar1.Location = New System.Drawing.Point(0, 0)
        Me.MenuAceptarCancelar1.Name = "MenuAceptarCancelar1"
        Me.MenuAceptarCancelar1.Size = New System.Drawing.Size(481, 24)
        Me.MenuAceptarCancelar1.TabIndex = 1
        '
        'gbDatos
        '
        Me.gbDatos.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.gbDatos.Controls.Add(Me.TableLayoutPanel1)
        Me.gbDatos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbDatos.Location = New System.Drawing.Point(0, 0)
        Me.gbDatos.Name = "gbDatos"
        Me.gbDatos.Size = New System.Drawing.Size(408, 111)
        Me.gbDatos.TabIndex = 2
        Me.gbDatos.TabStop = False
        Me.gbDatos.Text = "Datos Generales"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.41791!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 83.58209!))
        Me.TableLayoutPanel1.Controls.Add(Me.lblNivel, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.txtCategoria, 1, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(3, 16)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(402, 92)
        Me.TableLayoutPanel1.TabIndex = 2
        '
        'lblNivel
        '
        Me.lblNivel.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblNivel.AutoSize = True
        Me.lblNivel.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.lblNivel.Location = New System.Drawing.Point(7, 39)
        Me.lblNivel.Name = "lblNivel"
        Me.lblNivel.Size = New System.Drawing.Size(55, 13)
        Me.lblNivel.TabIndex = 1
        Me.lblNivel.Text = "Categoria "
        '
        'txtCategoria
        '
        Me.txtCategoria.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtCategoria.BackColor = System.Drawing.Color.White
        Me.txtCategoria.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCategoria.Location = New System.Drawing.Point(68, 36)
        Me.txtCategoria.Name = "txtCategoria"
        Me.txtCategoria.Size = New System.Drawing.Size(325, 20)
        Me.txtCategoria.TabIndex = 2
        '
        'mstpAceptarCancelar
        '
        Me.mstpAceptarCancelar.BackColor = System.Drawing.Color.LightSteelBlue
        Me.mstpAceptarCancelar.GripMargin = New System.Windows.Forms.Padding(2)
        Me.mstpAceptarCancelar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mstpItemAceptar, Me.mstpItemCancelar, Me.mstpItemSalir})
        Me.mstpAceptarCancelar.Location = New System.Drawing.Point(0, 0)
        Me.mstpAceptarCancelar.Name = "mstpAceptarCancelar"
        Me.mstpAceptarCancelar.Padding = New System.Windows.Forms.Padding(6, 2, 0, 0)
        Me.mstpAceptarCancelar.Size = New System.Drawing.Size(408, 24)
        Me.mstpAceptarCancelar.TabIndex = 6
        Me.mstpAceptarCancelar.Text = "MenuStrip2"
        '
        'mstpItemAceptar
        '
        Me.mstpItemAceptar.BackColor = System.Drawing.Color.LightSteelBlue
        Me.mstpItemAceptar.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mstpItemAceptar.Image = CType(resources.GetObject("mstpItemAceptar.Image"), System.Drawing.Image)
        Me.mstpItemAceptar.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.mstpItemAceptar.Name = "mstpItemAceptar"
        Me.mstpItemAceptar.Size = New System.Drawing.Size(85, 22)
        Me.mstpItemAceptar.Text = "Aceptar "
        Me.mstpItemAceptar.ToolTipText = "(F10)"
        '
        'mstpItemCancelar
        '
        Me.mstpItemCancelar.BackColor = System.Drawing.Color.LightSteelBlue
        Me.mstpItemCancelar.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mstpItemCancelar.Image = CType(resources.GetObject("mstpItemCancelar.Image"), System.Drawing.Image)
        Me.mstpItemCancelar.Margin = New System.Windows.Forms.Padding(6, 0, 0, 0)
        Me.mstpItemCancelar.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.mstpItemCancelar.Name = "mstpItemCancelar"
        Me.mstpItemCancelar.Size = New System.Drawing.Size(90, 22)
        Me.mstpItemCancelar.Text = "Cancelar "
        Me.mstpItemCancelar.ToolTipText = "(F12)"
        '
        'mstpItemSalir
        '
        Me.mstpItemSalir.BackColor = System.Drawing.Color.LightSteelBlue
        Me.mstpItemSalir.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mstpItemSalir.Image = CType(resources.GetObject("mstpItemSalir.Image"), System.Drawing.Image)
        Me.mstpItemSalir.Margin = New System.Windows.Forms.Padding(6, 0, 0, 0)
        Me.mstpItemSalir.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.mstpItemSalir.Name = "mstpItemSalir"
        Me.mstpItemSalir.Size = New System.Drawing.Size(65, 22)
        Me.mstpItemSalir.Text = "Salir "
        Me.mstpItemSalir.ToolTipText = "(Esc)"
        '
        'frmDatosCategoria
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(408, 111)
        Me.Controls.Add(Me.mstpAceptarCancelar)
        Me.Controls.Add(Me.gbDatos)
        Me.Name = "frmDatosCategoria"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Datos Categoria"
        Me.gbDatos.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.mstpAceptarCancelar.ResumeLayout(False)
        Me.mstpAceptarCancelar.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents MenuAceptarCancelar1 As Plantilla.MenuAceptarCancelar
    Friend WithEvents gbDatos As GroupBox
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents lblNivel As Label
    Friend WithEvents txtCategoria As TextBox
    Friend WithEvents mstpAceptarCancelar As MenuStrip
    Public WithEvents mstpItemAceptar As ToolStripMenuItem
    Public WithEvents mstpItemCancelar As ToolStripMenuItem
    Public WithEvents mstpItemSalir As ToolStripMenuItem
End Class
