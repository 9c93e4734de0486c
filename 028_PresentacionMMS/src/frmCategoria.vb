' Shows categories as a tree of up to three levels below a fixed "CATEGORIAS" root, and lets the
' user add, edit and delete them. ObtenerCategorias loads _listaCategoria from CtrlCategoria, and
' MostrarCategorias rebuilds the tree from a list. Every change ends with a reload and redraw.
' Additions and edits go through frmDatosCategoria. Deletion marks nodes inactive and modified,
' then saves the whole list. The save, cancel, insert and delete menus all work on that same
' shared list.
Imports EntidadNegocio.General
Imports EntidadNegocio.MMS
Imports LogicaNegocio.MMS
Imports Presentacion.Plantilla

Public Class frmCategoria
    Private _listaCategoria As List(Of Categoria)
    Private _ctrlCategoria As New CtrlCategoria
    Private _categoria As Categoria
    ''' <summary>
    ''' While MostrarCategorias runs, these hold the most recently added node at each depth, so a
    ''' deeper level is attached under them.
    ''' </summary>
    Private Nivel0, Nivel1, Nivel2, Nivel3 As TreeNode
    Private _enteros As Integer

    Private Sub frmCategoria_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Call ObtenerCategorias()
            ' The list must be loaded before it is drawn; an exception in either step is swallowed
            ' here, leaving the form empty.
            Call MostrarCategorias(_listaCategoria)
            Call MenuInsertarSuprimir1.txtBuscar.Focus()
            Me.HelpTopicID = 43 ' MENU CATEGORIA
        Catch ex As Exception
        End Try
    End Sub
    Private Sub ObtenerCategorias()

        Try
            ' Replaces the whole list, so any in-memory marks not yet saved are discarded.
            _listaCategoria = _ctrlCategoria.ObtenerItems()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
    Private Sub MostrarCategorias(_lista As List(Of Categoria))
        Dim categoriaRaiz As Categoria

        Try
            tvCategoria.Nodes.Clear()
            ' A cleared tree has no selected node (Mono keeps the removed one otherwise).
            tvCategoria.SelectedNode = Nothing

            ' The root's Tag is a blank Categoria, so adding under the root uses that blank
            ' object's Id as IdPadre.
            categoriaRaiz = New Categoria
            Nivel0 = UtilidadPlantilla.AgregarNodoEnArbol("CATEGORIAS", tvCategoria.Nodes, "CATEGORIAS", categoriaRaiz, False, 0)
            ' Only active entries are drawn, and each one contributes a path of up to three nodes:
            ' Nodo1, then Nodo2 if non-empty, then Nodo3 if non-empty.
            For Each item As Categoria In _lista.FindAll(Function(x) x.Estatus = EnumEstatus.Registro.Activo)
                Nivel1 = UtilidadPlantilla.AgregarNodoEnArbol(item.Nodo1, Nivel0.Nodes, item.Nodo1, item, False, 0)

                If item.Nodo2 <> "" Then
                    Nivel2 = UtilidadPlantilla.AgregarNodoEnArbol(item.Nodo2, Nivel1.Nodes, item.Nodo2, item, False, 1)
                End If

                If item.Nodo3 <> "" Then
                    Nivel3 = UtilidadPlantilla.AgregarNodoEnArbol(item.Nodo3, Nivel2.Nodes, item.Nodo3, item, False, 1)
                End If
            Next
            ' Every rebuild expands the whole tree.
            tvCategoria.ExpandAll()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
    Private Function AgregarNodo(ByVal _item As Categoria, ByVal nodePadre As TreeNode) As TreeNode
        Dim nodehijo As New TreeNode

        nodehijo.Text = _item.Descripcion.ToString.Trim
        nodehijo.Tag = _item
        ' Image 0 for a category whose IdPadre is 0, and image 1 otherwise.
        nodehijo.ImageIndex = CInt(IIf(_item.IdPadre = 0, 0, 1))

        ' With no parent the node goes at the top level of the tree.
        If nodePadre Is Nothing Then
            tvCategoria.Nodes.Add(nodehijo)
        Else
            nodePadre.Nodes.Add(nodehijo)
        End If

        Return nodehijo
    End Function
    Private Sub frmCategoria_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Call MenuGuardarCancelar1.TeclaPresionada(e.KeyCode)
        Call MenuInsertarSuprimir1.TeclaPresionada(e.KeyCode)
    End Sub

    Public Sub eliminarnodos(ByVal nodo As TreeNode)

        ' Recurses depth-first, so every descendant is marked, not only the direct children; the
        ' node passed in is itself left untouched.
        For Each x As TreeNode In nodo.Nodes
            CType(x.Tag, Categoria).Estatus = EnumEstatus.Registro.Inactivo
            CType(x.Tag, Categoria).Edicion = EnumEstatus.Edicion.Modificado
            eliminarnodos(x)
        Next
    End Sub
    Private Sub EliminarCategoria()

        Try
            ' On Yes, the selected node's descendants are marked first, then the node itself. The
            ' list is saved, reloaded and redrawn. With no selection, the resulting exception ends
            ' the action silently.
            If MessageBox.Show("¿Está seguro de eliminar la Categoria?", "Desea Incluirla", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                eliminarnodos(tvCategoria.SelectedNode)
                CType(tvCategoria.SelectedNode.Tag, Categoria).Estatus = EnumEstatus.Registro.Inactivo 'SE ELIMINA EL NODO PADRE' 
                CType(tvCategoria.SelectedNode.Tag, Categoria).Edicion = EnumEstatus.Edicion.Modificado
                _ctrlCategoria.GuardarCategorias(_listaCategoria)
                ObtenerCategorias()
                MostrarCategorias(_listaCategoria)
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub AgregarCategoria()

        Try
            ' A new entry starts active and modified, and its parent is the selected node's
            ' Categoria Id.
            Dim categoria As New Categoria()
            categoria.Estatus = EnumEstatus.Registro.Activo
            categoria.Edicion = EnumEstatus.Edicion.Modificado
            categoria.IdPadre = CType(tvCategoria.SelectedNode.Tag, Categoria).Id

            ' Levels run 0 for the root, 1 for Nodo1, 2 for Nodo2 and 3 for Nodo3. A child can
            ' therefore only be added below levels 0 to 2.
            If tvCategoria.SelectedNode.Level > 2 Then Exit Sub

            Dim newForm As New frmDatosCategoria(categoria, _listaCategoria)
            newForm.ShowDialog()
            If newForm.DialogResult = Windows.Forms.DialogResult.OK Then
                ' The dialog decides whether the list is re-read from the controller; otherwise
                ' the current in-memory list is just redrawn.
                If newForm.EjecutarObtenerCategorias Then
                    ObtenerCategorias()
                End If
                MostrarCategorias(_listaCategoria)
            End If

        Catch ex As Exception
        End Try
    End Sub
    Private Sub NuevoNivelToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NuevoNivelToolStripMenuItem.Click
        Call AgregarCategoria()
    End Sub
    Private Sub EliminarCategoriaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EliminarCategoriaToolStripMenuItem.Click
        Call EliminarCategoria()
    End Sub
    Private Sub ModificarCategoriaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ModificarCategoriaToolStripMenuItem.Click
        Try

            Dim lCategoria As Categoria = CType(tvCategoria.SelectedNode.Tag, Categoria)
            Dim newForm As Form = New frmDatosCategoria(lCategoria, _listaCategoria)
            newForm.ShowDialog()

            If newForm.DialogResult = Windows.Forms.DialogResult.OK Then
                ' After OK, the node text is refreshed from the edited Descripcion and the entry
                ' is marked active and modified. The list is then reloaded, so the tree shows what
                ' the controller returns.
                tvCategoria.selectedNode.Text = CType(tvCategoria.selectedNode.Tag, Categoria).Descripcion
                CType(tvCategoria.selectedNode.Tag, Categoria).Estatus = EnumEstatus.Registro.Activo
                CType(tvCategoria.selectedNode.Tag, Categoria).Edicion = EnumEstatus.Edicion.Modificado
                ObtenerCategorias()
                MostrarCategorias(_listaCategoria)
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub tvCategoria_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles tvCategoria.AfterSelect

        ' The root is recognised by its text, so only it hides edit and delete.
        If tvCategoria.selectedNode.Text = "CATEGORIAS" Then
            ModificarCategoriaToolStripMenuItem.Visible = False
            EliminarCategoriaToolStripMenuItem.Visible = False
        Else
            ModificarCategoriaToolStripMenuItem.Visible = True
            EliminarCategoriaToolStripMenuItem.Visible = True
        End If

        ' A level-3 node cannot take children, which matches the limit in AgregarCategoria.
        If tvCategoria.SelectedNode.Level > 2 Then
            NuevoNivelToolStripMenuItem.Visible = False
            Exit Sub
        Else
            NuevoNivelToolStripMenuItem.Visible = True
        End If

    End Sub

#Region "MENU GUARDAR/CANCELAR"
    Private Sub MenuGuardarCancelar1_MenuGuardar(sender As Object, e As EventArgs) Handles MenuGuardarCancelar1.MenuGuardar
        Try
            ' An empty list is rejected before anything is sent to the controller.
            If _listaCategoria.Count = 0 Then
                MessageBox.Show("No existe información para guardar", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            'PREGUNTAR SI NO EXISTE EL NO DEFINIDO'
            If _listaCategoria.Exists(Function(x) x.Descripcion.ToUpper = "NO DEFINIDO" And x.Estatus = EnumEstatus.Registro.Activo) Then
                MessageBox.Show("Dato Invalido. La Descipcion NO DEFINIDO esta reservada por el sistema ", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                tvCategoria.Focus()
            Else

                If MessageBox.Show("¿Está seguro de guardar la información?", "Guardar información", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then

                    ' The tree is refreshed only when the controller reports success; a False
                    ' result shows nothing.
                    If _ctrlCategoria.GuardarCategorias(_listaCategoria) = True Then

                        MessageBox.Show("Información guardada con exito", "Guardar información", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        ObtenerCategorias()
                        MostrarCategorias(_listaCategoria)
                        Call MenuInsertarSuprimir1.txtBuscar.Focus()
                    End If
                End If

            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub MenuGuardarCancelar1_MenuCancelar(sender As Object, e As EventArgs) Handles MenuGuardarCancelar1.MenuCancelar
        Try
            ' Cancelling discards unsaved in-memory changes by re-reading the list, then clears
            ' the search box.
            Call ObtenerCategorias()
            Call MostrarCategorias(_listaCategoria)
            MenuInsertarSuprimir1.txtBuscar.Text = ""
            Call MenuInsertarSuprimir1.txtBuscar.Focus()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub MenuGuardarCancelar1_MenuSalir(sender As Object, e As EventArgs) Handles MenuGuardarCancelar1.MenuSalir
        ' Closing raises FormClosing, which still asks for confirmation.
        Me.Close()
    End Sub
#End Region

#Region "MENU AUXILIAR INSERTAR/SUPRIMIR"
    Private Sub MenuInsertarSuprimir1_MenuInsert(sender As Object, e As EventArgs) Handles MenuInsertarSuprimir1.MenuInsert
        Try

            ' AgregarCategoria exits early on a level-3 node. This second check only supplies the
            ' message explaining why nothing happened.
            Call AgregarCategoria()
            If tvCategoria.SelectedNode.Level > 2 Then
                MessageBox.Show("No puede crear mas Categorias", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Catch ex As Exception
        End Try
    End Sub
    Private Sub MenuInsertarSuprimir1_MenuSuprimir(sender As Object, e As EventArgs) Handles MenuInsertarSuprimir1.MenuSuprimir
        Call EliminarCategoria()
    End Sub
    Private Sub MenuInsertarSuprimir1_MenuTextChanged(sender As Object, e As EventArgs) Handles MenuInsertarSuprimir1.MenuTextChanged
        ' The search text is upper-cased and matched with a case-sensitive Contains, so it finds
        ' only Descripcion values stored in upper case. The filtered list is drawn without
        ' changing _listaCategoria.
        Call MostrarCategorias(_listaCategoria.FindAll(Function(x) x.Descripcion.Contains(MenuInsertarSuprimir1.txtBuscar.Text.ToUpper)))
    End Sub
#End Region

    Private Sub frmCategoria_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Answering No cancels every close, including the one from MenuSalir.
        If MessageBox.Show("¿Está Seguro de Cerrar la Ventana?", "Salir", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
            e.Cancel = True
        End If
    End Sub

End Class
