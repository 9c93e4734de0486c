' Main MDI window of the application. It hides itself at load and shows a login dialog; when that
' dialog raises its session-start event, it builds the main menu from the option tree, applies
' per-form permission checks to the menu and the shortcut bar, fills the status labels and becomes
' visible. Menu leaves open their forms by reflection from an assembly file next to the
' executable, while shortcut buttons create known forms directly. Both routes first ask
' FormularioEstaCargado, so an already open form type is brought to the front instead of being
' opened again. Session lock, logout and exit reuse the same login dialog field, and the status
' bar shows user, server, clock and how recent the foreign supplier inventory is.
Imports System.Threading.Thread
Imports System.IO
Imports Presentacion.Plantilla
Imports Presentacion.Plantilla.FrmPlantilla
Imports EntidadNegocio
Imports LogicaNegocio
Imports System.Reflection
Imports System.Windows.Forms.ToolStripMenuItem
Imports Presentacion.RALBETO
Imports EntidadNegocio.RALBETO
Imports EntidadNegocio.MMS
Imports EntidadNegocio.General
Imports Presentacion.MMS
Imports LogicaNegocio.MMS
Imports EntidadNegocio.CMS
Imports LogicaNegocio.CMS
Imports EntidadNegocio.SDS
Imports LogicaNegocio.SDS
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports Presentacion.Plantilla.Reporte

Public Class frmVentanaPrincipal

    Inherits FrmPlantilla

#Region ""


    ''' <summary>
    ''' Carga el menu principal con sus opciones
    ''' </summary>
    ''' <param name="opciones">Menu principal</param>
    Private Sub CargarMenuPrincipal(ByVal opciones As OpcionMenu)
        '***************************************************
        '* Parametros
        '* OpcionMenu.-Menu Principal
        '***************************************************
        If opciones IsNot Nothing Then
            ' The Try wraps the whole loop, so one failing option stops the remaining ones from
            ' loading; items already added stay on the strip.
            Try
                For Each opcion As OpcionMenu In opciones.Items
                    Dim nodo As New ToolStripMenuItem
                    nodo.Text = opcion.Texto
                    nodo.Name = opcion.NombreVentana
                    nodo.Tag = opcion.Ensamblado
                    ' Top-level items start hidden. A branch becomes visible only when
                    ' VerificarNodo is reached from an allowed descendant, and a leaf only through
                    ' its own check below.
                    nodo.Visible = False
                    ' Added to the strip before recursing. A top-level item has no OwnerItem, so
                    ' the upward walk in VerificarNodo stops here.
                    Me.tstpMenuPrincipal.Items.Add(nodo)
                    If opcion.Items.Count > 0 Then
                        CargarOpcionesMenu(nodo, opcion)
                    Else
                        ' Only leaves get the "window%option" name that tstpMenuPrincipal_Click
                        ' splits at the '%'. Top-level leaves set no AccessibleDescription, so
                        ' their forms are created without constructor arguments.
                        nodo.Name = opcion.NombreVentana & "%" & opcion.Opcion
                        ' The permission key is the assembly file name followed directly by the
                        ' window name, the same shape as the keys in
                        ' VerificarSeguridadBarratareas, e.g. "Presentacion.MMS.dll" plus
                        ' "Presentacion.MMS.frmProveedor".
                        nodo.Visible = Me.VerificarSeguridadNivel1(opcion.Ensamblado & opcion.NombreVentana)
                        AddHandler nodo.Click, AddressOf tstpMenuPrincipal_Click
                    End If
                Next
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Carga los nodos del menu principal
    ''' </summary>
    ''' <param name="nodoPadre">Nodo inicial del menu principal</param>
    ''' <param name="opciones">Items del menu principal</param>
    Private Sub CargarOpcionesMenu(ByVal nodoPadre As System.Windows.Forms.ToolStripMenuItem, ByVal opciones As OpcionMenu)
        ' Recursive: each nested option becomes a drop-down item of nodoPadre, and options with
        ' their own items recurse with the new node as parent.
        If opciones IsNot Nothing Then
            Try
                For Each opcion As OpcionMenu In opciones.Items
                    Dim nodo As New ToolStripMenuItem
                    nodo.Text = opcion.Texto
                    ' Every nested node, branch or leaf, gets the "window%option" name; only
                    ' leaves get a click handler, so the name of a branch is never split.
                    nodo.Name = opcion.NombreVentana & "%" & opcion.Opcion
                    nodo.Tag = opcion.Ensamblado
                    ' The argument the form's constructor takes, if any (see tstpMenuPrincipal_Click).
                    nodo.AccessibleDescription = opcion.Argumento
                    nodo.Visible = False
                    ' An allowed node is shown together with its whole ancestor chain. A submenu
                    ' therefore appears when it or any descendant passes the check, even if its
                    ' own check fails.
                    If Me.VerificarSeguridadNivel1(opcion.Ensamblado & opcion.NombreVentana) Then
                        nodo.Visible = True
                        VerificarNodo(nodoPadre)
                    End If
                    ' Added before the recursive call so that, in the deeper level, this node is
                    ' the OwnerItem that VerificarNodo walks through.
                    nodoPadre.DropDownItems.Add(nodo)
                    If opcion.Items.Count > 0 Then
                        CargarOpcionesMenu(nodo, opcion)
                    Else
                        AddHandler nodo.Click, AddressOf tstpMenuPrincipal_Click
                    End If
                Next
            Catch Ex As Exception
                MessageBox.Show(Ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Walks up through OwnerItem, making each ancestor visible, until it reaches a top-level item
    ''' whose OwnerItem is Nothing.
    ''' </summary>
    Private Sub VerificarNodo(ByVal nodopadre As ToolStripMenuItem)
        If Not IsNothing(nodopadre) Then
            nodopadre.Visible = True
            VerificarNodo(nodopadre.OwnerItem)
        End If
    End Sub

    Private Sub mstpProductos_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mstpProductos.Click
        Try
            ' Each shortcut button opens its form only when no child has that full type name;
            ' otherwise FormularioEstaCargado has already brought the open one to the front.
            If (Not FormularioEstaCargado("Presentacion.MMS.frmFichaProducto")) Then
                Dim frmProductos As New Presentacion.MMS.FrmFichaProducto
                frmProductos.MdiParent = Me
                frmProductos.Show()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

    Private Sub mstpComprar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mstpComprar.Click
        Try
            If (Not FormularioEstaCargado("Presentacion.MMS.frmOrdenCompra2")) Then
                Dim frmComprar As New frmOrdenCompra2
                frmComprar.MdiParent = Me
                frmComprar.Show()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub mstpSalir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mstpSalir.Click
        ' Closing goes through frmVentanaPrincipal_FormClosing, which can still cancel it.
        Me.Close()
    End Sub

#Region "Eventos Load"

    Private Sub mstpFacturar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mstpFacturar.Click
        Try
            If (Not FormularioEstaCargado("Presentacion.SDS.frmPuntoVentaNew")) Then
                Dim frmfacturar As New Presentacion.SDS.frmPuntoVentaNew(Nothing, Nothing, EnumTipos.TipoModoPuntodeVenta.TipoVenta)
                frmfacturar.MdiParent = Me
                frmfacturar.Show()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub mstpClientes_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mstpClientes.Click
        Try
            If (Not FormularioEstaCargado("Presentacion.FMS.frmCliente")) Then
                Dim frmclientes As New Presentacion.FMS.frmCliente
                frmclientes.MdiParent = Me
                frmclientes.Show()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub mstpProveedores_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mstpProveedores.Click
        Try
            If (Not FormularioEstaCargado("Presentacion.MMS.frmProveedor")) Then
                Dim frmproveedor As New Presentacion.MMS.frmProveedor
                frmproveedor.MdiParent = Me
                frmproveedor.Show()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub frmVentanaPrincipal_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Reading the first MDI child throws when none is open. If one exists, closing is
            ' refused; the Catch branch is the path for "no child windows".
            Dim m As String = Me.MdiChildren(0).Name
            MessageBox.Show("Debe Cerrar Todas las Ventanas.!", "Salir", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            e.Cancel = True
        Catch Ex As Exception
            ' With no child windows open, only an explicit No cancels the close.
            If (MessageBox.Show("Desea Salir del Sistema.?", "Salir", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No) Then
                e.Cancel = True
            End If
        End Try
    End Sub

    Private WithEvents _frmlogin As frmLogin
    Private WithEvents _frmalert As frmAlert

    Private Sub frmVentanaPrincipal_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            Me.HelpTopicID = 1
            ' The window stays hidden until the login dialog raises InciarSesion, which builds the
            ' menu and sets Visible at its end.
            Visible = False
            _frmlogin = New frmLogin
            ' ShowDialog blocks until the login closes. Its CerraPrograma and InciarSesion events
            ' reach the handlers below through the WithEvents field while it is open.
            _frmlogin.ShowDialog()
            _frmlogin.Dispose()
            _frmlogin = Nothing
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub _frmlogin_CerraPrograma() Handles _frmlogin.CerraPrograma
        End
    End Sub

    Private Sub _frmlogin_InciarSesion() Handles _frmlogin.InciarSesion
        Try
            Dim o As New NodoMenu
            ' Menu first, then the shortcut bar, labels and configuration. The window is shown
            ' only after all of them, and an exception in any step leaves it hidden.
            CargarMenuPrincipal(Opciones)
            Me.VerificarSeguridadBarratareas()
            Me.lblNombreUsuario.Text = Configuracion.Usuario.Nombre
            ' Server and database are joined with a backslash and upper-cased, e.g. "srv1" and
            ' "ventas" give "SRV1\VENTAS".
            lblNombreServidor.Text = UCase(Configuracion.NombreServidor & "\" & Configuracion.NombreBaseDato)
            Me.CargarConfiguracion()
            lblNombreEquipo.Text = My.Computer.Name
            Me.Visible = True

        Catch Ex As Exception
            MessageBox.Show(Ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub CargarConfiguracion()
        Try
            ' Replaces the shared configuration list. On failure the message is shown and the
            ' previous list stays.
            Configuracion.ListaConfiguracion = New CtrlDetalleConfiguracion().ObtenerItems()
        Catch Ex As Exception
            MessageBox.Show(Ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Reached both from the strip's own Click, whose sender is the strip and fails the type test,
    ''' and from the leaf handlers added while loading, whose sender is the item.
    ''' </summary>
    Private Sub tstpMenuPrincipal_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tstpMenuPrincipal.Click
        Dim ensambladoReflejado As Assembly
        Dim NombreFormulario As String
        Try
            If (TypeOf sender Is ToolStripMenuItem) Then
                Dim nodo As ToolStripMenuItem = CType(sender, ToolStripMenuItem)
                ' InStr is 1-based, so its result minus one is the length before the '%'. For
                ' "Pres.frmX%7" InStr gives 10, which yields "Pres.frmX" here and "7" at the later
                ' Substring. A name without '%' gives InStr 0 and a negative length, which throws.
                NombreFormulario = nodo.Name.Substring(0, InStr(nodo.Name, "%") - 1)
                If (Not nodo Is Nothing AndAlso Not String.IsNullOrEmpty(NombreFormulario)) Then
                    If (String.IsNullOrEmpty(nodo.Tag)) Then Throw New Exception("No se especificó el ensamblando para el formulario " & NombreFormulario)
                    ' The Tag holds only a file name, resolved against the folder of the
                    ' executable.
                    Dim rutaensamblado As String = Application.StartupPath & "\" & CStr(nodo.Tag)
                    If (Not File.Exists(rutaensamblado)) Then Throw New Exception("No se encontró el ensamblado " & rutaensamblado)
                    'cargamos el ensamblado de la pantalla
                    ensambladoReflejado = Assembly.LoadFrom(rutaensamblado)
                    If (Not FormularioEstaCargado(NombreFormulario)) Then
                        ' The text after the '%' is stored in claveFormulario before the form is
                        ' created.
                        claveFormulario = (nodo.Name.Substring(InStr(nodo.Name, "%")))
                        ' The name must be the form's full type name, including its namespace. If
                        ' the type is not found, CreateInstance returns Nothing and the next line
                        ' throws.
                        ' An option with an argument hands it to the form's constructor, as
                        ' frmVentanaPrincipal2 opens frmCuentas with "C" or "V".
                        Dim argumentos As Object() = If(String.IsNullOrEmpty(nodo.AccessibleDescription), Nothing, New Object() {nodo.AccessibleDescription})
                        ' ignoreCase is False, so the stored name must match the type's case
                        ' exactly. A type that does not derive from FrmPlantilla fails this cast.
                        Dim frm As FrmPlantilla = CType(ensambladoReflejado.CreateInstance(NombreFormulario, False, BindingFlags.Default, Nothing, argumentos, Nothing, Nothing), FrmPlantilla)
                        frm.MdiParent = Me
                        frm.Show()
                    Else
                        MessageBox.Show("El Formulario ya Esta Cargado.", "Seguridad", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                End If
            End If
        Catch ex As Exception
            ' Every failure on this path (missing Tag or file, bad name, unknown type, a
            ' constructor error) ends in the same "Acceso Denegado" message, without the exception
            ' text.
            MessageBox.Show("Acceso Denegado.", "Seguridad", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Compares full type names with ordinal, case-sensitive equality. Finding a match also brings
    ''' that child to the front, so callers need not do it themselves.
    ''' </summary>
    Private Function FormularioEstaCargado(ByVal NombreFormulario As String) As Boolean
        Dim Resultado As Boolean = False
        For i As Integer = 0 To Me.MdiChildren.Length - 1
            If (Me.MdiChildren(i).GetType.UnderlyingSystemType.FullName = NombreFormulario) Then
                Me.MdiChildren(i).BringToFront()
                Resultado = True
                Return Resultado
            End If
        Next
        Return Resultado
    End Function

#End Region

    Private Sub mstpAperturarCaja_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mstpAperturarCaja.Click
        Try
            If (Not FormularioEstaCargado("Presentacion.SDS.frmAperturaCaja")) Then
                Dim frmAperturarCaja As New Presentacion.SDS.frmAperturaCaja
                frmAperturarCaja.MdiParent = Me
                frmAperturarCaja.Show()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub mstpCerrarCaja_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mstpCerrarCaja.Click
        Try
            If (Not FormularioEstaCargado("Presentacion.SDS.frmCierreCaja")) Then
                Dim frmCierreCaja As New Presentacion.SDS.frmCierreCaja
                frmCierreCaja.MdiParent = Me
                frmCierreCaja.Show()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub frmVentanaPrincipal_MdiChildActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MdiChildActivate
        ' When multiple windows are not allowed, both menus disappear while a child is active and
        ' return once none is. This way a second form cannot be opened from them.
        If Not Configuracion.PermiteMultiplesVentanas Then
            If Not IsNothing(ActiveMdiChild) Then
                Me.tstpMenuPrincipal.Visible = False
                Me.mstpAccesoDirecto.Visible = False
            Else
                Me.tstpMenuPrincipal.Visible = True
                Me.mstpAccesoDirecto.Visible = True
            End If
            Me.Refresh()
        Else
            Me.tstpMenuPrincipal.Visible = True
            Me.mstpAccesoDirecto.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Under Mono the window, active again (a message box closed), hands the focus to the active
    ''' child window itself, so the child's control loses it (a grid ends the edit of its cell);
    ''' the focus goes back to that control, or to the grid whose cell it edited, as .NET keeps it.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As Message)
        ' &H6 is the Windows WM_ACTIVATE message. A nonzero WParam means the window is being
        ' activated, and the child's focused control is captured before the base handler moves the
        ' focus.
        Dim previo As Control = If(m.Msg = &H6 AndAlso m.WParam <> IntPtr.Zero AndAlso ActiveMdiChild IsNot Nothing, ActiveMdiChild.ActiveControl, Nothing)
        ' A grid cell's editing control is replaced by its grid, since the editing control may no
        ' longer exist once the edit has ended.
        If TypeOf previo Is IDataGridViewEditingControl Then previo = CType(previo, IDataGridViewEditingControl).EditingControlDataGridView
        MyBase.WndProc(m)
        ' Focus is restored only if the control can still take it and the base handler did not
        ' already leave it there.
        If previo IsNot Nothing AndAlso previo.CanFocus AndAlso Not previo.Focused Then previo.Focus()
    End Sub

    Private Sub mstpCerrarSesion_Click(sender As System.Object, e As System.EventArgs) Handles mstpSesion.Click

    End Sub

    Private Sub mstpAccesoDirecto_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles mstpAccesoDirecto.ItemClicked

    End Sub

    Private Sub BloquearSesionToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BloquearSesionToolStripMenuItem.Click
        ' Locking keeps the open child windows and the menu. The login is shown again with the
        ' current user's login passed to it.
        If MessageBox.Show("Desea Bloquear la Sesión.?", "Sesión de Usuario", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            ' Assigning the WithEvents field connects the new dialog's events to the handlers
            ' above, so a successful unlock runs _frmlogin_InciarSesion again.
            _frmlogin = New frmLogin(Configuracion.Usuario.Login)
            _frmlogin.ShowDialog()
            _frmlogin.Dispose()
            _frmlogin = Nothing
        End If
    End Sub

    Private Sub smtpCerrarSesion_Click(sender As Object, e As EventArgs) Handles smtpCerrarSesion.Click

        Try
            ' Same test as in FormClosing: if any child window exists, logout is refused and the
            ' Catch branch is skipped.
            Dim m As String = Me.MdiChildren(0).Name
            MessageBox.Show("Debe Cerrar Todas las Ventanas.!", "Salir", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        Catch Ex As Exception
            If (MessageBox.Show("Desea Cerrar la Sesión.?", "Sesión de Usuario", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes) Then
                Dim aperturaanterior As AperturaCaja
                Dim cajaActual As Caja
                Dim logicacaja As New CtrlCaja
                Dim logicaapertura As New CtrlAperturaCaja
                ' The cash register is looked up by this machine's name, and its latest opening
                ' decides whether the session may end.
                cajaActual = logicacaja.ObtenerCajaPorEstacion(My.Computer.Name)
                aperturaanterior = logicaapertura.ObtenerUltimaApertura(cajaActual.NumeroCaja)
                ' "CE" allows logout and "AB" blocks it with a message; any other status does
                ' nothing.
                If (aperturaanterior.Status = "CE") Then
                    Configuracion.Usuario.Codigo = 0
                    Configuracion.Usuario.Nombre = ""

                    Visible = False
                    ' The menu items are cleared before the new login, because the next
                    ' InciarSesion adds the whole tree again.
                    ObjetosControlados.BorrarObjetoControlado()
                    Me.tstpMenuPrincipal.Items.Clear()
                    _frmlogin = New frmLogin
                    _frmlogin.ShowDialog()
                    _frmlogin.Dispose()
                    _frmlogin = Nothing
                ElseIf aperturaanterior.Status = "AB" Then
                    MessageBox.Show("La Caja Esta Abierta.! Debe realizar un cuadre de Caja", "Cuadre de Caja", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If
            End If
        End Try
    End Sub

    Private Sub mstpCuadreCaja_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mstpCuadreCaja.Click
        Try
            If (Not FormularioEstaCargado("Presentacion.FMS.frmCuadreCaja2")) Then
                ' The form gets this window's status strip as its first constructor argument.
                Dim frmcuadreCaja As New Presentacion.FMS.frmCuadreCaja2(Me.StatusStrip1, Nothing)
                frmcuadreCaja.MdiParent = Me
                frmcuadreCaja.Show()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub tmrFechaHora_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrFechaHora.Tick
        ' Now is converted to text with the current culture's date and time format.
        tsplblFechaHora.Text = Now
    End Sub

    Private Sub ValidarInventarioForaneo()
        Try
            Dim FechaActToma As Date = Nothing
            Dim IntervaloDescarga As Integer = 0
            Dim PorcPros As Integer = 0
            Dim logica As New CtrlConfiguracion
            Dim listaProv As List(Of Proveedor) = Nothing
            If Not IsNothing(listaProv) AndAlso listaProv.Count > 0 Then

                IntervaloDescarga = Configuracion.IntervaloDescargaInventario * -1
                FechaActToma = Now()
                FechaActToma = FechaActToma.AddMilliseconds(IntervaloDescarga)
                PorcPros = CInt(((listaProv.Where(Function(_pro) _pro.UltimaActualizacionInventario >= FechaActToma).Count / listaProv.Count) * 100))

                Select Case PorcPros
                    Case 100
                        Me.lblInventarioForaneo.Text = "Inventario Actualizado" & " (" & "100%" & ")"
                        Me.lblInventarioForaneo.Image = Me.imgVerde.Image
                    Case -24
                        Me.lblInventarioForaneo.Text = "Inventario Actualizado" & " (" & PorcPros & "%" & ")"
                        Me.lblInventarioForaneo.Image = Me.imgAmarillo.Image
                    Case -75
                        Me.lblInventarioForaneo.Text = "Inventario Actualizado" & " (" & PorcPros & "%" & ")"
                        Me.lblInventarioForaneo.Image = Me.imgRojo.Image
                    Case 0
                        Me.lblInventarioForaneo.Text = "Inventario Actualizado" & " (" & "0%" & ")"
                        Me.lblInventarioForaneo.Image = Me.imgRojo.Image
                End Select
            Else
                Me.lblInventarioForaneo.Text = "Inventario Actualizado" & " (" & "0%" & ")"
                Me.lblInventarioForaneo.Image = Me.imgRojo.Image
            End If
            listaProv = Nothing
        Catch ex As Exception
            Me.lblInventarioForaneo.Text = "Inventario Actualizado" & " (" & "0%" & ")"
            Me.lblInventarioForaneo.Image = Me.imgRojo.Image
        End Try
    End Sub

    Private Sub tstpMenuPrincipal_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles tstpMenuPrincipal.ItemClicked

    End Sub

    Private Sub AdvTree1_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub frmVentanaPrincipal_Shown(sender As Object, e As EventArgs) Handles Me.Shown

    End Sub


    Private Sub tmrConsultaActInventario_Tick(sender As Object, e As EventArgs) Handles tmrConsultaActInventario.Tick

    End Sub

    Private Sub VerificarSeguridadBarratareas()
        ' Each key is the assembly file name joined to the form's full type name, the same shape
        ' CargarMenuPrincipal builds, so the shortcut bar and the menu follow the same
        ' permissions.
        If Not Me.VerificarSeguridadNivel1("Presentacion.FMS.dllPresentacion.FMS.frmCliente") Then
            Me.mstpClientes.Visible = False
        Else
            Me.mstpClientes.Visible = True
        End If

        If Not Me.VerificarSeguridadNivel1("Presentacion.MMS.dllPresentacion.MMS.frmFichaProducto") Then
            Me.mstpProductos.Visible = False
        Else
            Me.mstpProductos.Visible = True
        End If

        If Not Me.VerificarSeguridadNivel1("Presentacion.MMS.dllPresentacion.MMS.frmProveedor") Then
            Me.mstpProveedores.Visible = False
        Else
            Me.mstpProveedores.Visible = True
        End If

        If Not Me.VerificarSeguridadNivel1("Presentacion.SDS.dllPresentacion.SDS.frmPuntoVentaNew") Then
            Me.mstpFacturar.Visible = False
        Else
            Me.mstpFacturar.Visible = True
        End If

        If Not Me.VerificarSeguridadNivel1("Presentacion.MMS.dllPresentacion.MMS.frmOrdenCompra2") Then
            Me.mstpComprar.Visible = False
        Else
            Me.mstpComprar.Visible = True
        End If

        If Not Me.VerificarSeguridadNivel1("Presentacion.MMS.dllPresentacion.MMS.frmRecepcionMercancia2") Then
            Me.mstpRecepcion.Visible = False
        Else
            Me.mstpRecepcion.Visible = True
        End If

        If Not Me.VerificarSeguridadNivel1("Presentacion.SDS.dllPresentacion.SDS.frmAperturaCaja") Then
            Me.mstpAperturarCaja.Visible = False
        Else
            Me.mstpAperturarCaja.Visible = True
        End If

        If Not Me.VerificarSeguridadNivel1("Presentacion.FMS.dllPresentacion.FMS.frmCuadreCaja2") Then
            Me.mstpCuadreCaja.Visible = False
        Else
            Me.mstpCuadreCaja.Visible = True
        End If


        If Not Me.VerificarSeguridadNivel1("Presentacion.SDS.dllPresentacion.SDS.frmCierreCaja") Then
            Me.mstpCerrarCaja.Visible = False
        Else
            Me.mstpCerrarCaja.Visible = True
        End If
    End Sub

    Private Sub lblInventarioForaneo_Click(sender As Object, e As EventArgs) Handles lblInventarioForaneo.Click
        Try
            ' Both label handlers swallow any exception from building or showing the supplier
            ' list, so a failed lookup shows nothing.
            MostrarProveedoresInventario()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub lblInventarioForaneo_MouseHover(sender As Object, e As EventArgs) Handles lblInventarioForaneo.MouseHover
        Try
            MostrarProveedoresInventario()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub MostrarProveedoresInventario()
        ' Only one alert window exists at a time; hovering again while it is open does nothing
        ' until _frmalert_Cerrar clears the field.
        If IsNothing(Me._frmalert) Then
            'Creamos el control y verificamos por proveedores forameos actualizados
            Dim logica As New CtrlConfiguracion
            ' This lookup runs on every hover or click, so the marks reflect the suppliers' dates
            ' at that moment.
            Dim listaProv As List(Of Proveedor) = logica.ObtenerUltimaActualizacionInventarioForaneo(0)

            Dim FechaActToma As Date = Nothing
            Dim IntervaloDescarga As Integer = 0

            ' The interval is treated as milliseconds and subtracted from the current time, e.g.
            ' 600000 marks as up to date the suppliers updated within the last 10 minutes.
            IntervaloDescarga = Configuracion.IntervaloDescargaInventario * -1
            FechaActToma = Now()
            FechaActToma = FechaActToma.AddMilliseconds(IntervaloDescarga)

            Dim lista As New List(Of Proveedor)
            ' A Nothing list would throw here; the callers' Catch blocks absorb it and no alert is
            ' shown.
            For Each pro As Proveedor In listaProv
                If pro.UltimaActualizacionInventario >= FechaActToma Then
                    pro.Seleccionado = True
                Else
                    pro.Seleccionado = False
                End If
                lista.Add(pro)
            Next

            IntervaloDescarga = Configuracion.IntervaloDescargaInventario * -1
            FechaActToma = Now()
            FechaActToma = FechaActToma.AddMilliseconds(IntervaloDescarga)

            Me._frmalert = New frmAlert(Me.StatusStrip1, Me.lblInventarioForaneo, lista)
            ' Shown modeless and owned by this window, so it stays above it while the user keeps
            ' working.
            Me._frmalert.Show(Me)
        End If
    End Sub

    Private Sub _frmalert_Cerrar() Handles _frmalert.Cerrar
        If Not IsNothing(_frmalert) Then
            ' The field is cleared after closing so that the next hover or click on the label
            ' creates a new alert.
            _frmalert.Close()
            _frmalert = Nothing
        End If
    End Sub

    Private Sub mstpRecepcion_Click(sender As Object, e As EventArgs) Handles mstpRecepcion.Click
        Try
            If (Not FormularioEstaCargado("Presentacion.MMS.frmRecepcionMercancia2")) Then
                Dim frmRecepcion As New Presentacion.MMS.frmRecepcionMercancia2
                frmRecepcion.MdiParent = Me
                frmRecepcion.Show()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
End Class
