<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOrdenCompraSugerir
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOrdenCompraSugerir))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.txtDiasSugerido = New System.Windows.Forms.TextBox()
        Me.txtPromdioDias = New System.Windows.Forms.TextBox()
        Me.BtnFallas = New System.Windows.Forms.Button()
        Me.BtnExistencias = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.rbtnFallas = New System.Windows.Forms.RadioButton()
        Me.rbtnReposicion = New System.Windows.Forms.RadioButton()
        Me.lbldiassug = New System.Windows.Forms.Label()
        Me.lbldias = New System.Windows.Forms.Label()
        Me.MenuAceptarCancelar1 = New Presentacion.Plantilla.MenuAceptarCancelar()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.MenuAceptarCancelar1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel2, 0, 1)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 92.76316!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 141.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(318, 173)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.TableLayoutPanel2.ColumnCount = 3
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 112.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.txtDiasSugerido, 1, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.txtPromdioDias, 1, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.BtnFallas, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.BtnExistencias, 2, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label2, 2, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.Label1, 2, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.rbtnFallas, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.rbtnReposicion, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.lbldiassug, 0, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.lbldias, 0, 2)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(3, 35)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 4
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(312, 135)
        Me.TableLayoutPanel2.TabIndex = 5
        '
        'txtDiasSugerido
        '
        Me.txtDiasSugerido.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtDiasSugerido.Location = New System.Drawing.Point(103, 102)
        Me.txtDiasSugerido.Name = "txtDiasSugerido"
        Me.txtDiasSugerido.Size = New System.Drawing.Size(94, 20)
        Me.txtDiasSugerido.TabIndex = 4
        '
        'txtPromdioDias
        '
        Me.txtPromdioDias.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtPromdioDias.Location = New System.Drawing.Point(103, 69)
        Me.txtPromdioDias.Name = "txtPromdioDias"
        Me.txtPromdioDias.Size = New System.Drawing.Size(94, 20)
        Me.txtPromdioDias.TabIndex = 5
        '
        'BtnFallas
        '
        Me.BtnFallas.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnFallas.Location = New System.Drawing.Point(203, 3)
        Me.BtnFallas.Name = "BtnFallas"
        Me.BtnFallas.Size = New System.Drawing.Size(106, 23)
        Me.BtnFallas.TabIndex = 6
        Me.BtnFallas.UseVisualStyleBackColor = True
        Me.BtnFallas.Visible = False
        '
        'BtnExistencias
        '
        Me.BtnExistencias.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnExistencias.Location = New System.Drawing.Point(203, 36)
        Me.BtnExistencias.Name = "BtnExistencias"
        Me.BtnExistencias.Size = New System.Drawing.Size(106, 23)
        Me.BtnExistencias.TabIndex = 7
        Me.BtnExistencias.UseVisualStyleBackColor = True
        Me.BtnExistencias.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(203, 99)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(55, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Existencia"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label2.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(203, 66)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(29, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Falla"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label1.Visible = False
        '
        'rbtnFallas
        '
        Me.rbtnFallas.AutoSize = True
        Me.rbtnFallas.Checked = True
        Me.rbtnFallas.Location = New System.Drawing.Point(103, 3)
        Me.rbtnFallas.Name = "rbtnFallas"
        Me.rbtnFallas.Size = New System.Drawing.Size(52, 17)
        Me.rbtnFallas.TabIndex = 8
        Me.rbtnFallas.TabStop = True
        Me.rbtnFallas.Text = "Fallas"
        Me.rbtnFallas.UseVisualStyleBackColor = True
        '
        'rbtnReposicion
        '
        Me.rbtnReposicion.AutoSize = True
        Me.rbtnReposicion.Location = New System.Drawing.Point(103, 36)
        Me.rbtnReposicion.Name = "rbtnReposicion"
        Me.rbtnReposicion.Size = New System.Drawing.Size(78, 17)
        Me.rbtnReposicion.TabIndex = 9
        Me.rbtnReposicion.Text = "Reposición"
        Me.rbtnReposicion.UseVisualStyleBackColor = True
        '
        'lbldiassug
        '
        Me.lbldiassug.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lbldiassug.AutoSize = True
        Me.lbldiassug.Location = New System.Drawing.Point(24, 110)
        Me.lbldiassug.Name = "lbldiassug"
        Me.lbldiassug.Size = New System.Drawing.Size(73, 13)
        Me.lbldiassug.TabIndex = 10
        Me.lbldiassug.Text = "Dias Sugerido"
        '
        'lbldias
        '
        Me.lbldias.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lbldias.AutoSize = True
        Me.lbldias.Location = New System.Drawing.Point(30, 76)
        Me.lbldias.Name = "lbldias"
        Me.lbldias.Size = New System.Drawing.Size(67, 13)
        Me.lbldias.TabIndex = 11
        Me.lbldias.Text = "Dias Evaluar"
        '
        'MenuAceptarCancelar1
        '
        Me.MenuAceptarCancelar1.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.MenuAceptarCancelar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.MenuAceptarCancelar1.Location = New System.Drawing.Point(3, 3)
        Me.MenuAceptarCancelar1.Name = "MenuAceptarCancelar1"
        Me.MenuAceptarCancelar1.Size = New System.Drawing.Size(312, 26)
        Me.MenuAceptarCancelar1.TabIndex = 4
        '
        'frmOrdenCompraSugerir
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(318, 173)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmOrdenCompraSugerir"
        Me.Text = "Sugerir"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents txtDiasSugerido As TextBox
    Friend WithEvents txtPromdioDias As TextBox
    Friend WithEvents BtnFallas As Button
    Friend WithEvents BtnExistencias As Button
    Friend WithEvents rbtnFallas As RadioButton
    Friend WithEvents rbtnReposicion As RadioButton
    Friend WithEvents lbldiassug As Label
    Friend WithEvents lbldias As Label
    Friend WithEvents MenuAceptarCancelar1 As Plantilla.MenuAceptarCancelar
End Class
