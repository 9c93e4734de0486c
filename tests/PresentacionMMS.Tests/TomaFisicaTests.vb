''' <summary>
''' The physical count screen: a count configured over every location, with a user assigned to
''' each, saved, its first count started, counted and closed.
''' </summary>
Public Class TomaFisicaTests

    ''' <summary>
    ''' This runs before each test: it logs in, then cancels any count still open, so this test's
    ''' new count can be saved.
    ''' </summary>
    Public Sub New()
        IniciarSesion()
        AnularAbierta()
    End Sub

    ''' <summary>
    ''' Only one count may be open, so one left open is cancelled as the screen's Anular does.
    ''' </summary>
    Private Shared Sub AnularAbierta()
        Dim ctrl As New CtrlTFI
        ' The lookup runs across every state; a header with ITFI of 0 or less is treated as no
        ' count at all.
        Dim abierta As ConfiguracionTFICab = ctrl.ObtenerItem(EnumEstatus.EstadoTFI.Ninguno, EnumBuscarPor.ConfiguracionTFI.EstadoTodos)
        If abierta IsNot Nothing AndAlso abierta.ITFI > 0 Then
            ' Its location detail is loaded and its counters are reset to 0, so Guardar receives
            ' the full record; Yes answers the confirmation.
            abierta.Detalle = ctrl.ObtenerDetalleUbicacion(abierta.ITFI)
            abierta.ConteoActual = 0
            abierta.EstadoConteo = 0
            abierta.Estatus = EnumEstatus.EstadoTFI.Anulada
            Responder(DialogResult.Yes, Sub() ctrl.Guardar(abierta))
        End If
    End Sub

    ''' <summary>
    ''' The location holds 9 units kept without a lot (lot 0); the count lists them, 7 are counted
    ''' and closing the count leaves 7.
    ''' </summary>
    <Fact>
    Public Sub frmConfigurarTomaFisica_ConfiguraLaTomaIniciaSuPrimerConteoYLoCierraConLoContado()
        Dim ubicacion As Ubicacion = CrearUbicacion()
        Dim producto As String = Unico("DICLOFENACO 50MG ")
        Dim idProducto As Integer = CrearProducto(producto, 40D)
        ' Starting from 0 with an adjustment of 9 leaves 9 units at lot 0 in the new location,
        ' which the next lines check.
        Dim sinLote As New AjusteInventarioDet With {.ProductoId = idProducto, .LoteId = 0, .UbicacionId = ubicacion.Id,
                                                    .Cantidad = 0, .AjusteCantidad = 9, .MotivoID = 2, .Observacion = "SIN LOTE"}
        Responder(DialogResult.Yes, Sub() Call New CtrlAjusteInventario().Aceptar(New List(Of AjusteInventarioDet) From {sinLote}, EnumTipos.OrigenAjuste.AjusteInventario))
        Assert.Equal(9, New CtrlInventario().CantidadProductoDetallado(idProducto, 0, ubicacion.Id))
        Dim descripcion As String = Unico("TOMA FISICA ")
        Dim ctrl As New CtrlTFI
        ' Finally cancels the count this test opened even when an assert fails midway.
        Try
            Using frm As frmConfigurarTomaFisica = Abrir(New frmConfigurarTomaFisica)
                Control(Of Button)(frm, "btnnuevotfi").PerformClick()
                Control(Of TextBox)(frm, "txtDescripcion").Text = descripcion
                ' With a single count, tpconteo1 is the only count tab the test walks through
                ' before closing.
                Control(Of NumericUpDown)(frm, "txtNumeroConteos").Value = 1
                Control(Of RadioButton)(frm, "optUnidades").Checked = True

                ' The administrator counts every location: assigned warehouse by warehouse.
                Dim dgUsuarios As DataGridView = Control(Of DataGridView)(frm, "dgUsuarios")
                dgUsuarios.ClearSelection()
                ' This selects the grid row whose first cell is 1, user code 1, which later checks
                ' look for in the saved detail and in the count's assignments.
                dgUsuarios.Rows.Cast(Of DataGridViewRow)().Single(Function(r) CInt(r.Cells(0).Value) = 1).Selected = True
                Dim arbol As TreeView = Control(Of TreeView)(frm, "tvAlmUbic")
                ' The warehouses are the children of the tree's root; assigning each one covers
                ' every location under it, including the new one.
                For Each almacen As TreeNode In arbol.Nodes(0).Nodes
                    arbol.SelectedNode = almacen
                    Control(Of Button)(frm, "btnAsignar").PerformClick()
                Next
                Assert.Contains(Confirmando(Sub() Control(Of Button)(frm, "btnguardartfi").PerformClick()), Function(m) m.Contains("Información guardada con exito"))
                ' The saved count is read back by its Abierta status.
                Dim abierta As ConfiguracionTFICab = ctrl.ObtenerItem(EnumEstatus.EstadoTFI.Abierta, EnumBuscarPor.ConfiguracionTFI.Estatus)
                Assert.Equal(descripcion, abierta.Descripcion)
                Assert.Contains(ctrl.ObtenerDetalleUbicacion(abierta.ITFI), Function(d) d.Ubicacion.Id = ubicacion.Id AndAlso d.Usuario.Codigo = 1)

                Dim tab As TabControl = Control(Of TabControl)(frm, "tcTomaFisica")
                tab.SelectedTab = tab.TabPages("tpconteo1")
                ' DoEvents lets the tab change's handlers run before the start button is clicked.
                Application.DoEvents()
                Assert.Contains(Confirmando(Sub() Control(Of Button)(frm, "btnIniciarConteo1").PerformClick()), Function(m) m.Contains("Conteo Iniciado"))
                ' The count is read again by its code; once started it reports current count 1
                ' with state 1.
                Dim iniciada As ConfiguracionTFICab = ctrl.ObtenerItem(abierta.ITFI, EnumBuscarPor.ConfiguracionTFI.CodigoTFI)
                Assert.Equal(1, iniciada.ConteoActual)
                Assert.Equal(1, iniciada.EstadoConteo)
                ' User code 1 and count 1 are passed, and the new location must be among the
                ' locations returned.
                Assert.Contains(ctrl.ObtenerUbicacionUsuario(abierta.ITFI, 1, 1), Function(u) u.Id = ubicacion.Id)

                ' The location's line in the count's grid; its units counted entered as the code enters them.
                Dim arbol1 As TreeView = Control(Of TreeView)(frm, "tvAlmUbicConteo1")
                ' The node key is the location id as text, searched at every depth; Single
                ' requires exactly one such node.
                arbol1.SelectedNode = arbol1.Nodes.Find(CStr(ubicacion.Id), True).Single()
                Application.DoEvents()
                ' The location holds a single product line, and its bound Inventario is the object
                ' the count edits.
                Dim contada As Inventario = Assert.Single(Control(Of DataGridView)(frm, "dgConteo1").Rows.Cast(Of DataGridViewRow)()).DataBoundItem
                Assert.Equal(producto, contada.ProductoDescripcion)
                contada.Cantidad = 7
                Assert.True(ctrl.ActualizarItemConteoDet(iniciada, contada, 1))
                Assert.Contains(Confirmando(Sub() Control(Of Button)(frm, "btnFinalizarConteo1").PerformClick()), Function(m) m.Contains("Conteo Finalizado"))
                tab.SelectedTab = tab.TabPages("tpcierre")
                Application.DoEvents()
                Assert.Contains(Confirmando(Sub() Control(Of Button)(frm, "btnFinalizarTomaFisica").PerformClick()), Function(m) m.Contains("Toma Fisica Finalizada"))
                ' Closing the count replaces the 9 units with the 7 counted at lot 0 of this
                ' location.
                Assert.Equal(7, New CtrlInventario().CantidadProductoDetallado(idProducto, 0, ubicacion.Id))
                Cerrar(frm)
            End Using
        Finally
            ' This cancels the count this test opened, so no open count is left behind.
            AnularAbierta()
        End Try
    End Sub

End Class
