' Drives the setup and life cycle of a physical inventory count of one to three counting rounds.
' On load it asks CtrlTFI for the existing configuration. When that configuration has a positive
' ITFI, the form fills the header fields, the warehouse → location → user assignment tree and the
' per-round location trees, then enables controls from NumeroConteos, ConteoActual and
' EstadoConteo. A new configuration is built by assigning users from dgUsuarios to location nodes;
' it is validated, turned back into detail rows by walking the tree, and saved. The per-round
' start and finish buttons, finalizing and annulling each call CtrlTFI and, on success, update the
' shared _conftfi and re-run the control-state logic.
Imports LogicaNegocio.RALBETO
Imports LogicaNegocio.MMS
Imports EntidadNegocio.MMS
Imports EntidadNegocio.RALBETO
Imports EntidadNegocio.General
Imports EntidadNegocio.CMS
Imports LogicaNegocio.CMS
Imports EntidadNegocio.FMS
Imports Presentacion.Plantilla

''' <summary>
''' Windows form that keeps one ConfiguracionTFICab in _conftfi for the whole session; most handlers
''' read or update that object, and controller objects are created per operation and set back to
''' Nothing right after.
''' </summary>
Public Class frmConfigurarTomaFisica

#Region "Atributos"
    ''' <summary>
    ''' Users bound to dgUsuarios; the assignment code reads the user code from cell 0 and the name
    ''' from cell 1 of each selected row.
    ''' </summary>
    Private _lstusuario As List(Of Usuario)
    ''' <summary>
    ''' Reused as scratch by CargarUbicaciones to hold each looked-up assigned user.
    ''' </summary>
    Private _usuario As Usuario
    Private _ctrlusuario As CtrlUsuario

    ''' <summary>
    ''' All locations, filtered per warehouse in CargarUbicaciones by Almacen.Id.
    ''' </summary>
    Private _lstUbicacion As List(Of Ubicacion)
    Private _ubicacion As Ubicacion
    Private _ctrlubicacion As CtrlUbicacion

    Private _almacen As Almacen
    ''' <summary>
    ''' All warehouses; each becomes a first-level node of tvAlmUbic.
    ''' </summary>
    Private _lstalmacen As List(Of Almacen)
    Private _ctrlalmacen As CtrlAlmacen

    'L5-VISUALIZACION DE ALMACENES,UBICACIONES Y USUARIOS
    Dim nodovalor As TreeNode = Nothing
    Dim minodovalor As TreeNode = Nothing
    Dim nivel0 As TreeNode = Nothing
    Dim nivel1 As TreeNode = Nothing
    Dim nivel2 As TreeNode = Nothing

    ''' <summary>
    ''' Cached references to the round 2 and round 3 tab pages, taken at load, so
    ''' txtNumeroConteos_ValueChanged can remove them and later insert the same page objects back.
    ''' </summary>
    Private tpc2 As TabPage = Nothing
    Private tpc3 As TabPage = Nothing
    ''' <summary>
    ''' False until Load has cached tpc2 and tpc3; while it is False the round-count ValueChanged
    ''' handler does nothing, so value changes made during designer initialization cannot touch the
    ''' tabs.
    ''' </summary>
    Private _validarconteos As Boolean = False
    ''' <summary>
    ''' The configuration shown or edited; its ITFI identifies it in every CtrlTFI call, and its
    ''' ConteoActual and EstadoConteo decide which buttons are enabled.
    ''' </summary>
    Private _conftfi As ConfiguracionTFICab
    Private _ctrltfi As CtrlTFI
#End Region

    ''' <summary>
    ''' Creates empty instances so the fields are not Nothing before Load; cargarTFI then replaces
    ''' _conftfi with whatever the controller returns, which may be Nothing.
    ''' </summary>
    Public Sub New()
        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        _usuario = New Usuario
        _lstusuario = New List(Of Usuario)
        _ctrlusuario = New CtrlUsuario
        _ubicacion = New Ubicacion
        _lstUbicacion = New List(Of Ubicacion)
        _ctrlubicacion = New CtrlUbicacion
        _almacen = New Almacen
        _lstalmacen = New List(Of Almacen)
        _ctrlalmacen = New CtrlAlmacen
        _ctrltfi = New CtrlTFI
        _conftfi = New ConfiguracionTFICab
    End Sub

#Region "Eventos"
    ''' <summary>
    ''' Asks for confirmation on every close, including closes started by Escape or by code;
    ''' answering No cancels the close.
    ''' </summary>
    Private Sub frmConfigurarTomaFisica_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If MessageBox.Show("¿Está Seguro de Cerrar la Ventana?", "Salir", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
            e.Cancel = True
        End If
    End Sub
    Private Sub frmConfigurarTomaFisica_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If (e.KeyCode = Keys.Escape) Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Order matters here: the tab pages are captured before _validarconteos is switched on, and
    ''' only then does cargarTFI run, whose assignment to txtNumeroConteos.Value can fire the
    ''' handler that removes or reinserts those pages.
    ''' </summary>
    Private Sub frmConfigurarTomaFisica_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        tpc2 = tcTomaFisica.TabPages("tpConteo2")
        tpc3 = tcTomaFisica.TabPages("tpConteo3")

        _validarconteos = True

        Me.cargarTFI()
        HelpTopicID = 57
    End Sub

    ''' <summary>
    ''' Reads the configuration with state Ninguno searched by EstadoTodos. When it has a positive
    ''' ITFI, this loads its location/user details and pushes everything to the controls; when it is
    ''' Nothing or its ITFI is zero, the controls are left as they are.
    ''' </summary>
    Private Sub cargarTFI()
        _ctrltfi = New CtrlTFI
        _conftfi = _ctrltfi.ObtenerItem(EnumEstatus.EstadoTFI.Ninguno, EnumBuscarPor.ConfiguracionTFI.EstadoTodos)
        If Not IsNothing(_conftfi) Then
            If _conftfi.ITFI > 0 Then
                ' Detail must be loaded before CargarUbicaciones, which reads _conftfi.Detalle to
                ' place user nodes under each location.
                _conftfi.Detalle = _ctrltfi.ObtenerDetalleUbicacion(_conftfi.ITFI)
            End If
        End If

        If Not IsNothing(_conftfi) AndAlso _conftfi.ITFI > 0 Then
            Me.CargarUsuarios()
            Me.CargarUbicaciones()

            ' While a stored configuration is shown, creating another one from this form is
            ' blocked.
            btnnuevotfi.Enabled = False
            btnCancelar.Enabled = False
            txtCodigo.Text = _conftfi.Referencia
            txtDescripcion.Text = _conftfi.Descripcion
            dtpFechaInicioInventario.Value = _conftfi.FechaInicio
            txtEstatus.Text = _conftfi.Estatus.ToString
            ' Setting this can fire txtNumeroConteos_ValueChanged, which zeroes txtUTConteo2 and
            ' txtUTConteo3; that is why those two values are assigned only further down, after
            ' this line.
            txtNumeroConteos.Value = _conftfi.NumeroConteos
            ' Fills each round's location tree; an empty list from the controller leaves that tree
            ' with just its root node.
            CargarUbicacionesPorConteo(1)
            CargarUbicacionesPorConteo(2)
            CargarUbicacionesPorConteo(3)
            ' TipoValoracion 0 means valuation by tax unit (optUnidadTributaria), and any other
            ' value selects optUnidades, matching the 0 or 1 that btnguardartfi writes.
            If _conftfi.TipoValoracion = 0 Then
                optUnidadTributaria.Checked = True
            Else
                optUnidades.Checked = True
            End If
            ' The stored value is shown even when unit valuation hides this box.
            txtValorUT.Text = _conftfi.ValorUnidadTributaria
            txtUTConteo2.Value = _conftfi.CantidadUnidades2
            txtUTConteo3.Value = _conftfi.CantidadUnidades3

            ' Enables or disables controls to match the stored round progress.
            PrepararFormaSegunConteoActual(_conftfi.NumeroConteos, _conftfi.ConteoActual, _conftfi.EstadoConteo)

        End If
        _ctrltfi = Nothing
    End Sub

    ''' <summary>
    ''' Dispatches on the configured number of rounds. ConteoActual is the round last started (0
    ''' before any), and EstadoConteo is 1 while that round is open and 0 once it is finished. A
    ''' round count outside 1 to 3 changes nothing.
    ''' </summary>
    Private Sub PrepararFormaSegunConteoActual(ByVal NumeroDeConteos As Integer, ByVal _conteoactual As Integer, _estadoconteo As Integer)
        Select Case NumeroDeConteos
            Case 1
                PrepararFormaParaUnConteo(NumeroDeConteos, _conteoactual, _estadoconteo)
            Case 2
                PrepararFormaParadosConteos(NumeroDeConteos, _conteoactual, _estadoconteo)
            Case 3
                PrepararFormaParaTresConteos(NumeroDeConteos, _conteoactual, _estadoconteo)
        End Select
    End Sub

    ''' <summary>
    ''' With a single round: at round 0 everything stays editable and only starting round 1 is
    ''' offered. At round 1 the header is locked; an open round offers finish and print, while a
    ''' finished one offers finalizing the whole count and fills the summary text.
    ''' </summary>
    Private Sub PrepararFormaParaUnConteo(ByVal NumeroDeConteos As Integer, ByVal _conteoactual As Integer, _estadoconteo As Integer)
        Select Case _conteoactual
            Case 0
                btnAnular.Enabled = True
                btnguardartfi.Enabled = True
                txtCodigo.Enabled = True
                txtDescripcion.Enabled = True
                dtpFechaInicioInventario.Enabled = True
                txtNumeroConteos.Enabled = True
                optUnidadTributaria.Enabled = True
                optUnidades.Enabled = True
                txtValorUT.Enabled = True
                txtUTConteo2.Enabled = True
                txtUTConteo3.Enabled = True
                cmsUbicaciones.Enabled = True
                btnAsignar.Enabled = True
                btnRegeresar.Enabled = True

                btnIniciarConteo1.Enabled = True
                btnImprimirConteo1.Enabled = False
                btnFinalizarConteo1.Enabled = False
                btnFinalizarTomaFisica.Enabled = False
            Case 1
                btnAnular.Enabled = False
                btnguardartfi.Enabled = False
                txtCodigo.Enabled = False
                txtDescripcion.Enabled = False
                dtpFechaInicioInventario.Enabled = False
                txtNumeroConteos.Enabled = False
                optUnidadTributaria.Enabled = False
                optUnidades.Enabled = False
                txtValorUT.Enabled = False
                cmsUbicaciones.Enabled = False
                btnAsignar.Enabled = False
                btnRegeresar.Enabled = False

                btnIniciarConteo1.Enabled = False
                btnFinalizarTomaFisica.Enabled = False
                ' Example: after btnFinalizarConteo1 sets ConteoActual 1 and EstadoConteo 0, Case
                ' 0 is taken, so the only round is done and the whole count can be finalized.
                Select Case _estadoconteo
                    Case 0
                        btnFinalizarTomaFisica.Enabled = True
                        btnFinalizarConteo1.Enabled = False
                        btnImprimirConteo1.Enabled = False
                        Me.CargarDatosFinalizarTomaFisica()
                    Case 1
                        btnFinalizarTomaFisica.Enabled = False
                        btnFinalizarConteo1.Enabled = True
                        btnImprimirConteo1.Enabled = True
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Two rounds follow the same pattern: finishing round 1 offers starting round 2, and finishing
    ''' round 2 offers finalizing the count.
    ''' </summary>
    Private Sub PrepararFormaParadosConteos(ByVal NumeroDeConteos As Integer, ByVal _conteoactual As Integer, _estadoconteo As Integer)
        Select Case _conteoactual
            Case 0
                btnAnular.Enabled = True
                btnguardartfi.Enabled = True
                txtCodigo.Enabled = True
                txtDescripcion.Enabled = True
                dtpFechaInicioInventario.Enabled = True
                txtNumeroConteos.Enabled = True
                optUnidadTributaria.Enabled = True
                optUnidades.Enabled = True
                txtValorUT.Enabled = True
                txtUTConteo2.Enabled = True
                cmsUbicaciones.Enabled = True
                btnAsignar.Enabled = True
                btnRegeresar.Enabled = True

                btnIniciarConteo1.Enabled = True
                btnFinalizarConteo1.Enabled = False
                btnIniciarConteo2.Enabled = False
                btnFinalizarConteo2.Enabled = False
                btnImprimirConteo2.Enabled = False
                btnFinalizarTomaFisica.Enabled = False
                btnImprimirConteo1.Enabled = False
            Case 1
                btnAnular.Enabled = False
                btnguardartfi.Enabled = False
                txtCodigo.Enabled = False
                txtDescripcion.Enabled = False
                dtpFechaInicioInventario.Enabled = False
                txtNumeroConteos.Enabled = False
                optUnidadTributaria.Enabled = False
                optUnidades.Enabled = False
                txtValorUT.Enabled = False
                txtUTConteo2.Enabled = False
                cmsUbicaciones.Enabled = False
                btnAsignar.Enabled = False
                btnRegeresar.Enabled = False

                btnIniciarConteo1.Enabled = False
                btnIniciarConteo1.Enabled = False
                btnFinalizarConteo2.Enabled = False
                btnImprimirConteo2.Enabled = False
                btnFinalizarTomaFisica.Enabled = False
                ' Round 1 finished (0) makes round 2 startable; round 1 open (1) leaves only its
                ' finish and print buttons.
                Select Case _estadoconteo
                    Case 0
                        btnIniciarConteo2.Enabled = True
                        btnFinalizarConteo1.Enabled = False
                        btnImprimirConteo1.Enabled = False
                    Case 1
                        btnIniciarConteo2.Enabled = False
                        btnFinalizarConteo1.Enabled = True
                        btnImprimirConteo1.Enabled = True
                End Select

            Case 2
                btnAnular.Enabled = False
                btnguardartfi.Enabled = False
                txtCodigo.Enabled = False
                txtDescripcion.Enabled = False
                dtpFechaInicioInventario.Enabled = False
                txtNumeroConteos.Enabled = False
                optUnidadTributaria.Enabled = False
                optUnidades.Enabled = False
                txtValorUT.Enabled = False
                txtUTConteo2.Enabled = False
                cmsUbicaciones.Enabled = False
                btnAsignar.Enabled = False
                btnRegeresar.Enabled = False
                btnIniciarConteo1.Enabled = False
                btnFinalizarConteo1.Enabled = False
                btnIniciarConteo2.Enabled = False
                btnFinalizarTomaFisica.Enabled = False
                btnImprimirConteo1.Enabled = False
                ' Round 2 is the last one here, so its finished state enables finalizing the count
                ' and fills the summary.
                Select Case _estadoconteo
                    Case 0
                        btnFinalizarTomaFisica.Enabled = True
                        btnFinalizarConteo2.Enabled = False
                        btnImprimirConteo2.Enabled = False
                        Me.CargarDatosFinalizarTomaFisica()
                    Case 1
                        btnFinalizarConteo2.Enabled = True
                        btnImprimirConteo2.Enabled = True
                        btnFinalizarTomaFisica.Enabled = False
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Three rounds repeat the pattern: each finished round enables the start of the next, and the
    ''' completion of round 3 enables finalization. Example: ConteoActual 2 with EstadoConteo 0
    ''' reaches Case 2, then Case 0 below, and among the round buttons enables only
    ''' btnIniciarConteo3.
    ''' </summary>
    Private Sub PrepararFormaParaTresConteos(ByVal NumeroDeConteos As Integer, ByVal _conteoactual As Integer, _estadoconteo As Integer)
        Select Case _conteoactual
            Case 0
                btnAnular.Enabled = True
                btnguardartfi.Enabled = True
                txtCodigo.Enabled = True
                txtDescripcion.Enabled = True
                dtpFechaInicioInventario.Enabled = True
                txtNumeroConteos.Enabled = True
                optUnidadTributaria.Enabled = True
                optUnidades.Enabled = True
                txtValorUT.Enabled = True
                txtUTConteo2.Enabled = True
                txtUTConteo3.Enabled = True
                cmsUbicaciones.Enabled = True
                btnAsignar.Enabled = True
                btnRegeresar.Enabled = True

                btnIniciarConteo1.Enabled = True
                btnFinalizarConteo1.Enabled = False
                btnIniciarConteo2.Enabled = False
                btnFinalizarConteo2.Enabled = False
                btnImprimirConteo2.Enabled = False
                btnFinalizarTomaFisica.Enabled = False
                btnFinalizarConteo3.Enabled = False
                btnImprimirConteo3.Enabled = False
                btnIniciarConteo3.Enabled = False
                btnImprimirConteo1.Enabled = False
            Case 1
                btnAnular.Enabled = False
                btnguardartfi.Enabled = False
                txtCodigo.Enabled = False
                txtDescripcion.Enabled = False
                dtpFechaInicioInventario.Enabled = False
                txtNumeroConteos.Enabled = False
                optUnidadTributaria.Enabled = False
                optUnidades.Enabled = False
                txtValorUT.Enabled = False
                txtUTConteo2.Enabled = False
                txtUTConteo3.Enabled = False
                cmsUbicaciones.Enabled = False
                btnAsignar.Enabled = False
                btnRegeresar.Enabled = False
                btnIniciarConteo1.Enabled = False
                btnIniciarConteo1.Enabled = False
                btnFinalizarConteo2.Enabled = False
                btnImprimirConteo2.Enabled = False
                btnFinalizarTomaFisica.Enabled = False
                btnFinalizarConteo3.Enabled = False
                btnImprimirConteo3.Enabled = False
                btnIniciarConteo3.Enabled = False
                ' Round 1 finished lets round 2 start; round 1 open keeps only its own finish and
                ' print buttons.
                Select Case _estadoconteo
                    Case 0
                        btnIniciarConteo2.Enabled = True
                        btnFinalizarConteo1.Enabled = False
                        btnImprimirConteo1.Enabled = False

                    Case 1
                        btnIniciarConteo2.Enabled = False
                        btnFinalizarConteo1.Enabled = True
                        btnImprimirConteo1.Enabled = True
                End Select
            Case 2
                btnAnular.Enabled = False
                btnguardartfi.Enabled = False
                txtCodigo.Enabled = False
                txtDescripcion.Enabled = False
                dtpFechaInicioInventario.Enabled = False
                txtNumeroConteos.Enabled = False
                optUnidadTributaria.Enabled = False
                optUnidades.Enabled = False
                txtValorUT.Enabled = False
                txtUTConteo2.Enabled = False
                txtUTConteo3.Enabled = False
                cmsUbicaciones.Enabled = False
                btnAsignar.Enabled = False
                btnRegeresar.Enabled = False
                btnIniciarConteo1.Enabled = False
                btnFinalizarConteo1.Enabled = False
                btnIniciarConteo2.Enabled = False
                btnFinalizarConteo3.Enabled = False
                btnImprimirConteo3.Enabled = False
                btnFinalizarTomaFisica.Enabled = False
                btnImprimirConteo1.Enabled = False
                Select Case _estadoconteo
                    Case 0
                        btnIniciarConteo3.Enabled = True
                        btnFinalizarConteo2.Enabled = False
                        btnImprimirConteo2.Enabled = False
                    Case 1
                        btnFinalizarConteo2.Enabled = True
                        btnImprimirConteo2.Enabled = True
                        btnIniciarConteo3.Enabled = False
                End Select
            Case 3
                btnAnular.Enabled = False
                btnguardartfi.Enabled = False
                txtCodigo.Enabled = False
                txtDescripcion.Enabled = False
                dtpFechaInicioInventario.Enabled = False
                txtNumeroConteos.Enabled = False
                optUnidadTributaria.Enabled = False
                optUnidades.Enabled = False
                txtValorUT.Enabled = False
                txtUTConteo2.Enabled = False
                txtUTConteo3.Enabled = False
                cmsUbicaciones.Enabled = False
                btnAsignar.Enabled = False
                btnRegeresar.Enabled = False
                btnIniciarConteo1.Enabled = False
                btnFinalizarConteo1.Enabled = False
                btnIniciarConteo2.Enabled = False
                btnFinalizarConteo2.Enabled = False
                btnImprimirConteo2.Enabled = False
                btnIniciarConteo3.Enabled = False
                btnImprimirConteo1.Enabled = False
                ' Round 3 finished is the end state of a three-round count.
                Select Case _estadoconteo
                    Case 0
                        btnFinalizarTomaFisica.Enabled = True
                        btnFinalizarConteo3.Enabled = False
                        btnImprimirConteo3.Enabled = False
                        Me.CargarDatosFinalizarTomaFisica()
                    Case 1
                        btnFinalizarTomaFisica.Enabled = False
                        btnFinalizarConteo3.Enabled = True
                        btnImprimirConteo3.Enabled = True
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Builds the read-only summary shown before finalizing. It uses the header ITFI, the current
    ''' control values, today's date as the completion date, and the name of the logged-in user held
    ''' in the shared configuration.
    ''' </summary>
    Private Sub CargarDatosFinalizarTomaFisica()
        txtFinalizarTomaFisica.Text = "N° de Toma Fisica : " & _conftfi.ITFI & vbCrLf
        txtFinalizarTomaFisica.Text += "Descripción  : " & txtDescripcion.Text & vbCrLf
        txtFinalizarTomaFisica.Text += "Fecha de Inicio : " & FormatDateTime(dtpFechaInicioInventario.Value, DateFormat.ShortDate) & vbCrLf
        txtFinalizarTomaFisica.Text += "Fecha de Finalización : " & FormatDateTime(Now(), DateFormat.ShortDate) & vbCrLf
        txtFinalizarTomaFisica.Text += "Usuario Responsable de Toma Fisica : " & EntidadNegocio.CMS.Configuracion.Usuario.Nombre & vbCrLf
        txtFinalizarTomaFisica.Text += "N° de Conteos : " & txtNumeroConteos.Text & vbCrLf
        ' The checked radio button chooses between the two valuation texts, which match
        ' TipoValoracion 0 and 1.
        txtFinalizarTomaFisica.Text += "Tipo de Valoración : " & IIf(optUnidadTributaria.Checked, "Por Diferencia de Costo y el Valor de la Unidad Tributaria", "Por Diferencia en Unidades")
    End Sub

    ''' <summary>
    ''' Binds the full user list to dgUsuarios using only the designer-defined columns; the
    ''' assignment routines later read code and name from cells 0 and 1 of the selected rows.
    ''' </summary>
    Private Sub CargarUsuarios()
        dgUsuarios.AutoGenerateColumns = False
        _ctrlusuario = New CtrlUsuario
        Me._lstusuario = _ctrlusuario.ObtenerItems
        Me.dgUsuarios.DataSource = Me._lstusuario
        _ctrlusuario = Nothing
    End Sub

    ''' <summary>
    ''' Adds each location returned for round 1, 2 or 3 under the root node of that round's tree.
    ''' The node Name is the location Id, so the AfterSelect handlers can query the grid by it. The
    ''' round's tree must already have a root node, and only the values 1 to 3 map to a tree on the
    ''' form.
    ''' </summary>
    Private Sub CargarUbicacionesPorConteo(ByVal _numeroconteo As Integer)
        _ctrltfi = New CtrlTFI
        Dim lstubicpconteo As List(Of Ubicacion) = _ctrltfi.ObtenerUbicacionPorConteo(_conftfi.ITFI, _numeroconteo)
        ' Distinct drops repeated entries by whatever equality Ubicacion defines. AgregarNodo also
        ' skips a location whose description already exists under the root, so reloading does not
        ' duplicate nodes.
        lstubicpconteo = lstubicpconteo.Select(Function(s) s).Distinct.ToList
        Dim _tvubicxconteo As New TreeView
        Select Case _numeroconteo
            Case 1
                _tvubicxconteo = tvAlmUbicConteo1
            Case 2
                _tvubicxconteo = tvAlmUbicConteo2
            Case 3
                _tvubicxconteo = tvAlmUbicConteo3
        End Select
        For Each _ubicconteo As Ubicacion In lstubicpconteo
            ' Tag "Ubicacion" and image index 2 match the location nodes of tvAlmUbic.
            AgregarNodo(_ubicconteo.Descripcion, _tvubicxconteo.Nodes(0), _ubicconteo.Id, "Ubicacion", False, 2)
        Next

        _ctrltfi = Nothing
        lstubicpconteo = Nothing
    End Sub

    ''' <summary>
    ''' Rebuilds tvAlmUbic as root → warehouse → location → assigned user. Warehouses and locations
    ''' come from their controllers. Users come from _conftfi.Detalle, each looked up by code to get
    ''' its display name. Detalle must be a list, which is why btnnuevotfi sets an empty one before
    ''' calling this.
    ''' </summary>
    Private Sub CargarUbicaciones()
        tvAlmUbic.Nodes.Clear()
        tvAlmUbic.Nodes.Add("Almacenes y Ubicaciones Para la Toma Fisica")

        _ctrlalmacen = New CtrlAlmacen
        _ctrlubicacion = New CtrlUbicacion
        'ALMACENES DISPONIBLES
        Me._lstalmacen = _ctrlalmacen.ObtenerItems()
        'UBICACIONES DISPONIBLES
        Me._lstUbicacion = _ctrlubicacion.ObtenerItems()
        _ctrlalmacen = Nothing
        _ctrlubicacion = Nothing

        For Each _almacen As Almacen In Me._lstalmacen

            ' The returned node, new or already existing, becomes the parent for this warehouse's
            ' locations.
            Dim nivel1 As TreeNode = AgregarNodo(_almacen.Descripcion, tvAlmUbic.Nodes(0), _almacen.Id, "Almacen", False, 1)
            Dim _codigoalm As String = _almacen.Id
            ' Locations are matched to the warehouse by Almacen.Id; a warehouse with no locations
            ' still gets a node, just without children.
            Dim _lstubicacionesdeun_almacen As List(Of Ubicacion) = (From s As Ubicacion In Me._lstUbicacion Where s.Almacen.Id = _codigoalm Select s).ToList
            For Each _ubicacion As Ubicacion In _lstubicacionesdeun_almacen
                Dim nivel2 As TreeNode = AgregarNodo(_ubicacion.Descripcion, nivel1, _ubicacion.Id, "Ubicacion", False, 2)
                Dim _codubic As Integer = _ubicacion.Id
                ' Detail rows for this location give the users already assigned; on a new
                ' configuration the list is empty, so the location gets no user nodes.
                Dim _lstDetalleUbicacion As List(Of ConfiguracionTFIDet) = (From s As ConfiguracionTFIDet In _conftfi.Detalle Where s.Ubicacion.Id = _codubic Select s).ToList
                For Each _confitfidet As ConfiguracionTFIDet In _lstDetalleUbicacion
                    _ctrlusuario = New CtrlUsuario
                    ' One controller lookup per assigned user, to get the name shown as the node
                    ' text.
                    _usuario = _ctrlusuario.ObtenerItem(_confitfidet.Usuario.Codigo)
                    ' The node Name holds the user code, and the Tag holds the level marker that
                    ' the assign, remove and validation routines test.
                    AgregarNodo(_usuario.Nombre, nivel2, _usuario.Codigo, "Usuario", False, 3)
                    _ctrlubicacion = Nothing
                Next
                nivel2 = Nothing
            Next
            _lstubicacionesdeun_almacen = Nothing
            nivel1 = Nothing
        Next
        tvAlmUbic.ExpandAll()
    End Sub
    ''' <summary>
    ''' Creates a child node with the given text, name (the entity key), tag (level marker
    ''' "Almacen", "Ubicacion" or "Usuario") and image index, and adds it under nodo. If a child
    ''' with the same text already exists, that child is returned and the new node is dropped.
    ''' Matching is on Text only, so two users with the same name, or two same-named locations in
    ''' one warehouse, collapse into one node. Callers use the returned node as the parent for the
    ''' next level.
    ''' </summary>
    Private Function AgregarNodo(ByVal textNode As String, ByRef nodo As TreeNode, Optional ByVal nameNode As String = Nothing, Optional ByVal tagNode As Object = Nothing, Optional ByVal checkedNode As Boolean = False, Optional ByVal imgNode As Integer = 0) As TreeNode
        nodovalor = New TreeNode

        nodovalor.Text = textNode
        nodovalor.Tag = tagNode
        nodovalor.Checked = checkedNode
        nodovalor.ImageIndex = imgNode
        nodovalor.SelectedImageIndex = imgNode
        nodovalor.Name = nameNode

        For Each nodoHijo As TreeNode In nodo.Nodes
            If nodoHijo.Text = nodovalor.Text Then
                Return nodoHijo
            End If
        Next
        ' Expanding the parent keeps newly added branches visible.
        nodo.Nodes.Add(nodovalor)
        nodo.ExpandAll()
        Return nodovalor
    End Function

    ''' <summary>
    ''' Starts a blank configuration. It reuses _conftfi when one exists, loads the users and the
    ''' full warehouse/location tree without assignments, opens the editable fields and proposes a
    ''' code.
    ''' </summary>
    Private Sub btnnuevotfi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnnuevotfi.Click
        If IsNothing(_conftfi) Then
            _conftfi = New ConfiguracionTFICab
        End If
        optUnidadTributaria.Checked = True
        ' A blank header has no assignments yet; CargarUbicaciones reads them from Detalle.
        _conftfi.Detalle = New List(Of ConfiguracionTFIDet)
        Me.CargarUsuarios()
        Me.CargarUbicaciones()
        txtCodigo.Enabled = True
        txtDescripcion.Enabled = True
        btnCancelar.Enabled = True
        txtValorUT.Enabled = True
        txtUTConteo2.Enabled = True
        txtUTConteo3.Enabled = True
        txtNumeroConteos.Enabled = True
        dtpFechaInicioInventario.Enabled = True

        btnnuevotfi.Enabled = False
        btnguardartfi.Enabled = True
        optUnidadTributaria.Enabled = True
        btnAsignar.Enabled = True
        btnRegeresar.Enabled = True
        optUnidades.Enabled = True
        cmsUbicaciones.Enabled = True

        ' The code is TFI followed by the four-digit year and the zero-padded month and day; for
        ' month 3 and day 5 the last four characters are 0305.
        txtCodigo.Text = "TFI" & Now.Year & String.Format("{0:00}", Now.Month) & String.Format("{0:00}", Now.Day)
        ' Marks the header as new for the save done through CtrlTFI.
        _conftfi.EstatusEdicion = EnumEstatus.Edicion.Nuevo
        txtDescripcion.Focus()
    End Sub

    ''' <summary>
    ''' Assigns every selected user in dgUsuarios to the selected node. On a warehouse node the
    ''' users go under each of its locations; on a location node they go under that location only.
    ''' With no selected rows, or with the root or a user node selected, nothing is added.
    ''' </summary>
    Private Sub btnAsignar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAsignar.Click
        If Not IsNothing(tvAlmUbic.SelectedNode) Then
            If tvAlmUbic.SelectedNode.Tag = "Almacen" AndAlso dgUsuarios.SelectedRows.Count > 0 Then
                'SIGINIFICA QUE SELECCIONO UN ALMACEN
                For i As Integer = 0 To tvAlmUbic.SelectedNode.Nodes.Count - 1
                    Dim nodo As TreeNode = Nothing
                    nodo = tvAlmUbic.SelectedNode.Nodes(i)
                    For Each dgr As DataGridViewRow In dgUsuarios.SelectedRows
                        ' Cell 1 becomes the node text (the user name) and cell 0 the node name
                        ' (the user code), which LlenarDetalleDeArbol later saves as the detail's
                        ' user.
                        AgregarNodo(dgr.Cells(1).Value, nodo, dgr.Cells(0).Value, "Usuario", False, 3)
                    Next
                Next
            End If
            ' Runs after the warehouse check on the same selection, but a node carries only one
            ' tag, so at most one branch adds users.
            If tvAlmUbic.SelectedNode.Tag = "Ubicacion" AndAlso dgUsuarios.SelectedRows.Count > 0 Then
                'SIGINIFICA QUE SELECCIONO UNA UBICACION
                For Each dgr As DataGridViewRow In dgUsuarios.SelectedRows
                    Dim valor As String = dgr.Cells(1).Value
                    AgregarNodo(valor, tvAlmUbic.SelectedNode, dgr.Cells(0).Value, "Usuario", False, 3)
                Next
            End If
        Else
            MessageBox.Show("Seleccione un Nivel de Ubicación.", "Nivel", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ''' <summary>
    ''' Removes assignments from the tree: on a location node all of its users, on a user node just
    ''' that user. Warehouse and root nodes are left unchanged.
    ''' </summary>
    Private Sub btnRegeresar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRegeresar.Click
        If Not IsNothing(tvAlmUbic.SelectedNode) Then
            If tvAlmUbic.SelectedNode.Tag = "Ubicacion" Then
                For Each nodoub As TreeNode In tvAlmUbic.SelectedNode.Nodes
                    tvAlmUbic.SelectedNode.Nodes(0).Remove()
                Next
            End If
            If tvAlmUbic.SelectedNode.Tag = "Usuario" Then
                tvAlmUbic.SelectedNode.Remove()
            End If
        Else
            MessageBox.Show("Seleccione un Nivel de Usuario.", "Nivel", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

    End Sub

    ''' <summary>
    ''' Checks header fields in order and stops at the first failure with a warning: code,
    ''' description, a start date not earlier than today (time of day ignored) and, for tax-unit
    ''' valuation only, a non-zero value. Example: a start date of yesterday fails, today passes.
    ''' </summary>
    Private Function Validardatos() As Boolean
        If txtCodigo.Text = "" Then
            MessageBox.Show("Ingrese un Codigo para la Toma Fisica.", "Validar", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        ElseIf txtDescripcion.Text = "" Then
            MessageBox.Show("Ingrese una Descripción para la Toma Fisica.", "Validar", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        ElseIf dtpFechaInicioInventario.Value.Date < Date.Today Then
            MessageBox.Show("Seleccione una Fecha de Inicio para la Toma Fisica Mayor o Igual al dia de hoy.", "Validar", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        ElseIf optUnidadTributaria.Checked AndAlso (txtValorUT.Text = "" OrElse CDbl(txtValorUT.Text) = 0) Then
            MessageBox.Show("Ingrese un Valor para la Unidad Tributaria Mayor a Cero.", "Validar", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Starts the recursive check at the root, so the tree must have a root node.
    ''' </summary>
    Private Function ValidarUbicaciones() As Boolean
        Return ValidarNodo(tvAlmUbic.Nodes(0))
    End Function

    ''' <summary>
    ''' Every location node must have at least one user child. Root and warehouse nodes only recurse
    ''' into their children, so a warehouse without locations passes. The first empty location found
    ''' shows a warning naming it and its parent warehouse, and the search stops there.
    ''' </summary>
    Private Function ValidarNodo(ByVal nodo As TreeNode) As Boolean
        If nodo.Tag = "Ubicacion" Then
            If nodo.Nodes.Count = 0 Then
                MessageBox.Show("No Existes Usuarios Asignados a la Ubicación " & nodo.Text & " del Almacen " & nodo.Parent.Text & ".", "Configuración", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If
        Else
            For Each nodo1 As TreeNode In nodo.Nodes
                If Not ValidarNodo(nodo1) Then
                    Return False
                End If
            Next
        End If

        Return True
    End Function

    ''' <summary>
    ''' Shows the per-round quantity inputs and tab pages for the chosen number of rounds, and every
    ''' change resets both round quantities to 0. Pages are reinserted at the fixed indexes 2 and 3,
    ''' so the tab order relies on them following the first two pages of tcTomaFisica. The lookup by
    ''' name keeps a page from being inserted twice.
    ''' </summary>
    Private Sub txtNumeroConteos_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNumeroConteos.ValueChanged
        If _validarconteos Then
            Select Case txtNumeroConteos.Value
                Case 1
                    lblUTConteo2.Visible = False
                    lblUTConteo3.Visible = False
                    txtUTConteo2.Value = 0
                    txtUTConteo3.Value = 0
                    txtUTConteo2.Visible = False
                    txtUTConteo3.Visible = False
                    ' Pages are removed through the cached references, so the same objects can be
                    ' inserted again later.
                    tcTomaFisica.TabPages.Remove(tpc2)
                    tcTomaFisica.TabPages.Remove(tpc3)
                Case 2
                    lblUTConteo2.Visible = True
                    lblUTConteo3.Visible = False
                    txtUTConteo2.Value = 0
                    txtUTConteo3.Value = 0
                    txtUTConteo2.Visible = True
                    txtUTConteo3.Visible = False
                    If IsNothing(tcTomaFisica.TabPages("tpConteo2")) Then
                        tcTomaFisica.TabPages.Insert(2, tpc2)
                    End If

                    tcTomaFisica.TabPages.Remove(tpc3)
                Case 3
                    lblUTConteo2.Visible = True
                    lblUTConteo3.Visible = True
                    txtUTConteo2.Value = 0
                    txtUTConteo3.Value = 0
                    txtUTConteo2.Visible = True
                    txtUTConteo3.Visible = True
                    If IsNothing(tcTomaFisica.TabPages("tpConteo2")) Then
                        tcTomaFisica.TabPages.Insert(2, tpc2)
                    End If
                    ' In the three-round case tpc2 is restored first, so inserting at index 3
                    ' places round 3 after round 2.
                    If IsNothing(tcTomaFisica.TabPages("tpConteo3")) Then
                        tcTomaFisica.TabPages.Insert(3, tpc3)
                    End If
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Context-menu twin of btnAsignar_Click, with the same assignment rules.
    ''' </summary>
    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        If Not IsNothing(tvAlmUbic.SelectedNode) Then
            If tvAlmUbic.SelectedNode.Tag = "Almacen" AndAlso dgUsuarios.SelectedRows.Count > 0 Then
                'SIGINIFICA QUE SELECCIONO UN ALMACEN
                For i As Integer = 0 To tvAlmUbic.SelectedNode.Nodes.Count - 1
                    Dim nodo As TreeNode = Nothing
                    nodo = tvAlmUbic.SelectedNode.Nodes(i)
                    For Each dgr As DataGridViewRow In dgUsuarios.SelectedRows
                        AgregarNodo(dgr.Cells(1).Value, nodo, dgr.Cells(0).Value, "Usuario", False, 3)
                    Next
                Next
            End If
            If tvAlmUbic.SelectedNode.Tag = "Ubicacion" AndAlso dgUsuarios.SelectedRows.Count > 0 Then
                'SIGINIFICA QUE SELECCIONO UNA UBICACION
                For Each dgr As DataGridViewRow In dgUsuarios.SelectedRows
                    Dim valor As String = dgr.Cells(1).Value
                    AgregarNodo(valor, tvAlmUbic.SelectedNode, dgr.Cells(0).Value, "Usuario", False, 3)
                Next
            End If
        Else
            MessageBox.Show("Seleccione un Nivel de Ubicación.", "Nivel", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ''' <summary>
    ''' Tax-unit valuation shows the unit value input and labels the two round quantities as tax
    ''' units.
    ''' </summary>
    Private Sub optUnidadTributaria_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optUnidadTributaria.CheckedChanged
        If optUnidadTributaria.Checked Then
            lblValorUT.Visible = True
            txtValorUT.Visible = True
            lblUTConteo2.Text = "U.T. Conteo 2"
            lblUTConteo3.Text = "U.T. Conteo 3"
        End If
    End Sub

    ''' <summary>
    ''' Unit valuation only hides the unit value input; its text is kept and is still written by
    ''' btnguardartfi.
    ''' </summary>
    Private Sub optUnidades_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optUnidades.CheckedChanged
        If optUnidades.Checked Then
            lblValorUT.Visible = False
            txtValorUT.Visible = False
            lblUTConteo2.Text = "UND. Conteo 2"
            lblUTConteo3.Text = "UND. Conteo 3"
        End If
    End Sub

    ''' <summary>
    ''' Context-menu twin of btnRegeresar_Click.
    ''' </summary>
    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        If Not IsNothing(tvAlmUbic.SelectedNode) Then
            If tvAlmUbic.SelectedNode.Tag = "Ubicacion" Then
                For Each nodoub As TreeNode In tvAlmUbic.SelectedNode.Nodes
                    tvAlmUbic.SelectedNode.Nodes(0).Remove()
                Next
            End If
            If tvAlmUbic.SelectedNode.Tag = "Usuario" Then
                tvAlmUbic.SelectedNode.Remove()
            End If
        Else
            MessageBox.Show("Seleccione un Nivel de Usuario.", "Nivel", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ''' <summary>
    ''' Saves only after both header and tree validation pass. The header is reset to round 0, state
    ''' 0 and status Ninguno, and its detail is rebuilt from the tree. On success the form reloads
    ''' from storage through cargarTFI, which applies the round-based control states.
    ''' </summary>
    Private Sub btnguardartfi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnguardartfi.Click
        If Validardatos() AndAlso ValidarUbicaciones() Then
            _conftfi.Referencia = txtCodigo.Text
            _conftfi.Descripcion = txtDescripcion.Text
            _conftfi.FechaInicio = dtpFechaInicioInventario.Value
            _conftfi.NumeroConteos = txtNumeroConteos.Value
            If optUnidadTributaria.Checked Then
                _conftfi.TipoValoracion = 0
            Else
                _conftfi.TipoValoracion = 1
            End If
            ' Assigned from text, so the conversion to the property type is implicit; the text is
            ' stored whatever the valuation type.
            _conftfi.ValorUnidadTributaria = txtValorUT.Text
            _conftfi.CantidadUnidades2 = txtUTConteo2.Value
            _conftfi.CantidadUnidades3 = txtUTConteo3.Value
            _conftfi.ConteoActual = 0
            _conftfi.EstadoConteo = 0
            _conftfi.Estatus = EnumEstatus.EstadoTFI.Ninguno

            ' The tree is the only source of detail rows; whatever Detalle held before is
            ' replaced.
            _conftfi.Detalle = Me.LlenarDetalleDeArbol()
            _ctrltfi = New CtrlTFI
            If _ctrltfi.Guardar(_conftfi) Then
                _conftfi.EstatusEdicion = EnumEstatus.Edicion.Finalizado
                btnIniciarConteo1.Enabled = True
                btnAnular.Enabled = True
                btnCancelar.Enabled = False
                ' Reloading reads back the saved record, including its ITFI, which the round
                ' buttons send to the controller.
                Me.cargarTFI()
                MessageBox.Show("Información guardada con exito", "Guardar información", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            _ctrltfi = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Walks exactly four levels: the root, its warehouses, their locations and their users. It
    ''' produces one detail row per user node, with the location Id taken from the parent's Name and
    ''' the user code from the node's Name. Example: one warehouse with two locations holding 2 and
    ''' 1 users yields 3 rows. Nodes at any other depth add nothing.
    ''' </summary>
    Private Function LlenarDetalleDeArbol() As List(Of ConfiguracionTFIDet)
        Dim lstdetalle As New List(Of ConfiguracionTFIDet)
        For Each nodouIA As TreeNode In tvAlmUbic.Nodes
            For Each nodou As TreeNode In nodouIA.Nodes
                For Each nodoI As TreeNode In nodou.Nodes
                    For Each nodoA As TreeNode In nodoI.Nodes
                        Dim _detalle As New ConfiguracionTFIDet
                        _detalle.Ubicacion = New Ubicacion
                        ' Node Name is a String; assigning it to Ubicacion.Id converts it
                        ' implicitly.
                        _detalle.Ubicacion.Id = nodoA.Parent.Name.ToString
                        _detalle.Usuario = New Usuario
                        _detalle.Usuario.Codigo = nodoA.Name
                        lstdetalle.Add(_detalle)
                        _detalle = Nothing
                    Next
                Next
            Next
        Next
        Return lstdetalle
    End Function
    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.InicializarConfiguracion()
    End Sub

    ''' <summary>
    ''' Returns the form to its no-configuration state. It clears and disables the header inputs,
    ''' empties the user grid and the assignment tree, leaves btnnuevotfi as the way to start again
    ''' and shows the first tab. The _conftfi object itself is kept.
    ''' </summary>
    Private Sub InicializarConfiguracion()
        txtCodigo.Text = ""
        txtCodigo.Enabled = False
        txtDescripcion.Text = ""
        txtDescripcion.Enabled = False
        dtpFechaInicioInventario.Enabled = False
        txtEstatus.Text = ""
        txtEstatus.Enabled = False
        txtNumeroConteos.Enabled = False
        txtValorUT.Enabled = False
        txtValorUT.Text = 0
        txtUTConteo2.Enabled = False
        txtUTConteo3.Enabled = False
        optUnidadTributaria.Checked = True
        optUnidadTributaria.Enabled = False
        optUnidades.Enabled = False
        ' Setting 3 fires the ValueChanged handler when the value differs, which restores both
        ' extra round tabs.
        txtNumeroConteos.Value = 3

        tvAlmUbic.Nodes.Clear()
        btnCancelar.Enabled = False
        btnguardartfi.Enabled = False
        btnnuevotfi.Enabled = True
        btnAnular.Enabled = False
        btnIniciarConteo1.Enabled = False
        dgUsuarios.DataSource = Nothing
        btnAsignar.Enabled = False
        btnRegeresar.Enabled = False
        btnFinalizarTomaFisica.Enabled = False
        ToolStripMenuItem1.Enabled = False
        ToolStripMenuItem2.Enabled = False
        txtFinalizarTomaFisica.Text = ""

        tvAlmUbic.Nodes.Clear()
        ' A root node is put back because ValidarUbicaciones reads Nodes(0) of this tree.
        tvAlmUbic.Nodes.Add("Almacenes y Ubicaciones Para la Toma Fisica")
        tcTomaFisica.SelectedTab = tpinicio
    End Sub

    Private Sub txtValorUT_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtValorUT.KeyPress
        UtilidadPlantilla.FormatoNumeroDecimal(e, txtValorUT)
    End Sub

    ''' <summary>
    ''' Starts round 1 in storage. Only on success does the local state become "round 1 open"; the
    ''' controls are then refreshed and the round's location tree is loaded. On failure nothing
    ''' changes locally.
    ''' </summary>
    Private Sub btnIniciarConteo1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIniciarConteo1.Click
        _ctrltfi = New CtrlTFI
        If _ctrltfi.IniciarConteo(_conftfi.ITFI, 1) Then
            _conftfi.ConteoActual = 1
            _conftfi.EstadoConteo = 1
            Me.PrepararFormaSegunConteoActual(_conftfi.NumeroConteos, _conftfi.ConteoActual, _conftfi.EstadoConteo)
            Me.CargarUbicacionesPorConteo(1)
            MessageBox.Show("Conteo Iniciado", "Toma Fisica", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
        _ctrltfi = Nothing
    End Sub

    ''' <summary>
    ''' Finishing keeps ConteoActual on the same round and sets EstadoConteo to 0, which the
    ''' control-state logic reads as "round done".
    ''' </summary>
    Private Sub btnFinalizarConteo1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFinalizarConteo1.Click
        _ctrltfi = New CtrlTFI
        If _ctrltfi.FinalizarConteo(_conftfi.ITFI, 1) Then
            _conftfi.ConteoActual = 1
            _conftfi.EstadoConteo = 0
            Me.PrepararFormaSegunConteoActual(_conftfi.NumeroConteos, _conftfi.ConteoActual, _conftfi.EstadoConteo)
            MessageBox.Show("Conteo Finalizado", "Toma Fisica", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
        _ctrltfi = Nothing
    End Sub

    ''' <summary>
    ''' Same sequence as round 1, applied to round 2.
    ''' </summary>
    Private Sub btnIniciarConteo2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIniciarConteo2.Click
        _ctrltfi = New CtrlTFI
        If _ctrltfi.IniciarConteo(_conftfi.ITFI, 2) Then
            _conftfi.ConteoActual = 2
            _conftfi.EstadoConteo = 1
            Me.PrepararFormaSegunConteoActual(_conftfi.NumeroConteos, _conftfi.ConteoActual, _conftfi.EstadoConteo)
            Me.CargarUbicacionesPorConteo(2)
            MessageBox.Show("Conteo Iniciado", "Toma Fisica", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
        _ctrltfi = Nothing
    End Sub

    ''' <summary>
    ''' Same finishing sequence as round 1, applied to round 2.
    ''' </summary>
    Private Sub btnFinalizarConteo2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFinalizarConteo2.Click
        _ctrltfi = New CtrlTFI
        If _ctrltfi.FinalizarConteo(_conftfi.ITFI, 2) Then
            _conftfi.ConteoActual = 2
            _conftfi.EstadoConteo = 0
            Me.PrepararFormaSegunConteoActual(_conftfi.NumeroConteos, _conftfi.ConteoActual, _conftfi.EstadoConteo)
            MessageBox.Show("Conteo Finalizado", "Toma Fisica", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
        _ctrltfi = Nothing
    End Sub

    ''' <summary>
    ''' Same sequence as round 1, applied to round 3.
    ''' </summary>
    Private Sub btnIniciarConteo3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIniciarConteo3.Click
        _ctrltfi = New CtrlTFI
        If _ctrltfi.IniciarConteo(_conftfi.ITFI, 3) Then
            _conftfi.ConteoActual = 3
            _conftfi.EstadoConteo = 1
            Me.PrepararFormaSegunConteoActual(_conftfi.NumeroConteos, _conftfi.ConteoActual, _conftfi.EstadoConteo)
            Me.CargarUbicacionesPorConteo(3)
            MessageBox.Show("Conteo Iniciado", "Toma Fisica", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
        _ctrltfi = Nothing
    End Sub

    ''' <summary>
    ''' Same finishing sequence as round 1, applied to round 3.
    ''' </summary>
    Private Sub btnFinalizarConteo3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFinalizarConteo3.Click
        _ctrltfi = New CtrlTFI
        If _ctrltfi.FinalizarConteo(_conftfi.ITFI, 3) Then
            _conftfi.ConteoActual = 3
            _conftfi.EstadoConteo = 0
            Me.PrepararFormaSegunConteoActual(_conftfi.NumeroConteos, _conftfi.ConteoActual, _conftfi.EstadoConteo)
            MessageBox.Show("Conteo Finalizado", "Toma Fisica", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
        _ctrltfi = Nothing
    End Sub

    ''' <summary>
    ''' Sets the local state to round 0 and status Finalizado before calling the controller, so
    ''' these values remain on _conftfi even when the call fails. Finalization is recorded with the
    ''' logged-in user's code, and on success the form is reset.
    ''' </summary>
    Private Sub btnFinalizarTomaFisica_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFinalizarTomaFisica.Click
        _ctrltfi = New CtrlTFI
        _conftfi.ConteoActual = 0
        _conftfi.EstadoConteo = 0
        _conftfi.Estatus = EnumEstatus.EstadoTFI.Finalizado
        If _ctrltfi.FinalizarTomaFisica(_conftfi.ITFI, EntidadNegocio.CMS.Configuracion.Usuario.Codigo) Then
            MessageBox.Show("Toma Fisica Finalizada Con Exito.!", "Toma Fisica", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.InicializarConfiguracion()
        End If
        _ctrltfi = Nothing
    End Sub

    ''' <summary>
    ''' Annulment goes through the same Guardar call as a normal save, with status Anulada and the
    ''' rounds reset; the form is reset only when that save succeeds.
    ''' </summary>
    Private Sub btnAnular_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnular.Click
        _ctrltfi = New CtrlTFI
        _conftfi.ConteoActual = 0
        _conftfi.EstadoConteo = 0
        _conftfi.Estatus = EnumEstatus.EstadoTFI.Anulada
        If _ctrltfi.Guardar(_conftfi) Then
            Me.InicializarConfiguracion()
        End If
        _ctrltfi = Nothing
    End Sub

    ''' <summary>
    ''' Selecting a location node loads round 1's grid for the location named by that node;
    ''' selecting the root, compared by Name, clears the grid.
    ''' </summary>
    Private Sub tvAlmUbicConteo1_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvAlmUbicConteo1.AfterSelect
        If e.Node.Name <> tvAlmUbicConteo1.Nodes(0).Name Then
            ' Name holds the location Id as text and is converted to the Integer parameter.
            Me.CargarGridDelConteo(e.Node.Name, 1)
        Else
            dgConteo1.DataSource = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Picks the grid for round 1 to 3 and binds the inventory rows the controller returns for this
    ''' configuration, round and location. DataSource is cleared before the new list is assigned, so
    ''' the grid rebinds to it.
    ''' </summary>
    Private Sub CargarGridDelConteo(ByVal _ubicacion As Integer, ByVal _numerocoteo As Integer)
        _ctrltfi = New CtrlTFI
        Dim _lstInventarioConteo As List(Of Inventario)
        Dim _dgconteo As New DataGridView
        Select Case _numerocoteo
            Case 1
                _dgconteo = dgConteo1
            Case 2
                _dgconteo = dgConteo2
            Case 3
                _dgconteo = dgConteo3
        End Select
        ' Rows come straight from the controller and replace whatever the grid showed.
        _lstInventarioConteo = _ctrltfi.ObtenerItemsConteoDet(_conftfi.ITFI, _numerocoteo, _ubicacion)
        _dgconteo.AutoGenerateColumns = False
        _dgconteo.DataSource = Nothing
        _dgconteo.DataSource = _lstInventarioConteo
        _lstInventarioConteo = Nothing
        _ctrltfi = Nothing
    End Sub

    Private Sub tvAlmUbicConteo2_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvAlmUbicConteo2.AfterSelect
        If e.Node.Name <> tvAlmUbicConteo2.Nodes(0).Name Then
            Me.CargarGridDelConteo(e.Node.Name, 2)
        Else
            dgConteo2.DataSource = Nothing
        End If
    End Sub

    Private Sub tvAlmUbicConteo3_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvAlmUbicConteo3.AfterSelect
        If e.Node.Name <> tvAlmUbicConteo3.Nodes(0).Name Then
            Me.CargarGridDelConteo(e.Node.Name, 3)
        Else
            dgConteo3.DataSource = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Opens the inventory control report with the configuration ITFI and the current round number.
    ''' All three print buttons call this. The control-state routines enable each one only while its
    ''' own round is current and open, so the round sent matches the button pressed.
    ''' </summary>
    Private Sub ImprimirConteo()
        Dim _frmreporte As New frmReporte
        With _frmreporte
            ' The report path is built from the configured report folder.
            .PathSource = EntidadNegocio.CMS.Configuracion.RutaReporte & "\MMS\RptControlInventario.rpt"
            .DisplayGroupTree = False
            .Parametros.Add(.AddParametrosInt("@ITFI", _conftfi.ITFI))
            .Parametros.Add(.AddParametrosInt("@INUMEROCONTEO", _conftfi.ConteoActual))
        End With
        _frmreporte.Show()
    End Sub

    Private Sub btnImprimirConteo2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimirConteo2.Click
        Me.ImprimirConteo()
    End Sub

    Private Sub btnImprimirConteo3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimirConteo3.Click
        Me.ImprimirConteo()
    End Sub

    Private Sub btnImprimirConteo1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimirConteo1.Click
        Me.ImprimirConteo()
    End Sub
#End Region

End Class
