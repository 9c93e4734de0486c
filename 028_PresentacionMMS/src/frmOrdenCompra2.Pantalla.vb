' Drives the purchase-order screen from the class's `_orden` field. On load it builds an empty
' order for today with no detail lines, then `InicializarPantalla` clears, locks and refills the
' header, product grid and toolstrip from it. `LlenarCabecera` is the single place where header
' textboxes and toolstrip indicators get their values. `DesBloquearPantalla` reopens editing, but
' only for orders still in `Creado` status. Nearly every method swallows its exceptions, so a
' failure leaves the screen partly updated without any message.
Imports LogicaNegocio.MMS
Imports EntidadNegocio.MMS

Imports Presentacion.Plantilla
Imports EntidadNegocio.General

Partial Public Class frmOrdenCompra2
    Inherits Plantilla.FrmPlantilla

#Region "Declaraciones"
    Private Eliminandoproducto As Boolean = False
    Private WithEvents _ctrlOrden As New CtrlOrdenCompra2
    Private cantAnt As Integer = 0
    Private montoAnt As Decimal = 0
    Private _productosEntransito As New List(Of Producto)
    Private _OrdenEntransito As New List(Of OrdenCompraCab2)
    Private _ordenesPorSede As New List(Of OrdenCompraCab2)
    Private _proveedoresSedes As New List(Of InventarioProveedor)
    Dim _lstordenfiltrada As New List(Of OrdenCompraDet2)
    Private _ordenfiltrada As New OrdenCompraCab2
    Private _ctrlProveedor As New CtrlProveedor
    Private _listaProveedores As New List(Of CatalogoProductosProveedor)
    Private _producto As Integer = 0
    Private _proveedor As Integer = 0
    ''' <summary>
    ''' Starts as `Agregar`, the same default `DesBloquearPantalla` uses for its `accion` parameter.
    ''' </summary>
    Private _accion As MenuMaestro.AccionMenu = MenuMaestro.AccionMenu.Agregar
    Private _listaParametro As New List(Of EntidadNegocio.RALBETO.Parametro)
    Private _ctrlParametro As New LogicaNegocio.RALBETO.ctrlParametro
    Private _parametro As New Reporte.Parametro
#End Region

    Public Sub New()
        InitializeComponent()
    End Sub

#Region "Propiedades"

#End Region

#Region "Funciones y Procedimientos"
    Private Sub frmOrdenCompra_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        Try
            ' The order must exist before `InicializarPantalla` runs, because the header code
            ' reads its `Fecha`, `Estatus`, `Detalle` and `Total`; the empty `Detalle` list makes
            ' the product count show "0".
            _orden = New OrdenCompraCab2
            _orden.Fecha = Date.Now
            _orden.Detalle = New List(Of OrdenCompraDet2)
            _orden.Dias = 0
            _orden.Diaspromedioventas = 0
            InicializarPantalla()
            Me.HelpTopicID = 52

            Call ObtenerParametros()
            Me.MenuMaestro1.mstpItemModificar.Visible = False
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub frmOrdenCompra_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Only an explicit No cancels closing; Yes lets the form close.
        If MessageBox.Show("¿Está Seguro de Cerrar la Ventana?", "Salir", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
            e.Cancel = True
        End If
    End Sub

    Private Sub frmOrdenCompra_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            ' The same key goes to both menu controls; the empty `Catch` keeps a failing shortcut
            ' from raising out of the key event.
            MenuMaestro1.TeclaPresionada(e.KeyCode)
            MenuInsertarSuprimir1.TeclaPresionada(e.KeyCode)
        Catch ex As Exception
        End Try
    End Sub
    Private Sub InicializarProveedor(Optional ByVal MostrarInfo As Boolean = False, Optional proveedoresAsociados As Boolean = False)

    End Sub
    Private Sub mostrarproveedoresasociados()

    End Sub
    Private Sub InicializarInfoProducto(Optional ByVal MostrarInfo As Boolean = False, Optional ByVal _buscar As String = "")
        Try
            dgProductos.AutoGenerateColumns = False
            ' Unbinding first means the grid stays empty when `MostrarInfo` is False, when there
            ' are no lines, or when the query below throws.
            dgProductos.DataSource = Nothing
            Dim x As Predicate(Of OrdenCompraDet2) = Function(p) p.Estatus = Nothing
            ' Detail lines whose `Estatus` equals `Nothing` are permanently removed from
            ' `_orden.Detalle`, even when `MostrarInfo` is False, so they also drop out of header
            ' counts computed afterwards.
            _orden.Detalle.RemoveAll(x)
            If MostrarInfo Then
                If _orden.Detalle.Count > 0 Then
                    If _buscar = "" Then
                        dgProductos.DataSource = (From o In _orden.Detalle Order By o.Manual, o.ProveedorDescripcion, o.ProductoDescripcion).ToList
                    Else
                        ' Only the row text is lowered, so `_buscar` must already be lowercase:
                        ' "ab" matches code "ABC-1", but "AB" matches nothing. A `Nothing`
                        ' description or code throws and is caught below, leaving the grid
                        ' unbound.
                        dgProductos.DataSource = (From o In _orden.Detalle Where o.ProductoDescripcion.ToLower.StartsWith(_buscar) OrElse o.ProductoCodigo.ToLower.StartsWith(_buscar) Order By o.Manual, o.ProveedorDescripcion, o.ProductoDescripcion).ToList
                    End If
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub InicializarInfoProveedor(Optional ByVal MostrarInfo As Boolean = False, Optional proveedoresAsociados As Boolean = False)

    End Sub

    ''' <summary>
    ''' Configura pantalla para digitar una nueva orden.
    ''' </summary>
    Private Sub InicializarPantalla()
        Try
            LimpiarPantalla()
            BloquearPantalla()
            InicializarCabeceraOrden()
            HabilitarTextboxDias(False)
            InicializarProveedor(True, False)
            InicializarInfoProveedor(True, False)
            MenuMaestro1.mstpItemModificar.Enabled = False
            ' Resets both indicators to the neutral colour that `LlenarCabecera` uses when the
            ' `Existencia` or `Falla` flag is False.
            Me.TSLblFallas.BackColor = Color.WhiteSmoke
            Me.TSLblExistencias.BackColor = Color.WhiteSmoke
            Me.ToolStripSplitButton1.Enabled = False
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Carga la informacion de la Cabecera de la Orden.
    ''' </summary>
    Private Sub InicializarCabeceraOrden()
        Try
            If IsNothing(_orden) Then
                ' With no order, the header shows number "0", blank status, zero products and
                ' amount, and today's date through `LlenarCabecera`'s empty-date rule.
                LlenarCabecera("0", "", "", "0", 0)
            Else
                Dim NumeroOrden As String = _orden.Id.ToString
                Dim FechaOrden As String = FormatDateTime(_orden.Fecha, DateFormat.ShortDate)
                Dim Estatus As String = _orden.Estatus.ToString

                ' Counts distinct products on lines with positive quantity. For example, two lines
                ' for product 5 (qty 2 and 1) and one for product 7 (qty 0) give "1". A line with
                ' a `Nothing` `Producto` throws, and the header is then left as it was.
                Dim Query = From _d In _orden.Detalle Where _d.Cantidad > 0 Select _d.Producto.Id
                Dim Productos As String = Query.Distinct.Count.ToString
                ' The amount comes from the order's own `Total`; it is not summed from the
                ' filtered lines.
                Dim Monto As Decimal = _orden.Total
                LlenarCabecera(NumeroOrden, FechaOrden, Estatus, Productos, Monto)

            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Llena valores cabecera.
    ''' </summary>
    ''' <param name="NumeroOrden">Numero Orden</param>
    ''' <param name="FechaOrden">Fecha Orden</param>
    ''' <param name="Estatus">Estatus</param>
    ''' <param name="Productos">Productos</param>
    ''' <param name="Monto">Monto</param>
    Private Sub LlenarCabecera(Optional ByVal NumeroOrden As String = "0", Optional ByVal FechaOrden As String = "", Optional ByVal Estatus As String = "",
                               Optional ByVal Productos As String = "0", Optional ByVal Monto As Decimal = 0)
        Try
            TxtNumeroOrden.Text = NumeroOrden
            ' An empty date string falls back to today's short date.
            TxtFechaOrden.Text = IIf(FechaOrden = "", FormatDateTime(Now, DateFormat.ShortDate), FechaOrden)
            TxtEstatus.Text = Estatus
            TxtProductos.Text = Productos
            ' The "N" format uses the current culture's grouping and two decimals, e.g. 1234.5
            ' becomes "1,234.50" under en-US.
            TxtMonto.Text = Monto.ToString("N")
            If _orden IsNot Nothing Then
                ' The toolstrip day boxes are only filled when an order exists; with none they
                ' keep their earlier text.
                TSTBxPromdioDias.Text = _orden.Diaspromedioventas
                TSTBxDiasSugerido.Text = _orden.Dias
                ' Green marks a flag that is True; WhiteSmoke marks False.
                TSLblExistencias.BackColor = IIf(_orden.Existencia, Color.LightGreen, Color.WhiteSmoke)
                TSLblFallas.BackColor = IIf(_orden.Falla, Color.LightGreen, Color.WhiteSmoke)

            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Limpia la pantalla.
    ''' </summary>
    Private Sub LimpiarPantalla()
        Try
            LimpiarControles(gpProductos)
            dgProductos.DataSource = Nothing
            LimpiarControles(MenuInsertarSuprimir1)
            LimpiarControles(gpProveedores)
            LimpiarControles(gpCabecera)
            LimpiarToolStrip()
            ' Refilling after the clears makes the header textboxes show the current `_orden`
            ' instead of staying blank.
            InicializarCabeceraOrden()
            MenuMaestro1.mstpItemModificar.Enabled = False
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Bloquea pantalla
    ''' </summary>
    Private Sub BloquearPantalla()
        Try
            DesHabilitarControles(gpProductos, True)
            DesHabilitarControles(MenuInsertarSuprimir1, True)
            DesHabilitarControles(gpProveedores, True)
            DesHabilitarControles(gpCabecera, True)
            ' Passing False disables every toolstrip item, including the suggest button.
            DesbloquearToolStrip(False)
            MenuMaestro1.mstpItemModificar.Enabled = False
        Catch ex As Exception
        End Try
    End Sub

    Private Sub DesbloquearToolStrip(ByVal Valor As Boolean)
        Try
            TSLblFallas.Enabled = Valor
            TSLblExistencias.Enabled = Valor
            ToolStripLabel1.Enabled = Valor
            TSTBxPromdioDias.Enabled = Valor
            lbldiassug.Enabled = Valor
            TSTBxDiasSugerido.Enabled = Valor
            TSBtnSugerir.Enabled = Valor
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Has the same body as `DesbloquearToolStrip`, so True enables the items here too, whatever
    ''' the name suggests.
    ''' </summary>
    Private Sub BloquearToolStrip(ByVal Valor As Boolean)
        Try
            TSLblFallas.Enabled = Valor
            TSLblExistencias.Enabled = Valor
            ToolStripLabel1.Enabled = Valor
            TSTBxPromdioDias.Enabled = Valor
            lbldiassug.Enabled = Valor
            TSTBxDiasSugerido.Enabled = Valor
            TSBtnSugerir.Enabled = Valor
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Desbloquea pantalla
    ''' </summary>
    Private Sub DesBloquearPantalla(Optional ByVal accion As MenuMaestro.AccionMenu = MenuMaestro.AccionMenu.Agregar)
        Try
            ' The products group is enabled for any action and status.
            HabilitarControles(gpProductos, True)

            ' The other groups and the toolstrip open only for a non-`Eliminar` action on a
            ' `Creado` order; for an `Eliminar` call only `gpProductos` is enabled. `And`
            ' evaluates both sides, so a `Nothing` `_orden` throws here and is swallowed after the
            ' products group is already enabled.
            If accion <> MenuMaestro.AccionMenu.Eliminar And _orden.Estatus = EnumEstatus.EstadoOrdenCompra.Creado Then

                HabilitarControles(MenuInsertarSuprimir1, True)
                HabilitarControles(gpProveedores, True)
                HabilitarControles(gpCabecera, True)
                ToolStrip1.Enabled = True
                DesbloquearToolStrip(True)
                ' The modify item stays disabled even after unlocking.
                MenuMaestro1.mstpItemModificar.Enabled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

#End Region

End Class
