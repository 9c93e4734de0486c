<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCorrelativo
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCorrelativo))
        Me.MenuAceptarCancelar1 = New Presentacion.Plantilla.MenuAceptarCancelar()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.txtIVA = New System.Windows.Forms.TextBox()
        Me.txtNuevoIVA = New System.Windows.Forms.TextBox()
        Me.txtISLR = New System.Windows.Forms.TextBox()
        Me.txtNuevoISLR = New System.Windows.Forms.TextBox()
        Me.lblIVA = New System.Windows.Forms.Label()
        Me.lblISLR = New System.Windows.Forms.Label()
        Me.lblNuevoISLR = New System.Windows.Forms.Label()
        Me.lblNuevoIVA = New System.Windows.Forms.Label()
        Me.gbCambiarCorrelativo = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.gbCambiarCorrelativo.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuAceptarCancelar1
        '
        Me.MenuAceptarCancelar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.MenuAceptarCancelar1.Location = New System.Drawing.Point(0, 0)
        Me.MenuAceptarCancelar1.Name = "MenuAceptarCancelar1"
        Me.MenuAceptarCancelar1.Size = New System.Drawing.Size(353, 24)
        Me.MenuAceptarCancelar1.TabIndex = 0
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.TableLayoutPanel1.ColumnCount = 5
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 39.0625!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 60.9375!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 138.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 64.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 31.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.txtIVA, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.txtNuevoIVA, 3, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.txtISLR, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.txtNuevoISLR, 3, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.lblIVA, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.lblISLR, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.lblNuevoISLR, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.lblNuevoIVA, 2, 1)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(6, 13)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 4
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 48.93617!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 51.06383!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 19.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(341, 93)
        Me.TableLayoutPanel1.TabIndex = 1
        '
        'txtIVA
        '
        Me.txtIVA.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtIVA.BackColor = System.Drawing.Color.White
        Me.txtIVA.Location = New System.Drawing.Point(45, 27)
        Me.txtIVA.Name = "txtIVA"
        Me.txtIVA.Size = New System.Drawing.Size(59, 20)
        Me.txtIVA.TabIndex = 0
        Me.txtIVA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtNuevoIVA
        '
        Me.txtNuevoIVA.BackColor = System.Drawing.Color.White
        Me.txtNuevoIVA.Location = New System.Drawing.Point(248, 27)
        Me.txtNuevoIVA.Name = "txtNuevoIVA"
        Me.txtNuevoIVA.Size = New System.Drawing.Size(58, 20)
        Me.txtNuevoIVA.TabIndex = 1
        Me.txtNuevoIVA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtISLR
        '
        Me.txtISLR.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtISLR.BackColor = System.Drawing.Color.White
        Me.txtISLR.Location = New System.Drawing.Point(45, 52)
        Me.txtISLR.Name = "txtISLR"
        Me.txtISLR.Size = New System.Drawing.Size(59, 20)
        Me.txtISLR.TabIndex = 2
        Me.txtISLR.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtNuevoISLR
        '
        Me.txtNuevoISLR.BackColor = System.Drawing.Color.White
        Me.txtNuevoISLR.Location = New System.Drawing.Point(248, 52)
        Me.txtNuevoISLR.Name = "txtNuevoISLR"
        Me.txtNuevoISLR.Size = New System.Drawing.Size(58, 20)
        Me.txtNuevoISLR.TabIndex = 3
        Me.txtNuevoISLR.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblIVA
        '
        Me.lblIVA.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblIVA.AutoSize = True
        Me.lblIVA.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.lblIVA.Location = New System.Drawing.Point(15, 30)
        Me.lblIVA.Name = "lblIVA"
        Me.lblIVA.Size = New System.Drawing.Size(24, 13)
        Me.lblIVA.TabIndex = 4
        Me.lblIVA.Text = "IVA"
        '
        'lblISLR
        '
        Me.lblISLR.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblISLR.AutoSize = True
        Me.lblISLR.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.lblISLR.Location = New System.Drawing.Point(8, 54)
        Me.lblISLR.Name = "lblISLR"
        Me.lblISLR.Size = New System.Drawing.Size(31, 13)
        Me.lblISLR.TabIndex = 5
        Me.lblISLR.Text = "ISLR"
        '
        'lblNuevoISLR
        '
        Me.lblNuevoISLR.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblNuevoISLR.AutoSize = True
        Me.lblNuevoISLR.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.lblNuevoISLR.Location = New System.Drawing.Point(120, 54)
        Me.lblNuevoISLR.Name = "lblNuevoISLR"
        Me.lblNuevoISLR.Size = New System.Drawing.Size(122, 13)
        Me.lblNuevoISLR.TabIndex = 6
        Me.lblNuevoISLR.Text = "Nuevo Correlativo ISLR:"
        '
        'lblNuevoIVA
        '
        Me.lblNuevoIVA.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblNuevoIVA.AutoSize = True
        Me.lblNuevoIVA.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.lblNuevoIVA.Location = New System.Drawing.Point(127, 30)
        Me.lblNuevoIVA.Name = "lblNuevoIVA"
        Me.lblNuevoIVA.Size = New System.Drawing.Size(115, 13)
        Me.lblNuevoIVA.TabIndex = 7
        Me.lblNuevoIVA.Text = "Nuevo Correlativo IVA:"
        '
        'gbCambiarCorrelativo
        '
        Me.gbCambiarCorrelativo.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.gbCambiarCorrelativo.Controls.Add(Me.TableLayoutPanel1)
        Me.gbCambiarCorrelativo.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.gbCambiarCorrelativo.Location = New System.Drawing.Point(0, 24)
        Me.gbCambiarCorrelativo.Name = "gbCambiarCorrelativo"
        Me.gbCambiarCorrelativo.Size = New System.Drawing.Size(353, 112)
        Me.gbCambiarCorrelativo.TabIndex = 2
        Me.gbCambiarCorrelativo.TabStop = False
        Me.gbCambiarCorrelativo.Text = "Cambiar Correlativo"
        '
        'frmCorrelativo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(353, 136)
        Me.Controls.Add(Me.gbCambiarCorrelativo)
        Me.Controls.Add(Me.MenuAceptarCancelar1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmCorrelativo"
        Me.Text = "Correlativo"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.gbCambiarCorrelativo.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MenuAceptarCancelar1 As Presentacion.Plantilla.MenuAceptarCancelar
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents txtIVA As System.Windows.Forms.TextBox
    Friend WithEvents txtNuevoIVA As System.Windows.Forms.TextBox
    Friend WithEvents txtISLR As System.Windows.Forms.TextBox
    Friend WithEvents txtNuevoISLR As System.Windows.Forms.TextBox
    Friend WithEvents lblIVA As System.Windows.Forms.Label
    Friend WithEvents lblISLR As System.Windows.Forms.Label
    Friend WithEvents lblNuevoISLR As System.Windows.Forms.Label
    Friend WithEvents lblNuevoIVA As System.Windows.Forms.Label
    Friend WithEvents gbCambiarCorrelativo As System.Windows.Forms.GroupBox
End Class
