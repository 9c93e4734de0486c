''' <summary>
''' The order monitor (frmMonitorOrdenCompra): a saved order ticked and sent from it with the
''' controlled authorization through its supplier's web service, its audit shown with the
''' transmission, and the order then cancelled, which takes it off the monitor.
''' </summary>
Public Class MonitorOrdenCompraTests
    Implements IClassFixture(Of ServicioWebLocal)

    Public Sub New(ByVal servicioWeb As ServicioWebLocal)
        IniciarSesion()
    End Sub

    ''' <summary>
    ''' An order of the supplier with units of the product, saved as FrmOrdenCompra3 saves it
    ''' before it is sent.
    ''' </summary>
    Private Shared Function OrdenGrabada(ByVal proveedor As Proveedor, ByVal producto As InventarioProveedor2, ByVal unidades As Integer) As Integer
        Dim ctrl As New CtrlOrdenCompra3
        Dim orden As New OrdenCompraCab3
        orden.Proveedor.Id = proveedor.Id
        orden.Id = ctrl.CrearOrden(orden)
        producto.Pedido = unidades
        ctrl.AgregarProductos(orden.Id, New List(Of InventarioProveedor2) From {producto})
        ctrl.GrabarOrden(orden.Id, EnumEstatus.EstadoOrdenCompra.Grabada)
        Return orden.Id
    End Function

    Private Shared Function FilaOrden(ByVal dg As DataGridView, ByVal orden As Integer) As DataGridViewRow
        Return dg.Rows.Cast(Of DataGridViewRow)().SingleOrDefault(Function(r) CInt(r.Cells("DataGridViewTextBoxColumn3").Value) = orden)
    End Function

    ''' <summary>
    ''' Makes the order's row the current one and ticks it, as a click on its check box does.
    ''' </summary>
    Private Shared Sub Tildar(ByVal dg As DataGridView, ByVal orden As Integer)
        Editar(dg, FilaOrden(dg, orden).Index, "ColSeleccionado", True)
    End Sub

    <Fact>
    Public Sub frmMonitorOrdenCompra_EnviaPorServicioWebMuestraLaAuditoriaYCancela()
        Dim proveedor As Proveedor = ProveedorServicioWeb()
        Dim producto As InventarioProveedor2 = ProductosImportados(proveedor.Id, Fila(Unico("AMLODIPINO "), 5D, 40)).Single()
        Dim orden As Integer = OrdenGrabada(proveedor, producto, 3)
        Using frm As frmMonitorOrdenCompra = Abrir(New frmMonitorOrdenCompra)
            Dim dg As DataGridView = Control(Of DataGridView)(frm, "dgMonitorOrdenCompra")
            Tildar(dg, orden)
            Dim mensajes As List(Of String) = Confirmando(Sub() Campo(Of ToolStripMenuItem)(frm, "EnviarToolStripMenuItem").PerformClick(),
                Sub(autorizacion)
                    Control(Of TextBox)(autorizacion, "txtPassword").Text = "admin123"
                    Control(Of MenuAceptarCancelar)(autorizacion, "MenuAceptarCancelar1").mstpItemAceptar.PerformClick()
                End Sub)
            Assert.Contains(mensajes, Function(m) m.Contains("Información guardada con exito"))
            Assert.Equal(EnumEstatus.EstadoOrdenCompra.EMITIDA, New CtrlOrdenCompra3().ObtenerOrden(orden).Estatus)

            ' The audit of the current order holds what the web service answered.
            dg.CurrentCell = FilaOrden(dg, orden).Cells("DataGridViewTextBoxColumn3")
            Dim auditoria As New List(Of String)
            Confirmando(Sub() Campo(Of ToolStripMenuItem)(frm, "VerAuditoriaOrdenCompraToolStripMenuItem").PerformClick(),
                Sub(dialogo)
                    For Each r As DataGridViewRow In Control(Of DataGridView)(dialogo, "dgAuditoria").Rows
                        auditoria.Add(CStr(r.Cells("ColPrecio").Value) & " " & CStr(r.Cells("Column2").Value))
                    Next
                    dialogo.Close()
                End Sub)
            Assert.Equal({"TRANSMITIDA " & orden}, auditoria.ToArray())

            Tildar(dg, orden)
            Confirmando(Sub() Campo(Of ToolStripMenuItem)(frm, "CancelarToolStripMenuItem").PerformClick())
            Assert.Null(FilaOrden(dg, orden))
            frm.Close()
        End Using
        Assert.Equal(EnumEstatus.EstadoOrdenCompra.CERRADA, New CtrlOrdenCompra3().ObtenerOrden(orden).Estatus)
    End Sub

    ''' <summary>
    ''' The supplier's web service refuses the order (its key is not the one the service takes):
    ''' the send is told as failed, not as saved.
    ''' </summary>
    <Fact>
    Public Sub frmMonitorOrdenCompra_EnvioRechazadoNoSeInformaComoGuardado()
        Dim proveedor As Proveedor = NuevoProveedor({"I.E WebService", "I.E Orden Compra"}, New Dictionary(Of String, String) From {
            {"VURL", UrlServicioWeb}, {"VURLWEBSERVICE", UrlServicioWeb}, {"VLOGIN", "farmacia"}, {"VPASSWORD", "errada"},
            {"VCONEXIONCLI", "CLIENTE-1"}, {"VCONEXIONPROV", "SEDE-1"}})
        Dim orden As Integer = OrdenGrabada(proveedor, ProductosImportados(proveedor.Id, Fila(Unico("LORATADINA "), 5D, 40)).Single(), 2)
        Using frm As frmMonitorOrdenCompra = Abrir(New frmMonitorOrdenCompra)
            Tildar(Control(Of DataGridView)(frm, "dgMonitorOrdenCompra"), orden)
            Dim mensajes As List(Of String) = Responder(DialogResult.Yes, Sub() Campo(Of ToolStripMenuItem)(frm, "EnviarToolStripMenuItem").PerformClick(),
                Sub(autorizacion)
                    Control(Of TextBox)(autorizacion, "txtPassword").Text = "admin123"
                    Control(Of MenuAceptarCancelar)(autorizacion, "MenuAceptarCancelar1").mstpItemAceptar.PerformClick()
                End Sub)
            Assert.DoesNotContain(mensajes, Function(m) m.Contains("guardada con exito"))
            Assert.Contains(mensajes, Function(m) m.Contains("Error al Enviar Orden de Compra"))
            frm.Close()
        End Using
    End Sub

End Class
