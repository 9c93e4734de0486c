' Builds commission plans by driving frmComisiones. A new product type is made first and the
' plan's header is typed. The insert action opens a product-type catalogue, which Confirmando
' hands to ElegirTipo as a dialog, and a percentage is typed in the detail row before saving.
' Plans are read back through CtrlComision by description, then by id to reach their detail.
' Reabrir reloads a saved plan through Buscar and the shared catalogue picker, so the tests can
' modify, delete or duplicate it. The assignment tests select the plan's node in
' frmAsignarComision's tree and give it user 1.
Imports Presentacion.Plantilla

''' <summary>
''' A commission plan saved through frmComisiones and assigned to a user through
''' frmAsignarComision.
''' </summary>
Public Class ComisionTests

    ''' <summary>
    ''' Each test gets a fresh instance, so login and settings are loaded before every test.
    ''' </summary>
    Public Sub New()
        IniciarSesion()
    End Sub

    ''' <summary>
    ''' Picks the product type in the catalogue frmComisiones opens: searched by its code, ticked,
    ''' Aceptar.
    ''' </summary>
    Private Shared Sub ElegirTipo(ByVal catalogo As Form, ByVal tipo As EntidadNegocio.MMS.TipoProducto)
        Dim buscar As TextBox = Control(Of TextBox)(catalogo, "txtBuscar")
        buscar.Text = tipo.Codigo
        ' Enter goes through the search box's KeyPress handlers as a typed key, which runs the
        ' search.
        Caracter(buscar, ChrW(13))
        ' Single fails unless the search lists the type exactly once; the type's code is unique,
        ' so it should.
        Dim fila As DataGridViewRow = Control(Of DataGridView)(catalogo, "dgCatalago").Rows.Cast(Of DataGridViewRow)().
            Single(Function(r) CType(r.DataBoundItem, EntidadNegocio.MMS.TipoProducto).Id = tipo.Id)
        ' The tick is set on the bound item itself, by property name through late binding, rather
        ' than on a grid cell.
        CallByName(fila.DataBoundItem, "Seleccionado", CallType.Let, True)
        Control(Of Button)(catalogo, "btnAceptar").PerformClick()
    End Sub

    ''' <summary>
    ''' A plan with a 5% commission for a new product type, typed in frmComisiones and the type
    ''' picked in the catalogue it opens, searched by its code.
    ''' </summary>
    Public Shared Function NuevoPlan() As ComisionCab
        ' A new type for every plan, so the catalogue search finds one row and the detail can be
        ' checked by its id.
        Dim tipo As EntidadNegocio.MMS.TipoProducto = NuevoTipoDeProducto()
        Dim descripcion As String = Unico("PLAN ")
        Using frm As frmComisiones = Abrir(New frmComisiones)
            Dim menu As MenuMaestro = Control(Of MenuMaestro)(frm, "MenuMaestro1")
            menu.mstpItemNuevo.PerformClick()
            Control(Of TextBox)(frm, "txtDescripcion").Text = descripcion
            Control(Of DateTimePicker)(frm, "dtpDesde").Value = Date.Today
            Control(Of DateTimePicker)(frm, "dtpHasta").Value = Date.Today.AddMonths(1)
            ' The insert opens the catalogue as a modal dialog. Responder hands it to ElegirTipo
            ' once it is the active window, and the save then runs with the type picked.
            Confirmando(
                Sub() Control(Of MenuInsertarSuprimir)(frm, "MenuInsertarSuprimir1").mstpItemInsert.PerformClick(),
                Sub(catalogo) ElegirTipo(catalogo, tipo))
            Dim dg As DataGridView = Control(Of DataGridView)(frm, "dgTipoProducto")
            ' Exactly one detail row, the type picked.
            Assert.Equal(1, dg.Rows.Count)
            ' Typed as text in the cell; the check below expects it stored as 5.
            Editar(dg, 0, "Column3", "5")
            Confirmando(Sub() menu.mstpItemGuardar.PerformClick())
        End Using
        Dim plan As ComisionCab = New CtrlComision().ObtenerItems(descripcion, EnumBuscarPor.Comision.BuscarPorDescripcion).Single()
        ' The plan is read again by its id to reach its Detalle, and Single expects one line.
        Dim detalle As ComisionDet = New CtrlComision().ObtenerItems(plan.Id.ToString(), EnumBuscarPor.Comision.BuscarPorId).Single().Detalle.Single()
        ' The line is of the product-type kind and holds the type's id in Codigo.
        Assert.Equal(CInt(EnumTipoComision.TipoProducto), detalle.IdTipo)
        Assert.Equal(tipo.Id, detalle.Codigo)
        Assert.Equal(5D, detalle.Valor)
        Return plan
    End Function

    ''' <summary>The plan loaded again through Buscar, as the user reopens it.</summary>
    Private Shared Sub Reabrir(ByVal frm As frmComisiones, ByVal plan As ComisionCab)
        ' Buscar opens the catalogue, and Elegir searches its Descripcion column for the plan's
        ' unique description and accepts the first row.
        Confirmando(Sub() Control(Of MenuMaestro)(frm, "MenuMaestro1").mstpItemBuscar.PerformClick(),
                    Sub(catalogo) Elegir(catalogo, "Descripcion", plan.Descripcion))
    End Sub

    <Fact>
    Public Sub frmComisiones_GuardaUnPlanConSuComisionPorTipoDeProducto()
        Dim plan As ComisionCab = NuevoPlan()
        Assert.Equal(EnumEstatus.Registro.Activo, plan.Estatus)
        ' Compared by date only, since the stored value may carry a time.
        Assert.Equal(Date.Today.AddMonths(1), plan.FechaHasta.Date)
        ' Reopened through Buscar, the plan shows its dates and its detail.
        Using frm As frmComisiones = Abrir(New frmComisiones)
            Reabrir(frm, plan)
            Assert.Equal(Date.Today.AddMonths(1), Control(Of DateTimePicker)(frm, "dtpHasta").Value.Date)
            Assert.Equal(1, Control(Of DataGridView)(frm, "dgTipoProducto").Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub frmComisiones_UnPlanEliminadoSeReabreInactivo()
        Dim plan As ComisionCab = NuevoPlan()
        Using frm As frmComisiones = Abrir(New frmComisiones)
            Dim menu As MenuMaestro = Control(Of MenuMaestro)(frm, "MenuMaestro1")
            ' Modified and saved again, the plan reopens Activo; after Eliminar, Inactivo and locked.
            Reabrir(frm, plan)
            ' Modify then save, to check that saving an existing plan keeps it Activo.
            menu.mstpItemModificar.PerformClick()
            Confirmando(Sub() menu.mstpItemGuardar.PerformClick())
            Reabrir(frm, plan)
            Assert.Equal("Activo", Control(Of CheckBox)(frm, "chkEstatus").Text)
            ' Eliminar is confirmed with Yes; reopened, the plan reads Inactivo and Modificar
            ' stays disabled.
            Confirmando(Sub() menu.mstpItemEliminar.PerformClick())
            Reabrir(frm, plan)
            Assert.Equal("Inactivo", Control(Of CheckBox)(frm, "chkEstatus").Text)
            Assert.False(menu.mstpItemModificar.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub frmAsignarComision_AsignaElPlanAUnUsuario()
        Dim plan As ComisionCab = NuevoPlan()
        Using frm As frmAsignarComision = Abrir(New frmAsignarComision)
            Dim arbol As TreeView = Control(Of TreeView)(frm, "tvComiUsr")
            ' Plan nodes sit under the first root node, keyed by the plan's id as text.
            arbol.SelectedNode = arbol.Nodes(0).Nodes(plan.Id.ToString())
            Dim usuarios As DataGridView = Control(Of DataGridView)(frm, "dgUsuarios")
            usuarios.ClearSelection()
            ' ClearSelection first, so user 1 is the only row selected when Asignar runs.
            usuarios.Rows.Cast(Of DataGridViewRow)().Single(Function(r) CInt(r.Cells("colId").Value) = 1).Selected = True
            Control(Of Button)(frm, "btnAsignar").PerformClick()
            ' Asignar adds one user node under the plan's node before anything is saved.
            Assert.Single(arbol.SelectedNode.Nodes)
            Confirmando(Sub() Control(Of MenuGuardarCancelar)(frm, "MenuGuardarCancelar1").mstpItemGuardar.PerformClick())
        End Using
        ' The saved assignments include this plan with user 1.
        Assert.Contains(New CtrlAsignarComision().ObtenerItems(), Function(a) a.IdComision = plan.Id AndAlso a.IdUsuario = 1)
    End Sub

    <Fact>
    Public Sub frmComisiones_NuevoTrasGuardarEmpiezaUnPlanVacio()
        ' Two plans saved one after the other in one opening, F7 before each: each keeps only its own line.
        Dim tipos() As EntidadNegocio.MMS.TipoProducto = {NuevoTipoDeProducto(), NuevoTipoDeProducto()}
        Dim descripciones() As String = {Unico("PLAN "), Unico("PLAN ")}
        Using frm As frmComisiones = Abrir(New frmComisiones)
            For i As Integer = 0 To 1
                ' Copied into a variable of the loop body, so the catalogue handler uses this
                ' pass's type.
                Dim tipo As EntidadNegocio.MMS.TipoProducto = tipos(i)
                ' Keys are sent to the form itself, as the keyboard would. Insert opens the
                ' catalogue, handed to ElegirTipo, and F10 runs under Confirmando so any error box
                ' fails the test.
                Tecla(frm, Keys.F7)
                Control(Of TextBox)(frm, "txtDescripcion").Text = descripciones(i)
                Confirmando(Sub() Tecla(frm, Keys.Insert), Sub(catalogo) ElegirTipo(catalogo, tipo))
                Confirmando(Sub() Tecla(frm, Keys.F10))
            Next
        End Using
        For i As Integer = 0 To 1
            Dim plan As ComisionCab = New CtrlComision().ObtenerItems(descripciones(i), EnumBuscarPor.Comision.BuscarPorDescripcion).Single()
            ' Each plan's one detail line is its own type, so the second plan carries nothing over
            ' from the first.
            Assert.Equal(tipos(i).Id, New CtrlComision().ObtenerItems(plan.Id.ToString(), EnumBuscarPor.Comision.BuscarPorId).Single().Detalle.Single().Codigo)
        Next
    End Sub

    <Fact>
    Public Sub frmAsignarComision_UnPlanDuplicadoTieneSuPropioNodo()
        ' Duplicar copies the plan with its description and dates; each plan keeps a node of its own,
        ' so the users given to the plan go to it and not to the copy listed first.
        Dim plan As ComisionCab = NuevoPlan()
        Using frm As frmComisiones = Abrir(New frmComisiones)
            Reabrir(frm, plan)
            ' The reopened plan is duplicated and the copy saved.
            Control(Of Button)(frm, "btnDuplicar").PerformClick()
            Confirmando(Sub() Control(Of MenuMaestro)(frm, "MenuMaestro1").mstpItemGuardar.PerformClick())
        End Using
        ' The original and the copy share a description, so two plans are found by it.
        Assert.Equal(2, New CtrlComision().ObtenerItems(plan.Descripcion, EnumBuscarPor.Comision.BuscarPorDescripcion).Count)
        Using frm As frmAsignarComision = Abrir(New frmAsignarComision)
            Dim arbol As TreeView = Control(Of TreeView)(frm, "tvComiUsr")
            ' Looked up by the original plan's id, so the user is given to that plan and not to
            ' the copy.
            arbol.SelectedNode = arbol.Nodes(0).Nodes(plan.Id.ToString())
            Assert.NotNull(arbol.SelectedNode)
            Dim usuarios As DataGridView = Control(Of DataGridView)(frm, "dgUsuarios")
            usuarios.ClearSelection()
            usuarios.Rows.Cast(Of DataGridViewRow)().Single(Function(r) CInt(r.Cells("colId").Value) = 1).Selected = True
            Control(Of Button)(frm, "btnAsignar").PerformClick()
            Confirmando(Sub() Control(Of MenuGuardarCancelar)(frm, "MenuGuardarCancelar1").mstpItemGuardar.PerformClick())
        End Using
        ' The assignment is stored against the original plan's id.
        Assert.Contains(New CtrlAsignarComision().ObtenerItems(), Function(a) a.IdComision = plan.Id AndAlso a.IdUsuario = 1)
    End Sub

End Class
