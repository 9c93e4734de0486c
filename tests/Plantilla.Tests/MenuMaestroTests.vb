''' <summary>
''' A MenuMaestro bar on a master form, wired as the master screens wire it (frmUsuario): the
''' function keys reach the bar through TeclaPresionada, Nuevo opens a record, Guardar saves it
''' through 010 and the bar follows each step with ControlBotonesMenu. Beside it, what such forms
''' take from the template too: FrmPlantilla's field permissions, MenuFiltro's keys and the tree
''' helper.
''' </summary>
Public Class MenuMaestroTests

    ''' <summary>
    ''' A user master screen reduced to the login and name of the record.
    ''' </summary>
    Private Class FrmMaestroUsuario
        Inherits FrmPlantilla

        Friend WithEvents MenuMaestro1 As New MenuMaestro
        Friend ReadOnly txtLogin As New TextBox With {.Name = "txtLogin", .Enabled = False}
        Friend ReadOnly txtNombre As New TextBox With {.Name = "txtNombre", .Enabled = False}
        Private ReadOnly _usuario As New CtrlUsuario

        Public Sub New()
            MenuMaestro1.Name = "MenuMaestro1"
            MenuMaestro1.Dock = DockStyle.Top
            txtLogin.Top = 40
            txtNombre.Top = 70
            Controls.AddRange(New Control() {MenuMaestro1, txtLogin, txtNombre})
            MenuMaestro1.ControlBotonesMenu(MenuMaestro.AccionMenu.Inicializar)
        End Sub

        Private Sub FrmMaestroUsuario_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
            MenuMaestro1.TeclaPresionada(e.KeyCode)
        End Sub

        Private Sub MenuMaestro1_MenuNuevo(ByVal sender As Object, ByVal e As EventArgs) Handles MenuMaestro1.MenuNuevo
            UtilidadPlantilla.LimpiarControles(Me)
            txtLogin.Enabled = True
            txtNombre.Enabled = True
            MenuMaestro1.ControlBotonesMenu(MenuMaestro.AccionMenu.Nuevo)
        End Sub

        Private Sub MenuMaestro1_MenuGuardar(ByVal sender As Object, ByVal e As EventArgs) Handles MenuMaestro1.MenuGuardar
            _usuario.UsuarioActivo = New Usuario With {.Login = txtLogin.Text, .Nombre = txtNombre.Text,
                .Password = New Encriptacion().Encrypt("clave1234"), .Status = EnumEstatus.Registro.Activo, .CedulaRif = txtLogin.Text, .Email = ""}
            If _usuario.Actualizar() Then
                txtLogin.Enabled = False
                txtNombre.Enabled = False
                MenuMaestro1.ControlBotonesMenu(MenuMaestro.AccionMenu.Guardar)
            End If
        End Sub
    End Class

    Private Shared Function Boton(ByVal menu As MenuMaestro, ByVal nombre As String) As ToolStripItem
        Return CType(menu.Controls(0), MenuStrip).Items(nombre)
    End Function

    Private Shared Sub Pulsar(ByVal f As Form, ByVal codigo As Keys)
        Tecla(f, codigo)
    End Sub

    <Fact>
    Public Sub MenuMaestro_NuevoYGuardar_GuardanElRegistroDeLaFicha()
        Dim login As String = "M" & Guid.NewGuid().ToString("N").Substring(0, 10).ToUpper
        Dim ctrl As New CtrlUsuario
        Dim f As New FrmMaestroUsuario

        MostrarDialogo(f,
            Sub()
                Dim menu As MenuMaestro = f.MenuMaestro1
                ' Idle: only Nuevo and Buscar, so F10 saves nothing yet.
                Assert.True(Boton(menu, "mstpItemNuevo").Enabled)
                Assert.False(Boton(menu, "mstpItemGuardar").Enabled)
                Pulsar(f, Keys.F10)
                Assert.False(f.txtLogin.Enabled)

                Pulsar(f, Keys.F7)
                Assert.True(f.txtLogin.Enabled)
                Assert.False(Boton(menu, "mstpItemNuevo").Enabled)
                Assert.True(Boton(menu, "mstpItemGuardar").Enabled)
                Assert.True(Boton(menu, "mstpItemCancelar").Enabled)

                f.txtLogin.Text = login
                f.txtNombre.Text = "MAESTRO " & login
                Boton(menu, "mstpItemGuardar").PerformClick()
                Assert.False(Boton(menu, "mstpItemGuardar").Enabled)
                Assert.True(Boton(menu, "mstpItemNuevo").Enabled)
                f.Close()
            End Sub)

        Dim id As Integer = ctrl.ObtenerIdUsuarioPorLogin(login)
        Assert.NotEqual(0, id)
        Assert.Equal("MAESTRO " & login, ctrl.ObtenerSegUsuario(id).Nombre)
    End Sub

    <Fact>
    Public Sub MenuMaestro_BotonBloqueadoPorPermiso_NoSeReactiva()
        Dim menu As New MenuMaestro
        ' Tag "N" is how FrmPlantilla marks an action the user's permissions deny.
        For Each nombre As String In {"mstpItemNuevo", "mstpItemEliminar"}
            Boton(menu, nombre).Tag = "N"
            Boton(menu, nombre).Enabled = False
        Next

        menu.ControlBotonesMenu(MenuMaestro.AccionMenu.Cancelar)
        Assert.False(Boton(menu, "mstpItemNuevo").Enabled)
        Assert.True(Boton(menu, "mstpItemBuscar").Enabled)

        menu.ControlBotonesMenu(MenuMaestro.AccionMenu.Buscar)
        Assert.True(Boton(menu, "mstpItemModificar").Enabled)
        Assert.False(Boton(menu, "mstpItemEliminar").Enabled)

        ' Editar, as frmRecepcionMercancia2 calls it on Modificar, opens Guardar but not a locked Eliminar.
        menu.ControlBotonesMenu(MenuMaestro.AccionMenu.Editar)
        Assert.True(Boton(menu, "mstpItemGuardar").Enabled)
        Assert.False(Boton(menu, "mstpItemEliminar").Enabled)
    End Sub

    ''' <summary>
    ''' FrmPlantilla's check of a screen's fields on Load, each field's permissions as
    ''' ObjetosControlados answers them (1 granted, 2 denied): a granted box stays editable and a
    ''' granted grid column shown; a denied box is locked and a denied column hidden.
    ''' </summary>
    <Fact>
    Public Sub FrmPlantilla_CamposControlados_SoloSeBloqueanAlNegarElPermiso()
        Dim f As New FrmPlantilla With {.Name = "FrmCampos" & Guid.NewGuid().ToString("N").Substring(0, 10).ToUpper}
        Dim txtPermitido As New TextBox With {.Name = "txtPermitido"}
        Dim txtNegado As New TextBox With {.Name = "txtNegado", .Top = 30}
        Dim dgDatos As New DataGridView With {.Name = "dgDatos", .Top = 60}
        dgDatos.Columns.Add("colPermitida", "Permitida")
        dgDatos.Columns.Add("colNegada", "Negada")
        f.Controls.AddRange(New Control() {txtPermitido, txtNegado, dgDatos})
        For Each campo As KeyValuePair(Of String, Boolean) In New Dictionary(Of String, Boolean) From {
                {"txtPermitido", True}, {"txtNegado", False}, {"colPermitida", True}, {"colNegada", False}}
            Dim objeto As New ObjetoControlado
            objeto.ListaOperaciones.Add(New OperacionControlada("Modificacion", campo.Value, True))
            objeto.ListaOperaciones.Add(New OperacionControlada("Visibilidad", campo.Value, True))
            ObjetosControlados.Adicionar(f.Name & campo.Key, objeto)
        Next

        MostrarDialogo(f,
            Sub()
                Assert.False(txtPermitido.ReadOnly)
                Assert.True(txtNegado.ReadOnly)
                Assert.True(dgDatos.Columns("colPermitida").Visible)
                Assert.False(dgDatos.Columns("colNegada").Visible)
                f.Close()
            End Sub)
    End Sub

    ''' <summary>
    ''' MenuFiltro (frmFiltro's bar): the key each button shows in its label raises that button's
    ''' event.
    ''' </summary>
    <Fact>
    Public Sub MenuFiltro_CadaBoton_RespondeALaTeclaDeSuEtiqueta()
        Dim menu As New MenuFiltro
        Dim teclas As New Dictionary(Of String, Keys) From {
            {"(F10)", Keys.F10}, {"(F11)", Keys.F11}, {"(F12)", Keys.F12}, {"(Esc)", Keys.Escape}}
        Dim pulsado As Object = Nothing
        AddHandler menu.MenuAceptar, Sub(s, e) pulsado = s
        AddHandler menu.MenuCancelar, Sub(s, e) pulsado = s
        AddHandler menu.MenuEliminar, Sub(s, e) pulsado = s

        For Each boton As ToolStripItem In {menu.mstpItemAceptar, menu.mstpItemCancelar, menu.mstpItemEliminar}
            pulsado = Nothing
            menu.TeclaPresionada(teclas(boton.Text.Trim()))
            Assert.Same(boton, pulsado)
        Next
    End Sub

    ''' <summary>
    ''' AgregarNodoEnArbol (frmCategoria's tree): a node named as one already in the collection is
    ''' that node, and each node added without a name is a node of its own.
    ''' </summary>
    <Fact>
    Public Sub AgregarNodoEnArbol_NodosSinNombre_SeAgreganTodos()
        Dim arbol As New TreeView
        Dim clase As TreeNode = UtilidadPlantilla.AgregarNodoEnArbol("CLASE", arbol.Nodes, "CLASE")
        Assert.Same(clase, UtilidadPlantilla.AgregarNodoEnArbol("CLASE", arbol.Nodes, "CLASE"))

        UtilidadPlantilla.AgregarNodoEnArbol("PRIMERO", arbol.Nodes, tagNode:=1)
        Dim segundo As TreeNode = UtilidadPlantilla.AgregarNodoEnArbol("SEGUNDO", arbol.Nodes, tagNode:=2)

        Assert.Equal({"CLASE", "PRIMERO", "SEGUNDO"}, arbol.Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text))
        Assert.Equal("SEGUNDO", segundo.Text)
        Assert.Equal(2, segundo.Tag)
    End Sub

End Class
