' Lets an operator edit one many-to-many link: the roles of a user, the users of a group or role,
' or the accesses of a group. The operator moves rows between an available grid
' (dgObjetosDisponibles) and an associated grid (dgObjetosRelacionados), then saves. Each
' constructor records the association kind and the entity being edited, and checks whether the
' session user is an administrator. The Load handler builds the grid columns and the filter combo,
' fetches both lists through the business controllers, and binds them. Agregar and Quitar only
' change the in-memory lists and the Pertenece/Actualizado flags; nothing is written until Aceptar
' walks the associated and removed lists and calls the group controller for each link.
#Region "Imports"
Imports EntidadRALBETO = EntidadNegocio.RALBETO
Imports ControlNegocio = LogicaNegocio.RALBETO
#End Region

''' <summary>
''' One instance edits exactly one association kind, fixed in _tipoAsociacion by the constructor.
''' Load, list loading, add, remove, filtering and save all branch on that value, so a new kind
''' needs a branch in each of those Select Case blocks to behave consistently.
''' </summary>
Public Class frmAsociacion

#Region "Class Constructors"

    ''' <summary>
    ''' Constructor
    ''' </summary>
    ''' <param name="_Grupo"></param>
    Public Sub New(ByRef _Grupo As ControlNegocio.CtrlGrupo, ByVal _asociacion As EntidadRALBETO.Asociacion)
        InitializeComponent()
        ' Used for UsuarioGrupo and GrupoAcceso. The passed controller replaces the default
        ' _ctrlGrupo, so its GrupoActivo decides which group's users or accesses are loaded in
        ' CargarListas and written in btnAceptar_Click.
        _tipoAsociacion = _asociacion
        Me.Grupo = _Grupo

        ' Field initializers have already run by this point, so _ctrlUsuario exists. The check
        ' uses the code of the user held in the global configuration, not the entity being edited.
        If _ctrlUsuario.EsUsuarioAdministrador(Global.EntidadNegocio.CMS.Configuracion.Usuario.Codigo) Then
            EsUsuarioAdministrador = True
        End If
    End Sub
    ''' <summary>
    ''' Used for GrupoUsuario, where the roles of this user are edited. Its Codigo picks between
    ''' reading roles from the controller and using the entity's own Grupos list, and Aceptar links
    ''' or unlinks each changed role for that Codigo.
    ''' </summary>
    Public Sub New(ByRef _usuario As EntidadRALBETO.Usuario, ByVal _asociacion As EntidadRALBETO.Asociacion)
        InitializeComponent()
        _tipoAsociacion = _asociacion
        _usuarioConsultado = _usuario

        ' Each constructor repeats the same administrator check after storing its own entity, so
        ' the flag is set whichever constructor builds the form.
        If _ctrlUsuario.EsUsuarioAdministrador(Global.EntidadNegocio.CMS.Configuracion.Usuario.Codigo) Then
            EsUsuarioAdministrador = True
        End If
    End Sub

    ''' <summary>
    ''' Stores the profile in the same field exposed by PerfilActivo. The association kind still
    ''' decides what CargarListas loads.
    ''' </summary>
    Public Sub New(ByRef _perfil As EntidadRALBETO.Perfil, ByVal _asociacion As EntidadRALBETO.Asociacion)
        InitializeComponent()
        _tipoAsociacion = _asociacion
        _perfilActivo = _perfil

        If _ctrlUsuario.EsUsuarioAdministrador(Global.EntidadNegocio.CMS.Configuracion.Usuario.Codigo) Then
            EsUsuarioAdministrador = True
        End If
    End Sub

    ''' <summary>
    ''' Constructo Control usuarios en grupo en LDAP
    ''' </summary>
    ''' <param name="grpNameLDAP">Grupo en LDAP</param>
    ''' <param name="_asociacion">Tipo de asociación</param>
    Public Sub New(ByVal grpNameLDAP As String, ByVal _asociacion As EntidadRALBETO.Asociacion)
        InitializeComponent()
        ' Only the group name and the kind are stored. _ctrlGrupo keeps its default instance and
        ' _usuarioConsultado keeps its default empty entity.
        _grpNameLDAP = grpNameLDAP
        _tipoAsociacion = _asociacion

        If _ctrlUsuario.EsUsuarioAdministrador(Global.EntidadNegocio.CMS.Configuracion.Usuario.Codigo) Then
            EsUsuarioAdministrador = True
        End If
    End Sub
    Public Sub New(ByRef _formulario As EntidadRALBETO.Formulario, ByVal _asociacion As EntidadRALBETO.Asociacion)
        InitializeComponent()
        _tipoAsociacion = _asociacion
        ' Keeps the passed entity in _formularioActivo; the kind passed alongside it decides the
        ' rest of the form's behaviour.
        _formularioActivo = _formulario

        If _ctrlUsuario.EsUsuarioAdministrador(Global.EntidadNegocio.CMS.Configuracion.Usuario.Codigo) Then
            EsUsuarioAdministrador = True
        End If
    End Sub

#End Region

#Region "Class Default Instances"

    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    'Instancias de objetos de negocio. 
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private _findword As String = String.Empty
    ''' <summary>
    ''' Read by every Select Case in the class. A value with no matching branch makes loading,
    ''' adding, removing and saving do nothing.
    ''' </summary>
    Private _tipoAsociacion As EntidadRALBETO.Asociacion
    ''' <summary>
    ''' Default controller, replaced through the Grupo property or the group constructor. Its
    ''' GrupoActivo.IdGrupo is read both when loading and when saving, so it must stay the same
    ''' object between the two.
    ''' </summary>
    Private _ctrlGrupo As New ControlNegocio.CtrlGrupo
    Private _ctrlUsuario As New ControlNegocio.CtrlUsuario
    Private _ctrlAccesos As New ControlNegocio.CtrlAcceso
    Private _ctrlPerfiles As New ControlNegocio.CtrlPerfil
    Private _ctrlSistema As New ControlNegocio.CtrlSistema
    ''' <summary>
    ''' The entity fields start as new empty instances, so reads such as _usuarioConsultado.Codigo
    ''' do not hit Nothing when a different constructor built the form.
    ''' </summary>
    Private _usuarioConsultado As New EntidadRALBETO.Usuario
    Private _perfilActivo As New EntidadRALBETO.Perfil
    Private _formularioActivo As New EntidadRALBETO.ObjetoControlado

    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ' Listas de objetos de negocio. 
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private _usuariosAsociados As New List(Of EntidadRALBETO.Usuario)
    ''' <summary>
    ''' Users taken off the associated list during this session. Each is unlinked on Aceptar, since
    ''' RemoveAll has already dropped them from _usuariosAsociados.
    ''' </summary>
    Private _usuariosNoAsociados As New List(Of EntidadRALBETO.Usuario)
    ''' <summary>
    ''' Bound directly as the associated grid's data source, so the grid rows are these same objects
    ''' and flag changes on a row change the entity in this list.
    ''' </summary>
    Private _rolesAsociados As New List(Of EntidadRALBETO.Grupo)
    ''' <summary>
    ''' Removed roles are kept here because QuitarFilasEnDataGrid drops them from _rolesAsociados,
    ''' yet Aceptar still needs them to send the unlink calls.
    ''' </summary>
    Private _rolesNoAsociados As New List(Of EntidadRALBETO.Grupo)
    Private _accesosAsociados As New List(Of EntidadRALBETO.ObjetoControlado)
    Private _accesosNoAsociados As New List(Of EntidadRALBETO.ObjetoControlado)
    ''' <summary>
    ''' Candidate lists for the available grid. Filters bind FindAll results, which hold the same
    ''' entity objects, so flags set through a filtered row reach these lists too.
    ''' </summary>
    Private _rolesDisponibles As New List(Of EntidadRALBETO.Grupo)
    Private _usuariosDisponibles As New List(Of EntidadRALBETO.Usuario)
    Private _accesosDisponibles As New List(Of EntidadRALBETO.ObjetoControlado)

#End Region

#Region "Class Scope Properties"

    ''' <summary>
    ''' Starts True so the SelectedValueChanged events raised while CargarListas fills and
    ''' preselects the combo are ignored. Load clears it only after both grids are bound.
    ''' </summary>
    Private comboBloqueado As Boolean = True
    ''' <summary>
    ''' Passed to the role, user-class and system queries. This class never assigns it, so each of
    ''' those calls receives 0.
    ''' </summary>
    Private idUsuarioLogueado As Integer = 0
    Private _grpNameLDAP As String
    ''' <summary>
    ''' Set by every constructor from the session user's code.
    ''' </summary>
    Private EsUsuarioAdministrador As Boolean = False

    ''' <summary>
    ''' Grupo activo
    ''' </summary>
    ''' <returns>Grupo activo</returns>
    Public Property Grupo As ControlNegocio.CtrlGrupo
        Get
            ' Returns the controller itself, not a group entity; callers read GrupoActivo from it.
            Return _ctrlGrupo
        End Get

        Set(ByVal value As ControlNegocio.CtrlGrupo)
            ' Setting this after Load has no effect on the lists already fetched. It only changes
            ' which group Aceptar writes to.
            _ctrlGrupo = value
        End Set

    End Property

    ''' <summary>
    ''' Usurario Consultado
    ''' </summary>
    ''' <returns>Usuario consultado</returns>
    Public Property UsuarioConsultado As EntidadRALBETO.Usuario
        Get
            ' For GrupoUsuario this entity's Codigo is the user that every role link or unlink in
            ' Aceptar targets.
            Return _usuarioConsultado
        End Get

        Set(ByVal value As EntidadRALBETO.Usuario)
            _usuarioConsultado = value
        End Set

    End Property

    ''' <summary>
    ''' Perfil activo
    ''' </summary>
    ''' <returns>Perfil activo</returns>
    Public Property PerfilActivo As EntidadRALBETO.Perfil
        Get
            ' Returns the stored profile entity as passed to the profile constructor or set here.
            Return _perfilActivo
        End Get

        Set(ByVal value As EntidadRALBETO.Perfil)
            _perfilActivo = value
        End Set

    End Property

    ''' <summary>
    ''' Lista de usuarios del grupo
    ''' </summary>
    ''' <returns>Lista de usuarios del grupo</returns>
    Public Property UsuariosAsociados As List(Of EntidadRALBETO.Usuario)
        Get
            ' Returns the live list the associated grid binds. After the dialog closes, the caller
            ' sees every add and remove made in it, whether or not Aceptar ran.
            Return _usuariosAsociados
        End Get

        Set(ByVal value As List(Of EntidadRALBETO.Usuario))
            ' For UsuarioGrupo, a list set before Load is replaced when GrupoActivo.IdGrupo is not
            ' 0, because CargarListas assigns the controller's result.
            _usuariosAsociados = value
        End Set

    End Property

    ''' <summary>
    ''' Lista de roles del usuario
    ''' </summary>
    ''' <returns></returns>
    Public Property RolesAsociados As List(Of EntidadRALBETO.Grupo)
        Get
            ' Live list of the user's roles after the edits; removed roles leave it through
            ' RemoveAll in QuitarFilasEnDataGrid.
            Return _rolesAsociados
        End Get

        Set(ByVal value As List(Of EntidadRALBETO.Grupo))
            _rolesAsociados = value
        End Set

    End Property

    ''' <summary>
    ''' Lista de accesos del grupo
    ''' </summary>
    ''' <returns>Lista de accesos del grupo</returns>
    Public Property AccesosAsociados As List(Of EntidadRALBETO.ObjetoControlado)
        Get
            ' Live list of the group's accesses. Items added in this session carry Actualizado =
            ' True, which Aceptar uses to decide what to send.
            Return _accesosAsociados
        End Get

        Set(ByVal value As List(Of EntidadRALBETO.ObjetoControlado))
            _accesosAsociados = value
        End Set

    End Property

#End Region

#Region "Class Control Events"

    ''' <summary>
    ''' Load form
    ''' </summary>
    ''' <param name="sender">Quien genera la invocación</param>
    ''' <param name="e">Argumentos</param>
    Private Sub frmRelacionGrupo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Order matters: the columns must exist and the lists be fetched before binding, and the
        ' combo stays blocked until both grids are bound.
        Try

            comboBloqueado = True
            ' Builds columns, fills the combo, sets the title and fetches the associated and
            ' available lists for the current kind.
            CargarListas()
            ActualizarListaAsociadosEnDataGrid()
            ActualizarListaDisponiblesEnDataGrid()

            'visibilidad de los menús contextuales según el tipo de asociación
            Select Case _tipoAsociacion
                Case EntidadRALBETO.Asociacion.GrupoUsuario
                    Me.DetalleRolToolStripMenuItem.Visible = True
                    Me.DetalleRolToolStripMenuItem1.Visible = True
                    Me.VerFichaToolStripMenuItem1.Visible = False
                    Me.VerFichaToolStripMenuItem.Visible = False
                Case EntidadRALBETO.Asociacion.UsuarioGrupoLDAP
                    Me.DetalleRolToolStripMenuItem.Visible = False
                    Me.DetalleRolToolStripMenuItem1.Visible = False
                    Me.VerFichaToolStripMenuItem1.Visible = True
                    Me.VerFichaToolStripMenuItem.Visible = True
                Case EntidadRALBETO.Asociacion.UsuarioGrupo
                    Me.DetalleRolToolStripMenuItem.Visible = False
                    Me.DetalleRolToolStripMenuItem1.Visible = False
                    Me.VerFichaToolStripMenuItem1.Visible = True
                    Me.VerFichaToolStripMenuItem.Visible = True
                ' For GrupoAcceso and any other kind, both grids lose their context menus, so
                ' neither detail item can be opened on access rows.
                Case Else
                    Me.dgObjetosRelacionados.ContextMenuStrip = Nothing
                    Me.dgObjetosDisponibles.ContextMenuStrip = Nothing
            End Select
            ' From here on, changing the combo refilters or refetches the available grid.
            comboBloqueado = False

        Catch ex As Exception
            ' On error the form stays open with whatever was loaded before the exception.
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

#End Region

#Region "Class Supporting Functions"

    ''' <summary>
    ''' Cargar Clase Grupo en el combo.
    ''' </summary>
    Private Sub CargarClaseGrupo()
        Dim listaClases As New List(Of EntidadRALBETO.ClaseGrupo)
        ' The value and display members are set before DataSource, so the binding uses them as
        ' soon as the list is attached.
        cmbbusqueda.ValueMember = "Codigo"
        cmbbusqueda.DisplayMember = "Descripcion"
        listaClases = _ctrlPerfiles.ObtenerListaClaseGrupo(False, idUsuarioLogueado)
        Dim clase As New EntidadRALBETO.ClaseGrupo
        clase.Codigo = "Todos"
        clase.Descripcion = "Todos"
        listaClases.Add(clase)
        If listaClases.Count > 0 Then
            cmbbusqueda.DataSource = listaClases
            cmbbusqueda.SelectedValue = listaClases.Item(listaClases.Count - 1).Codigo()
        End If

    End Sub

    ''' <summary>
    ''' Cargar Clase de Usuarios en el combo
    ''' </summary>
    Private Sub CargarClaseUsuario()
        Dim listaClases As New List(Of EntidadRALBETO.ClaseUsuario)
        listaClases = _ctrlPerfiles.ObtenerListaClaseUsuario(idUsuarioLogueado)

        cmbbusqueda.DataSource = listaClases
        cmbbusqueda.DisplayMember = "Descripcion"
        cmbbusqueda.ValueMember = "Codigo"

    End Sub

    ''' <summary>
    ''' Cargar Sistemas en el combo
    ''' </summary>
    Private Sub CargarSistemas()
        ' Lists systems for the access filter. The combo's value is a system Codigo, which
        ' BuscarEnAccesos compares with each access's CodSistema.
        Dim _ctrlObjControlado As New ControlNegocio.CtrlObjetoControlado
        Dim listaSistemas As New List(Of EntidadRALBETO.Sistema)

        listaSistemas = _ctrlObjControlado.ObtenerSistemas()
        Dim sistema As New EntidadRALBETO.Sistema
        sistema.Descripcion = "Todos"
        ' The appended entry has only Descripcion set and is bound last in the combo.
        listaSistemas.Add(sistema)

        cmbbusqueda.DataSource = listaSistemas
        cmbbusqueda.DisplayMember = "Codigo"
        cmbbusqueda.ValueMember = "Codigo"
        ' Preselects the appended last entry while comboBloqueado is still True, so no filtering
        ' runs yet.
        cmbbusqueda.SelectedValue = listaSistemas.Item(listaSistemas.Count - 1).IdSistema

    End Sub

    ''' <summary>
    ''' Definir dgObjetos con roles
    ''' </summary>
    Private Sub DefinirColumnasRoles()
        ' Columns are rebuilt only while the associated grid has no rows. The DataSource reset
        ' below then lets the next bind start from these columns.
        If dgObjetosRelacionados.Rows.Count = 0 Then
            dgObjetosRelacionados.Columns.Clear()

            ' Columns(0) and Columns(1) address the columns just added, which holds because Clear
            ' ran first.
            dgObjetosRelacionados.Columns.Add("ccodrol", "Clase Rol")
            dgObjetosRelacionados.Columns(0).DataPropertyName = "CodigoClaseGrupo"
            dgObjetosRelacionados.Columns(0).ReadOnly = True
            dgObjetosRelacionados.Columns(0).Width = 80

            dgObjetosRelacionados.Columns.Add("crol", "Rol")
            dgObjetosRelacionados.Columns(1).DataPropertyName = "NombreGrupo"
            dgObjetosRelacionados.Columns(1).ReadOnly = True
            dgObjetosRelacionados.Columns(1).Width = 400

            ' With auto-generation off, only the DataPropertyName columns appear. Other public
            ' properties of Grupo do not become extra columns.
            dgObjetosRelacionados.AutoGenerateColumns = False
            ' Unbinding here makes ActualizarListaAsociadosEnDataGrid attach the list to the
            ' manually defined columns.
            dgObjetosRelacionados.DataSource = Nothing

        End If

        ' The available grid is not cleared first. Indexes 0 and 1 hit the new columns only if the
        ' grid had no columns before.
        If dgObjetosDisponibles.Rows.Count = 0 Then
            dgObjetosDisponibles.Columns.Add("ccodrol", "Clase Rol")
            dgObjetosDisponibles.Columns(0).DataPropertyName = "CodigoClaseGrupo"
            dgObjetosDisponibles.Columns(0).ReadOnly = True
            dgObjetosDisponibles.Columns(0).Width = 80

            dgObjetosDisponibles.Columns.Add("crol", "Rol")
            dgObjetosDisponibles.Columns(1).DataPropertyName = "NombreGrupo"
            dgObjetosDisponibles.Columns(1).ReadOnly = True
            dgObjetosDisponibles.Columns(1).Width = 400

            dgObjetosDisponibles.AutoGenerateColumns = False

        End If

    End Sub

    ''' <summary>
    ''' Definir dgObjeto con usuarios
    ''' </summary>
    Private Sub DefinirColumnasUsuarios()
        ' No row check or Clear here. This relies on being called once, from CargarListas during
        ' Load, while both grids still have no columns.
        Me.dgObjetosRelacionados.AutoGenerateColumns = False
        Me.dgObjetosDisponibles.AutoGenerateColumns = False

        ' Login and Nombre must be property names on Usuario, or the cells stay empty.
        Me.dgObjetosRelacionados.Columns.Add("clogin", "Usuario")
        Me.dgObjetosRelacionados.Columns(0).DataPropertyName = "Login"
        Me.dgObjetosRelacionados.Columns(0).ReadOnly = True
        Me.dgObjetosRelacionados.Columns(0).Width = 150

        Me.dgObjetosRelacionados.Columns.Add("cnombre", "Nombre")
        Me.dgObjetosRelacionados.Columns(1).DataPropertyName = "Nombre"
        Me.dgObjetosRelacionados.Columns(1).ReadOnly = True
        Me.dgObjetosRelacionados.Columns(1).Width = 400

        '''''''''''''''''''''''
        'Definir DataGrid 2
        '''''''''''''''''''''''
        dgObjetosDisponibles.Columns.Add("clogin", "Usuario")
        ' The available grid uses the same two bindings, so rows can be compared by Login in
        ' AgregarFilasEnDataGrid whichever grid they came from.
        dgObjetosDisponibles.Columns(0).DataPropertyName = "Login"
        dgObjetosDisponibles.Columns(0).ReadOnly = True
        dgObjetosDisponibles.Columns(0).Width = 150

        dgObjetosDisponibles.Columns.Add("cnombre", "Nombre")
        dgObjetosDisponibles.Columns(1).DataPropertyName = "Nombre"
        dgObjetosDisponibles.Columns(1).ReadOnly = True
        dgObjetosDisponibles.Columns(1).Width = 400

    End Sub

    ''' <summary>
    ''' Define las columnas de las grillas para los usuarios del grupo en LDAP
    ''' </summary>
    Private Sub DefinirColumnasUsuariosLDAP()
        ' Same layout as the user grids, but bound to SAMAccountName and Name, so the bound items
        ' must expose those property names.
        Me.dgObjetosRelacionados.AutoGenerateColumns = False
        Me.dgObjetosDisponibles.AutoGenerateColumns = False

        Me.dgObjetosRelacionados.Columns.Add("clogin", "Usuario")
        Me.dgObjetosRelacionados.Columns(0).DataPropertyName = "SAMAccountName"
        Me.dgObjetosRelacionados.Columns(0).ReadOnly = True
        Me.dgObjetosRelacionados.Columns(0).Width = 150

        Me.dgObjetosRelacionados.Columns.Add("cnombre", "Nombre")
        Me.dgObjetosRelacionados.Columns(1).DataPropertyName = "Name"
        Me.dgObjetosRelacionados.Columns(1).ReadOnly = True
        Me.dgObjetosRelacionados.Columns(1).Width = 400

        ' The available grid mirrors the associated grid's LDAP bindings.
        dgObjetosDisponibles.Columns.Add("clogin", "Usuario")
        dgObjetosDisponibles.Columns(0).DataPropertyName = "SAMAccountName"
        dgObjetosDisponibles.Columns(0).ReadOnly = True
        dgObjetosDisponibles.Columns(0).Width = 150

        dgObjetosDisponibles.Columns.Add("cnombre", "Nombre")
        dgObjetosDisponibles.Columns(1).DataPropertyName = "Name"
        dgObjetosDisponibles.Columns(1).ReadOnly = True
        dgObjetosDisponibles.Columns(1).Width = 400

    End Sub

    ''' <summary>
    ''' Define las columnas de las grillas para los accesos del grupo
    ''' </summary>
    Private Sub DefinirColumnasAccesos()
        ' Eight read-only columns per grid, with identical layout in both. IdAcceso is shown
        ' because it is the key used to detect duplicates when adding.
        Me.dgObjetosRelacionados.AutoGenerateColumns = False
        Me.dgObjetosDisponibles.AutoGenerateColumns = False

        Me.dgObjetosRelacionados.Columns.Add("csistema", "Sistema")
        Me.dgObjetosRelacionados.Columns(0).DataPropertyName = "CodSistema"
        Me.dgObjetosRelacionados.Columns(0).ReadOnly = True
        Me.dgObjetosRelacionados.Columns(0).Width = 60

        Me.dgObjetosRelacionados.Columns.Add("cobjeto", "Objeto Controlado")
        Me.dgObjetosRelacionados.Columns(1).DataPropertyName = "Objeto"
        Me.dgObjetosRelacionados.Columns(1).ReadOnly = True
        Me.dgObjetosRelacionados.Columns(1).Width = 300

        Me.dgObjetosRelacionados.Columns.Add("cidacceso", "Id Acceso")
        Me.dgObjetosRelacionados.Columns(2).DataPropertyName = "IdAcceso"
        Me.dgObjetosRelacionados.Columns(2).ReadOnly = True
        Me.dgObjetosRelacionados.Columns(2).Width = 60

        ' The permission columns bind string properties (strEjecutar and the like) rather than
        ' boolean ones, so cells show text and not check boxes.
        Me.dgObjetosRelacionados.Columns.Add("cejecutar", "Ejectuar")
        Me.dgObjetosRelacionados.Columns(3).DataPropertyName = "strEjecutar"
        Me.dgObjetosRelacionados.Columns(3).ReadOnly = True
        Me.dgObjetosRelacionados.Columns(3).Width = 60

        Me.dgObjetosRelacionados.Columns.Add("cincluir", "Incluir")
        Me.dgObjetosRelacionados.Columns(4).DataPropertyName = "strIncluir"
        Me.dgObjetosRelacionados.Columns(4).ReadOnly = True
        Me.dgObjetosRelacionados.Columns(4).Width = 60

        Me.dgObjetosRelacionados.Columns.Add("cmodificar", "Modificar")
        Me.dgObjetosRelacionados.Columns(5).DataPropertyName = "strModificar"
        Me.dgObjetosRelacionados.Columns(5).ReadOnly = True
        Me.dgObjetosRelacionados.Columns(5).Width = 60

        Me.dgObjetosRelacionados.Columns.Add("celiminar", "Eliminar")
        Me.dgObjetosRelacionados.Columns(6).DataPropertyName = "strEliminar"
        Me.dgObjetosRelacionados.Columns(6).ReadOnly = True
        Me.dgObjetosRelacionados.Columns(6).Width = 60

        Me.dgObjetosRelacionados.Columns.Add("cconsultar", "Consultar")
        Me.dgObjetosRelacionados.Columns(7).DataPropertyName = "strConsultar"
        Me.dgObjetosRelacionados.Columns(7).ReadOnly = True
        Me.dgObjetosRelacionados.Columns(7).Width = 60

        ' The available grid repeats the eight columns in the same order, so indexes 0 to 7 match
        ' the associated grid.
        dgObjetosDisponibles.Columns.Add("csistema", "Sistema")
        dgObjetosDisponibles.Columns(0).DataPropertyName = "CodSistema"
        dgObjetosDisponibles.Columns(0).ReadOnly = True
        dgObjetosDisponibles.Columns(0).Width = 60

        dgObjetosDisponibles.Columns.Add("cobjeto", "Objeto Controlado")
        dgObjetosDisponibles.Columns(1).DataPropertyName = "Objeto"
        dgObjetosDisponibles.Columns(1).ReadOnly = True
        dgObjetosDisponibles.Columns(1).Width = 300

        dgObjetosDisponibles.Columns.Add("cidacceso", "Id Acceso")
        dgObjetosDisponibles.Columns(2).DataPropertyName = "IdAcceso"
        dgObjetosDisponibles.Columns(2).ReadOnly = True
        dgObjetosDisponibles.Columns(2).Width = 60

        dgObjetosDisponibles.Columns.Add("cejecutar", "Ejectuar")
        dgObjetosDisponibles.Columns(3).DataPropertyName = "strEjecutar"
        dgObjetosDisponibles.Columns(3).ReadOnly = True
        dgObjetosDisponibles.Columns(3).Width = 60

        dgObjetosDisponibles.Columns.Add("cincluir", "Incluir")
        dgObjetosDisponibles.Columns(4).DataPropertyName = "strIncluir"
        dgObjetosDisponibles.Columns(4).ReadOnly = True
        dgObjetosDisponibles.Columns(4).Width = 60

        dgObjetosDisponibles.Columns.Add("cmodificar", "Modificar")
        dgObjetosDisponibles.Columns(5).DataPropertyName = "strModificar"
        dgObjetosDisponibles.Columns(5).ReadOnly = True
        dgObjetosDisponibles.Columns(5).Width = 60

        dgObjetosDisponibles.Columns.Add("celiminar", "Eliminar")
        dgObjetosDisponibles.Columns(6).DataPropertyName = "strEliminar"
        dgObjetosDisponibles.Columns(6).ReadOnly = True
        dgObjetosDisponibles.Columns(6).Width = 60

        dgObjetosDisponibles.Columns.Add("cconsultar", "Consultar")
        dgObjetosDisponibles.Columns(7).DataPropertyName = "strConsultar"
        dgObjetosDisponibles.Columns(7).ReadOnly = True
        dgObjetosDisponibles.Columns(7).Width = 60

    End Sub

    ''' <summary>
    ''' Define las coumnas del grid con maquinas
    ''' </summary>
    Private Sub DefinirColumnasMaquinas()
        ' Same guard as the role columns: the associated grid is cleared and rebuilt only while it
        ' holds no rows.
        If dgObjetosRelacionados.Rows.Count = 0 Then
            dgObjetosRelacionados.Columns.Clear()

            dgObjetosRelacionados.Columns.Add("cmaquina", "Maquina")
            dgObjetosRelacionados.Columns(0).DataPropertyName = "Hostname"
            dgObjetosRelacionados.Columns(0).ReadOnly = True
            dgObjetosRelacionados.Columns(0).Width = 300

            dgObjetosRelacionados.AutoGenerateColumns = False
            dgObjetosRelacionados.DataSource = Nothing
        End If

        ' The available grid gets its Hostname column without a Clear, so it relies on having no
        ' columns yet.
        If dgObjetosDisponibles.Rows.Count = 0 Then
            dgObjetosDisponibles.Columns.Add("cmaquina", "Maquina")
            dgObjetosDisponibles.Columns(0).DataPropertyName = "Hostname"
            dgObjetosDisponibles.Columns(0).ReadOnly = True
            dgObjetosDisponibles.Columns(0).Width = 300

            dgObjetosDisponibles.AutoGenerateColumns = False
        End If

    End Sub

    ''' <summary>
    ''' Cargar listas de candidatos a asociar con el grupo.
    ''' </summary>
    Private Sub CargarListas()
        ' Per kind: defines columns, fills the combo, sets the title and fetches the associated
        ' and available lists. Any other kind leaves both lists as the empty lists from the field
        ' initializers.
        Try

            Select Case _tipoAsociacion

                Case EntidadRALBETO.Asociacion.GrupoUsuario
                    DefinirColumnasRoles()
                    CargarClaseGrupo()
                    cmbbusqueda.Visible = True
                    Me.Text = "Roles de Usuario"
                    ' A nonzero Codigo reads the user's roles through the controller; otherwise
                    ' the list in the entity's Grupos is used as the associated list.
                    If _usuarioConsultado.Codigo <> 0 Then
                        _rolesAsociados = _ctrlGrupo.ObtenerRolesPorUsuario(_usuarioConsultado.Codigo)
                    Else
                        _rolesAsociados = _usuarioConsultado.Grupos
                    End If
                    ' Available roles are fetched once with String.Empty as the class. Choosing a
                    ' class in the combo later filters this list in memory through BuscarEnRoles
                    ' instead of fetching again.
                    _rolesDisponibles = _ctrlGrupo.ObtenerRolesPorClaseRol(String.Empty, idUsuarioLogueado)


                Case EntidadRALBETO.Asociacion.UsuarioGrupo
                    DefinirColumnasUsuarios()
                    CargarClaseUsuario()
                    cmbbusqueda.Visible = True
                    Me.Text = "Usuarios del Grupo/Rol"
                    ' With IdGrupo 0 the associated list stays empty and every user added is new.
                    If _ctrlGrupo.GrupoActivo.IdGrupo <> 0 Then
                        _usuariosAsociados = _ctrlGrupo.ObtenerUsuariosGrupo()
                    End If
                    ' comboBloqueado is still True, so this selection does not fetch; the next
                    ' line fetches explicitly for the selected value.
                    cmbbusqueda.SelectedValue = "EMP"
                    _usuariosDisponibles = _ctrlUsuario.ObtenerUsuariosPorClaseUsuario(CStr(cmbbusqueda.SelectedValue), idUsuarioLogueado)

                Case EntidadRALBETO.Asociacion.GrupoAcceso
                    DefinirColumnasAccesos()
                    CargarSistemas()
                    cmbbusqueda.Visible = True
                    Me.Text = "Accesos del Grupo/Rol"
                    ' Same guard as for users: a group with IdGrupo 0 starts with no associated
                    ' accesses.
                    If _ctrlGrupo.GrupoActivo.IdGrupo <> 0 Then
                        _accesosAsociados = _ctrlGrupo.ObtenerAccesosGrupo()
                    End If
                    ' The full access catalogue is fetched once here. The system combo and the
                    ' text box filter it in memory via BuscarEnAccesos.
                    _accesosDisponibles = _ctrlAccesos.ObtenerAccesosObj(0)

            End Select

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Evita que el combo reciba valores del teclado
    ''' </summary>
    ''' <param name="sender">Quien envía el evento</param>
    ''' <param name="e">Arumentos</param>
    Private Sub cmbbusqueda_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbbusqueda.KeyPress
        ' Marking every key handled blocks typing, so the value can only come from the bound list
        ' entries that the Buscar predicates compare against.
        e.Handled = True
    End Sub

    ''' <summary>
    ''' Carga el detalle del rol seleccionado en el evento OpenRol de la Grilla
    ''' </summary>
    ''' <param name="sender">Objeto que envía el evento</param>
    ''' <param name="e">Argumentos del evento</param>
    Private Sub DetalleRolToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DetalleRolToolStripMenuItem.Click
        ' Opens the role form for the current associated row. The cast to Grupo holds because Load
        ' shows this item only for GrupoUsuario, where role lists are bound.
        Try
            If dgObjetosRelacionados.CurrentRow IsNot Nothing Then
                Dim ctrlRolDetalle As New LogicaNegocio.RALBETO.CtrlGrupo()
                ' The new CtrlGrupo only carries the row's entity into frmRol.RolActivo; the
                ' form's own _ctrlGrupo is left untouched.
                ctrlRolDetalle.GrupoActivo = CType(dgObjetosRelacionados.CurrentRow.DataBoundItem, EntidadRALBETO.Grupo)
                Dim frmDetalleRol = New frmRol()
                frmDetalleRol.RolActivo = ctrlRolDetalle.GrupoActivo
                ' Modal, so this form waits until the role form closes.
                frmDetalleRol.ShowDialog()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Carga el detalle del rol seleccionado en el evento OpenRol de la Grilla
    ''' </summary>
    ''' <param name="sender">Objeto que envía el evento</param>
    ''' <param name="e">Argumentos del evento</param>
    Private Sub DetalleRolToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles DetalleRolToolStripMenuItem1.Click
        ' Same as the handler above but reads the current row of the available grid.
        Try
            If dgObjetosDisponibles.CurrentRow IsNot Nothing Then
                Dim ctrlRolDetalle As New LogicaNegocio.RALBETO.CtrlGrupo()
                ctrlRolDetalle.GrupoActivo = CType(dgObjetosDisponibles.CurrentRow.DataBoundItem, EntidadRALBETO.Grupo)
                Dim frmDetalleRol = New frmRol()
                frmDetalleRol.RolActivo = ctrlRolDetalle.GrupoActivo
                frmDetalleRol.ShowDialog()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Agregar filas en datagridviews
    ''' </summary>
    Private Sub AgregarFilasEnDataGrid()
        ' For each selected available row, searches the associated list for a match on the kind's
        ' key and adds the row's entity only when none is found. For example, with two rows
        ' selected and one already associated, only the other is added.
        Try

            For Each _rowSeleccionado As DataGridViewRow In dgObjetosDisponibles.SelectedRows()
                If _rowSeleccionado IsNot Nothing Then
                    Select Case _tipoAsociacion
                        Case EntidadRALBETO.Asociacion.GrupoUsuario
                            Dim _yaEstaAsociado As Boolean = False
                            ' Full linear scan; the flag is not reset inside the loop, so one
                            ' match anywhere is enough to skip the add.
                            For Each _grupoAsociado As EntidadRALBETO.Grupo In _rolesAsociados
                                ' Roles are matched by NombreGrupo, not IdGrupo, so two roles
                                ' sharing a name count as the same role.
                                If _grupoAsociado.NombreGrupo = CType(_rowSeleccionado.DataBoundItem, EntidadRALBETO.Grupo).NombreGrupo Then
                                    _yaEstaAsociado = True
                                End If
                            Next

                            If _yaEstaAsociado = False Then
                                ' Pertenece keeps the item out of RemoveAll in
                                ' QuitarFilasEnDataGrid, and Actualizado makes Aceptar send the
                                ' link call for this role.
                                CType(_rowSeleccionado.DataBoundItem, EntidadRALBETO.Grupo).Pertenece = True
                                CType(_rowSeleccionado.DataBoundItem, EntidadRALBETO.Grupo).Actualizado = True
                                _rolesAsociados.Add(CType(_rowSeleccionado.DataBoundItem, EntidadRALBETO.Grupo))
                            End If
                        Case EntidadRALBETO.Asociacion.UsuarioGrupo
                            Dim _yaEstaAsociado As Boolean = False
                            For Each _usuarioAsociado As EntidadRALBETO.Usuario In _usuariosAsociados
                                ' Users are matched by Login.
                                If _usuarioAsociado.Login = CType(_rowSeleccionado.DataBoundItem, EntidadRALBETO.Usuario).Login Then
                                    _yaEstaAsociado = True
                                End If
                            Next

                            If _yaEstaAsociado = False Then
                                ' No Actualizado flag is set for users, because Aceptar links
                                ' every user in _usuariosAsociados whatever its flags.
                                CType(_rowSeleccionado.DataBoundItem, EntidadRALBETO.Usuario).Pertenece = True
                                _usuariosAsociados.Add(CType(_rowSeleccionado.DataBoundItem, EntidadRALBETO.Usuario))
                            End If

                        Case EntidadRALBETO.Asociacion.GrupoAcceso
                            Dim _yaEstaAsociado As Boolean = False
                            For Each _accesoAsociado As EntidadRALBETO.ObjetoControlado In _accesosAsociados
                                ' Accesses are matched by IdAcceso, the column shown as Id Acceso.
                                If _accesoAsociado.IdAcceso = CType(_rowSeleccionado.DataBoundItem, EntidadRALBETO.ObjetoControlado).IdAcceso Then
                                    _yaEstaAsociado = True
                                End If
                            Next

                            If _yaEstaAsociado = False Then
                                CType(_rowSeleccionado.DataBoundItem, EntidadRALBETO.ObjetoControlado).Pertenece = True
                                ' Aceptar sends link calls only for accesses with Actualizado set,
                                ' so entries already loaded from the controller are not sent
                                ' again.
                                CType(_rowSeleccionado.DataBoundItem, EntidadRALBETO.ObjetoControlado).Actualizado = True
                                _accesosAsociados.Add(CType(_rowSeleccionado.DataBoundItem, EntidadRALBETO.ObjetoControlado))
                            End If
                        ' The LDAP kind follows the same Login-based rule as UsuarioGrupo.
                        Case EntidadRALBETO.Asociacion.UsuarioGrupoLDAP

                            Dim _yaEstaAsociado As Boolean = False
                            For Each _usuarioAsociado As EntidadRALBETO.Usuario In _usuariosAsociados
                                If _usuarioAsociado.Login = CType(_rowSeleccionado.DataBoundItem, EntidadRALBETO.Usuario).Login Then
                                    _yaEstaAsociado = True
                                End If
                            Next

                            If _yaEstaAsociado = False Then
                                CType(_rowSeleccionado.DataBoundItem, EntidadRALBETO.Usuario).Pertenece = True
                                _usuariosAsociados.Add(CType(_rowSeleccionado.DataBoundItem, EntidadRALBETO.Usuario))
                            End If
                        Case Else
                            'Do Nothing
                    End Select

                End If
            Next

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Actualizar Lista de Roles/Workspaces/Usuarios en Datagrid
    ''' </summary>
    Private Sub ActualizarListaAsociadosEnDataGrid()

        'limpiar la lista
        dgObjetosRelacionados.DataSource = Nothing
        ' A fresh binding context, so the list bound again does not keep the position of a row
        ' Quitar removed.
        dgObjetosRelacionados.BindingContext = New BindingContext

        ' List(Of T) raises no change notifications, so the grid shows adds and removes only once
        ' it is bound again here. An empty list leaves DataSource as Nothing, so the grid shows no
        ' rows but keeps its columns.
        Select Case _tipoAsociacion
            Case EntidadRALBETO.Asociacion.GrupoUsuario
                If _rolesAsociados.Count > 0 Then
                    ' Binding the full list also clears any filter applied through the text box,
                    ' since the filter bound a separate FindAll result.
                    dgObjetosRelacionados.DataSource = _rolesAsociados
                    dgObjetosRelacionados.Refresh()
                End If
            Case EntidadRALBETO.Asociacion.UsuarioGrupo
                If _usuariosAsociados.Count > 0 Then
                    dgObjetosRelacionados.DataSource = _usuariosAsociados
                    dgObjetosRelacionados.Refresh()
                End If

            Case EntidadRALBETO.Asociacion.GrupoAcceso
                If _accesosAsociados.Count > 0 Then
                    dgObjetosRelacionados.DataSource = _accesosAsociados
                    dgObjetosRelacionados.Refresh()
                End If
            Case EntidadRALBETO.Asociacion.UsuarioGrupoLDAP
                If _usuariosAsociados.Count > 0 Then
                    dgObjetosRelacionados.DataSource = _usuariosAsociados
                    dgObjetosRelacionados.Refresh()
                End If
        End Select

        ' Counts grid rows after binding, which is 0 whenever the list was empty and left unbound.
        lblasociados.Text = "Elementos Asociados: " & dgObjetosRelacionados.Rows.Count.ToString

    End Sub

    ''' <summary>
    ''' Actualizar Lista de Roles/Workspaces/Usuarios en Datagrid
    ''' </summary>
    Private Sub ActualizarListaDisponiblesEnDataGrid()

        'limpiar la lista
        dgObjetosDisponibles.DataSource = Nothing

        ' Same rebinding rule as the associated grid. Items moved to the associated side are still
        ' listed here, since adding does not take them off the available list.
        Select Case _tipoAsociacion
            Case EntidadRALBETO.Asociacion.GrupoUsuario
                If _rolesDisponibles.Count > 0 Then
                    dgObjetosDisponibles.DataSource = _rolesDisponibles
                    dgObjetosDisponibles.Refresh()
                End If
            Case EntidadRALBETO.Asociacion.UsuarioGrupo
                If _usuariosDisponibles.Count > 0 Then
                    dgObjetosDisponibles.DataSource = _usuariosDisponibles
                    dgObjetosDisponibles.Refresh()
                End If
            Case EntidadRALBETO.Asociacion.GrupoAcceso
                If _accesosDisponibles.Count > 0 Then
                    dgObjetosDisponibles.DataSource = _accesosDisponibles
                    dgObjetosDisponibles.Refresh()
                End If
            Case EntidadRALBETO.Asociacion.UsuarioGrupoLDAP
                If _usuariosDisponibles.Count > 0 Then
                    dgObjetosDisponibles.DataSource = _usuariosDisponibles
                    dgObjetosDisponibles.Refresh()
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Remover roles del grupo actualizado.
    ''' </summary>
    ''' <param name="_usuario">Usuario</param>
    Private Function removeUsuariosNoPertenecen(ByVal _usuario As EntidadRALBETO.Usuario) As Boolean
        ' Predicate for List.RemoveAll: True drops the user, so every user with Pertenece False
        ' leaves the list.
        If _usuario.Pertenece = False Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Remover roles del usuario actualizado.
    ''' </summary>
    ''' <param name="_grupo">Rol del Usuario</param>
    Private Function removeRolesNoPertenecen(ByVal _grupo As EntidadRALBETO.Grupo) As Boolean
        ' RemoveAll predicate for roles: any role with Pertenece False is dropped, whether or not
        ' it was just selected.
        If _grupo.Pertenece = False Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Remover accesos del grupo actualizado.
    ''' </summary>
    ''' <param name="_acceso">Acceso</param>
    Private Function removeAccesosNoPertenecen(ByVal _acceso As EntidadRALBETO.ObjetoControlado) As Boolean
        ' RemoveAll predicate for accesses, following the same Pertenece rule.
        If _acceso.Pertenece = False Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Quitar filas en datagridviews
    ''' </summary>
    Private Sub QuitarFilasEnDataGrid()
        ' Works in two phases: flag and record every selected row, then remove from the associated
        ' list with one RemoveAll. This way the bound list does not change while the selected rows
        ' are still being read.
        Try
            For Each _rowSeleccionado As DataGridViewRow In dgObjetosRelacionados.SelectedRows()
                If _rowSeleccionado IsNot Nothing Then
                    Select Case _tipoAsociacion
                        Case EntidadRALBETO.Asociacion.GrupoUsuario
                            ' Actualizado makes Aceptar send the unlink for this role; Pertenece
                            ' False marks it for RemoveAll below.
                            CType(_rowSeleccionado.DataBoundItem, EntidadRALBETO.Grupo).Actualizado = True
                            CType(_rowSeleccionado.DataBoundItem, EntidadRALBETO.Grupo).Pertenece = False
                            ' The same entity object is kept, so its IdGrupo is still available
                            ' when Aceptar sends the unlink.
                            _rolesNoAsociados.Add(CType(_rowSeleccionado.DataBoundItem, EntidadRALBETO.Grupo))
                        Case EntidadRALBETO.Asociacion.UsuarioGrupo
                            ' Users get no Actualizado flag, since Aceptar unlinks every user in
                            ' _usuariosNoAsociados.
                            CType(_rowSeleccionado.DataBoundItem, EntidadRALBETO.Usuario).Pertenece = False
                            _usuariosNoAsociados.Add(CType(_rowSeleccionado.DataBoundItem, EntidadRALBETO.Usuario))
                        Case EntidadRALBETO.Asociacion.GrupoAcceso
                            CType(_rowSeleccionado.DataBoundItem, EntidadRALBETO.ObjetoControlado).Actualizado = True
                            CType(_rowSeleccionado.DataBoundItem, EntidadRALBETO.ObjetoControlado).Pertenece = False
                            _accesosNoAsociados.Add(CType(_rowSeleccionado.DataBoundItem, EntidadRALBETO.ObjetoControlado))
                        Case EntidadRALBETO.Asociacion.UsuarioGrupoLDAP
                            CType(_rowSeleccionado.DataBoundItem, EntidadRALBETO.Usuario).Pertenece = False
                            _usuariosNoAsociados.Add(CType(_rowSeleccionado.DataBoundItem, EntidadRALBETO.Usuario))
                        Case Else
                            'no hace nada. Default
                    End Select

                End If
            Next

            ' RemoveAll drops every item whose Pertenece is False, not only the rows flagged
            ' above.
            Select Case _tipoAsociacion
                Case EntidadRALBETO.Asociacion.GrupoUsuario
                    _rolesAsociados.RemoveAll(AddressOf removeRolesNoPertenecen)
                Case EntidadRALBETO.Asociacion.UsuarioGrupo
                    _usuariosAsociados.RemoveAll(AddressOf removeUsuariosNoPertenecen)
                Case EntidadRALBETO.Asociacion.GrupoAcceso
                    _accesosAsociados.RemoveAll(AddressOf removeAccesosNoPertenecen)
                Case EntidadRALBETO.Asociacion.UsuarioGrupoLDAP
                    _usuariosAsociados.RemoveAll(AddressOf removeUsuariosNoPertenecen)
            End Select

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Buscar valores en la colección de roles
    ''' </summary>
    ''' <param name="_rol"></param>
    ''' <returns></returns>
    Private Function BuscarEnRoles(_rol As EntidadRALBETO.Grupo) As Boolean
        If cmbbusqueda.SelectedValue.ToString = "Todos" Then
            If Me._findword = String.Empty Then
                Return True
            Else
                If _rol.NombreGrupo.ToUpper.Contains(Me._findword.ToUpper) Then
                    Return True
                Else
                    Return False
                End If
            End If

        ElseIf _rol.ClaseGrupo.Codigo = cmbbusqueda.SelectedValue.ToString Then
            If Me._findword = String.Empty Then
                Return True
            Else
                If _rol.NombreGrupo.ToUpper.Contains(Me._findword.ToUpper) Then
                    Return True
                Else
                    Return False
                End If
            End If
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Buscar Valores en la colección de usurios
    ''' </summary>
    ''' <param name="_usuario">usuario indivdual</param>
    ''' <returns></returns>
    Private Function BuscarEnUsuarios(_usuario As EntidadRALBETO.Usuario) As Boolean
        ' Matches on Login only and ignores the combo. An empty _findword matches every user,
        ' because any string contains the empty string.
        If _usuario.Login.ToUpper.Contains(Me._findword.ToUpper) Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Buscar valores en la colección de accesos
    ''' </summary>
    ''' <param name="_acceso"></param>
    ''' <returns></returns>
    Private Function BuscarEnAccesos(_acceso As EntidadRALBETO.ObjetoControlado) As Boolean
        ' An empty combo value means no system restriction; otherwise CodSistema must equal the
        ' selected Codigo. Then the same case-insensitive substring test runs on Objeto.
        If cmbbusqueda.SelectedValue = "" Then
            If Me._findword = String.Empty Then
                Return True
            Else
                If _acceso.Objeto.ToUpper.Contains(Me._findword.ToUpper) Then
                    Return True
                Else
                    Return False
                End If
            End If

        ElseIf _acceso.CodSistema = cmbbusqueda.SelectedValue.ToString Then
            If Me._findword = String.Empty Then
                Return True
            Else
                If _acceso.Objeto.ToUpper.Contains(Me._findword.ToUpper) Then
                    Return True
                Else
                    Return False
                End If
            End If
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Buscar Usuarios en dgObjetos
    ''' </summary>
    Private Sub txtfiltrarobjrelacionados_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtfiltrarobjrelacionados.KeyPress
        ' Acts only on Enter. Non-empty text binds a FindAll result; empty text rebinds the full
        ' list. A filtered grid is replaced by the full list again the next time Agregar or Quitar
        ' rebinds it.
        Try
            If e.KeyChar = Chr(Keys.Enter) Or e.KeyChar = Chr(Keys.Enter) Then

                Select Case _tipoAsociacion
                    Case EntidadRALBETO.Asociacion.GrupoUsuario
                        If txtfiltrarobjrelacionados.Text <> String.Empty Then
                            Me._findword = txtfiltrarobjrelacionados.Text
                            cmbbusqueda.SelectedValue = "Todos"
                            ' The grid now holds a new list built by FindAll. Its rows are still
                            ' the same Grupo objects, so Quitar on a filtered row flags the entity
                            ' in _rolesAsociados.
                            dgObjetosRelacionados.DataSource = _rolesAsociados.FindAll(AddressOf Me.BuscarEnRoles)
                        Else
                            dgObjetosRelacionados.DataSource = _rolesAsociados
                        End If
                    Case EntidadRALBETO.Asociacion.UsuarioGrupo
                        If txtfiltrarobjrelacionados.Text <> String.Empty Then
                            Me._findword = txtfiltrarobjrelacionados.Text
                            ' User filtering ignores the combo and matches on Login only.
                            dgObjetosRelacionados.DataSource = _usuariosAsociados.FindAll(AddressOf Me.BuscarEnUsuarios)
                        Else
                            dgObjetosRelacionados.DataSource = _usuariosAsociados
                        End If
                    Case EntidadRALBETO.Asociacion.GrupoAcceso
                        If txtfiltrarobjrelacionados.Text <> String.Empty Then
                            Me._findword = txtfiltrarobjrelacionados.Text
                            cmbbusqueda.SelectedValue = "Todos"
                            dgObjetosRelacionados.DataSource = _accesosAsociados.FindAll(AddressOf Me.BuscarEnAccesos)
                        Else
                            dgObjetosRelacionados.DataSource = _accesosAsociados
                        End If
                    Case EntidadRALBETO.Asociacion.UsuarioGrupoLDAP
                        If txtfiltrarobjrelacionados.Text <> String.Empty Then
                            Me._findword = txtfiltrarobjrelacionados.Text
                            dgObjetosRelacionados.DataSource = _usuariosAsociados.FindAll(AddressOf Me.BuscarEnUsuarios)
                        Else
                            dgObjetosRelacionados.DataSource = _usuariosAsociados
                        End If
                    Case Else

                End Select

            End If
            ' Runs for every key press, not only Enter, so the label always shows the current row
            ' count of the associated grid.
            lblasociados.Text = "Elementos Asociados: " & dgObjetosRelacionados.Rows.Count.ToString
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Usuarios", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Buscar Usuarios en dgObjetos
    ''' </summary>
    Private Sub txtfiltrarobjdisponibles_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtfiltrarobjdisponibles.KeyPress
        ' Same Enter-only pattern for the available grid. Setting _findword here also affects
        ' later combo-driven filters, until SelectedValueChanged clears it.
        Try
            If e.KeyChar = Chr(Keys.Enter) Or e.KeyChar = Chr(Keys.Enter) Then
                Select Case _tipoAsociacion
                    Case EntidadRALBETO.Asociacion.GrupoUsuario
                        If txtfiltrarobjdisponibles.Text <> String.Empty Then
                            Me._findword = txtfiltrarobjdisponibles.Text
                            dgObjetosDisponibles.DataSource = _rolesDisponibles.FindAll(AddressOf Me.BuscarEnRoles)
                        Else
                            dgObjetosDisponibles.DataSource = _rolesDisponibles
                        End If
                    Case EntidadRALBETO.Asociacion.UsuarioGrupo
                        If txtfiltrarobjdisponibles.Text <> String.Empty Then
                            Me._findword = txtfiltrarobjdisponibles.Text
                            dgObjetosDisponibles.DataSource = _usuariosDisponibles.FindAll(AddressOf Me.BuscarEnUsuarios)
                        Else
                            dgObjetosDisponibles.DataSource = _usuariosDisponibles
                        End If
                    Case EntidadRALBETO.Asociacion.GrupoAcceso
                        ' Accesses are filtered even when the text is empty: the empty word then
                        ' matches every object in the selected system.
                        Me._findword = txtfiltrarobjdisponibles.Text
                        dgObjetosDisponibles.DataSource = _accesosDisponibles.FindAll(AddressOf Me.BuscarEnAccesos)
                    Case EntidadRALBETO.Asociacion.UsuarioGrupoLDAP
                        If txtfiltrarobjdisponibles.Text <> String.Empty Then
                            Me._findword = txtfiltrarobjdisponibles.Text
                            dgObjetosDisponibles.DataSource = _usuariosDisponibles.FindAll(AddressOf Me.BuscarEnUsuarios)
                        Else
                            dgObjetosDisponibles.DataSource = _usuariosDisponibles
                        End If
                    Case Else
                End Select
            End If
            lblasociados.Text = "Elementos Asociados: " & dgObjetosRelacionados.Rows.Count.ToString
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Usuarios", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Buscar usuarios a asociar al grupo por clase de usuario/clase de grupo.
    ''' </summary>
    ''' <param name="sender">Objeto que genera el evento</param>
    ''' <param name="e">Argumentos del evento</param>
    Private Sub cmbbusqueda_SelectedValueChanged(sender As Object, e As EventArgs) Handles cmbbusqueda.SelectedValueChanged
        ' While unblocked, a combo change clears the search word and refreshes the available grid.
        ' Roles and accesses filter the lists fetched at load; the user kinds fetch the chosen
        ' class again and replace _usuariosDisponibles.
        Try
            If comboBloqueado = False Then
                ' Clearing the word means a class change shows the whole class, not the
                ' intersection with an earlier text filter.
                Me._findword = String.Empty
                Select Case _tipoAsociacion
                    Case EntidadRALBETO.Asociacion.GrupoUsuario
                        dgObjetosDisponibles.DataSource = _rolesDisponibles.FindAll(AddressOf Me.BuscarEnRoles)
                    Case EntidadRALBETO.Asociacion.UsuarioGrupo
                        ' Refetching replaces the list object, so users already moved to the
                        ' associated side are matched again by Login only when added.
                        _usuariosDisponibles = _ctrlUsuario.ObtenerUsuariosPorClaseUsuario(CStr(cmbbusqueda.SelectedValue), idUsuarioLogueado)
                        dgObjetosDisponibles.DataSource = _usuariosDisponibles
                    Case EntidadRALBETO.Asociacion.GrupoAcceso
                        dgObjetosDisponibles.DataSource = _accesosDisponibles.FindAll(AddressOf Me.BuscarEnAccesos)
                    Case EntidadRALBETO.Asociacion.UsuarioGrupoLDAP
                        _usuariosDisponibles = _ctrlUsuario.ObtenerUsuariosPorClaseUsuario(CStr(cmbbusqueda.SelectedValue), 0)
                        dgObjetosDisponibles.DataSource = _usuariosDisponibles
                    Case Else
                        'Do Nothing
                End Select
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Usuarios", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Muestra el Formulario Ver Ficha
    ''' </summary>
    ''' <param name="sender">Object</param>
    ''' <param name="e">EventArgs</param>
    ''' <remarks></remarks>
    Private Sub VerFichaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles VerFichaToolStripMenuItem.Click
        ' Opens the user record of the current associated row with its option menu disabled. If no
        ' row is current, a new empty Usuario is used and its Codigo is passed as is.
        Try
            If dgObjetosRelacionados.Rows.Count > 0 Then
                Dim obj As New EntidadRALBETO.Usuario
                If dgObjetosRelacionados.CurrentRow IsNot Nothing Then
                    ' The cast relies on Load showing this item only for the user kinds, where
                    ' Usuario lists are bound.
                    obj = CType(dgObjetosRelacionados.CurrentRow.DataBoundItem(), EntidadRALBETO.Usuario)
                End If

                Dim frmVerFicha As New frmUsuario
                frmVerFicha.HabilitarMenuOpciones = False
                frmVerFicha.IdUsuarioActivo = obj.Codigo
                frmVerFicha.ShowDialog()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Usuarios", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    ''' <summary>
    ''' Muestra el Formulario Ver Ficha
    ''' </summary>
    ''' <param name="sender">Object</param>
    ''' <param name="e">EventArgs</param>
    ''' <remarks></remarks>
    Private Sub VerFichaToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles VerFichaToolStripMenuItem1.Click
        ' Same as above, for the current row of the available grid.
        Try
            If dgObjetosDisponibles.Rows.Count > 0 Then
                Dim obj As New EntidadRALBETO.Usuario
                If dgObjetosDisponibles.CurrentRow IsNot Nothing Then
                    obj = CType(dgObjetosDisponibles.CurrentRow.DataBoundItem(), EntidadRALBETO.Usuario)
                End If

                Dim frmVerFicha As New frmUsuario
                frmVerFicha.HabilitarMenuOpciones = False
                frmVerFicha.IdUsuarioActivo = obj.Codigo
                frmVerFicha.ShowDialog()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Usuarios", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


#End Region

#Region "Class Data Functions"

    ''' <summary>
    ''' Asociar roles al usuario.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub btnAgregar_Click(sender As Object, e As EventArgs) Handles btnAgregar.Click
        ' Only the associated grid is rebound after the add. The available grid keeps its binding
        ' and filter.
        Try
            AgregarFilasEnDataGrid()
            ActualizarListaAsociadosEnDataGrid()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Desasociar roles del usuario.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub btnQuitar_Click(sender As Object, e As EventArgs) Handles btnQuitar.Click
        ' Rebinding after the removal is what makes the dropped rows disappear, because the grid's
        ' list raises no change notifications.
        Try
            QuitarFilasEnDataGrid()
            ActualizarListaAsociadosEnDataGrid()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Aceptar asociación con roles del usuario actualizados.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub btnAceptar_Click(sender As Object, e As EventArgs) Handles btnAceptar.Click
        ' Writes the edits through _ctrlGrupo, links first and unlinks second for each kind.
        ' DialogResult Yes, which closes the modal form, is set only if no call throws. On an
        ' exception the form stays open, and the calls already made are not undone here.
        Try
            Select Case _tipoAsociacion
                Case EntidadRALBETO.Asociacion.GrupoUsuario
                    'Agrega o desvincula al usuario del grupo.
                    For Each _rolAsociado As EntidadRALBETO.Grupo In _rolesAsociados
                        ' Only roles added in this session carry Actualizado, so roles loaded at
                        ' start are not sent again.
                        If _rolAsociado.Actualizado Then
                            _ctrlGrupo.ActualizarGrupoUsuarios(_rolAsociado.IdGrupo, _usuarioConsultado.Codigo, True)
                        End If
                    Next

                    For Each _rolNoAsociado As EntidadRALBETO.Grupo In _rolesNoAsociados
                        If _rolNoAsociado.Actualizado Then
                            _ctrlGrupo.ActualizarGrupoUsuarios(_rolNoAsociado.IdGrupo, _usuarioConsultado.Codigo, False)
                        End If
                    Next
                Case EntidadRALBETO.Asociacion.UsuarioGrupo
                    ' Every associated user is linked, including those loaded at start, since user
                    ' entries carry no Actualizado flag.
                    For Each _usuarioAsociado As EntidadRALBETO.Usuario In _usuariosAsociados
                        _ctrlGrupo.ActualizarGrupoUsuarios(_ctrlGrupo.GrupoActivo.IdGrupo, _usuarioAsociado.Codigo, True)
                    Next

                    ' Every user removed in this session is unlinked for the active group.
                    For Each _usuarioNoAsociado As EntidadRALBETO.Usuario In _usuariosNoAsociados
                        _ctrlGrupo.ActualizarGrupoUsuarios(_ctrlGrupo.GrupoActivo.IdGrupo, _usuarioNoAsociado.Codigo, False)
                    Next

                Case EntidadRALBETO.Asociacion.GrupoAcceso
                    For Each _accesoAsociado As EntidadRALBETO.ObjetoControlado In _accesosAsociados
                        ' Only accesses flagged when added are linked, keyed by the group's
                        ' IdGrupo and the access's IdAcceso.
                        If _accesoAsociado.Actualizado Then
                            _ctrlGrupo.ActualizarGrupoAccesos(_ctrlGrupo.GrupoActivo.IdGrupo, _accesoAsociado.IdAcceso, True)
                        End If
                    Next

                    For Each _accesoNoAsociado As EntidadRALBETO.ObjetoControlado In _accesosNoAsociados
                        If _accesoNoAsociado.Actualizado Then
                            _ctrlGrupo.ActualizarGrupoAccesos(_ctrlGrupo.GrupoActivo.IdGrupo, _accesoNoAsociado.IdAcceso, False)
                        End If
                    Next
                ' Other kinds write nothing, but the form still closes with Yes.
                Case Else
                'No hace nada. Default.
            End Select
            Me.DialogResult = Windows.Forms.DialogResult.Yes
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Cancelar asociación con roles del usuario.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub btnCancelar_Click(sender As Object, e As EventArgs) Handles btnCancelar.Click
        ' Closes the modal form without calling any controller. The in-memory lists and entity
        ' flags keep their edits, so callers reading UsuariosAsociados and the other list
        ' properties still see them.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    ''' <summary>
    ''' Salir de la gestión.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub btnSalir_Click(sender As Object, e As EventArgs) Handles btnSalir.Click
        ' Close on a form shown with ShowDialog returns DialogResult Cancel to the caller, as the
        ' Cancel button does.
        Me.Close()
    End Sub

#End Region

    ''' <summary>
    ''' Filtering runs from the KeyPress handlers on Enter; typing alone does not change the grid.
    ''' </summary>
    Private Sub txtfiltrarobjrelacionados_TextChanged(sender As Object, e As EventArgs) Handles txtfiltrarobjrelacionados.TextChanged

    End Sub

    ''' <summary>
    ''' The available grid is likewise filtered only on Enter in its KeyPress handler.
    ''' </summary>
    Private Sub txtfiltrarobjdisponibles_TextChanged(sender As Object, e As EventArgs) Handles txtfiltrarobjdisponibles.TextChanged

    End Sub
End Class
