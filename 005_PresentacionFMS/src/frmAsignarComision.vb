' Lets a user assign users to commission plans with a tree view and a user grid, then save those
' assignments. On load, stored assignments are read first, then the user grid is filled, then each
' commission is added under the root node with its assigned users beneath it. That order matters
' because the commission step filters the assignment list that was already loaded. Buttons and
' context menu items add the grid's selected rows under the selected commission node or remove
' user nodes. Saving walks the three-level tree (root, commission, user) to rebuild the assignment
' list, and cancelling discards the tree and reloads everything from storage.
Imports EntidadNegocio.FMS
Imports EntidadNegocio.General
Imports EntidadNegocio.RALBETO
Imports LogicaNegocio.FMS
Imports LogicaNegocio.RALBETO
Public Class frmAsignarComision
    Private WithEvents _catalago As Plantilla.frmCatalogo
    Private _lstusuario As List(Of Usuario)
    ''' <summary>
    ''' Reused as a scratch variable while the tree is built, so after loading it holds whichever
    ''' user was fetched last.
    ''' </summary>
    Private _usuario As Usuario
    Private _ctrlusuario As CtrlUsuario
    Private _lstComision As List(Of ComisionCab)
    Private _Comision As ComisionCab
    Private _ctrlComision As CtrlComision
    Private _ctrlAsignarComision As CtrlAsignarComision
    ''' <summary>
    ''' Starts as the assignments loaded from storage and is replaced by the list rebuilt from the
    ''' tree when saving.
    ''' </summary>
    Private _detAsignarComision As List(Of AsignarComision)
    ''' <summary>
    ''' Holds the node most recently built by AgregarNodo, even when that node was not added because
    ''' a matching child already existed.
    ''' </summary>
    Dim nodovalor As TreeNode = Nothing
    Dim minodovalor As TreeNode = Nothing
    Dim nivel0 As TreeNode = Nothing
    Dim nivel1 As TreeNode = Nothing
    ''' <summary>
    ''' Creates the controllers and empty lists so that every field is set before the Load handler
    ''' runs the loaders.
    ''' </summary>
    Public Sub New()
        ' Llamada necesaria para el Diseñador de Windows Forms.
        InitializeComponent()
        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        _usuario = New Usuario
        _lstusuario = New List(Of Usuario)
        _ctrlusuario = New CtrlUsuario
        _Comision = New ComisionCab
        _lstComision = New List(Of ComisionCab)
        _ctrlComision = New CtrlComision
        _ctrlAsignarComision = New CtrlAsignarComision
        _detAsignarComision = New List(Of AsignarComision)
    End Sub

#Region "Cargar Informacion"
    Private Sub CargarUsuarios()
        Try
            ' Only the columns defined in the designer are shown, so the cell indices read by the
            ' assign handlers depend on that column order.
            dgUsuarios.AutoGenerateColumns = False
            _lstusuario = _ctrlusuario.ObtenerItems()
            dgUsuarios.DataSource = _lstusuario
        Catch ex As Exception
            MessageBox.Show("Se produjo un error al cargar la información", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub CargarComisiones()
        Try
            _lstComision = _ctrlComision.ObtenerItemsCab()
            For Each com In _lstComision
                Dim nodoComi As TreeNode
                ' Each commission becomes a child of root node 0 and is named by its Id, which is
                ' what LlenarDetalleDeArbol later reads back as IdComision.
                nodoComi = AgregarNodo(com.Descripcion & " - " & com.FechaDesde & " - " & com.FechaHasta, (tvComiUsr.Nodes(0)), com.Id, "Comision", False, 1)
                Dim idComision As String = com.Id
                ' Picks the loaded assignments for this commission. If CargarAsignarComisiones has
                ' not run first, this list is empty and the commission shows no users.
                Dim lstDetComision As IEnumerable(Of AsignarComision) = From ac In _detAsignarComision Where ac.IdComision = idComision
                Dim lstd As List(Of AsignarComision) = (From ac In lstDetComision Select ac).ToList

                For Each acm In lstd
                    ' Each assigned user is fetched one at a time. Because AgregarNodo matches on
                    ' text and name, a user assigned twice to the same commission appears only
                    ' once.
                    _usuario = _ctrlusuario.ObtenerItem(acm.IdUsuario)
                    AgregarNodo(_usuario.CedulaRif & " - " & _usuario.Nombre, nodoComi, _usuario.Codigo, "Usuario", False, 2)
                Next
                nodoComi = Nothing
            Next
            tvComiUsr.ExpandAll()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub CargarAsignarComisiones()
        Try
            ' If this call fails, the previous list is kept, so the tree shows whatever
            ' assignments were loaded before.
            _detAsignarComision = _ctrlAsignarComision.ObtenerItems
        Catch ex As Exception
            MessageBox.Show("Se produjo un error al cargar la información", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub CargarAsignarTodasComisiones()
        ' Assignments must be loaded before CargarComisiones runs, because that step filters them
        ' per commission.
        CargarAsignarComisiones()
        CargarUsuarios()
        CargarComisiones()
    End Sub

#End Region

#Region "Grabar Informacion"

    ''' <summary>
    ''' Turns the tree back into assignment records, one record for each user node found under a
    ''' commission node.
    ''' </summary>
    Private Function LlenarDetalleDeArbol() As List(Of AsignarComision)
        Dim lista As New List(Of AsignarComision)
        ' The three loops follow the tree depth: roots, then commissions, then users. Only
        ' third-level nodes produce records, so a commission with no users adds nothing to the
        ' list.
        For Each nodoC As TreeNode In tvComiUsr.Nodes
            For Each nodoU As TreeNode In nodoC.Nodes
                For Each nodoUsu As TreeNode In nodoU.Nodes
                    Dim ac As New AsignarComision
                    ac.Comision = New ComisionCab
                    ' The parent's Name is the commission Id. A Name that is not numeric makes
                    ' CType throw, and GuardarAsignarComisiones catches that and shows the
                    ' message.
                    ac.IdComision = CType(nodoUsu.Parent.Name.ToString(), Integer)
                    ac.Usuario = New Usuario
                    ac.IdUsuario = CType(nodoUsu.Name, Integer)
                    ' Every rebuilt record is marked active, whatever its status was when it was
                    ' loaded.
                    ac.Estatus = EnumEstatus.Registro.Activo
                    lista.Add(ac)
                    ac = Nothing
                Next
            Next
        Next
        Return lista
    End Function

    ''' <summary>
    ''' Sends the whole tree as the new assignment list, so user nodes removed in the form are
    ''' simply absent from what is saved.
    ''' </summary>
    Private Sub GuardarAsignarComisiones()
        Try
            _detAsignarComision = LlenarDetalleDeArbol()
            ' The controller decides whether the list is valid. When it returns False, nothing is
            ' asked and nothing is saved.
            If _ctrlAsignarComision.DetAsignarComisionValidos(_detAsignarComision) Then
                Dim d As DialogResult = MessageBox.Show("¿Está seguro de guardar la información?", "Guardar información", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If d = DialogResult.Yes Then
                    If _ctrlAsignarComision.Guardar(_detAsignarComision) Then
                        tvComiUsr.Update()
                        MessageBox.Show("Información guardada con exito", "Guardar información", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Returns the existing child when one with the same Text and Name is already there, so adding
    ''' the same user twice is a no-op. The match is on both Text and Name, so two plans with the
    ''' same description and dates stay as separate nodes.
    ''' </summary>
    Private Function AgregarNodo(ByVal textNode As String, ByRef nodo As TreeNode, Optional ByVal nameNode As String = Nothing,
                                      Optional ByVal tagNode As Object = Nothing, Optional ByVal checkedNode As Boolean = False,
                                      Optional ByVal imgNode As Integer = 0) As TreeNode
        ' The new node is built before the duplicate check so that its Text and Name can be
        ' compared, and it is dropped when a match is found.
        nodovalor = New TreeNode()
        nodovalor.Text = textNode
        nodovalor.Tag = tagNode
        nodovalor.Checked = checkedNode
        nodovalor.ImageIndex = imgNode
        nodovalor.SelectedImageIndex = imgNode
        nodovalor.Name = nameNode
        For Each n As TreeNode In nodo.Nodes
            If n.Text = nodovalor.Text AndAlso n.Name = nodovalor.Name Then
                Return n
            End If
        Next
        nodo.Nodes.Add(nodovalor)
        ' Expanding the parent makes a newly added user visible under its commission right away.
        nodo.ExpandAll()
        Return nodovalor
    End Function

    ''' <summary>
    ''' Walks the tree recursively and stops at the first commission node that has no child users,
    ''' warning with that node's text.
    ''' </summary>
    Private Function ValidarNodo(ByVal nodo As TreeNode) As Boolean
        ' The root's Tag is Nothing, so it falls to the recursive branch. User nodes have no
        ' children, so they pass.
        If nodo.Tag = "Comision" Then
            If nodo.Nodes.Count = 0 Then
                MessageBox.Show("No Existe Usuarios Asignados a la Comisión. " & nodo.Text, "Configuración", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If
        Else
            For Each n As TreeNode In nodo.Nodes
                If Not ValidarNodo(n) Then
                    Return False
                End If
            Next
        End If
        Return True
    End Function
    Private Function ValidarComisiones() As Boolean
        Return ValidarNodo(tvComiUsr.Nodes(0))
    End Function
    ''' <summary>
    ''' Also runs when the menu's exit option calls Close, so answering No cancels closing from
    ''' either path.
    ''' </summary>
    Private Sub frmAsignarComision_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Dim a As MsgBoxResult
        a = MessageBox.Show("¿Está Seguro de Cerrar la Ventana?", "Salir", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If a = MsgBoxResult.No Then
            e.Cancel = True
        End If
    End Sub

    Private Sub frmAsignarComision_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Passes the key to the menu control so it can act on the key itself.
        MenuGuardarCancelar1.TeclaPresionada(e.KeyCode)
    End Sub

    ''' <summary>
    ''' Any exception from the loaders is reported here instead of stopping the form from opening.
    ''' </summary>
    Private Sub frmAsignarComision_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            CargarAsignarTodasComisiones()
            Me.HelpTopicID = 31
        Catch ex As Exception
            MessageBox.Show("Se produjo un error al cargar la información", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub chkSelecionTodos_CheckedChanged(sender As Object, e As EventArgs) Handles chkSelecionTodos.CheckedChanged
        If chkSelecionTodos.Checked Then
            dgUsuarios.SelectAll()
        Else
            ' When the box is unchecked, the first row is reselected so that one row stays
            ' selected.
            dgUsuarios.ClearSelection()
            If dgUsuarios.Rows.Count > 0 Then
                dgUsuarios.Rows(0).Selected = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Adds the selected grid rows as users under the selected commission. If the selected node is
    ''' the root or a user, nothing happens and no message is shown.
    ''' </summary>
    Private Sub btnAsignar_Click(sender As Object, e As EventArgs) Handles btnAsignar.Click
        Try
            If Not IsNothing(tvComiUsr.SelectedNode) Then
                If tvComiUsr.SelectedNode.Tag = "Comision" Then
                    If dgUsuarios.SelectedRows.Count > 0 Then
                        For Each row As DataGridViewRow In dgUsuarios.SelectedRows
                            ' Cell 0 becomes the node Name, which is later read as the user id,
                            ' and cells 1 and 2 form the text. Rows already present under that
                            ' commission are skipped by AgregarNodo.
                            AgregarNodo(row.Cells(1).Value & " - " & row.Cells(2).Value,
                                        tvComiUsr.SelectedNode, row.Cells(0).Value, "Usuario", , 2)
                        Next
                    End If
                End If
            Else
                MessageBox.Show("Seleccione un Nivel de Comisión.", "Nivel", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Removes the selected node only when it is a user. If a commission or the root is selected,
    ''' nothing happens.
    ''' </summary>
    Private Sub btnRegeresar_Click(sender As Object, e As EventArgs) Handles btnRegeresar.Click
        Try
            If Not IsNothing(tvComiUsr.SelectedNode) Then
                If tvComiUsr.SelectedNode.Tag = "Usuario" Then
                    tvComiUsr.SelectedNode.Remove()
                End If
            Else
                MessageBox.Show("Seleccione un Nivel de Usuario.", "Nivel", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Context menu version of btnAsignar_Click, with the same checks and behaviour.
    ''' </summary>
    Private Sub ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem1.Click
        Try
            If Not IsNothing(tvComiUsr.SelectedNode) Then
                If tvComiUsr.SelectedNode.Tag = "Comision" Then
                    If dgUsuarios.SelectedRows.Count > 0 Then
                        For Each row As DataGridViewRow In dgUsuarios.SelectedRows
                            AgregarNodo(row.Cells(1).Value & " - " & row.Cells(2).Value,
                                        tvComiUsr.SelectedNode, row.Cells(0).Value, "Usuario", , 2)
                        Next
                    End If
                End If
            Else
                MessageBox.Show("Seleccione un Nivel de Comisión.", "Nivel", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Context menu removal: on a commission it removes that commission's user nodes, and on a user
    ''' it removes that user.
    ''' </summary>
    Private Sub ToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem2.Click
        Try
            If Not IsNothing(tvComiUsr.SelectedNode) Then
                If tvComiUsr.SelectedNode.Tag = "Comision" Then
                    For Each node As TreeNode In tvComiUsr.SelectedNode.Nodes
                        tvComiUsr.SelectedNode.Nodes(0).Remove()
                    Next
                End If
                ' After clearing a commission, the selected node is still that commission, so this
                ' check does not also remove it.
                If tvComiUsr.SelectedNode.Tag = "Usuario" Then
                    tvComiUsr.SelectedNode.Remove()
                End If
            Else
                MessageBox.Show("Seleccione un Nivel de Usuario.", "Nivel", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#Region "Eventos del Menu"

    ''' <summary>
    ''' Discards any unsaved changes to the tree by recreating the controllers and lists, then
    ''' reloading from storage.
    ''' </summary>
    Private Sub MenuGuardarCancelar1_MenuCancelar(sender As Object, e As EventArgs) Handles MenuGuardarCancelar1.MenuCancelar
        Try
            _usuario = Nothing
            _lstusuario = Nothing
            _ctrlusuario = Nothing
            _Comision = Nothing
            _lstComision = Nothing
            _ctrlComision = Nothing
            _usuario = New Usuario
            _lstusuario = New List(Of Usuario)
            _ctrlusuario = New CtrlUsuario
            _Comision = New ComisionCab
            _lstComision = New List(Of ComisionCab)
            _ctrlComision = New CtrlComision
            _ctrlAsignarComision = New CtrlAsignarComision
            _detAsignarComision = New List(Of AsignarComision)
            ' The root node is added again because CargarComisiones attaches every commission to
            ' Nodes(0).
            tvComiUsr.Nodes.Clear()
            tvComiUsr.Nodes.Add("Comisiones")
            CargarAsignarTodasComisiones()
            tvComiUsr.Update()
        Catch ex As Exception
            MessageBox.Show("Se produjo un error al cargar la información", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub MenuGuardarCancelar1_MenuGuardar(sender As Object, e As EventArgs) Handles MenuGuardarCancelar1.MenuGuardar
        ' Saving is possible only through this menu event.
        GuardarAsignarComisiones()
    End Sub

    Private Sub MenuGuardarCancelar1_MenuSalir(sender As Object, e As EventArgs) Handles MenuGuardarCancelar1.MenuSalir
        Me.Close()
    End Sub

    Private Sub MenuGuardarCancelar1_Load(sender As Object, e As EventArgs) Handles MenuGuardarCancelar1.Load

    End Sub
#End Region

End Class
