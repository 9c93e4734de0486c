' Maintains controlled-object records (a name, an assembly, a reflection string, a system and five
' named operations) through the controls in gbObjetoControlado, with MenuMaestro menu events
' driving each action. One CtrlObjetoControlado instance holds the active object. Buscar loads an
' object picked in a catalog dialog, Nuevo swaps in a fresh controller, and Guardar copies the
' controls into the active object before saving it. AsociarControlesAObjeto and
' AsociarObjetoControles copy data in opposite directions and use _listsistema, loaded at form
' load, to map between system code and id. idUltimoObjeto records the last object searched or
' saved, so the access menu item can open frmAccesos for it.
Imports EntidadNegocio.RALBETO
Imports Presentacion.Plantilla
Imports LogicaNegocio.RALBETO
Public Class frmObjetosControlados
    Inherits Plantilla.FrmPlantilla

    ''' <summary>
    ''' Controller shared by every method. Load creates it, Nuevo replaces it, and Buscar creates it
    ''' only if it is still Nothing.
    ''' </summary>
    Dim _ctrobjcontrol As CtrlObjetoControlado
    ''' <summary>
    ''' Systems bound to cmbsistema. It is the only lookup between a system's Codigo shown in the
    ''' combo and the IdSistema stored on the object.
    ''' </summary>
    Dim _listsistema As New List(Of Sistema)
    ''' <summary>
    ''' Holds 0 until a Buscar or a successful Guardar sets it. It is the id passed to frmAccesos by
    ''' AsignarAccesoAToolStripMenuItem_Click.
    ''' </summary>
    Dim idUltimoObjeto As Integer = 0
    Private WithEvents frmBuscar As frmCatalogo

#Region "Métodos"

    ''' <summary>
    ''' Builds a catalog dialog with four read-only columns and shows it modally. The dialog queries
    ''' data through this form's BuscarDato. The chosen value is read afterwards from
    ''' frmCatalogo.ValorBuscar, which is reached through the type name, so it outlives the disposed
    ''' dialog instance.
    ''' </summary>
    Public Sub Buscar()
        Try
            If _ctrobjcontrol Is Nothing Then _ctrobjcontrol = New CtrlObjetoControlado
            Dim frmCatalogoBuscar As New frmCatalogo
            Dim dgvidobjeto As New DataGridViewTextBoxColumn
            Dim dgvobjeto As New DataGridViewTextBoxColumn
            Dim dgvensamblado As New DataGridViewTextBoxColumn
            Dim dgvrefleccion As New DataGridViewTextBoxColumn


            ' The catalog raises BuscarDato with the search value, a ByRef result and a column
            ' index. The handler here fills that result from the controller.
            AddHandler frmCatalogoBuscar.BuscarDato, AddressOf BuscarDato

            'dgvidobjeto
            dgvidobjeto.Name = "idobjeto"
            dgvidobjeto.HeaderText = "IDobjeto"
            dgvidobjeto.Width = 70
            dgvidobjeto.DataPropertyName = "idobjeto"
            dgvidobjeto.Tag = "/Buscar = S"
            dgvidobjeto.ReadOnly = True
            'dgvobjeto
            dgvobjeto.Name = "objeto"
            dgvobjeto.HeaderText = "Objeto Controlado"
            dgvobjeto.Width = 200
            dgvobjeto.DataPropertyName = "Objeto"
            dgvobjeto.Tag = "/Buscar = S"
            dgvobjeto.ReadOnly = True
            'dgvensamblado
            dgvensamblado.Name = "Ensamblado"
            dgvensamblado.HeaderText = "Ensamblado"
            dgvensamblado.Width = 200
            dgvensamblado.DataPropertyName = "Ensamblado"
            dgvensamblado.Tag = "/Buscar = S"
            dgvensamblado.ReadOnly = True
            'dgvrefleccion
            dgvrefleccion.Name = "Reflexion"
            dgvrefleccion.HeaderText = "Reflexion"
            dgvrefleccion.Width = 250
            dgvrefleccion.DataPropertyName = "Reflexion"
            dgvrefleccion.Tag = "/Buscar = S"
            dgvrefleccion.ReadOnly = True
            ' The column order lines up with the index mapping in BuscarDato: position 0 is the
            ' name column and position 3 is the id column. Reordering this array without changing
            ' that Select Case would search a different database column.
            frmCatalogoBuscar.Columnas = New DataGridViewColumn() {dgvobjeto, dgvensamblado, dgvrefleccion, dgvidobjeto}

            frmCatalogoBuscar.ShowDialog()
            ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here
            ' once the user is done with it.
            frmCatalogoBuscar.Dispose()

            If Not frmCatalogo.ValorBuscar Is String.Empty And Not frmCatalogo.ValorBuscar Is Nothing Then
                ' The catalog's selected value becomes the active object edited by the rest of the
                ' form.
                _ctrobjcontrol.ObjetoActivo = frmCatalogo.ValorBuscar
                ' Clearing must come before filling. AsociarObjetoControles only sets checkboxes
                ' for operations in the object's list, so without the clear a previous object's
                ' ticks would remain.
                LimpiarCampos()
                AsociarObjetoControles()
                ' LimpiarCampos has just disabled the group box, so a searched object stays
                ' read-only until Modificar.
                MenuMaestro.ControlBotonesMenu(MenuMaestro.AccionMenu.Buscar)

                idUltimoObjeto = _ctrobjcontrol.ObjetoActivo.IdObjeto

                AsignarAccesoAToolStripMenuItem.Visible = True
                AsignarAccesoAToolStripMenuItem.Text = "Asignar Acceso a : " & txtnombre.Text

            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Re-enables the fields while keeping the loaded active object. Its nonzero IdObjeto sends
    ''' Guardar down the update path.
    ''' </summary>
    Public Sub Modificar()
        Plantilla.UtilidadPlantilla.HabilitarControles(gbObjetoControlado, True)
        MenuMaestro.ControlBotonesMenu(MenuMaestro.AccionMenu.Modificar)
    End Sub

    ''' <summary>
    ''' Starts a blank record with all five operations ticked by default. GroupBox2 stays disabled
    ''' while the record is new.
    ''' </summary>
    Public Sub Nuevo()
        Try
            LimpiarCampos()

            chkTodas.Checked = True
            chkejecutar.Checked = True
            chkincluir.Checked = True
            chkmodificar.Checked = True
            chkeliminar.Checked = True
            chkconsultar.Checked = True
            Plantilla.UtilidadPlantilla.HabilitarControles(gbObjetoControlado, True)
            GroupBox2.Enabled = False

            MenuMaestro.ControlBotonesMenu(MenuMaestro.AccionMenu.Nuevo)
            ' The controller is replaced so Guardar no longer works on any object loaded earlier
            ' by Buscar.
            _ctrobjcontrol = New CtrlObjetoControlado
            txtnombre.Focus()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Validates the fields, rejects an assembly/reflection pair that belongs to another object,
    ''' copies the controls into the active object, saves, and reports the result code.
    ''' </summary>
    Public Sub Guardar()
        Try
            If DatosCorrectos() = False Then
                MessageBox.Show("Debe Completar todos los Datos", "Objeto Controlado", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If

            ' New object: any id found for the pair means it is already taken. For example, a
            ' lookup returning 7 rejects the save, and only 0 lets it through.
            If _ctrobjcontrol.ObjetoActivo.IdObjeto = 0 Then
                Dim idobjcontrol As Integer
                idobjcontrol = _ctrobjcontrol.ObtenerIdObjetoPorEnsambladoyReflexion(cmbEnsamblado.Text, cmbReflexion.Text)
                If Not idobjcontrol = 0 Then
                    MessageBox.Show("Emsamblado y reflexion ya existen en otro Objeto controlado", "Objeto Controlado", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return
                End If
            Else
                ' Existing object: finding its own id is allowed. When editing object 12, a lookup
                ' returning 12 or 0 passes, and one returning 7 is rejected.
                Dim idobj As Integer = 0
                idobj = _ctrobjcontrol.ObtenerIdObjetoPorEnsambladoyReflexion(cmbEnsamblado.Text, cmbReflexion.Text)
                If idobj > 0 And Not idobj = _ctrobjcontrol.ObjetoActivo.IdObjeto Then
                    MessageBox.Show("Emsamblado y reflexion ya existen en otro Objeto controlado", "Objeto Controlado", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return
                End If
            End If


            AsociarControlesAObjeto()

            ' Result codes handled below are 0 for failure, 1 for saved and 2 for already exists.
            ' Any other value shows nothing.
            Dim ret As Byte = _ctrobjcontrol.ActualizarObjeto()
            ' IdReturn is read from the controller's adObj after the save and is shown in the
            ' message caption.
            Dim idobjetocontrolado As Integer = _ctrobjcontrol.adObj.IdReturn

            Select Case ret
                Case 0
                    MessageBox.Show("Error al Guardar el registro", "Objeto Controlado", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return
                Case 1
                    MessageBox.Show("Registro Guardado con Exito", "Objeto Controlado: " & idobjetocontrolado.ToString, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    ' The id and the menu text are taken before LimpiarCampos clears txtnombre, so
                    ' "Asignar Acceso a" names the saved object.
                    idUltimoObjeto = idobjetocontrolado
                    AsignarAccesoAToolStripMenuItem.Visible = True
                    AsignarAccesoAToolStripMenuItem.Text = "Asignar Acceso a : " & txtnombre.Text
                    LimpiarCampos()
                    MenuMaestro.ControlBotonesMenu(MenuMaestro.AccionMenu.Guardar)
                Case 2
                    ' On a duplicate the fields are left filled and enabled so the user can
                    ' correct them.
                    MessageBox.Show("El Objeto ya existe", "Objeto Controlado: " & idobjetocontrolado.ToString, MessageBoxButtons.OK, MessageBoxIcon.Error)

            End Select
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Public Sub Cancelar()
        LimpiarCampos()
        MenuMaestro.ControlBotonesMenu(MenuMaestro.AccionMenu.Cancelar)
    End Sub

    ''' <summary>
    ''' Callback for the catalog. It translates the column index into a database column name and
    ''' hands back the matching list through the ByRef binding. An index outside 0 to 3 leaves the
    ''' column name as "".
    ''' </summary>
    Public Sub BuscarDato(ByVal valor As Object, ByRef binding As Object, ByVal columnaBuscada As Object)
        Try
            Dim columna As String = ""
            Select Case columnaBuscada
                Case 0
                    columna = "NOMFORMULARIO"
                Case 1
                    columna = "ENSAMBLADO"
                Case 2
                    columna = "REFLEXION"
                Case 3
                    columna = "IDFORMULARIO"
            End Select
            binding = _ctrobjcontrol.ObtenerListaObjControl(valor, columna)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

#Region "Funciones"

    ''' <summary>
    ''' Requires all four texts to be non-empty. Text made only of spaces still passes, because
    ''' String.IsNullOrEmpty does not check for whitespace.
    ''' </summary>
    Private Function DatosCorrectos() As Boolean
        If String.IsNullOrEmpty(txtnombre.Text) Then Return False
        If String.IsNullOrEmpty(cmbEnsamblado.Text) Then Return False
        If String.IsNullOrEmpty(cmbReflexion.Text) Then Return False
        If String.IsNullOrEmpty(cmbsistema.Text) Then Return False

        Return True
    End Function

#End Region

#Region "Procedimientos"

    ''' <summary>
    ''' Writes the controls into the active object. The name is upper-cased and the assembly and
    ''' reflection are trimmed at the end. The operation list is rebuilt from scratch on every save,
    ''' always with the same five entries in the same order.
    ''' </summary>
    Private Sub AsociarControlesAObjeto()
        Try
            With _ctrobjcontrol.ObjetoActivo
                .Objeto = txtnombre.Text.ToUpper
                .Ensamblado = cmbEnsamblado.Text.TrimEnd
                .Reflexion = cmbReflexion.Text.TrimEnd
                .Activo = chkActivo.Checked
                ' Matches the combo text against each Codigo. If nothing matches, IdSistema keeps
                ' the value it already had.
                For Each s As Sistema In _listsistema
                    If cmbsistema.Text = s.Codigo Then
                        .IdSistema = s.IdSistema
                    End If
                Next
                .ListaOperaciones = New List(Of OperacionControlada)

                ' These operation names must match the Select Case strings in
                ' AsociarObjetoControles exactly, or the checkboxes will not reload.
                Dim op1 As New OperacionControlada("Ejecutar", False, chkejecutar.Checked)
                Dim op2 As New OperacionControlada("Incluir", False, chkincluir.Checked)
                Dim op3 As New OperacionControlada("Modificar", False, chkmodificar.Checked)
                Dim op4 As New OperacionControlada("Eliminar", False, chkeliminar.Checked)
                Dim op5 As New OperacionControlada("Consultar", False, chkconsultar.Checked)
                .ListaOperaciones.Add(op1)
                .ListaOperaciones.Add(op2)
                .ListaOperaciones.Add(op3)
                .ListaOperaciones.Add(op4)
                .ListaOperaciones.Add(op5)
            End With
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the controls from the active object. Operations are matched by exact name, so names
    ''' not listed are ignored and missing ones keep the unchecked state left by LimpiarCampos.
    ''' </summary>
    Private Sub AsociarObjetoControles()
        Try
            txtnombre.Text = _ctrobjcontrol.ObjetoActivo.Objeto.ToUpper
            cmbEnsamblado.Text = _ctrobjcontrol.ObjetoActivo.Ensamblado
            cmbReflexion.Text = _ctrobjcontrol.ObjetoActivo.Reflexion
            chkActivo.Checked = _ctrobjcontrol.ObjetoActivo.Activo

            'Cargar Operaciones activas
            For Each o As OperacionControlada In _ctrobjcontrol.ObjetoActivo.ListaOperaciones
                Select Case o.Nombre
                    Case "Ejecutar"
                        chkejecutar.Checked = o.Activa
                    Case "Incluir"
                        chkincluir.Checked = o.Activa
                    Case "Modificar"
                        chkmodificar.Checked = o.Activa
                    Case "Eliminar"
                        chkeliminar.Checked = o.Activa
                    Case "Consultar"
                        chkconsultar.Checked = o.Activa
                End Select
            Next
            'Sistema
            For Each s As Sistema In _listsistema
                If s.IdSistema = _ctrobjcontrol.ObjetoActivo.IdSistema Then
                    cmbsistema.Text = s.Codigo
                End If
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Clears and disables the group box, then explicitly resets the "all" checkbox and the five
    ''' operation checkboxes to unchecked.
    ''' </summary>
    Private Sub LimpiarCampos()
        Plantilla.UtilidadPlantilla.LimpiarControles(gbObjetoControlado)
        Plantilla.UtilidadPlantilla.DesHabilitarControles(gbObjetoControlado, True)

        chkTodas.Checked = False
        chkejecutar.Checked = False
        chkincluir.Checked = False
        chkmodificar.Checked = False
        chkeliminar.Checked = False
        chkconsultar.Checked = False
    End Sub

#End Region

#Region "Eventos"

    ''' <summary>
    ''' Asks for confirmation on any close, including MenuSalir's Me.Close. Answering No cancels the
    ''' close.
    ''' </summary>
    Private Sub frmObjetosControlados_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If MessageBox.Show("¿Está Seguro de Cerrar la Ventana?", "Salir", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
            e.Cancel = True
        End If
    End Sub

    Private Sub frmObjetosControlados_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Forwards key presses to the menu so its keyboard shortcuts work on this form.
        MenuMaestro.TeclaPresionada(e.KeyCode)
    End Sub

    ''' <summary>
    ''' Loads the systems before binding them. DisplayMember and ValueMember are set before
    ''' DataSource so the combo binds to Codigo from the start. The form then opens with cleared,
    ''' disabled fields and no delete item.
    ''' </summary>
    Private Sub frmObjetosControlados_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            _ctrobjcontrol = New CtrlObjetoControlado

            _listsistema = _ctrobjcontrol.ObtenerSistemas

            cmbEnsamblado.DataSource = _ctrobjcontrol.ObtenerEnsamblados
            cmbReflexion.DataSource = _ctrobjcontrol.ObtenerReflexiones

            cmbsistema.DisplayMember = "Codigo"
            cmbsistema.ValueMember = "Codigo"
            cmbsistema.DataSource = _listsistema

            LimpiarCampos()

            MenuMaestro.mstpItemEliminar.Visible = False
            Me.HelpTopicID = 83
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub cmbsistema_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbsistema.KeyPress
        ' Discards typed characters, so a system can only be picked from the bound list and its
        ' text matches a Codigo in _listsistema.
        e.Handled = True
    End Sub

    Private Sub txtnombre_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtnombre.KeyPress
        ' Upper-cases each character as it is typed, in line with the ToUpper applied when saving.
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub

    ''' <summary>
    ''' Click fires after Checked has toggled, so the new state is copied to all five operations.
    ''' Unticking a single operation does not untick this box.
    ''' </summary>
    Private Sub chkTodas_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkTodas.Click
        If chkTodas.Checked Then
            chkejecutar.Checked = True
            chkincluir.Checked = True
            chkmodificar.Checked = True
            chkeliminar.Checked = True
            chkconsultar.Checked = True
        Else
            chkejecutar.Checked = False
            chkincluir.Checked = False
            chkmodificar.Checked = False
            chkeliminar.Checked = False
            chkconsultar.Checked = False
        End If
    End Sub

#Region "ControlesMenu"

    ''' <summary>
    ''' Each menu event delegates to the matching public action method above.
    ''' </summary>
    Private Sub MenuMaestro_MenuBuscar(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuMaestro.MenuBuscar
        Buscar()
    End Sub

    Private Sub MenuMaestro_MenuCancelar(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuMaestro.MenuCancelar
        Cancelar()
    End Sub

    Private Sub MenuMaestro_MenuNuevo(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuMaestro.MenuNuevo
        Nuevo()
    End Sub

    Private Sub MenuMaestro_MenuGuardar(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuMaestro.MenuGuardar
        Guardar()
    End Sub

    Private Sub MenuMaestro_MenuModificar(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuMaestro.MenuModificar
        Modificar()
    End Sub

    Private Sub MenuMaestro_MenuSalir(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuMaestro.MenuSalir
        Me.Close()
    End Sub

#End Region

    Private Sub tableobjeto_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles tableobjeto.Paint

    End Sub

    Private Sub MenuMaestro_Load(sender As Object, e As EventArgs) Handles MenuMaestro.Load

    End Sub

    Private Sub cmbReflexion_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbReflexion.SelectedIndexChanged
    End Sub

    Private Sub OpcionesToolStripMenuItem_Click(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Opens frmAccesos with no object preselected, and only after VerificarSeguridadNivel1
    ''' approves the given key.
    ''' </summary>
    Private Sub tsmAsignarAcceso_Click(sender As Object, e As EventArgs) Handles tsmAsignarAcceso.Click
        If VerificarSeguridadNivel1("Presentacion.RALBETO.dllPresentacion.RALBETO.frmAccesos") Then
            Dim frm As New frmAccesos
            frm.ShowDialog()
        Else
            MessageBox.Show("Acceso Denegado.", "Seguridad", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub

    ''' <summary>
    ''' Opens frmAccesos for idUltimoObjeto. This form makes the item visible only in Buscar and
    ''' Guardar, right after setting that id.
    ''' </summary>
    Private Sub AsignarAccesoAToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AsignarAccesoAToolStripMenuItem.Click
        If VerificarSeguridadNivel1("Presentacion.RALBETO.dllPresentacion.RALBETO.frmAccesos") Then
            Dim frm As New frmAccesos(idUltimoObjeto)
            frm.ShowDialog()
        Else
            MessageBox.Show("Acceso Denegado.", "Seguridad", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

#End Region

End Class
