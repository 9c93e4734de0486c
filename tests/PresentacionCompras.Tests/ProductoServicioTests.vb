''' <summary>
''' The service items screen (frmProductoServicio): an item inserted, named and accepted is
''' stored for its kind of supplier under the tax rate of service items ('N/A').
''' </summary>
Public Class ProductoServicioTests

    Public Sub New()
        IniciarSesion()
    End Sub

    <Fact>
    Public Sub frmProductoServicio_InsertaYGuardaUnServicio()
        Dim servicio As String = Unico("FLETE ")
        Using frm As frmProductoServicio = Abrir(New frmProductoServicio)
            Confirmando(Sub() Control(Of MenuInsertarSuprimir)(frm, "MenuInsertarSuprimir1").mstpItemInsert.PerformClick())
            Dim dg As DataGridView = Control(Of DataGridView)(frm, "dgProductoServicios")
            Editar(dg, dg.Rows.Count - 1, "Column3", servicio)
            Dim mensajes As List(Of String) = Confirmando(Sub() Control(Of MenuAceptarCancelar)(frm, "MenuAceptarCancelar1").mstpItemAceptar.PerformClick())
            Assert.Contains(mensajes, Function(m) m.Contains("Información guardada con exito"))
            frm.Close()
        End Using

        Dim guardado As Producto = New CtrlProducto().ObtenerItemsProductoServicios(1).Single(Function(p) p.Descripcion = servicio)
        Assert.Equal("N/A", New CtrlIva().ObtenerIvas().Single(Function(i) i.Id = guardado.IdAlicuota).Codigo)
    End Sub

    ''' <summary>
    ''' One Supr on the focused list, the key going through the message loop as the keyboard's does
    ''' (the grid's PreviewKeyDown, then the grid's window procedure and the form's KeyPreview),
    ''' removes the current row only.
    ''' </summary>
    <Fact>
    Public Sub frmProductoServicio_SuprQuitaSoloLaFilaActual()
        Using frm As frmProductoServicio = Abrir(New frmProductoServicio)
            Dim menu As MenuInsertarSuprimir = Control(Of MenuInsertarSuprimir)(frm, "MenuInsertarSuprimir1")
            Confirmando(Sub() menu.mstpItemInsert.PerformClick())
            Confirmando(Sub() menu.mstpItemInsert.PerformClick())
            Dim dg As DataGridView = Control(Of DataGridView)(frm, "dgProductoServicios")
            Dim filas As Integer = dg.Rows.Count
            dg.Focus()
            Dim supr As Message = Message.Create(dg.Handle, &H100, New IntPtr(Keys.Delete), IntPtr.Zero)
            If dg.PreProcessControlMessage(supr) <> PreProcessControlState.MessageProcessed Then
                GetType(Control).GetMethod("WndProc", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(dg, New Object() {supr})
            End If
            Assert.Equal(filas - 1, dg.Rows.Count)
            frm.Close()
        End Using
    End Sub

    ''' <summary>
    ''' A saved item renamed to the name of another is refused and keeps its own name and code, so
    ''' the list is accepted afterwards.
    ''' </summary>
    <Fact>
    Public Sub frmProductoServicio_NombreRepetidoDejaElAnterior()
        Dim primero As String = Unico("FLETE ")
        Dim segundo As String = Unico("ACARREO ")
        Using frm As frmProductoServicio = Abrir(New frmProductoServicio)
            Dim dg As DataGridView = Control(Of DataGridView)(frm, "dgProductoServicios")
            Dim aceptar As ToolStripMenuItem = Control(Of MenuAceptarCancelar)(frm, "MenuAceptarCancelar1").mstpItemAceptar
            For Each servicio As String In {primero, segundo}
                Confirmando(Sub() Control(Of MenuInsertarSuprimir)(frm, "MenuInsertarSuprimir1").mstpItemInsert.PerformClick())
                Editar(dg, dg.Rows.Count - 1, "Column3", servicio)
            Next
            Confirmando(Sub() aceptar.PerformClick())

            Dim fila As DataGridViewRow = dg.Rows.Cast(Of DataGridViewRow)().Single(Function(r) CStr(r.Cells("Column3").Value) = segundo)
            Dim codigo As Object = fila.Cells("Column2").Value
            Dim mensajes As List(Of String) = Responder(DialogResult.OK, Sub() Editar(dg, fila.Index, "Column3", primero))
            Assert.Contains(mensajes, Function(m) m.Contains("Existen registros con datos repetidos"))
            Assert.Equal(segundo, fila.Cells("Column3").Value)
            Assert.Equal(codigo, fila.Cells("Column2").Value)
            Confirmando(Sub() aceptar.PerformClick())
            frm.Close()
        End Using
        Assert.Single(New CtrlProducto().ObtenerItemsProductoServicios(1).Where(Function(p) p.Descripcion = segundo))
    End Sub

End Class
