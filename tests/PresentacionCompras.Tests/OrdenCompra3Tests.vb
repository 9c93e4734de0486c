Imports System.IO
Imports Newtonsoft.Json.Linq

''' <summary>
''' The purchase order screen (FrmOrdenCompra3): an order for a supplier made from the suggestion,
''' its lines changed, removed and added from the supplier's inventory, recorded with the
''' controlled authorization and sent through the channel the supplier's behaviours name: a file
''' on its FTP server, or the suppliers' web service.
''' </summary>
Public Class OrdenCompra3Tests
    Implements IClassFixture(Of ServicioWebLocal)

    Private ReadOnly _servicioWeb As ServicioWebLocal

    Public Sub New(ByVal servicioWeb As ServicioWebLocal)
        _servicioWeb = servicioWeb
        IniciarSesion()
    End Sub

    Private Shared Function Menu(ByVal frm As Form) As MenuMaestro
        Return Control(Of MenuMaestro)(frm, "MenuMaestro1")
    End Function

    Private Shared Function Lineas(ByVal frm As Form) As DataGridView
        Return Control(Of DataGridView)(frm, "dgProductos")
    End Function

    Private Shared Function FilaDe(ByVal dg As DataGridView, ByVal columna As String, ByVal texto As String) As Integer
        Return dg.Rows.Cast(Of DataGridViewRow)().Single(Function(r) CStr(r.Cells(columna).Value) = texto).Index
    End Function

    ''' <summary>
    ''' Nuevo: the supplier picked in the catalogue (searched by its RIF, as it opens) gets a new open order; returns its number.
    ''' </summary>
    Private Shared Function NuevaOrden(ByVal frm As frmOrdenCompra3, ByVal proveedor As Proveedor) As Integer
        Confirmando(Sub() Menu(frm).mstpItemNuevo.PerformClick(), Sub(catalogo) Elegir(catalogo, proveedor.Rif, "Rif"))
        Return CInt(Control(Of TextBox)(frm, "TxtNumeroOrden").Text)
    End Function

    ''' <summary>
    ''' Insertar: the product's units typed in the supplier's inventory and added to the order.
    ''' </summary>
    Private Shared Sub Agregar(ByVal frm As frmOrdenCompra3, ByVal producto As String, ByVal unidades As Integer)
        Confirmando(Sub() Control(Of MenuInsertarSuprimir)(frm, "MenuInsertarSuprimir1").mstpItemInsert.PerformClick(),
            Sub(dialogo)
                Dim dg As DataGridView = Control(Of DataGridView)(dialogo, "dgProductos")
                Editar(dg, FilaDe(dg, "Column1", producto), "Column9", unidades)
                Control(Of MenuInsertarSuprimir)(dialogo, "MenuInsertarSuprimir1").mstpItemInsert.PerformClick()
                dialogo.DialogResult = DialogResult.OK
            End Sub)
    End Sub

    ''' <summary>
    ''' Guardar (its menu item, or the given way): the order confirmed as ready to send, and the
    ''' sending authorized with the first user's password; returns the boxes shown.
    ''' </summary>
    Private Shared Function Grabar(ByVal frm As frmOrdenCompra3, Optional ByVal guardar As Action = Nothing) As List(Of String)
        Return Confirmando(If(guardar, Sub() Menu(frm).mstpItemGuardar.PerformClick()),
            Sub(autorizacion)
                Control(Of TextBox)(autorizacion, "txtPassword").Text = "admin123"
                Control(Of MenuAceptarCancelar)(autorizacion, "MenuAceptarCancelar1").mstpItemAceptar.PerformClick()
            End Sub)
    End Function

    <Fact>
    Public Sub FrmOrdenCompra3_DelSugeridoCambiaQuitaYAgregaLineas_GrabaYEnviaPorFTP()
        ProveedorServicioWeb()
        Dim carpeta As String = Unico("P")
        Dim proveedor As Proveedor = ProveedorFtp(carpeta)
        Dim primero As String = Unico("OMEPRAZOL ")
        Dim segundo As String = Unico("DICLOFENAC ")
        ProductosImportados(proveedor.Id, Fila(primero, 6D, 20), Fila(segundo, 3D, 8))
        Dim orden As Integer
        Using frm As frmOrdenCompra3 = Abrir(New frmOrdenCompra3)
            orden = NuevaOrden(frm, proveedor)
            ' The suggestion of the products in failure brings both, a unit each.
            Confirmando(Sub() Campo(Of ToolStripButton)(frm, "TSBtnSugerir").PerformClick(),
                Sub(sugerir)
                    Control(Of RadioButton)(sugerir, "rbtnFallas").Checked = True
                    Control(Of TextBox)(sugerir, "txtPromdioDias").Text = "30"
                    Control(Of TextBox)(sugerir, "txtDiasSugerido").Text = "7"
                    Control(Of MenuAceptarCancelar)(sugerir, "MenuAceptarCancelar1").mstpItemAceptar.PerformClick()
                End Sub)
            Dim dg As DataGridView = Lineas(frm)
            Assert.Equal(2, dg.Rows.Count)
            Editar(dg, FilaDe(dg, "Column7", primero), "colCantidadOC", 9)
            dg.CurrentCell = dg.Rows(FilaDe(dg, "Column7", segundo)).Cells("Column7")
            Confirmando(Sub() Control(Of MenuInsertarSuprimir)(frm, "MenuInsertarSuprimir1").mstpItemSupr.PerformClick())
            Assert.Equal(1, dg.Rows.Count)
            Agregar(frm, segundo, 4)
            Assert.Equal(2, dg.Rows.Count)
            Dim mensajes As List(Of String) = Grabar(frm)
            Assert.Contains(mensajes, Function(m) m.Contains("Información guardada con exito"))
            Cerrar(frm)
        End Using

        Dim detalle As List(Of OrdenCompraDet3) = New CtrlOrdenCompra3().ObtenerDetalle(orden)
        Assert.Equal(9, detalle.Single(Function(d) d.ProductoDescripcion = primero).Cantidad)
        Assert.Equal(4, detalle.Single(Function(d) d.ProductoDescripcion = segundo).Cantidad)
        Dim pedido As String = Path.Combine(CarpetaFtp, carpeta, "PEDIDO-" & orden & ".txt")
        Assert.True(File.Exists(pedido), pedido)
        Dim lineasPedido As String() = File.ReadAllLines(pedido)
        Assert.Contains(lineasPedido, Function(l) l.Contains(";" & primero & ";9;"))
        Assert.Contains(lineasPedido, Function(l) l.Contains(";" & segundo & ";4;"))
        Assert.Equal(EnumEstatus.EstadoOrdenCompra.Enviada, New CtrlOrdenCompra3().ObtenerOrden(orden).Estatus)
    End Sub

    ''' <summary>
    ''' The line's 5 units changed to 7 in the cell and saved with F10 typed there, without Enter:
    ''' the 7 is the quantity sent.
    ''' </summary>
    <Fact>
    Public Sub FrmOrdenCompra3_GrabaYEnviaPorElServicioWebDelProveedor()
        Dim proveedor As Proveedor = ProveedorServicioWeb()
        Dim producto As String = Unico("LOSARTAN ")
        ProductosImportados(proveedor.Id, Fila(producto, 4D, 10))
        Dim orden As Integer
        Using frm As frmOrdenCompra3 = Abrir(New frmOrdenCompra3)
            orden = NuevaOrden(frm, proveedor)
            Agregar(frm, producto, 5)
            Dim dg As DataGridView = Lineas(frm)
            dg.Focus()
            dg.CurrentCell = dg.Rows(0).Cells("colCantidadOC")
            dg.BeginEdit(True)
            dg.EditingControl.Text = "7"
            Dim f10 As Message = Message.Create(dg.EditingControl.Handle, &H100, New IntPtr(Keys.F10), IntPtr.Zero)
            Grabar(frm, Sub() dg.EditingControl.PreProcessMessage(f10))
            Cerrar(frm)
        End Using

        Dim archivo As String = Path.Combine(_servicioWeb.Carpeta, "Venta", "Pedido", orden & ".json")
        Assert.True(File.Exists(archivo), archivo)
        Dim pedido As JObject = JObject.Parse(File.ReadAllText(archivo))
        Assert.Equal("CLIENTE-1", CStr(pedido("CodigoCliente")))
        Assert.Equal(7, CInt(Assert.Single(pedido("Detalles"))("Cantidad")))
    End Sub

    <Fact>
    Public Sub FrmOrdenCompra3_NoGrabaUnaOrdenSinLineas()
        Dim proveedor As Proveedor = ProveedorServicioWeb()
        Using frm As frmOrdenCompra3 = Abrir(New frmOrdenCompra3)
            Dim orden As Integer = NuevaOrden(frm, proveedor)
            Dim mensajes As List(Of String) = Responder(DialogResult.OK, Sub() Menu(frm).mstpItemGuardar.PerformClick())
            Assert.Contains(mensajes, Function(m) m.Contains("debe tener al menos un articulo"))
            Assert.Equal(EnumEstatus.EstadoOrdenCompra.Abierta, New CtrlOrdenCompra3().ObtenerOrden(orden).Estatus)
            Cerrar(frm)
        End Using
    End Sub

    ''' <summary>
    ''' Sending left at the authorization (Salir), or authorized for a supplier whose address is
    ''' not the web service's: nothing is transmitted, so each order stays open.
    ''' </summary>
    <Fact>
    Public Sub FrmOrdenCompra3_OrdenNoEnviadaQuedaAbierta()
        Dim proveedor As Proveedor = ProveedorServicioWeb()
        Dim otro As Proveedor = NuevoProveedor({"I.E Orden Compra"}, New Dictionary(Of String, String) From {{"VURL", "http://127.0.0.1:9/"}})
        Dim productos As String() = {Unico("ATENOLOL "), Unico("ENALAPRIL ")}
        ProductosImportados(proveedor.Id, Fila(productos(0), 4D, 10))
        ProductosImportados(otro.Id, Fila(productos(1), 4D, 10))
        Dim ordenes As New List(Of Integer)
        Using frm As frmOrdenCompra3 = Abrir(New frmOrdenCompra3)
            ordenes.Add(NuevaOrden(frm, proveedor))
            Agregar(frm, productos(0), 2)
            Confirmando(Sub() Menu(frm).mstpItemGuardar.PerformClick(),
                Sub(autorizacion) Control(Of MenuAceptarCancelar)(autorizacion, "MenuAceptarCancelar1").mstpItemSalir.PerformClick())
            ordenes.Add(NuevaOrden(frm, otro))
            Agregar(frm, productos(1), 2)
            Assert.Contains(Grabar(frm), Function(m) m.Contains("No se enviará la Orden"))
            Cerrar(frm)
        End Using
        For Each orden As Integer In ordenes
            Assert.Equal(EnumEstatus.EstadoOrdenCompra.Abierta, New CtrlOrdenCompra3().ObtenerOrden(orden).Estatus)
        Next
    End Sub

End Class
