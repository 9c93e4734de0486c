<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVentanaPrincipal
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVentanaPrincipal))
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.lblNombreUsuario = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblNombreEquipo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblNombreServidor = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblInventarioForaneo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tsplblFechaHora = New System.Windows.Forms.ToolStripStatusLabel()
        Me.mstpAccesoDirecto = New System.Windows.Forms.MenuStrip()
        Me.mstpClientes = New System.Windows.Forms.ToolStripMenuItem()
        Me.mstpProductos = New System.Windows.Forms.ToolStripMenuItem()
        Me.mstpProveedores = New System.Windows.Forms.ToolStripMenuItem()
        Me.mstpFacturar = New System.Windows.Forms.ToolStripMenuItem()
        Me.mstpComprar = New System.Windows.Forms.ToolStripMenuItem()
        Me.mstpRecepcion = New System.Windows.Forms.ToolStripMenuItem()
        Me.mstpAperturarCaja = New System.Windows.Forms.ToolStripMenuItem()
        Me.mstpCuadreCaja = New System.Windows.Forms.ToolStripMenuItem()
        Me.mstpCerrarCaja = New System.Windows.Forms.ToolStripMenuItem()
        Me.mstpSesion = New System.Windows.Forms.ToolStripMenuItem()
        Me.BloquearSesionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.smtpCerrarSesion = New System.Windows.Forms.ToolStripMenuItem()
        Me.mstpSalir = New System.Windows.Forms.ToolStripMenuItem()
        Me.tstpMenuPrincipal = New System.Windows.Forms.MenuStrip()
        Me.tmrFechaHora = New System.Windows.Forms.Timer(Me.components)
        Me.tmrConsultaActInventario = New System.Windows.Forms.Timer(Me.components)
        Me.imgAmarillo = New System.Windows.Forms.PictureBox()
        Me.imgRojo = New System.Windows.Forms.PictureBox()
        Me.imgVerde = New System.Windows.Forms.PictureBox()
        Me.StatusStrip1.SuspendLayout()
        Me.mstpAccesoDirecto.SuspendLayout()
        CType(Me.imgAmarillo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRojo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgVerde, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(152, 22)
        Me.ToolStripMenuItem7.Text = "D"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(183, 22)
        Me.ToolStripMenuItem5.Text = "ToolStripMenuItem5"
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(183, 22)
        Me.ToolStripMenuItem6.Text = "ToolStripMenuItem6"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.AutoSize = False
        Me.StatusStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lblNombreUsuario, Me.lblNombreEquipo, Me.lblNombreServidor, Me.lblInventarioForaneo, Me.tsplblFechaHora})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 516)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1237, 41)
        Me.StatusStrip1.TabIndex = 15
        '
        'lblNombreUsuario
        '
        Me.lblNombreUsuario.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.lblNombreUsuario.Image = CType(resources.GetObject("lblNombreUsuario.Image"), System.Drawing.Image)
        Me.lblNombreUsuario.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.lblNombreUsuario.Name = "lblNombreUsuario"
        Me.lblNombreUsuario.Size = New System.Drawing.Size(80, 36)
        Me.lblNombreUsuario.Text = "Prueba"
        Me.lblNombreUsuario.ToolTipText = "Nombre del Usuario Activo"
        '
        'lblNombreEquipo
        '
        Me.lblNombreEquipo.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.lblNombreEquipo.Image = CType(resources.GetObject("lblNombreEquipo.Image"), System.Drawing.Image)
        Me.lblNombreEquipo.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.lblNombreEquipo.Name = "lblNombreEquipo"
        Me.lblNombreEquipo.Size = New System.Drawing.Size(128, 36)
        Me.lblNombreEquipo.Text = "Mi Computador"
        Me.lblNombreEquipo.ToolTipText = "Nombre de la Estación de Trabajo Actual"
        '
        'lblNombreServidor
        '
        Me.lblNombreServidor.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.lblNombreServidor.Image = CType(resources.GetObject("lblNombreServidor.Image"), System.Drawing.Image)
        Me.lblNombreServidor.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.lblNombreServidor.Name = "lblNombreServidor"
        Me.lblNombreServidor.Size = New System.Drawing.Size(279, 36)
        Me.lblNombreServidor.Text = "Servidor:NombreServidor\NombrebaseDatos"
        Me.lblNombreServidor.ToolTipText = "Nombre del Servidor Actual Donde se Hospeda la Base de Datos"
        '
        'lblInventarioForaneo
        '
        Me.lblInventarioForaneo.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.lblInventarioForaneo.Image = CType(resources.GetObject("lblInventarioForaneo.Image"), System.Drawing.Image)
        Me.lblInventarioForaneo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblInventarioForaneo.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.lblInventarioForaneo.IsLink = True
        Me.lblInventarioForaneo.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.lblInventarioForaneo.LinkColor = System.Drawing.Color.Black
        Me.lblInventarioForaneo.Name = "lblInventarioForaneo"
        Me.lblInventarioForaneo.Size = New System.Drawing.Size(161, 36)
        Me.lblInventarioForaneo.Text = "Inventario Actualizado"
        Me.lblInventarioForaneo.ToolTipText = "Informacion del Estado Actual de los Inventarios Foraneos"
        '
        'tsplblFechaHora
        '
        Me.tsplblFechaHora.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.tsplblFechaHora.Image = CType(resources.GetObject("tsplblFechaHora.Image"), System.Drawing.Image)
        Me.tsplblFechaHora.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsplblFechaHora.Name = "tsplblFechaHora"
        Me.tsplblFechaHora.Size = New System.Drawing.Size(173, 36)
        Me.tsplblFechaHora.Text = "01/01/2000 12:00:00 P.M."
        Me.tsplblFechaHora.TextDirection = System.Windows.Forms.ToolStripTextDirection.Horizontal
        '
        'mstpAccesoDirecto
        '
        Me.mstpAccesoDirecto.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.mstpAccesoDirecto.GripStyle = System.Windows.Forms.ToolStripGripStyle.Visible
        Me.mstpAccesoDirecto.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.mstpAccesoDirecto.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mstpClientes, Me.mstpProductos, Me.mstpProveedores, Me.mstpFacturar, Me.mstpComprar, Me.mstpRecepcion, Me.mstpAperturarCaja, Me.mstpCuadreCaja, Me.mstpCerrarCaja, Me.mstpSesion, Me.mstpSalir})
        Me.mstpAccesoDirecto.Location = New System.Drawing.Point(0, 24)
        Me.mstpAccesoDirecto.Name = "mstpAccesoDirecto"
        Me.mstpAccesoDirecto.Size = New System.Drawing.Size(1237, 55)
        Me.mstpAccesoDirecto.TabIndex = 18
        Me.mstpAccesoDirecto.Text = "MenuStrip1"
        '
        'mstpClientes
        '
        Me.mstpClientes.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.mstpClientes.ForeColor = System.Drawing.Color.Black
        Me.mstpClientes.Image = CType(resources.GetObject("mstpClientes.Image"), System.Drawing.Image)
        Me.mstpClientes.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.mstpClientes.Name = "mstpClientes"
        Me.mstpClientes.Size = New System.Drawing.Size(61, 51)
        Me.mstpClientes.Text = "Clientes"
        Me.mstpClientes.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'mstpProductos
        '
        Me.mstpProductos.Image = CType(resources.GetObject("mstpProductos.Image"), System.Drawing.Image)
        Me.mstpProductos.Name = "mstpProductos"
        Me.mstpProductos.Size = New System.Drawing.Size(73, 51)
        Me.mstpProductos.Text = "Productos"
        Me.mstpProductos.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'mstpProveedores
        '
        Me.mstpProveedores.Image = CType(resources.GetObject("mstpProveedores.Image"), System.Drawing.Image)
        Me.mstpProveedores.Name = "mstpProveedores"
        Me.mstpProveedores.Size = New System.Drawing.Size(84, 51)
        Me.mstpProveedores.Text = "Proveedores"
        Me.mstpProveedores.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'mstpFacturar
        '
        Me.mstpFacturar.Image = CType(resources.GetObject("mstpFacturar.Image"), System.Drawing.Image)
        Me.mstpFacturar.Name = "mstpFacturar"
        Me.mstpFacturar.Size = New System.Drawing.Size(53, 51)
        Me.mstpFacturar.Text = "Ventas"
        Me.mstpFacturar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'mstpComprar
        '
        Me.mstpComprar.Image = CType(resources.GetObject("mstpComprar.Image"), System.Drawing.Image)
        Me.mstpComprar.Name = "mstpComprar"
        Me.mstpComprar.Size = New System.Drawing.Size(103, 51)
        Me.mstpComprar.Text = "Orden Compras"
        Me.mstpComprar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'mstpRecepcion
        '
        Me.mstpRecepcion.Image = CType(resources.GetObject("mstpRecepcion.Image"), System.Drawing.Image)
        Me.mstpRecepcion.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.mstpRecepcion.Name = "mstpRecepcion"
        Me.mstpRecepcion.Size = New System.Drawing.Size(132, 51)
        Me.mstpRecepcion.Text = "Recepción Mercancia"
        Me.mstpRecepcion.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.mstpRecepcion.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'mstpAperturarCaja
        '
        Me.mstpAperturarCaja.Image = CType(resources.GetObject("mstpAperturarCaja.Image"), System.Drawing.Image)
        Me.mstpAperturarCaja.Name = "mstpAperturarCaja"
        Me.mstpAperturarCaja.Size = New System.Drawing.Size(95, 51)
        Me.mstpAperturarCaja.Text = "Aperturar Caja"
        Me.mstpAperturarCaja.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'mstpCuadreCaja
        '
        Me.mstpCuadreCaja.Image = CType(resources.GetObject("mstpCuadreCaja.Image"), System.Drawing.Image)
        Me.mstpCuadreCaja.Name = "mstpCuadreCaja"
        Me.mstpCuadreCaja.Size = New System.Drawing.Size(83, 51)
        Me.mstpCuadreCaja.Text = "Cuadre Caja"
        Me.mstpCuadreCaja.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'mstpCerrarCaja
        '
        Me.mstpCerrarCaja.Image = CType(resources.GetObject("mstpCerrarCaja.Image"), System.Drawing.Image)
        Me.mstpCerrarCaja.Name = "mstpCerrarCaja"
        Me.mstpCerrarCaja.Size = New System.Drawing.Size(84, 51)
        Me.mstpCerrarCaja.Text = "Cierre Diario"
        Me.mstpCerrarCaja.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'mstpSesion
        '
        Me.mstpSesion.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BloquearSesionToolStripMenuItem, Me.smtpCerrarSesion})
        Me.mstpSesion.Image = CType(resources.GetObject("mstpSesion.Image"), System.Drawing.Image)
        Me.mstpSesion.Name = "mstpSesion"
        Me.mstpSesion.Size = New System.Drawing.Size(53, 51)
        Me.mstpSesion.Text = "Sesión"
        Me.mstpSesion.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'BloquearSesionToolStripMenuItem
        '
        Me.BloquearSesionToolStripMenuItem.Image = CType(resources.GetObject("BloquearSesionToolStripMenuItem.Image"), System.Drawing.Image)
        Me.BloquearSesionToolStripMenuItem.Name = "BloquearSesionToolStripMenuItem"
        Me.BloquearSesionToolStripMenuItem.Size = New System.Drawing.Size(121, 22)
        Me.BloquearSesionToolStripMenuItem.Text = "Bloquear"
        '
        'smtpCerrarSesion
        '
        Me.smtpCerrarSesion.Image = CType(resources.GetObject("smtpCerrarSesion.Image"), System.Drawing.Image)
        Me.smtpCerrarSesion.Name = "smtpCerrarSesion"
        Me.smtpCerrarSesion.Size = New System.Drawing.Size(121, 22)
        Me.smtpCerrarSesion.Text = "Cerrar"
        '
        'mstpSalir
        '
        Me.mstpSalir.Image = CType(resources.GetObject("mstpSalir.Image"), System.Drawing.Image)
        Me.mstpSalir.Name = "mstpSalir"
        Me.mstpSalir.Size = New System.Drawing.Size(44, 51)
        Me.mstpSalir.Text = "Salir"
        Me.mstpSalir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tstpMenuPrincipal
        '
        Me.tstpMenuPrincipal.AllowMerge = False
        Me.tstpMenuPrincipal.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.tstpMenuPrincipal.Location = New System.Drawing.Point(0, 0)
        Me.tstpMenuPrincipal.Name = "tstpMenuPrincipal"
        Me.tstpMenuPrincipal.Padding = New System.Windows.Forms.Padding(2)
        Me.tstpMenuPrincipal.Size = New System.Drawing.Size(1237, 24)
        Me.tstpMenuPrincipal.Stretch = False
        Me.tstpMenuPrincipal.TabIndex = 20
        Me.tstpMenuPrincipal.Text = "MenuStrip1"
        '
        'tmrFechaHora
        '
        Me.tmrFechaHora.Interval = 1000
        '
        'tmrConsultaActInventario
        '
        Me.tmrConsultaActInventario.Interval = 60000
        '
        'imgAmarillo
        '
        Me.imgAmarillo.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.imgAmarillo.Image = CType(resources.GetObject("imgAmarillo.Image"), System.Drawing.Image)
        Me.imgAmarillo.Location = New System.Drawing.Point(527, 478)
        Me.imgAmarillo.Name = "imgAmarillo"
        Me.imgAmarillo.Size = New System.Drawing.Size(33, 35)
        Me.imgAmarillo.TabIndex = 22
        Me.imgAmarillo.TabStop = False
        Me.imgAmarillo.Visible = False
        '
        'imgRojo
        '
        Me.imgRojo.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.imgRojo.Image = CType(resources.GetObject("imgRojo.Image"), System.Drawing.Image)
        Me.imgRojo.Location = New System.Drawing.Point(488, 478)
        Me.imgRojo.Name = "imgRojo"
        Me.imgRojo.Size = New System.Drawing.Size(33, 35)
        Me.imgRojo.TabIndex = 23
        Me.imgRojo.TabStop = False
        Me.imgRojo.Visible = False
        '
        'imgVerde
        '
        Me.imgVerde.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.imgVerde.Image = CType(resources.GetObject("imgVerde.Image"), System.Drawing.Image)
        Me.imgVerde.Location = New System.Drawing.Point(566, 478)
        Me.imgVerde.Name = "imgVerde"
        Me.imgVerde.Size = New System.Drawing.Size(33, 35)
        Me.imgVerde.TabIndex = 24
        Me.imgVerde.TabStop = False
        Me.imgVerde.Visible = False
        '
        'frmVentanaPrincipal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoSize = False
        Me.BackColor = System.Drawing.Color.LightGray
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1237, 557)
        Me.Controls.Add(Me.imgVerde)
        Me.Controls.Add(Me.imgRojo)
        Me.Controls.Add(Me.imgAmarillo)
        Me.Controls.Add(Me.mstpAccesoDirecto)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.tstpMenuPrincipal)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Sizable
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.Name = "frmVentanaPrincipal"
        Me.ShowIcon = True
        Me.ShowInTaskbar = True
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Sistema de Farmacia"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.mstpAccesoDirecto.ResumeLayout(False)
        Me.mstpAccesoDirecto.PerformLayout()
        CType(Me.imgAmarillo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRojo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgVerde, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStripMenuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents lblNombreUsuario As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblNombreServidor As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents mstpAccesoDirecto As System.Windows.Forms.MenuStrip
    Friend WithEvents mstpClientes As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mstpProductos As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mstpProveedores As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mstpFacturar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mstpComprar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mstpCerrarCaja As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mstpSalir As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblNombreEquipo As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tstpMenuPrincipal As System.Windows.Forms.MenuStrip
    Friend WithEvents mstpAperturarCaja As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mstpSesion As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BloquearSesionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smtpCerrarSesion As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mstpCuadreCaja As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsplblFechaHora As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tmrFechaHora As System.Windows.Forms.Timer
    Friend WithEvents lblInventarioForaneo As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tmrConsultaActInventario As System.Windows.Forms.Timer
    Friend WithEvents imgAmarillo As System.Windows.Forms.PictureBox
    Friend WithEvents imgRojo As System.Windows.Forms.PictureBox
    Friend WithEvents imgVerde As System.Windows.Forms.PictureBox
    Friend WithEvents mstpRecepcion As System.Windows.Forms.ToolStripMenuItem
End Class
