' Keeps one list of accesses in the CtrlObjetoControlado instance and mirrors it in the grid.
' CargarAccesos refills the list from storage, MostrarAccesos redraws the rows from it, and
' AsociarGridAAccesos copies the ticks back before anything rebuilds or saves the grid. Each row
' carries its access object in Tag, and Operacion gives each access shown or added all five
' operations, so the columns and the list match. Picking an object in the catalog sets _idObjeto
' and reloads.
Imports EntidadNegocio.RALBETO
Imports LogicaNegocio.RALBETO
Imports Presentacion.Plantilla

''' <summary>
''' The accesses of a controlled object: each access is a set of permitted operations on it, and
''' roles are given accesses in frmAsociacion. A new access is added to the object shown; an access
''' whose Activo box is cleared is deleted on save, together with the roles that held it. With no
''' object, every access is listed.
''' </summary>
Public Class frmAccesos
    Private _ctrlObjetoControlado As New CtrlObjetoControlado
    ''' <summary>
    ''' Zero means no object is chosen: adding is refused until one is picked.
    ''' </summary>
    Private _idObjeto As Integer = 0
    ''' <summary>
    ''' The operation names the data layer reads and writes; each has its column "Col" + name.
    ''' </summary>
    Private ReadOnly _operaciones() As String = {"Ejecutar", "Incluir", "Modificar", "Eliminar", "Consultar"}

    Public Sub New()
        ' Llamada necesaria para el diseñador.
        InitializeComponent()
    End Sub

    Public Sub New(ByVal idObjeto As Integer)
        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        _idObjeto = idObjeto
    End Sub

    Private Sub frmAccesos_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            CargarAccesos()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub CargarAccesos()
        ' Replaces the list, so any unsaved edits are dropped; a Nothing result becomes an empty
        ' list so the later Add and Count calls work.
        _ctrlObjetoControlado.ListaAccesos = _ctrlObjetoControlado.ObtenerAccesosObj(_idObjeto)
        If _ctrlObjetoControlado.ListaAccesos Is Nothing Then
            _ctrlObjetoControlado.ListaAccesos = New List(Of ObjetoControlado)
        End If
        If _idObjeto <> 0 Then
            ' The object's name and ObjetoActivo are looked up by its id; when nothing is found
            ' both keep what they held before.
            Dim _objetos As List(Of ObjetoControlado) = _ctrlObjetoControlado.ObtenerListaObjControl(_idObjeto.ToString, "IDFORMULARIO")
            If _objetos IsNot Nothing AndAlso _objetos.Count > 0 Then
                _ctrlObjetoControlado.ObjetoActivo = _objetos(0)
                txtObjeto.Text = _objetos(0).Objeto
            End If
        Else
            txtObjeto.Text = "Todos"
        End If
        MostrarAccesos()
    End Sub

    Private Function Operacion(ByVal _acceso As ObjetoControlado, ByVal _nombre As String) As OperacionControlada
        ' Finds the operation by name and, if the access lacks it, appends a new one with both
        ' flags False, so reading a column on a partial access also fills that access in;
        ' btnAgregar calls it just for this side effect to build a new access.
        Dim _operacion As OperacionControlada = _acceso.ListaOperaciones.Find(Function(o) o.Nombre = _nombre)
        If _operacion Is Nothing Then
            _operacion = New OperacionControlada(_nombre, False, False)
            _acceso.ListaOperaciones.Add(_operacion)
        End If
        Return _operacion
    End Function

    Private Sub MostrarAccesos()
        dgAccesos.Rows.Clear()
        For Each _acceso As ObjetoControlado In _ctrlObjetoControlado.ListaAccesos
            Dim _fila As Integer = dgAccesos.Rows.Add()
            With dgAccesos.Rows(_fila)
                ' The Tag is how AsociarGridAAccesos finds which access a row edits.
                .Tag = _acceso
                .Cells("ColIdAcceso").Value = _acceso.IdAcceso
                .Cells("ColObjeto").Value = _acceso.Objeto
                .Cells("ColSistema").Value = _acceso.CodSistema
                .Cells("ColActivo").Value = _acceso.Activo
                For Each _nombre As String In _operaciones
                    .Cells("Col" & _nombre).Value = Operacion(_acceso, _nombre).Permitir
                Next
            End With
        Next
    End Sub

    ''' <summary>
    ''' Copies the grid's boxes back into the accesses.
    ''' </summary>
    Private Sub AsociarGridAAccesos()
        ' Commits the cell being edited, so a box just ticked is not lost.
        dgAccesos.EndEdit()
        For Each _fila As DataGridViewRow In dgAccesos.Rows
            Dim _acceso As ObjetoControlado = CType(_fila.Tag, ObjetoControlado)
            ' CBool turns an empty cell into False.
            _acceso.Activo = CBool(_fila.Cells("ColActivo").Value)
            For Each _nombre As String In _operaciones
                Operacion(_acceso, _nombre).Permitir = CBool(_fila.Cells("Col" & _nombre).Value)
            Next
        Next
    End Sub

    Private Sub btnAgregar_Click(sender As Object, e As EventArgs) Handles btnAgregar.Click
        Try
            If _idObjeto = 0 Then
                MessageBox.Show("Seleccione el objeto controlado", "Accesos", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            ' The grid is rebuilt below, so its unsaved ticks are copied into the accesses first
            ' or they would be lost.
            AsociarGridAAccesos()
            Dim _acceso As New ObjetoControlado(_idObjeto)
            _acceso.Objeto = _ctrlObjetoControlado.ObjetoActivo.Objeto
            _acceso.Activo = True
            For Each _nombre As String In _operaciones
                Operacion(_acceso, _nombre)
            Next
            ' The new access exists only in the list until Guardar sends it.
            _ctrlObjetoControlado.ListaAccesos.Add(_acceso)
            MostrarAccesos()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub MenuGuardarCancelar1_MenuGuardar(sender As Object, e As EventArgs) Handles MenuGuardarCancelar1.MenuGuardar
        Try
            AsociarGridAAccesos()
            ' With no accesses nothing is saved and no message is shown.
            If _ctrlObjetoControlado.ListaAccesos.Count = 0 Then Exit Sub
            If MessageBox.Show("¿Está seguro de guardar la información?", "Guardar información", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                If _ctrlObjetoControlado.ActualziarAccesos() Then
                    ' Reloading after a save drops the accesses deleted for an empty Activo box
                    ' and shows what storage now holds.
                    CargarAccesos()
                    MessageBox.Show("Información guardada con exito", "Guardar información", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Discards unsaved changes by reloading the stored accesses.
    ''' </summary>
    Private Sub MenuGuardarCancelar1_MenuCancelar(sender As Object, e As EventArgs) Handles MenuGuardarCancelar1.MenuCancelar
        Try
            CargarAccesos()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub MenuGuardarCancelar1_MenuSalir(sender As Object, e As EventArgs) Handles MenuGuardarCancelar1.MenuSalir
        Me.Close()
    End Sub

    Private Sub frmAccesos_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        MenuGuardarCancelar1.TeclaPresionada(e.KeyCode)
    End Sub

#Region "Buscar objeto controlado"

    ''' <summary>
    ''' Picks the controlled object in frmCatalogo, as frmObjetosControlados does, and shows its
    ''' accesses.
    ''' </summary>
    Private Sub btnBuscar_Click(sender As Object, e As EventArgs) Handles btnBuscar.Click
        Try
            Dim _frmCatalogo As New frmCatalogo
            Dim dgvobjeto As New DataGridViewTextBoxColumn
            Dim dgvensamblado As New DataGridViewTextBoxColumn
            Dim dgvrefleccion As New DataGridViewTextBoxColumn
            AddHandler _frmCatalogo.BuscarDato, AddressOf BuscarDato

            dgvobjeto.Name = "objeto"
            dgvobjeto.HeaderText = "Objeto Controlado"
            dgvobjeto.Width = 200
            dgvobjeto.DataPropertyName = "Objeto"
            dgvobjeto.Tag = "/Buscar = S"
            dgvobjeto.ReadOnly = True
            dgvensamblado.Name = "Ensamblado"
            dgvensamblado.HeaderText = "Ensamblado"
            dgvensamblado.Width = 200
            dgvensamblado.DataPropertyName = "Ensamblado"
            dgvensamblado.Tag = "/Buscar = S"
            dgvensamblado.ReadOnly = True
            dgvrefleccion.Name = "Reflexion"
            dgvrefleccion.HeaderText = "Reflexion"
            dgvrefleccion.Width = 250
            dgvrefleccion.DataPropertyName = "Reflexion"
            dgvrefleccion.Tag = "/Buscar = S"
            dgvrefleccion.ReadOnly = True
            ' The order of these columns gives the index BuscarDato receives: 0 Objeto, 1
            ' Ensamblado, 2 Reflexion.
            _frmCatalogo.Columnas = New DataGridViewColumn() {dgvobjeto, dgvensamblado, dgvrefleccion}
            _frmCatalogo.SeleccionMultiple = False
            _frmCatalogo.ShowDialog()

            ' ValorBuscar is read through the type frmCatalogo, not the instance; the TypeOf test
            ' keeps the cast from failing when the choice is not an ObjetoControlado. Only the id
            ' is kept, and CargarAccesos looks the object up again.
            If _frmCatalogo.DialogResult = DialogResult.OK AndAlso TypeOf frmCatalogo.ValorBuscar Is ObjetoControlado Then
                _idObjeto = CType(frmCatalogo.ValorBuscar, ObjetoControlado).IdObjeto
                CargarAccesos()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' columnaBuscada is the position in the Columnas array set in btnBuscar_Click.
    ''' </summary>
    Private Sub BuscarDato(ByVal valor As Object, ByRef binding As Object, ByVal columnaBuscada As Object)
        Try
            Dim columna As String = "NOMFORMULARIO"
            ' Any other index keeps NOMFORMULARIO; a search in the Reflexion column, index 2,
            ' filters by REFLEXION.
            Select Case CInt(columnaBuscada)
                Case 1
                    columna = "ENSAMBLADO"
                Case 2
                    columna = "REFLEXION"
            End Select
            ' The list found goes back to the catalog through the ByRef binding; on an error
            ' binding is left as it was.
            binding = _ctrlObjetoControlado.ObtenerListaObjControl(CStr(valor), columna)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

End Class
