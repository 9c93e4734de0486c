''' <summary>
''' The inventory lists kept in a grid: each entry added, saved and listed again through its
''' controller, and a second entry of the same name refused while it is typed.
''' </summary>
Public Class MaestrosTests

    Public Sub New()
        ' A new instance is built for each Fact, so each test opens its own session.
        IniciarSesion()
    End Sub

    ''' <summary>
    ''' Adds a row with Insertar, types the name in columna, saves with Guardar, finds the name in
    ''' listado, then types it again (in lower case) in a new row and expects the refusal.
    ''' </summary>
    Private Sub GuardarYRepetir(ByVal frm As Form, ByVal grid As String, ByVal columna As String, ByVal prefijo As String,
                                ByVal listado As Func(Of IEnumerable(Of String)), Optional ByVal completar As Action(Of DataGridView, Integer) = Nothing)
        ' The name goes through Unico, so the name just saved is the only one with that text in
        ' the listing.
        Dim descripcion As String = Unico(prefijo)
        Dim dg As DataGridView = Control(Of DataGridView)(frm, grid)
        ' The Insertar item is kept, since it is clicked twice: once for the first entry and once
        ' for the repeat.
        Dim insertar As ToolStripMenuItem = Control(Of MenuInsertarSuprimir)(frm, "MenuInsertarSuprimir1").mstpItemInsert
        insertar.PerformClick()
        ' Insertar appends the new row at the end of the grid, so the last index is the new entry.
        Editar(dg, dg.Rows.Count - 1, columna, descripcion)
        ' Screens whose rows need more than a name fill the extra cells here, such as a location's
        ' warehouse.
        If completar IsNot Nothing Then completar(dg, dg.Rows.Count - 1)
        Confirmando(Sub() Control(Of MenuGuardarCancelar)(frm, "MenuGuardarCancelar1").mstpItemGuardar.PerformClick())
        ' listado reads through the controller after the save, and exactly one stored entry must
        ' carry the name.
        Assert.Single(listado().Where(Function(d) d = descripcion))

        insertar.PerformClick()
        ' The same name typed in lower case must still be refused. Responder answers the warning
        ' with OK.
        Dim mensajes As List(Of String) = Responder(DialogResult.OK, Sub() Editar(dg, dg.Rows.Count - 1, columna, descripcion.ToLower))
        Assert.Contains(mensajes, Function(m) m.Contains("Existen registros con datos repetidos"))
        ' The repeat is refused while typed, so the listing still holds exactly one entry with the
        ' name.
        Assert.Single(listado().Where(Function(d) d = descripcion))
        Cerrar(frm)
    End Sub

    <Fact>
    Public Sub frmAlmacen_GuardaUnAlmacenYRechazaElRepetido()
        Using frm As frmAlmacen = Abrir(New frmAlmacen)
            GuardarYRepetir(frm, "dgAlmacenes", "colDescripcion", "ALMACEN ", Function() New CtrlAlmacen().ObtenerItems().Select(Function(a) a.Descripcion))
        End Using
    End Sub

    <Fact>
    Public Sub frmUbicacion_GuardaUnaUbicacionDeSuAlmacenYRechazaLaRepetida()
        ' Locations belong to a warehouse, so a fresh one is made and both the listing and the new
        ' row are tied to it.
        Dim almacen As Almacen = CrearAlmacen()
        Using frm As frmUbicacion = Abrir(New frmUbicacion)
            GuardarYRepetir(frm, "dgUbicaciones", "colDescripcion", "PASILLO ",
                            Function() New CtrlUbicacion().ObtenerItems().Where(Function(u) u.idAlmacen = almacen.Id).Select(Function(u) u.Descripcion),
                            Sub(dg, fila) Editar(dg, fila, "colAlmacen", almacen.Id))
        End Using
    End Sub

    ''' <summary>
    ''' A saved location renamed to the name of another is refused and keeps its own name, so the
    ''' list is saved afterwards.
    ''' </summary>
    <Fact>
    Public Sub frmUbicacion_NombreRepetidoDejaElAnterior()
        Dim primera As Ubicacion = CrearUbicacion()
        Dim segunda As Ubicacion = CrearUbicacion()
        Using frm As frmUbicacion = Abrir(New frmUbicacion)
            Dim dg As DataGridView = Control(Of DataGridView)(frm, "dgUbicaciones")
            ' The second location's row is found by name, so the rename below targets it and not
            ' the first.
            Dim fila As DataGridViewRow = dg.Rows.Cast(Of DataGridViewRow)().Single(Function(r) CStr(r.Cells("colDescripcion").Value) = segunda.Descripcion)
            ' Typing the first location's name into the second's row must raise the repeat
            ' warning, answered with OK.
            Dim mensajes As List(Of String) = Responder(DialogResult.OK, Sub() Editar(dg, fila.Index, "colDescripcion", primera.Descripcion))
            Assert.Contains(mensajes, Function(m) m.Contains("Existen registros con datos repetidos"))
            ' After the refusal the cell holds its old name again, so the save that follows cannot
            ' store a duplicate.
            Assert.Equal(segunda.Descripcion, fila.Cells("colDescripcion").Value)
            Confirmando(Sub() Control(Of MenuGuardarCancelar)(frm, "MenuGuardarCancelar1").mstpItemGuardar.PerformClick())
            Cerrar(frm)
        End Using
        ' Exactly one stored location keeps the second name after the save.
        Assert.Single(New CtrlUbicacion().ObtenerItems().Where(Function(u) u.Descripcion = segunda.Descripcion))
    End Sub

    <Fact>
    Public Sub frmFabricante_GuardaUnFabricanteYRechazaElRepetido()
        Using frm As frmFabricante = Abrir(New frmFabricante)
            ' Each screen names its description column differently, so the column is passed in per
            ' screen.
            GuardarYRepetir(frm, "dgFabricantes", "Column2", "LABORATORIO ", Function() New CtrlFabricante().ObtenerItems().Select(Function(f) f.Descripcion))
        End Using
    End Sub

    <Fact>
    Public Sub frmPresentacion_GuardaUnaPresentacionYRechazaLaRepetida()
        Using frm As frmPresentacion = Abrir(New frmPresentacion)
            GuardarYRepetir(frm, "dgPresentacion", "ColDescripcion", "CAJA X ", Function() New CtrlPresentacion().ObtenerItems().Select(Function(p) p.Descripcion))
        End Using
    End Sub

    <Fact>
    Public Sub frmPrincipioActivo_GuardaUnPrincipioYRechazaElRepetido()
        Using frm As frmPrincipioActivo = Abrir(New frmPrincipioActivo)
            GuardarYRepetir(frm, "dgPrincipioActivo", "Column2", "IBUPROFENO ", Function() New CtrlPrincipioActivo().ObtenerItems().Select(Function(p) p.Descripcion))
        End Using
    End Sub

    <Fact>
    Public Sub frmTipoProducto_GuardaUnTipoYRechazaElRepetido()
        Using frm As frmTipoProducto = Abrir(New frmTipoProducto)
            GuardarYRepetir(frm, "dgTipos", "Column2", "GENERICO ", Function() New CtrlTipoProducto().ObtenerItems().Select(Function(t) t.Descripcion))
        End Using
    End Sub

    ''' <summary>
    ''' The search lists only the active types: a type just deleted neither shows up nor is counted.
    ''' </summary>
    <Fact>
    Public Sub frmTipoProducto_BuscarNoMuestraTiposEliminados()
        Dim descripcion As String = Unico("GENERICO ")
        Using frm As frmTipoProducto = Abrir(New frmTipoProducto)
            Dim dg As DataGridView = Control(Of DataGridView)(frm, "dgTipos")
            Dim menu As MenuInsertarSuprimir = Control(Of MenuInsertarSuprimir)(frm, "MenuInsertarSuprimir1")
            ' The type is added and saved on the same screen, so it is in the grid when the delete
            ' is made.
            menu.mstpItemInsert.PerformClick()
            Editar(dg, dg.Rows.Count - 1, "Column2", descripcion)
            Confirmando(Sub() Control(Of MenuGuardarCancelar)(frm, "MenuGuardarCancelar1").mstpItemGuardar.PerformClick())
            ' The new type's cell is made current, since Supr acts on the current row of the grid.
            dg.CurrentCell = dg.Rows.Cast(Of DataGridViewRow)().Single(Function(r) CStr(r.Cells("Column2").Value) = descripcion).Cells("Column2")
            Confirmando(Sub() menu.mstpItemSupr.PerformClick())
            ' Filling the search box with the deleted name is expected to filter the grid, as the
            ' assertions just below check.
            menu.txtBuscar.Text = descripcion
            Assert.Equal(0, dg.Rows.Count)
            ' The first column's header shows the row count, so it must read "0" as well as the
            ' grid being empty.
            Assert.Equal("0", dg.Columns(0).HeaderText)
            Cerrar(frm)
        End Using
    End Sub

    <Fact>
    Public Sub frmMotivoAjuste_GuardaUnMotivoYRechazaElRepetido()
        Using frm As frmMotivoAjuste = Abrir(New frmMotivoAjuste)
            GuardarYRepetir(frm, "dgMotivoAjuste", "colDescripcion", "MERMA ", Function() New CtrlMotivoAjuste().ObtenerItems().Select(Function(m) m.Descripcion))
        End Using
    End Sub

    ''' <summary>
    ''' A category is added under the root through frmDatosCategoria, accepted from its own menu,
    ''' and the same name typed again in that dialog is refused.
    ''' </summary>
    <Fact>
    Public Sub frmCategoria_GuardaUnaCategoriaDesdeSuDialogoYRechazaLaRepetida()
        Dim descripcion As String = Unico("ANALGESICOS ")
        Using frm As frmCategoria = Abrir(New frmCategoria)
            Dim arbol As TreeView = Control(Of TreeView)(frm, "tvCategoria")
            Dim insertar As ToolStripMenuItem = Control(Of MenuInsertarSuprimir)(frm, "MenuInsertarSuprimir1").mstpItemInsert
            ' The root node is selected first, so the inserted category goes under the root.
            arbol.SelectedNode = arbol.Nodes(0)
            ' The dialog handler is kept in a variable because it is used twice: once to add the
            ' name and once to type the repeat.
            Dim aceptar As Action(Of Form) =
                Sub(datos)
                    Control(Of TextBox)(datos, "txtCategoria").Text = descripcion
                    Campo(Of ToolStripMenuItem)(datos, "mstpItemAceptar").PerformClick()
                End Sub
            Confirmando(Sub() insertar.PerformClick(), aceptar)
            ' Exactly one active category with the new name is stored after the first accept.
            Assert.Single(New CtrlCategoria().ObtenerItems().Where(Function(c) c.Descripcion = descripcion AndAlso c.Estatus = EnumEstatus.Registro.Activo))

            arbol.SelectedNode = arbol.Nodes(0)
            ' For the repeat, the warning is answered with OK and the dialog is then left with
            ' Salir, since the refused name does not close it.
            Dim mensajes As List(Of String) = Responder(DialogResult.OK, Sub() insertar.PerformClick(),
                Sub(datos)
                    aceptar(datos)
                    Campo(Of ToolStripMenuItem)(datos, "mstpItemSalir").PerformClick()
                End Sub)
            Assert.Contains(mensajes, Function(m) m.Contains("Existen registros con datos repetidos"))
            ' No status filter is used here, so even an inactive copy of the name would make this
            ' count fail.
            Assert.Single(New CtrlCategoria().ObtenerItems().Where(Function(c) c.Descripcion = descripcion))
            Cerrar(frm)
        End Using
    End Sub

    ''' <summary>
    ''' Adds a category under the root with Insert and frmDatosCategoria, then selects its node.
    ''' </summary>
    Private Shared Sub InsertarYSeleccionar(ByVal frm As frmCategoria, ByVal descripcion As String)
        Dim arbol As TreeView = Control(Of TreeView)(frm, "tvCategoria")
        ' The root is selected before Insertar, so the new category becomes a child of the root.
        arbol.SelectedNode = arbol.Nodes(0)
        Confirmando(Sub() Control(Of MenuInsertarSuprimir)(frm, "MenuInsertarSuprimir1").mstpItemInsert.PerformClick(),
            Sub(datos)
                Control(Of TextBox)(datos, "txtCategoria").Text = descripcion
                Campo(Of ToolStripMenuItem)(datos, "mstpItemAceptar").PerformClick()
            End Sub)
        ' The new node is looked up among the root's direct children by its text and selected for
        ' the caller.
        arbol.SelectedNode = arbol.Nodes(0).Nodes.Cast(Of TreeNode)().Single(Function(n) n.Text = descripcion)
    End Sub

    ''' <summary>
    ''' A category deleted with Supr leaves the tree built again with no node selected, so Modificar
    ''' right after it renames nothing.
    ''' </summary>
    <Fact>
    Public Sub frmCategoria_ModificarTrasSuprimirNoRenombraLaCategoriaEliminada()
        Dim descripcion As String = Unico("ANTIACIDOS ")
        Using frm As frmCategoria = Abrir(New frmCategoria)
            InsertarYSeleccionar(frm, descripcion)
            ' The id is taken before the delete, because the listings no longer show the category
            ' afterwards.
            Dim id As Integer = New CtrlCategoria().ObtenerItems().Single(Function(c) c.Descripcion = descripcion).Id
            ' Supr deletes the category selected by InsertarYSeleccionar.
            Confirmando(Sub() Control(Of MenuInsertarSuprimir)(frm, "MenuInsertarSuprimir1").mstpItemSupr.PerformClick())

            ' Modificar is tried right after the delete with a new name, which must not reach the
            ' deleted row.
            Confirmando(Sub() Campo(Of ToolStripMenuItem)(frm, "ModificarCategoriaToolStripMenuItem").PerformClick(),
                Sub(datos)
                    Control(Of TextBox)(datos, "txtCategoria").Text = "RENOMBRADA " & descripcion
                    Campo(Of ToolStripMenuItem)(datos, "mstpItemAceptar").PerformClick()
                End Sub)
            ' The listings leave out a deleted category, so its row is read as stored.
            Using conexion As New SqlClient.SqlConnection(New Dato.Conexion.AccesoDatos().CadenaConexion),
                  comando As New SqlClient.SqlCommand("SELECT VDESCRIPCION FROM CLASE WHERE ICLASE = @p0", conexion)
                ' The id is passed as a parameter, and the stored description is read straight
                ' from the table.
                comando.Parameters.AddWithValue("@p0", id)
                conexion.Open()
                ' The stored description is still the original name, so the rename after the
                ' delete changed nothing.
                Assert.Equal(descripcion, CStr(comando.ExecuteScalar()))
            End Using
            Cerrar(frm)
        End Using
    End Sub

    ''' <summary>
    ''' F10 saves the categories once: one question, one confirmation.
    ''' </summary>
    <Fact>
    Public Sub frmCategoria_F10GuardaUnaSolaVez()
        ' One category is stored through the controller before the screen opens, so the screen
        ' loads it.
        Assert.True(New CtrlCategoria().GuardarCategoria(New Categoria With {.Descripcion = Unico("JARABES "), .Estatus = EnumEstatus.Registro.Activo, .Edicion = EnumEstatus.Edicion.Modificado}))
        Using frm As frmCategoria = Abrir(New frmCategoria)
            Dim mensajes As List(Of String) = Confirmando(
                Sub() frm.GetType().GetMethod("OnKeyDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(frm, New Object() {New KeyEventArgs(Keys.F10)}))
            ' The confirm question must appear exactly once, so F10 saves one time and not twice.
            Assert.Single(mensajes, Function(m) m.Contains("¿Está seguro de guardar la información?"))
            Cerrar(frm)
        End Using
    End Sub

    ''' <summary>
    ''' A new name typed in frmDatosCategoria, accepted and then not confirmed, is not kept: the
    ''' categories saved afterwards keep the old name.
    ''' </summary>
    <Fact>
    Public Sub frmCategoria_NombreNoConfirmadoNoSeGuarda()
        Dim descripcion As String = Unico("VITAMINAS ")
        Using frm As frmCategoria = Abrir(New frmCategoria)
            InsertarYSeleccionar(frm, descripcion)
            ' The new name is accepted in the dialog, the question is answered No, and Salir then
            ' closes the dialog.
            Responder(DialogResult.No, Sub() Campo(Of ToolStripMenuItem)(frm, "ModificarCategoriaToolStripMenuItem").PerformClick(),
                Sub(datos)
                    Control(Of TextBox)(datos, "txtCategoria").Text = "OTRO " & descripcion
                    Campo(Of ToolStripMenuItem)(datos, "mstpItemAceptar").PerformClick()
                    Campo(Of ToolStripMenuItem)(datos, "mstpItemSalir").PerformClick()
                End Sub)
            ' The list is saved after the question was declined, so the old name is what gets
            ' stored.
            Confirmando(Sub() Control(Of MenuGuardarCancelar)(frm, "MenuGuardarCancelar1").mstpItemGuardar.PerformClick())
            ' Exactly one stored category still has the original name.
            Assert.Single(New CtrlCategoria().ObtenerItems().Where(Function(c) c.Descripcion = descripcion))
            Cerrar(frm)
        End Using
    End Sub

End Class
