''' <summary>
''' The goods reception screen (frmRecepcionMercancia2): a purchase of a supplier at the invoice's
''' rate, its lines taken from a sent order, the units received entered in a lot at a location,
''' the invoice's numbers, dates and totals confirmed and the invoice entered, which puts the units
''' in stock and closes the order.
''' </summary>
Public Class RecepcionMercanciaTests

    ''' <summary>
    ''' The location every installation has (warehouse and location "NO DEFINIDO").
    ''' </summary>
    Friend Const UbicacionInicial As Integer = 1

    Public Sub New()
        IniciarSesion()
    End Sub

    ''' <summary>
    ''' An order of the supplier for the products, the same units each, sent, as FrmOrdenCompra3
    ''' leaves it.
    ''' </summary>
    Friend Shared Function OrdenEnviada(ByVal proveedor As Proveedor, ByVal producto As InventarioProveedor2, ByVal unidades As Integer,
                                        ParamArray otros() As InventarioProveedor2) As Integer
        Dim ctrl As New CtrlOrdenCompra3
        Dim orden As New OrdenCompraCab3
        orden.Proveedor.Id = proveedor.Id
        orden.Id = ctrl.CrearOrden(orden)
        Dim lineas As New List(Of InventarioProveedor2)(otros)
        lineas.Insert(0, producto)
        lineas.ForEach(Sub(p) p.Pedido = unidades)
        ctrl.AgregarProductos(orden.Id, lineas)
        ctrl.GrabarOrden(orden.Id, EnumEstatus.EstadoOrdenCompra.Enviada)
        Return orden.Id
    End Function

    ''' <summary>
    ''' Types texto on the grid as the keyboard sends it: each key's key-down and character go to
    ''' the control that has the keys, the grid or, once an edit has started, its editor.
    ''' </summary>
    Private Shared Sub Teclear(ByVal dg As DataGridView, ByVal texto As String)
        Dim procesar As MethodInfo = GetType(Control).GetMethod("WndProc", BindingFlags.Instance Or BindingFlags.NonPublic)
        For Each c As Char In texto
            Dim destino As Control = If(dg.EditingControl, dg)
            procesar.Invoke(destino, New Object() {Message.Create(destino.Handle, &H100, New IntPtr(AscW(Char.ToUpper(c))), IntPtr.Zero)})
            procesar.Invoke(destino, New Object() {Message.Create(destino.Handle, &H102, New IntPtr(AscW(c)), IntPtr.Zero)})
            Application.DoEvents()
        Next
    End Sub

    ''' <summary>
    ''' A key the grid takes from its editor itself (Tab, Enter).
    ''' </summary>
    Private Shared Sub Pulsar(ByVal dg As DataGridView, ByVal tecla As Keys)
        GetType(DataGridView).GetMethod("ProcessDialogKey", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(dg, New Object() {tecla})
        Application.DoEvents()
    End Sub

    Private Shared Sub DobleClic(ByVal destino As Control)
        destino.GetType().GetMethod("OnDoubleClick", BindingFlags.Instance Or BindingFlags.NonPublic) _
            .Invoke(destino, New Object() {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' The invoice's totals dialog: the rate, and the amounts the screen worked out from the lines
    ''' typed in as the invoice states them.
    ''' </summary>
    Private Shared Sub Totales(ByVal dialogo As Form, ByVal frm As Form)
        Control(Of TextBox)(dialogo, "txtTasaFacturada").Text = "1.00"
        Dim dg As DataGridView = Control(Of DataGridView)(dialogo, "dgTotales")
        Editar(dg, 0, "Column2", Control(Of TextBox)(frm, "txtExento").Text)
        Editar(dg, 1, "Column2", Control(Of TextBox)(frm, "txtGravable").Text)
        Editar(dg, 2, "Column2", Control(Of TextBox)(frm, "txtImpuesto").Text)
        Control(Of MenuAceptarCancelar)(dialogo, "MenuAceptarCancelar1").mstpItemAceptar.PerformClick()
    End Sub

    ''' <summary>
    ''' Receives the order in frmRecepcionMercancia2 with the units in one lot at the location (and
    ''' the line's tax rate when one is given), and enters the invoice; returns the purchase's id.
    ''' </summary>
    Friend Shared Function Recibir(ByVal proveedor As Proveedor, ByVal orden As Integer, ByVal lote As String, ByVal unidades As Integer,
                                   ByVal ubicacion As Integer, Optional ByVal iva As Decimal = 0) As Integer
        Dim compra As Integer
        Using frm As frmRecepcionMercancia2 = Abrir(New frmRecepcionMercancia2)
            Confirmando(Sub() Control(Of MenuMaestro)(frm, "MenuMaestro1").mstpItemNuevo.PerformClick(),
                Sub(dialogo)
                    If TypeOf dialogo Is frmCatalagoPlus Then Elegir(dialogo, proveedor.Rif, "Rif") Else Totales(dialogo, frm)
                End Sub)
            compra = CInt(Control(Of TextBox)(frm, "txtId").Text)
            Confirmando(Sub() Campo(Of ToolStripButton)(frm, "tsbOrdenCompra").PerformClick(), Sub(catalogo) Elegir(catalogo, orden.ToString(), "Id"))
            Dim dgDetalle As DataGridView = Control(Of DataGridView)(frm, "dgDetalle")
            Assert.Equal(unidades, CInt(Assert.Single(dgDetalle.Rows.Cast(Of DataGridViewRow)()).Cells("ColCantidadRecibida").Value))
            If iva > 0 Then Editar(dgDetalle, 0, "ColumIVA", iva)
            dgDetalle.CurrentCell = dgDetalle.Rows(0).Cells("ColProductoDescripcion")
            ' The line's blank lot is filled in.
            Dim dgInventario As DataGridView = Control(Of DataGridView)(frm, "dgInventario")
            Assert.Equal(1, dgInventario.Rows.Count)
            Editar(dgInventario, 0, "ColUbicacion", ubicacion)
            Editar(dgInventario, 0, "ColLote", lote)
            Editar(dgInventario, 0, "ColFechaExpira", "12" & (Date.Today.Year + 2))
            Editar(dgInventario, 0, "ColCantidad", unidades)
            Control(Of TextBox)(frm, "txtFactura").Text = Unico("F")
            Control(Of TextBox)(frm, "txtControl").Text = Unico("C")
            Confirmando(Sub() DobleClic(Control(Of TextBox)(frm, "txtFecha")),
                        Sub(d) Control(Of MenuAceptarCancelar)(d, "MenuAceptarCancelar1").mstpItemAceptar.PerformClick())
            Confirmando(Sub() DobleClic(Control(Of TextBox)(frm, "txtFechaVenc")),
                        Sub(d) Control(Of MenuAceptarCancelar)(d, "MenuAceptarCancelar1").mstpItemAceptar.PerformClick())
            Dim mensajes As List(Of String) = Confirmando(Sub() Control(Of MenuMaestro)(frm, "MenuMaestro1").mstpItemGuardar.PerformClick(),
                                                          Sub(dialogo) Totales(dialogo, frm))
            Assert.Contains(mensajes, Function(m) m.Contains("Informacion Guardada con Exito"))
            frm.Close()
        End Using
        Return compra
    End Function

    <Fact>
    Public Sub frmRecepcionMercancia2_RecibeUnaOrdenEnUnLoteYEntraAlInventario()
        Dim proveedor As Proveedor = NuevoProveedor({"I.E Orden Compra"})
        Dim producto As InventarioProveedor2 = ProductosImportados(proveedor.Id, Fila(Unico("ATORVASTATINA "), 10D, 100)).Single()
        Dim orden As Integer = OrdenEnviada(proveedor, producto, 6)
        Dim lote As String = Unico("L")

        Dim compra As Integer = Recibir(proveedor, orden, lote, 6, UbicacionInicial)

        Assert.Equal(6, Existencia(producto.ProductoID, UbicacionInicial))
        Assert.Equal(lote, New CtrlProducto().ObtenerProductoLote(producto.ProductoID, lote).Codigo)
        Assert.Equal(EnumEstatus.EstadoCompra.Cerrada, New CtrlCompra().ObtenerCompra(compra).EstatusCompra)
        Assert.Equal(EnumEstatus.EstadoOrdenCompra.IngresadaTotal, New CtrlOrdenCompra3().ObtenerOrden(orden).Estatus)
    End Sub

    ''' <summary>
    ''' The invoice's tax typed in its totals cell and F10 pressed there without Enter is taken;
    ''' the lot typed on its cells and left with Enter or Tab is saved as typed.
    ''' </summary>
    <Fact>
    Public Sub frmRecepcionMercancia2_ElImpuestoConF10YElLoteConEnterYTabSeGuardanComoSeTeclean()
        Dim proveedor As Proveedor = NuevoProveedor({"I.E Orden Compra"})
        Dim producto As InventarioProveedor2 = ProductosImportados(proveedor.Id, Fila(Unico("ATORVASTATINA "), 10D, 100)).Single()
        Dim orden As Integer = OrdenEnviada(proveedor, producto, 6)
        Using frm As frmRecepcionMercancia2 = Abrir(New frmRecepcionMercancia2)
            Confirmando(Sub() Control(Of MenuMaestro)(frm, "MenuMaestro1").mstpItemNuevo.PerformClick(),
                Sub(dialogo)
                    If TypeOf dialogo Is frmCatalagoPlus Then Elegir(dialogo, proveedor.Rif, "Rif") : Exit Sub
                    Control(Of TextBox)(dialogo, "txtTasaFacturada").Text = "1.00"
                    Dim dgTotales As DataGridView = Control(Of DataGridView)(dialogo, "dgTotales")
                    dgTotales.Focus()
                    dgTotales.CurrentCell = dgTotales.Rows(2).Cells("Column2")
                    Teclear(dgTotales, "12.80")
                    ' F10 as the message loop hands it out: to the key processing, then to the editor.
                    Dim f10 As Message = Message.Create(dgTotales.EditingControl.Handle, &H100, New IntPtr(Keys.F10), IntPtr.Zero)
                    If Not dgTotales.EditingControl.PreProcessMessage(f10) Then
                        GetType(Control).GetMethod("WndProc", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(dgTotales.EditingControl, New Object() {f10})
                    End If
                    Assert.Equal(DialogResult.OK, dialogo.DialogResult)
                End Sub)
            Assert.Equal(12.8D, New CtrlCompra().ObtenerCompra(CInt(Control(Of TextBox)(frm, "txtId").Text)).MontoImpuesto)
            Confirmando(Sub() Campo(Of ToolStripButton)(frm, "tsbOrdenCompra").PerformClick(), Sub(catalogo) Elegir(catalogo, orden.ToString(), "Id"))
            Dim dgDetalle As DataGridView = Control(Of DataGridView)(frm, "dgDetalle")
            dgDetalle.CurrentCell = dgDetalle.Rows(0).Cells("ColProductoDescripcion")
            Dim dg As DataGridView = Control(Of DataGridView)(frm, "dgInventario")
            Dim lote As String = Unico("L")
            ' The lot cell clicked once, then each value typed on the cell the grid moves to and
            ' left with the key.
            dg.CurrentCell = dg.Rows(0).Cells("ColLote")
            For Each paso As Object() In {New Object() {lote, Keys.Enter}, New Object() {"122030", Keys.Tab}, New Object() {"6", Keys.Tab}}
                Teclear(dg, CStr(paso(0)))
                Pulsar(dg, CType(paso(1), Keys))
            Next

            Dim guardado As Lote = New CtrlCompra().ObtenerLotes(CType(dg.Rows(0).DataBoundItem, Lote).IdcompraDet).Single()
            Assert.Equal({lote, "122030", "6"}, {guardado.Codigo, guardado.FechaExpira, CStr(guardado.Cantidad)})
        End Using
    End Sub

    <Fact>
    Public Sub frmRecepcionMercancia2_LaCantidadRecibidaTecleadaConEnterSeGuardaEnSuLinea()
        Dim proveedor As Proveedor = NuevoProveedor({"I.E Orden Compra"})
        Dim productos As List(Of InventarioProveedor2) = ProductosImportados(proveedor.Id, Fila(Unico("ATORVASTATINA "), 10D, 100), Fila(Unico("LOSARTAN "), 5D, 100))
        Dim orden As Integer = OrdenEnviada(proveedor, productos(0), 6, productos(1))
        Using frm As frmRecepcionMercancia2 = Abrir(New frmRecepcionMercancia2)
            Confirmando(Sub() Control(Of MenuMaestro)(frm, "MenuMaestro1").mstpItemNuevo.PerformClick(),
                Sub(dialogo)
                    If TypeOf dialogo Is frmCatalagoPlus Then Elegir(dialogo, proveedor.Rif, "Rif") Else Totales(dialogo, frm)
                End Sub)
            Confirmando(Sub() Campo(Of ToolStripButton)(frm, "tsbOrdenCompra").PerformClick(), Sub(catalogo) Elegir(catalogo, orden.ToString(), "Id"))
            Dim dg As DataGridView = Control(Of DataGridView)(frm, "dgDetalle")
            Dim linea As CompraDet = CType(dg.Rows(0).DataBoundItem, CompraDet)

            ' Enter moves the grid to the next line as it ends the edit.
            dg.CurrentCell = dg.Rows(0).Cells("ColCantidadRecibida")
            Teclear(dg, "4")
            Pulsar(dg, Keys.Enter)

            Dim guardadas As List(Of CompraDet) = New CtrlCompra().ObtenerDetalleCompra(CInt(Control(Of TextBox)(frm, "txtId").Text))
            Assert.Equal({4, 6}, guardadas.OrderBy(Function(d) d.ProductoID <> linea.ProductoID).Select(Function(d) d.CantidadRecibida))
        End Using
    End Sub

    ''' <summary>
    ''' The line's blank lot is left as it is and the units go in a second lot whose expiry year is
    ''' mistyped (1850): entering the invoice warns about the date and enters nothing.
    ''' </summary>
    <Fact>
    Public Sub frmRecepcionMercancia2_UnaFechaDeVencimientoInvalidaTrasUnLoteEnBlancoNoSeAcepta()
        Dim proveedor As Proveedor = NuevoProveedor({"I.E Orden Compra"})
        Dim producto As InventarioProveedor2 = ProductosImportados(proveedor.Id, Fila(Unico("ATORVASTATINA "), 10D, 100)).Single()
        Dim orden As Integer = OrdenEnviada(proveedor, producto, 6)
        Using frm As frmRecepcionMercancia2 = Abrir(New frmRecepcionMercancia2)
            Confirmando(Sub() Control(Of MenuMaestro)(frm, "MenuMaestro1").mstpItemNuevo.PerformClick(),
                Sub(dialogo)
                    If TypeOf dialogo Is frmCatalagoPlus Then Elegir(dialogo, proveedor.Rif, "Rif") Else Totales(dialogo, frm)
                End Sub)
            Confirmando(Sub() Campo(Of ToolStripButton)(frm, "tsbOrdenCompra").PerformClick(), Sub(catalogo) Elegir(catalogo, orden.ToString(), "Id"))
            Dim dgDetalle As DataGridView = Control(Of DataGridView)(frm, "dgDetalle")
            dgDetalle.CurrentCell = dgDetalle.Rows(0).Cells("ColProductoDescripcion")
            Dim dgInventario As DataGridView = Control(Of DataGridView)(frm, "dgInventario")
            Campo(Of ToolStripMenuItem)(frm, "InsertarToolStripMenuItem1").PerformClick()
            Assert.Equal(2, dgInventario.Rows.Count)
            Editar(dgInventario, 1, "ColUbicacion", UbicacionInicial)
            Editar(dgInventario, 1, "ColLote", Unico("L"))
            Editar(dgInventario, 1, "ColFechaExpira", "121850")
            Editar(dgInventario, 1, "ColCantidad", 6)
            Control(Of TextBox)(frm, "txtFactura").Text = Unico("F")
            Control(Of TextBox)(frm, "txtControl").Text = Unico("C")
            For Each fecha As String In {"txtFecha", "txtFechaVenc"}
                Confirmando(Sub() DobleClic(Control(Of TextBox)(frm, fecha)),
                            Sub(d) Control(Of MenuAceptarCancelar)(d, "MenuAceptarCancelar1").mstpItemAceptar.PerformClick())
            Next
            Dim mensajes As List(Of String) = Responder(DialogResult.Yes, Sub() Control(Of MenuMaestro)(frm, "MenuMaestro1").mstpItemGuardar.PerformClick(),
                                                        Sub(dialogo) Totales(dialogo, frm))
            Assert.Contains(mensajes, Function(m) m.Contains("La fecha  debe tener el formato: MMYYYY"))
            Assert.DoesNotContain(mensajes, Function(m) m.Contains("Informacion Guardada con Exito"))
        End Using
        Assert.Equal(0, Existencia(producto.ProductoID, UbicacionInicial))
    End Sub

    ''' <summary>
    ''' The supplier's web service has an invoice, 4 units of the product at 10 with 12 % VAT, and the
    ''' exchange service's download loop takes it as a purchase in reception; returns its number.
    ''' </summary>
    Private Shared Function FacturaDescargada(ByVal proveedor As Proveedor, ByVal fila As ImportarInventarioProveedor) As String
        Dim factura As String = Unico("W")
        Using servicioWeb As New ServicioWebLocal()
            Dim archivo As String = IO.Path.Combine(servicioWeb.Carpeta, "Venta", "Factura.json")
            IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(archivo))
            IO.File.WriteAllText(archivo, "[[{""Tipo"":""D"",""Codigo"":""" & factura & """,""Cantidad"":""4"",""CodigoBarra"":""" & fila.CodigoBarra &
                                 """,""PrecioUnitario"":""10"",""IVA"":""12"",""TotalNetoPorRenglon"":""40"",""NumeroPedido"":""0""}," &
                                 "{""Tipo"":""S"",""BaseImponible"":""40"",""TotalIVA"":""4.80"",""TotalFactura"":""44.80"",""Fecha"":""" & Date.Today.ToString("dd/MM/yyyy") & """}]]")
            Dim cadena As String = Configuration.ConfigurationManager.ConnectionStrings("datos").ConnectionString
            Dim servicio As New Logica.ServicioWeb(cadena, "Seguridad/Autenticacion", "Venta/Pedido")
            servicio.IntercambioElectronicoWebService(New Logica.ServicioPrincipal(cadena, "Seguridad/Autenticacion", "Venta/Pedido").CargarProveedores() _
                                                      .Single(Function(p) p.VRIF = proveedor.Rif), False, False, True)
            IO.File.Delete(archivo)
        End Using
        Return factura
    End Function

    <Fact>
    Public Sub frmRecepcionMercancia2_LaFacturaDescargadaDelProveedorSeMuestraEnAutomaticoConSuIvaYSeRecibe()
        Dim proveedor As Proveedor = ProveedorServicioWeb("Factura")
        Dim fila As ImportarInventarioProveedor = Datos.Fila(Unico("ATORVASTATINA "), 10D, 100)
        Dim producto As InventarioProveedor2 = ProductosImportados(proveedor.Id, fila).Single()
        Dim factura As String = FacturaDescargada(proveedor, fila)

        Using frm As frmRecepcionMercancia2 = Abrir(New frmRecepcionMercancia2)
            ' The Automatico button is lit; the search it opens is F8's, which the locked screen leaves usable.
            Assert.Equal(Color.LightGreen, Campo(Of ToolStripButton)(frm, "tsbAutomatico").BackColor)
            Confirmando(Sub() Control(Of MenuMaestro)(frm, "MenuMaestro1").mstpItemBuscar.PerformClick(), Sub(catalogo) Elegir(catalogo, factura, "NumeroFactura"))
            Assert.Equal({"40.00", "4.80", "44.80"}, {"txtGravable", "txtImpuesto", "txtTotal"}.Select(Function(t) Control(Of TextBox)(frm, t).Text))
            RecibirDescargada(frm)
        End Using
        Assert.Equal(4, Existencia(producto.ProductoID, UbicacionInicial))
    End Sub

    ''' <summary>
    ''' Receives the downloaded purchase the screen shows: its 4 units in the line's blank lot at the
    ''' first location, a control number, and the invoice entered.
    ''' </summary>
    Private Shared Sub RecibirDescargada(ByVal frm As frmRecepcionMercancia2)
        Control(Of MenuMaestro)(frm, "MenuMaestro1").mstpItemModificar.PerformClick()
        Dim dgDetalle As DataGridView = Control(Of DataGridView)(frm, "dgDetalle")
        Editar(dgDetalle, 0, "ColCantidadRecibida", 4)
        dgDetalle.CurrentCell = dgDetalle.Rows(0).Cells("ColProductoDescripcion")
        ' The line's blank lot is filled in.
        Dim dgInventario As DataGridView = Control(Of DataGridView)(frm, "dgInventario")
        Assert.Equal(1, dgInventario.Rows.Count)
        Editar(dgInventario, 0, "ColUbicacion", UbicacionInicial)
        Editar(dgInventario, 0, "ColLote", Unico("L"))
        Editar(dgInventario, 0, "ColFechaExpira", "12" & (Date.Today.Year + 2))
        Editar(dgInventario, 0, "ColCantidad", 4)
        Control(Of TextBox)(frm, "txtControl").Text = Unico("C")
        Dim mensajes As List(Of String) = Confirmando(Sub() Control(Of MenuMaestro)(frm, "MenuMaestro1").mstpItemGuardar.PerformClick(),
                                                      Sub(dialogo) Totales(dialogo, frm))
        Assert.Contains(mensajes, Function(m) m.Contains("Informacion Guardada con Exito"))
    End Sub

    <Fact>
    Public Sub frmRecepcionMercancia2_LaFacturaDescargadaTomaLaTasaDelDiaYMuestraSusMontosEnDolares()
        Dim proveedor As Proveedor = ProveedorServicioWeb("Factura")
        Dim fila As ImportarInventarioProveedor = Datos.Fila(Unico("ATORVASTATINA "), 10D, 100)
        ProductosImportados(proveedor.Id, fila)
        ' The day's rate before the download; afterwards it is 1 again, the rate the other receptions here confirm.
        Confirmando(Sub() Assert.True(New LogicaNegocio.SDS.CtrlCaja().ActualizarTasa(10.32D)))
        Dim compra As Integer
        Try
            Dim factura As String = FacturaDescargada(proveedor, fila)
            Using frm As frmRecepcionMercancia2 = Abrir(New frmRecepcionMercancia2)
                Confirmando(Sub() Control(Of MenuMaestro)(frm, "MenuMaestro1").mstpItemBuscar.PerformClick(), Sub(catalogo) Elegir(catalogo, factura, "NumeroFactura"))
                Assert.Equal({"10.32", "3.88", "4.34"}, {"txtTasaFact", "txtGravableDolar", "txtTotalDolar"}.Select(Function(t) Control(Of TextBox)(frm, t).Text))
                Assert.Equal(0.969D, CType(Control(Of DataGridView)(frm, "dgDetalle").Rows(0).DataBoundItem, CompraDet).CostoBrutoD)
                compra = CInt(Control(Of TextBox)(frm, "txtId").Text)
                ' Its totals match its lines, so it is entered without the totals dialog.
                RecibirDescargada(frm)
            End Using
        Finally
            Confirmando(Sub() Assert.True(New LogicaNegocio.SDS.CtrlCaja().ActualizarTasa(1D)))
        End Try
        ' The header keeps its dollar totals, each amount at the invoice's rate, as the dialog gives them.
        Dim cabecera As CompraCab = New CtrlCompra().ObtenerCompra(compra)
        Assert.Equal({cabecera.SubtotalExento, cabecera.SubtotalGravado, cabecera.MontoImpuesto, cabecera.Total}.Select(Function(m) Decimal.Round(m / cabecera.TasaFactura, 4)),
                     {cabecera.SubtotalExentoDolar, cabecera.SubtotalGravadoDolar, cabecera.MontoImpuestoDolar, cabecera.TotalDolar})
    End Sub

    ''' <summary>
    ''' A totals cell begun before the invoice's rate is typed is refused with a message; once the
    ''' rate is typed, the cell is edited and its dollar amount worked out at that rate.
    ''' </summary>
    <Fact>
    Public Sub frmTotalesFactura_TrasPedirLaTasaLasCeldasSiguenEditandose()
        Dim totales As New List(Of TotalFactura) From {New TotalFactura With {.Monto = "Exento"}, New TotalFactura With {.Monto = "Gravado"},
            New TotalFactura With {.Monto = "Impuesto"}, New TotalFactura With {.Monto = "Total"}, New TotalFactura}
        Using dialogo As frmTotalesFactura = Abrir(New frmTotalesFactura(totales))
            Dim dg As DataGridView = Control(Of DataGridView)(dialogo, "dgTotales")
            Dim mensajes As List(Of String) = Responder(DialogResult.OK, Sub()
                                                                             dg.CurrentCell = dg.Rows(0).Cells("Column2")
                                                                             dg.BeginEdit(True)
                                                                         End Sub)
            Assert.Contains(mensajes, Function(m) m.Contains("Debe ingresar el monto de la Tasa Factura"))
            Control(Of TextBox)(dialogo, "txtTasaFacturada").Text = "25.00"
            ' The grid can still be clicked.
            Assert.True(dg.Enabled)
            Editar(dg, 0, "Column2", "500")
            Assert.Equal(20D, totales(0).ValorDolar)
            Cerrar(dialogo)
        End Using
    End Sub

End Class
