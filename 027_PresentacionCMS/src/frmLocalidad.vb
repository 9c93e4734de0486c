' A Windows Forms window that shows a three-level hierarchy of localities in three linked grids:
' level 1 in dgEstado, level 2 in dgMunicipio and level 3 in dgCiudad. On load, the third column
' of each grid gets its status choices from EnumEstatus.Registro. Then the level 1 items are
' fetched with parent 0 and bound. Selecting a row clears the grids below it and loads the
' children of the selected item's Id through CtrlLocalidad.ObtenerItemsPorNivel. Each grid is
' bound to one of the list fields, so a grid row index is used directly as an index into that
' list, and errors are shown in a message box instead of being raised.
Imports EntidadNegocio.General

Public Class frmLocalidad

#Region "Operaciones"
    ''' <summary>
    ''' Column index 2 of dgEstado must be a DataGridViewComboBoxColumn, or DirectCast throws and
    ''' only the message is shown. Each enum member becomes one EstatusRegistro with its name as
    ''' Descripcion and its integer as Estatus, so a cell holding 1 displays the name of the member
    ''' whose value is 1.
    ''' </summary>
    Private Sub LlenarComboGridEstdo()
        Try
            Dim colEstatusEstado As DataGridViewComboBoxColumn
            colEstatusEstado = DirectCast(dgEstado.Columns(2), DataGridViewComboBoxColumn)
            Dim listEstado As New List(Of EntidadNegocio.General.EstatusRegistro)
            Dim estadoE As EntidadNegocio.General.EstatusRegistro
            ' GetValues is the shared Enum method reached through the enum type; the GetType
            ' argument alone decides which values are listed.
            For Each value As Integer In EnumEstatus.Registro.GetValues(GetType(EntidadNegocio.General.EnumEstatus.Registro))
                estadoE = New EntidadNegocio.General.EstatusRegistro
                estadoE.Descripcion = [Enum].GetName(GetType(EntidadNegocio.General.EnumEstatus.Registro), value)
                estadoE.Estatus = value
                listEstado.Add(estadoE)
            Next

            colEstatusEstado.DataSource = listEstado
            colEstatusEstado.DisplayMember = "Descripcion"
            colEstatusEstado.ValueMember = "Estatus"

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Same status list as for the state grid, built as a separate list instance for the
    ''' dgMunicipio combo column.
    ''' </summary>
    Private Sub LlenarComboGridMunicipio()
        Try
            Dim colEstatusMunic As DataGridViewComboBoxColumn
            colEstatusMunic = DirectCast(dgMunicipio.Columns(2), DataGridViewComboBoxColumn)
            Dim listMunicipio As New List(Of EntidadNegocio.General.EstatusRegistro)
            Dim municiE As EntidadNegocio.General.EstatusRegistro
            For Each value As Integer In EnumEstatus.Registro.GetValues(GetType(EntidadNegocio.General.EnumEstatus.Registro))
                municiE = New EntidadNegocio.General.EstatusRegistro
                municiE.Descripcion = [Enum].GetName(GetType(EntidadNegocio.General.EnumEstatus.Registro), value)
                municiE.Estatus = value
                listMunicipio.Add(municiE)
            Next

            colEstatusMunic.DataSource = listMunicipio
            colEstatusMunic.DisplayMember = "Descripcion"
            colEstatusMunic.ValueMember = "Estatus"

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Same status list again, built separately for the dgCiudad combo column.
    ''' </summary>
    Private Sub LlenarComboGridCiudad()
        Try
            Dim colEstatusCiudad As DataGridViewComboBoxColumn
            colEstatusCiudad = DirectCast(dgCiudad.Columns(2), DataGridViewComboBoxColumn)
            Dim listCiudad As New List(Of EntidadNegocio.General.EstatusRegistro)
            Dim ciudE As EntidadNegocio.General.EstatusRegistro
            For Each value As Integer In EnumEstatus.Registro.GetValues(GetType(EntidadNegocio.General.EnumEstatus.Registro))
                ciudE = New EntidadNegocio.General.EstatusRegistro
                ciudE.Descripcion = [Enum].GetName(GetType(EntidadNegocio.General.EnumEstatus.Registro), value)
                ciudE.Estatus = value
                listCiudad.Add(ciudE)
            Next

            colEstatusCiudad.DataSource = listCiudad
            colEstatusCiudad.DisplayMember = "Descripcion"
            colEstatusCiudad.ValueMember = "Estatus"

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Replaces the level list with the controller's items for the given level and parent Id; if
    ''' the call throws, the previous list stays in place.
    ''' </summary>
    Private Sub ObtenerLocalidadEstado(_inivel As Integer, _idLocalidadF As Integer)
        Try
            _listLocalEstado = _ctrlLocalidad.ObtenerItemsPorNivel(_inivel, _idLocalidadF)

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Unlike the state and city loaders, a failure resets the list to empty, so
    ''' LlenarGridMunicipio binds an empty grid rather than the previous state's municipalities.
    ''' </summary>
    Private Sub ObtenerLocalidadMunicipio(_inivel As Integer, _idLocalidadF As Integer)
        Try
            _listLocalMunicipio = _ctrlLocalidad.ObtenerItemsPorNivel(_inivel, _idLocalidadF)

        Catch ex As Exception
            _listLocalMunicipio = New List(Of EntidadNegocio.CMS.Localidad)
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub ObtenerLocalidadCiudad(_inivel As Integer, _idLocalidadF As Integer)
        Try
            _listLocalCiudad = _ctrlLocalidad.ObtenerItemsPorNivel(_inivel, _idLocalidadF)

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Runs once per form instance, so the lists are never Nothing when the grids are first filled.
    ''' AutoGenerateColumns is False so the grids keep only their designer columns, which the combo
    ''' builders address by index.
    ''' </summary>
    Private Sub InicializarLocalidad()
        _Localidad = Nothing
        _listLocalEstado = Nothing
        _listLocalMunicipio = Nothing
        _listLocalCiudad = Nothing

        _Localidad = New EntidadNegocio.CMS.Localidad
        _listLocalEstado = New List(Of EntidadNegocio.CMS.Localidad)
        _listLocalMunicipio = New List(Of EntidadNegocio.CMS.Localidad)
        _listLocalCiudad = New List(Of EntidadNegocio.CMS.Localidad)
        _ctrlLocalidad = New LogicaNegocio.CMS.CtrlLocalidad

        dgEstado.AutoGenerateColumns = False
        dgMunicipio.AutoGenerateColumns = False
        dgCiudad.AutoGenerateColumns = False

    End Sub

    Public Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        InicializarLocalidad()

    End Sub

    ''' <summary>
    ''' Setting DataSource to Nothing first makes the grid rebind even when the same list instance
    ''' is assigned again. AutoGenerateColumns is set again before binding so no columns are
    ''' generated from the Localidad properties.
    ''' </summary>
    Private Sub LlenarGridEstado()
        Try
            If Not (IsNothing(_listLocalEstado)) Then
                dgEstado.DataSource = Nothing
                dgEstado.AutoGenerateColumns = False
                dgEstado.DataSource = _listLocalEstado
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub LlenarGridMunicipio()
        Try
            If Not (IsNothing(_listLocalMunicipio)) Then
                dgMunicipio.DataSource = Nothing
                dgMunicipio.AutoGenerateColumns = False
                dgMunicipio.DataSource = _listLocalMunicipio
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub LlenarGridCiudad()
        Try
            If Not (IsNothing(_listLocalCiudad)) Then
                dgCiudad.DataSource = Nothing
                dgCiudad.AutoGenerateColumns = False
                dgCiudad.DataSource = _listLocalCiudad
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
#End Region

#Region "Controles"

    ''' <summary>
    ''' Every close, from any source, asks for confirmation; answering No cancels the close and
    ''' leaves the form open.
    ''' </summary>
    Private Sub frmLocalidad_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        If MessageBox.Show("¿Está Seguro de Cerrar la Ventana?", "Salir", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
            e.Cancel = True
            Return
        End If
    End Sub

    ''' <summary>
    ''' Grids are unbound and the status columns filled before any data is bound, so status cells
    ''' can resolve their values. Level 1 is requested with parent 0, and binding dgEstado can raise
    ''' SelectionChanged, which cascades to the municipality grid.
    ''' </summary>
    Private Sub frmLocalidad_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dgEstado.DataSource = Nothing
        dgMunicipio.DataSource = Nothing
        dgCiudad.DataSource = Nothing

        LlenarComboGridEstdo()
        LlenarComboGridMunicipio()
        LlenarComboGridCiudad()
        ObtenerLocalidadEstado(1, 0)
        LlenarGridEstado()
        Me.HelpTopicID = 72

    End Sub

    ''' <summary>
    ''' Cancelling hides the grid's default error dialog, for example when a status value has no
    ''' matching entry in the combo list.
    ''' </summary>
    Private Sub dgEstado_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgEstado.DataError
        e.Cancel = True
    End Sub

    Private Sub dgMunicipio_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgMunicipio.DataError
        e.Cancel = True
    End Sub

    Private Sub dgCiudad_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgCiudad.DataError
        e.Cancel = True
    End Sub

    ''' <summary>
    ''' Lower grids are cleared before the Nothing check so no stale children remain, even when the
    ''' state grid is empty. Example: a current row with index 3 loads the level 2 items whose
    ''' parent is _listLocalEstado(3).Id.
    ''' </summary>
    Private Sub dgEstado_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgEstado.SelectionChanged
        dgMunicipio.DataSource = Nothing
        dgCiudad.DataSource = Nothing

        If dgEstado.CurrentRow Is Nothing Then Return
        ObtenerLocalidadMunicipio(2, _listLocalEstado(dgEstado.CurrentRow.Index).Id)
        LlenarGridMunicipio()
    End Sub

    ''' <summary>
    ''' Same cascade one level down: only the city grid is cleared, then level 3 items are loaded
    ''' for the selected municipality's Id.
    ''' </summary>
    Private Sub dgMunicipio_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgMunicipio.SelectionChanged
        dgCiudad.DataSource = Nothing

        If dgMunicipio.CurrentRow Is Nothing Then Return
        ObtenerLocalidadCiudad(3, _listLocalMunicipio(dgMunicipio.CurrentRow.Index).Id)
        LlenarGridCiudad()
    End Sub

    Private _Localidad As EntidadNegocio.CMS.Localidad
    ''' <summary>
    ''' Per-level lists that act as DataSource of dgEstado, dgMunicipio and dgCiudad respectively;
    ''' their order must match the grid rows for the selection handlers to pick the right Id.
    ''' </summary>
    Private _listLocalEstado As List(Of EntidadNegocio.CMS.Localidad)
    Private _listLocalMunicipio As List(Of EntidadNegocio.CMS.Localidad)
    Private _listLocalCiudad As List(Of EntidadNegocio.CMS.Localidad)
    ''' <summary>
    ''' Created in InicializarLocalidad and shared by the three loaders for every query.
    ''' </summary>
    Private _ctrlLocalidad As LogicaNegocio.CMS.CtrlLocalidad
    Private _dgConfiguracionActivo As DataGridView
    Private _dgValoresActivo As DataGridView
#End Region
End Class
