<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmMensaje
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMensaje))
        Me.pbMensaje = New System.Windows.Forms.PictureBox()
        Me.lblTituloMensaje = New System.Windows.Forms.Label()
        Me.lblMensaje = New System.Windows.Forms.Label()
        Me.pbImpresoraFiscal = New System.Windows.Forms.PictureBox()
        Me.pbEspera = New System.Windows.Forms.PictureBox()
        Me.TmrMensaje = New System.Windows.Forms.Timer(Me.components)
        CType(Me.pbMensaje, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbImpresoraFiscal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbEspera, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pbMensaje
        '
        Me.pbMensaje.Image = CType(resources.GetObject("pbMensaje.Image"), System.Drawing.Image)
        Me.pbMensaje.InitialImage = CType(resources.GetObject("pbMensaje.InitialImage"), System.Drawing.Image)
        Me.pbMensaje.Location = New System.Drawing.Point(12, 12)
        Me.pbMensaje.Name = "pbMensaje"
        Me.pbMensaje.Size = New System.Drawing.Size(64, 64)
        Me.pbMensaje.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pbMensaje.TabIndex = 0
        Me.pbMensaje.TabStop = False
        '
        'lblTituloMensaje
        '
        Me.lblTituloMensaje.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTituloMensaje.Location = New System.Drawing.Point(82, 9)
        Me.lblTituloMensaje.Name = "lblTituloMensaje"
        Me.lblTituloMensaje.Size = New System.Drawing.Size(396, 23)
        Me.lblTituloMensaje.TabIndex = 1
        Me.lblTituloMensaje.Text = "Espere Por Favor."
        '
        'lblMensaje
        '
        Me.lblMensaje.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblMensaje.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMensaje.Location = New System.Drawing.Point(98, 32)
        Me.lblMensaje.Margin = New System.Windows.Forms.Padding(3, 2, 3, 0)
        Me.lblMensaje.Name = "lblMensaje"
        Me.lblMensaje.Size = New System.Drawing.Size(380, 28)
        Me.lblMensaje.TabIndex = 2
        Me.lblMensaje.Text = "Conectado con la Impresora Fiscal."
        Me.lblMensaje.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pbImpresoraFiscal
        '
        Me.pbImpresoraFiscal.Image = CType(resources.GetObject("pbImpresoraFiscal.Image"), System.Drawing.Image)
        Me.pbImpresoraFiscal.InitialImage = CType(resources.GetObject("pbImpresoraFiscal.InitialImage"), System.Drawing.Image)
        Me.pbImpresoraFiscal.Location = New System.Drawing.Point(428, 9)
        Me.pbImpresoraFiscal.Name = "pbImpresoraFiscal"
        Me.pbImpresoraFiscal.Size = New System.Drawing.Size(64, 64)
        Me.pbImpresoraFiscal.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pbImpresoraFiscal.TabIndex = 4
        Me.pbImpresoraFiscal.TabStop = False
        Me.pbImpresoraFiscal.Visible = False
        '
        'pbEspera
        '
        Me.pbEspera.Image = CType(resources.GetObject("pbEspera.Image"), System.Drawing.Image)
        Me.pbEspera.InitialImage = CType(resources.GetObject("pbEspera.InitialImage"), System.Drawing.Image)
        Me.pbEspera.Location = New System.Drawing.Point(358, 9)
        Me.pbEspera.Name = "pbEspera"
        Me.pbEspera.Size = New System.Drawing.Size(64, 64)
        Me.pbEspera.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbEspera.TabIndex = 5
        Me.pbEspera.TabStop = False
        Me.pbEspera.Visible = False
        '
        'TmrMensaje
        '
        Me.TmrMensaje.Interval = 4000
        '
        'frmMensaje
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(490, 90)
        Me.ControlBox = False
        Me.Controls.Add(Me.pbEspera)
        Me.Controls.Add(Me.pbImpresoraFiscal)
        Me.Controls.Add(Me.lblMensaje)
        Me.Controls.Add(Me.lblTituloMensaje)
        Me.Controls.Add(Me.pbMensaje)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMensaje"
        Me.Opacity = 0.9R
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = " "
        CType(Me.pbMensaje, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbImpresoraFiscal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbEspera, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents pbMensaje As PictureBox
    Friend WithEvents lblTituloMensaje As Label
    Friend WithEvents pbImpresoraFiscal As PictureBox
    Friend WithEvents pbEspera As PictureBox
    Friend WithEvents TmrMensaje As Timer
    Public WithEvents lblMensaje As Label
End Class
