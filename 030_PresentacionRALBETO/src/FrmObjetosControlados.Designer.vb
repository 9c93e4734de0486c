<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmObjetosControlados
    Inherits Plantilla.FrmPlantilla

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmObjetosControlados))
        Me.MenuMaestro = New Presentacion.Plantilla.MenuMaestro()
        Me.gbObjetoControlado = New System.Windows.Forms.GroupBox()
        Me.tableobjeto = New System.Windows.Forms.TableLayoutPanel()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.chkTodas = New System.Windows.Forms.CheckBox()
        Me.chkejecutar = New System.Windows.Forms.CheckBox()
        Me.chkincluir = New System.Windows.Forms.CheckBox()
        Me.chkmodificar = New System.Windows.Forms.CheckBox()
        Me.chkeliminar = New System.Windows.Forms.CheckBox()
        Me.chkconsultar = New System.Windows.Forms.CheckBox()
        Me.txtnombre = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbEnsamblado = New System.Windows.Forms.ComboBox()
        Me.cmbReflexion = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cmbsistema = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.chkActivo = New System.Windows.Forms.CheckBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.MenuOpciones = New System.Windows.Forms.MenuStrip()
        Me.OpcionesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmAsignarAcceso = New System.Windows.Forms.ToolStripMenuItem()
        Me.AsignarAccesoAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.gbObjetoControlado.SuspendLayout()
        Me.tableobjeto.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.MenuOpciones.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuMaestro
        '
        Me.MenuMaestro.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.MenuMaestro.Location = New System.Drawing.Point(3, 3)
        Me.MenuMaestro.Name = "MenuMaestro"
        Me.MenuMaestro.Size = New System.Drawing.Size(627, 24)
        Me.MenuMaestro.TabIndex = 16
        '
        'gbObjetoControlado
        '
        Me.gbObjetoControlado.AutoSize = True
        Me.gbObjetoControlado.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.gbObjetoControlado.Controls.Add(Me.tableobjeto)
        Me.gbObjetoControlado.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbObjetoControlado.Location = New System.Drawing.Point(0, 34)
        Me.gbObjetoControlado.Name = "gbObjetoControlado"
        Me.gbObjetoControlado.Size = New System.Drawing.Size(745, 199)
        Me.gbObjetoControlado.TabIndex = 17
        Me.gbObjetoControlado.TabStop = False
        Me.gbObjetoControlado.Text = "Datos Generales"
        '
        'tableobjeto
        '
        Me.tableobjeto.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.tableobjeto.ColumnCount = 3
        Me.tableobjeto.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tableobjeto.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tableobjeto.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tableobjeto.Controls.Add(Me.GroupBox2, 2, 0)
        Me.tableobjeto.Controls.Add(Me.txtnombre, 1, 0)
        Me.tableobjeto.Controls.Add(Me.Label1, 0, 0)
        Me.tableobjeto.Controls.Add(Me.cmbEnsamblado, 1, 1)
        Me.tableobjeto.Controls.Add(Me.cmbReflexion, 1, 2)
        Me.tableobjeto.Controls.Add(Me.Label8, 0, 1)
        Me.tableobjeto.Controls.Add(Me.Label7, 0, 2)
        Me.tableobjeto.Controls.Add(Me.Label4, 0, 3)
        Me.tableobjeto.Controls.Add(Me.cmbsistema, 1, 3)
        Me.tableobjeto.Controls.Add(Me.Label3, 0, 4)
        Me.tableobjeto.Controls.Add(Me.chkActivo, 1, 4)
        Me.tableobjeto.Location = New System.Drawing.Point(12, 19)
        Me.tableobjeto.Name = "tableobjeto"
        Me.tableobjeto.RowCount = 6
        Me.tableobjeto.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.tableobjeto.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.tableobjeto.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.tableobjeto.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.tableobjeto.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.tableobjeto.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.tableobjeto.Size = New System.Drawing.Size(719, 169)
        Me.tableobjeto.TabIndex = 16
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.GroupBox2.Controls.Add(Me.TableLayoutPanel2)
        Me.GroupBox2.Location = New System.Drawing.Point(580, 3)
        Me.GroupBox2.Name = "GroupBox2"
        Me.tableobjeto.SetRowSpan(Me.GroupBox2, 6)
        Me.GroupBox2.Size = New System.Drawing.Size(136, 162)
        Me.GroupBox2.TabIndex = 5
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Operaciones Activas"
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.TableLayoutPanel2.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel2.ColumnCount = 1
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.chkTodas, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.chkejecutar, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.chkincluir, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.chkmodificar, 0, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.chkeliminar, 0, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.chkconsultar, 0, 5)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(3, 16)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 6
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(130, 143)
        Me.TableLayoutPanel2.TabIndex = 20
        '
        'chkTodas
        '
        Me.chkTodas.AutoSize = True
        Me.chkTodas.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.chkTodas.Location = New System.Drawing.Point(4, 4)
        Me.chkTodas.Name = "chkTodas"
        Me.chkTodas.Size = New System.Drawing.Size(56, 16)
        Me.chkTodas.TabIndex = 0
        Me.chkTodas.Text = "Todas"
        Me.chkTodas.UseVisualStyleBackColor = False
        '
        'chkejecutar
        '
        Me.chkejecutar.AutoSize = True
        Me.chkejecutar.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.chkejecutar.Location = New System.Drawing.Point(4, 27)
        Me.chkejecutar.Name = "chkejecutar"
        Me.chkejecutar.Size = New System.Drawing.Size(65, 16)
        Me.chkejecutar.TabIndex = 1
        Me.chkejecutar.Text = "Ejecutar"
        Me.chkejecutar.UseVisualStyleBackColor = False
        '
        'chkincluir
        '
        Me.chkincluir.AutoSize = True
        Me.chkincluir.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.chkincluir.Location = New System.Drawing.Point(4, 50)
        Me.chkincluir.Name = "chkincluir"
        Me.chkincluir.Size = New System.Drawing.Size(54, 16)
        Me.chkincluir.TabIndex = 2
        Me.chkincluir.Text = "Incluir"
        Me.chkincluir.UseVisualStyleBackColor = False
        '
        'chkmodificar
        '
        Me.chkmodificar.AutoSize = True
        Me.chkmodificar.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.chkmodificar.Location = New System.Drawing.Point(4, 73)
        Me.chkmodificar.Name = "chkmodificar"
        Me.chkmodificar.Size = New System.Drawing.Size(69, 16)
        Me.chkmodificar.TabIndex = 3
        Me.chkmodificar.Text = "Modificar"
        Me.chkmodificar.UseVisualStyleBackColor = False
        '
        'chkeliminar
        '
        Me.chkeliminar.AutoSize = True
        Me.chkeliminar.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.chkeliminar.Location = New System.Drawing.Point(4, 96)
        Me.chkeliminar.Name = "chkeliminar"
        Me.chkeliminar.Size = New System.Drawing.Size(62, 16)
        Me.chkeliminar.TabIndex = 4
        Me.chkeliminar.Text = "Eliminar"
        Me.chkeliminar.UseVisualStyleBackColor = False
        '
        'chkconsultar
        '
        Me.chkconsultar.AutoSize = True
        Me.chkconsultar.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.chkconsultar.Location = New System.Drawing.Point(4, 119)
        Me.chkconsultar.Name = "chkconsultar"
        Me.chkconsultar.Size = New System.Drawing.Size(70, 17)
        Me.chkconsultar.TabIndex = 5
        Me.chkconsultar.Text = "Consultar"
        Me.chkconsultar.UseVisualStyleBackColor = False
        '
        'txtnombre
        '
        Me.txtnombre.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.txtnombre.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtnombre.Location = New System.Drawing.Point(87, 3)
        Me.txtnombre.Name = "txtnombre"
        Me.txtnombre.Size = New System.Drawing.Size(487, 20)
        Me.txtnombre.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(3, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(78, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Nombre Objeto"
        '
        'cmbEnsamblado
        '
        Me.cmbEnsamblado.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.cmbEnsamblado.FormattingEnabled = True
        Me.cmbEnsamblado.Items.AddRange(New Object() {"Zalsatix.Presentacion.WMS.dll", "Zalsatix.Presentacion.RALBETO.dll", "Zalsatix.Presentacion.TMS.dll", "Zalsatix.Presentacion.dll"})
        Me.cmbEnsamblado.Location = New System.Drawing.Point(87, 31)
        Me.cmbEnsamblado.Name = "cmbEnsamblado"
        Me.cmbEnsamblado.Size = New System.Drawing.Size(487, 21)
        Me.cmbEnsamblado.TabIndex = 1
        '
        'cmbReflexion
        '
        Me.cmbReflexion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.cmbReflexion.FormattingEnabled = True
        Me.cmbReflexion.Items.AddRange(New Object() {"Zalsatix.Presentacion.WMS.", "Zalsatix.Presentacion.RALBETO.", "Zalsatix.Presentacion.TMS."})
        Me.cmbReflexion.Location = New System.Drawing.Point(87, 59)
        Me.cmbReflexion.Name = "cmbReflexion"
        Me.cmbReflexion.Size = New System.Drawing.Size(487, 21)
        Me.cmbReflexion.TabIndex = 2
        '
        'Label8
        '
        Me.Label8.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(16, 35)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(65, 13)
        Me.Label8.TabIndex = 13
        Me.Label8.Text = "Ensamblado"
        '
        'Label7
        '
        Me.Label7.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(30, 63)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(51, 13)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "Reflexion"
        '
        'Label4
        '
        Me.Label4.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(37, 91)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(44, 13)
        Me.Label4.TabIndex = 18
        Me.Label4.Text = "Sistema"
        '
        'cmbsistema
        '
        Me.cmbsistema.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.cmbsistema.FormattingEnabled = True
        Me.cmbsistema.Location = New System.Drawing.Point(87, 87)
        Me.cmbsistema.Name = "cmbsistema"
        Me.cmbsistema.Size = New System.Drawing.Size(487, 21)
        Me.cmbsistema.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(44, 119)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(37, 13)
        Me.Label3.TabIndex = 15
        Me.Label3.Text = "Activo"
        '
        'chkActivo
        '
        Me.chkActivo.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.chkActivo.AutoSize = True
        Me.chkActivo.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.chkActivo.Location = New System.Drawing.Point(87, 119)
        Me.chkActivo.Name = "chkActivo"
        Me.chkActivo.Size = New System.Drawing.Size(15, 14)
        Me.chkActivo.TabIndex = 4
        Me.chkActivo.UseVisualStyleBackColor = False
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.MenuOpciones, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.MenuMaestro, 1, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(745, 34)
        Me.TableLayoutPanel1.TabIndex = 18
        '
        'MenuOpciones
        '
        Me.MenuOpciones.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.MenuOpciones.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MenuOpciones.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpcionesToolStripMenuItem})
        Me.MenuOpciones.Location = New System.Drawing.Point(633, 0)
        Me.MenuOpciones.Name = "MenuOpciones"
        Me.MenuOpciones.Size = New System.Drawing.Size(120, 34)
        Me.MenuOpciones.TabIndex = 33
        Me.MenuOpciones.Text = "MenuStrip1"
        '
        'OpcionesToolStripMenuItem
        '
        Me.OpcionesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmAsignarAcceso, Me.AsignarAccesoAToolStripMenuItem})
        Me.OpcionesToolStripMenuItem.Image = CType(resources.GetObject("OpcionesToolStripMenuItem.Image"), System.Drawing.Image)
        Me.OpcionesToolStripMenuItem.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.OpcionesToolStripMenuItem.Name = "OpcionesToolStripMenuItem"
        Me.OpcionesToolStripMenuItem.Size = New System.Drawing.Size(85, 30)
        Me.OpcionesToolStripMenuItem.Text = "Opciones"
        '
        'tsmAsignarAcceso
        '
        Me.tsmAsignarAcceso.Image = CType(resources.GetObject("tsmAsignarAcceso.Image"), System.Drawing.Image)
        Me.tsmAsignarAcceso.Name = "tsmAsignarAcceso"
        Me.tsmAsignarAcceso.Size = New System.Drawing.Size(208, 22)
        Me.tsmAsignarAcceso.Text = "Asignar Accesos a Objeto"
        '
        'AsignarAccesoAToolStripMenuItem
        '
        Me.AsignarAccesoAToolStripMenuItem.Name = "AsignarAccesoAToolStripMenuItem"
        Me.AsignarAccesoAToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.AsignarAccesoAToolStripMenuItem.Text = "Asignar Acceso a"
        Me.AsignarAccesoAToolStripMenuItem.Visible = False
        '
        'frmObjetosControlados
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(745, 233)
        Me.Controls.Add(Me.gbObjetoControlado)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Name = "frmObjetosControlados"
        Me.Text = "Objetos Controlados"
        Me.gbObjetoControlado.ResumeLayout(False)
        Me.tableobjeto.ResumeLayout(False)
        Me.tableobjeto.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.MenuOpciones.ResumeLayout(False)
        Me.MenuOpciones.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuMaestro As Plantilla.MenuMaestro
    Friend WithEvents gbObjetoControlado As System.Windows.Forms.GroupBox
    Friend WithEvents tableobjeto As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents chkTodas As System.Windows.Forms.CheckBox
    Friend WithEvents chkejecutar As System.Windows.Forms.CheckBox
    Friend WithEvents chkincluir As System.Windows.Forms.CheckBox
    Friend WithEvents chkmodificar As System.Windows.Forms.CheckBox
    Friend WithEvents chkeliminar As System.Windows.Forms.CheckBox
    Friend WithEvents chkActivo As System.Windows.Forms.CheckBox
    Friend WithEvents cmbsistema As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmbReflexion As System.Windows.Forms.ComboBox
    Friend WithEvents cmbEnsamblado As System.Windows.Forms.ComboBox
    Friend WithEvents txtnombre As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents chkconsultar As System.Windows.Forms.CheckBox
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Private WithEvents MenuOpciones As System.Windows.Forms.MenuStrip
    Friend WithEvents OpcionesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmAsignarAcceso As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AsignarAccesoAToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
