Imports System.Configuration
Imports System.Data.SqlClient
Imports Dato.Conexion
Imports EntidadNegocio.MMS
Imports EntidadNegocio.RALBETO

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' What the point-of-sale tests share: the user logged in, this station's register configured and
''' open, a customer and a priced product with stock, all made through the program's own
''' controllers; and driving the screens as a user does, answering the dialogs they open.
''' </summary>
Friend Module Apoyo

#Region "Sesión y datos"
    ''' <summary>
    ''' Logs the first user in, as frmLogin does, and loads the system settings as the main window
    ''' does when it starts.
    ''' </summary>
    Public Sub IniciarSesion()
        Dim autenticacion As New LogicaNegocio.RALBETO.CtrlAutenticacion
        Assert.True(autenticacion.Autenticar("admin", "admin123"))
        EntidadNegocio.CMS.Configuracion.Usuario = autenticacion.UsuarioAutenticado
        EntidadNegocio.CMS.Configuracion.ListaConfiguracion = New LogicaNegocio.CMS.CtrlDetalleConfiguracion().ObtenerItems()
    End Sub

    Public Function Unico(ByVal prefijo As String) As String
        Return prefijo & Guid.NewGuid().ToString("N").Substring(0, 8).ToUpper()
    End Function

    ''' <summary>
    ''' The payment form named descripcion, made through 012 the first time it is asked for.
    ''' </summary>
    Public Function FormaDePago(ByVal descripcion As String) As TipoPago
        Dim ctrl As New LogicaNegocio.FMS.CtrlTipoPago()
        If ctrl.ObtenerItem(descripcion).IdTipoPago = 0 Then
            ctrl.ObtenerItems()
            Dim forma As New TipoPago With {.Descripcion = descripcion, .Status = EnumEstatus.Registro.Activo,
                                            .Edicion = EnumEstatus.Edicion.NuevoRegistro}
            Responder(DialogResult.Yes, Sub() Assert.True(ctrl.Guardar(New List(Of TipoPago) From {forma})))
        End If
        Return ctrl.ObtenerItem(descripcion)
    End Function

    ''' <summary>
    ''' This station's register as the register screens configure it: printing its own documents
    ''' on the fiscal printer stand-in (serial TfhkaNet.Serial) and taking the given payment forms;
    ''' opened today by the user when its last opening is not.
    ''' </summary>
    Public Function CajaAbierta(ByVal formas As IEnumerable(Of TipoPago)) As AperturaCaja
        Dim ctrl As New CtrlCaja()
        Dim estacion As String = My.Computer.Name
        Dim existente As Caja = ctrl.ObtenerCajaPorEstacion(estacion)
        Dim nueva As New Caja With {.NumeroCaja = If(existente Is Nothing, 0, existente.NumeroCaja), .NombreEstacion = estacion,
                                    .PullImpresion = True, .Estatus = True}
        Responder(DialogResult.Yes, Sub() Assert.True(ctrl.GuardarCaja(New List(Of Caja) From {nueva})))
        Dim caja As Caja = ctrl.ObtenerCajaPorEstacion(estacion)
        Assert.True(New CtrlImpresora().GuardarImpresoraCaja(caja.NumeroCaja, 2, "COM1", ConfigurationManager.AppSettings("TfhkaNet.Serial"), True))
        caja.ListaTipoPagos = formas.Select(Function(f) New TipoPago With {.IdTipoPago = f.IdTipoPago, .Seleccionado = True, .Tasa = 1D}).ToList()
        Responder(DialogResult.Yes, Sub() Assert.True(ctrl.GuardarTipoPago(caja)))

        Dim apertura As AperturaCaja = New CtrlAperturaCaja().ObtenerUltimaApertura(caja.NumeroCaja)
        If apertura Is Nothing OrElse apertura.Status <> "AB" OrElse apertura.FechaApertura.Date <> Date.Today Then
            If apertura IsNot Nothing AndAlso apertura.Status = "AB" Then CerrarCaja(apertura)
            Dim datos As New Caja With {.NumeroCaja = caja.NumeroCaja, .NombreEstacion = estacion, .MontoApertura = 0,
                                        .EstatusCaja = "AB", .Usuario = New Usuario With {.Codigo = EntidadNegocio.CMS.Configuracion.Usuario.Codigo}}
            Dim lineas As List(Of TipoPago) = ctrl.ObtenerFormaPagoApertura(caja.NumeroCaja)
            For Each linea As TipoPago In lineas
                linea.NumeroCaja = caja.NumeroCaja
                linea.Usuario.Codigo = EntidadNegocio.CMS.Configuracion.Usuario.Codigo
            Next
            Responder(DialogResult.Yes, Sub() Assert.True(ctrl.GuardarApertura(datos, lineas)))
            apertura = New CtrlAperturaCaja().ObtenerUltimaApertura(caja.NumeroCaja)
        End If
        ' A sale or budget another test left open on the register would come back in the window.
        Dim ordenes As New CtrlOrdenDespacho()
        For Each presupuesto As Boolean In {False, True}
            Dim abierta As FacturaCab = ordenes.ObtenerItemCab(caja.NumeroCaja, EnumEstatus.EstadoOrdenDespacho.EnPedido, EnumBuscarPor.OrdenDespacho.Estatus, presupuesto, True)
            While abierta IsNot Nothing
                Assert.True(ordenes.Anular(CInt(abierta.NumeroOrdendespacho), True))
                abierta = ordenes.ObtenerItemCab(caja.NumeroCaja, EnumEstatus.EstadoOrdenDespacho.EnPedido, EnumBuscarPor.OrdenDespacho.Estatus, presupuesto, True)
            End While
        Next
        Return apertura
    End Function

    ''' <summary>
    ''' Closes an opening as the register closing screen does.
    ''' </summary>
    Public Sub CerrarCaja(ByVal apertura As AperturaCaja)
        Dim ctrl As New CtrlCaja()
        Dim cierre As New Caja With {.NumeroCaja = apertura.NumeroCaja, .NumeroApertura = apertura.NumeroApertura, .EstatusCaja = "CE",
                                     .FechaCierre = Date.Now, .Usuario = New Usuario With {.Codigo = EntidadNegocio.CMS.Configuracion.Usuario.Codigo}}
        Assert.True(ctrl.GuardarCierre(cierre, ctrl.ObtenerMovimientosTipoPagos(apertura.NumeroApertura)))
    End Sub

    Public Function NuevoCliente() As Cliente
        Dim ctrl As New LogicaNegocio.FMS.CtrlCliente()
        Dim rif As String = Unico("V-")
        Responder(DialogResult.Yes, Sub() Assert.True(ctrl.Guardar(New Cliente With {
            .Rif = rif, .Nombre = "CLIENTE " & rif, .Direccion = "AV. URDANETA", .Ciudades = "CARACAS",
            .Contribuyente = EnumTipos.Contribuyente.Natural, .Status = EnumEstatus.Registro.Activo,
            .Edicion = EnumEstatus.Edicion.Agregado, .Contactos = New List(Of Atributo)})))
        Return ctrl.ObtenerItems(rif, EnumBuscarPor.Cliente.Rif).Single()
    End Function

    ''' <summary>
    ''' A new product taxed at 16%, sold at precio (its list price) with cantidad units of lot L1 in
    ''' location 1, as the product sheet, the price list and an inventory adjustment leave it.
    ''' </summary>
    Public Function ProductoEnVenta(ByVal precio As Decimal, ByVal cantidad As Integer) As Producto
        Dim ctrl As New LogicaNegocio.MMS.CtrlProducto()
        Dim descripcion As String = Unico("ACETAMINOFEN 500MG ")
        Dim producto As New Producto With {
            .Id = 0, .Descripcion = descripcion, .CodigoBarras = Guid.NewGuid().ToString("N").Substring(0, 13),
            .Estatus = EnumEstatus.Registro.Activo, .Edicion = EnumEstatus.Edicion.Nuevo,
            .Fabricante = New Fabricante With {.Id = 1}, .Presentacion = New EntidadNegocio.MMS.Presentacion With {.IDPresentacion = 1},
            .PrincipioActivo = New PrincipioActivo With {.IdPrincipio = 1}, .Tipo = New TipoProducto With {.Id = 1},
            .Categoria = New Categoria With {.Id = 1}, .Ubicacion = New Ubicacion With {.Id = 1}, .Iva = New Iva With {.Id = 1},
            .Inventario = New Inventario With {.StockMinimo = 1, .StockMaximo = 50, .UnidadManejo = 1},
            .Prioridad = 5, .HastaDctoVenta = Date.Today}
        Assert.True(ctrl.Guardar(producto, ctrl.ObtenerComportamientos(0), ctrl.ObtenerProveedoresAsociados(0)))
        Dim guardado As Producto = ctrl.ObtenerItemsLight(descripcion, EnumBuscarPor.Producto.Descripcion).Single()
        Assert.True(ctrl.GuardarListaPrecio(New List(Of ListaPrecio) From {
            New ListaPrecio With {.Id = guardado.Id, .Costo = precio / 2, .CostoProveedor = precio / 2, .Precio = precio}}))
        Assert.True(New LogicaNegocio.MMS.CtrlLote().Guardar(New Lote With {.Id = guardado.Id, .Codigo = "L1", .FechaExpiracion = Date.Today.AddYears(1)}))
        Dim linea As New AjusteInventarioDet With {.ProductoId = guardado.Id, .LoteId = ctrl.ObtenerProductoLote(guardado.Id, "L1").Id,
                                                   .UbicacionId = 1, .Cantidad = 0, .AjusteCantidad = cantidad, .MotivoID = 2, .Observacion = "INICIAL"}
        Dim resultado As Boolean
        Responder(DialogResult.Yes, Sub() resultado = New LogicaNegocio.MMS.CtrlAjusteInventario().Aceptar(
            New List(Of AjusteInventarioDet) From {linea}, EnumTipos.OrigenAjuste.AjusteInventario))
        Assert.True(resultado)
        Return ctrl.ObtenerItemFull(guardado.Id)
    End Function

    Public Function Existencia(ByVal idProducto As Integer) As Integer
        Return CInt(Fila("SELECT COALESCE(SUM(ICANTIDAD), 0) AS N FROM INVENTARIO WHERE IPRODUCTO = @p0", idProducto)("N"))
    End Function

    ''' <summary>
    ''' The first row of a query on the program's database, column by column.
    ''' </summary>
    Public Function Fila(ByVal sql As String, ParamArray parametros() As Object) As Dictionary(Of String, Object)
        Using conexion As New SqlConnection(New AccesoDatos().CadenaConexion)
            conexion.Open()
            Using comando As New SqlCommand(sql, conexion)
                For i As Integer = 0 To parametros.Length - 1
                    comando.Parameters.AddWithValue("@p" & i, parametros(i))
                Next
                Using lector As SqlDataReader = comando.ExecuteReader()
                    If Not lector.Read() Then Return Nothing
                    Dim valores As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
                    For c As Integer = 0 To lector.FieldCount - 1
                        valores(lector.GetName(c)) = lector.GetValue(c)
                    Next
                    Return valores
                End Using
            End Using
        End Using
    End Function
#End Region

#Region "Pantallas"
    ''' <summary>
    ''' Shows the screen as the main window does and lets it load and show.
    ''' </summary>
    Public Function Abrir(Of T As Form)(ByVal forma As T) As T
        forma.Show()
        For i As Integer = 1 To 5
            Application.DoEvents()
        Next
        Return forma
    End Function

    ''' <summary>
    ''' Runs accion while every message box it opens is answered with respuesta and every other
    ''' dialog it opens is handed to dialogo; returns the text of each box, caption first.
    ''' </summary>
    Public Function Responder(ByVal respuesta As DialogResult, ByVal accion As Action, Optional ByVal dialogo As Action(Of Form) = Nothing) As List(Of String)
        Dim mensajes As New List(Of String)
        Dim atendidos As New HashSet(Of Form)
        Dim fallo As Exception = Nothing
        Using reloj As New Timer With {.Interval = 50}
            AddHandler reloj.Tick,
                Sub()
                    For Each caja As Form In Application.OpenForms.Cast(Of Form)().ToList()
                        If caja.GetType().Name.Contains("MessageBox") Then
                            mensajes.Add(caja.Text & ": " & TextoDe(caja))
                            caja.DialogResult = respuesta
                        ElseIf dialogo IsNot Nothing AndAlso caja.Modal AndAlso caja.Visible AndAlso caja Is Form.ActiveForm AndAlso atendidos.Add(caja) Then
                            ' Once it is the active window (until then Mono drops a Close given to
                            ' it while the modal form that opened it is still the active one),
                            ' posted to the dialog's own loop, so a dialog it opens in turn is
                            ' answered by a later tick.
                            caja.BeginInvoke(
                                Sub()
                                    Try
                                        dialogo(caja)
                                    Catch ex As Exception
                                        If fallo Is Nothing Then fallo = ex
                                        If Not caja.IsDisposed Then caja.DialogResult = DialogResult.Abort
                                    End Try
                                End Sub)
                        End If
                    Next
                End Sub
            reloj.Start()
            accion()
            Application.DoEvents()
        End Using
        If fallo IsNot Nothing Then Throw New Exception("Fallo dentro del dialogo", fallo)
        Return mensajes
    End Function

    ''' <summary>
    ''' The message of a box: Mono's message box keeps it in a field of its own, not in a control.
    ''' </summary>
    Private Function TextoDe(ByVal caja As Form) As String
        Return String.Join(" ", caja.GetType().GetFields(BindingFlags.Instance Or BindingFlags.NonPublic).
                                Where(Function(f) f.FieldType Is GetType(String)).
                                Select(Function(f) CStr(f.GetValue(caja))))
    End Function

    ''' <summary>
    ''' The control of the form with that name, found as the designer named it.
    ''' </summary>
    Public Function Control(Of T As Control)(ByVal forma As Control, ByVal nombre As String) As T
        Return CType(forma.Controls.Find(nombre, True).Single(), T)
    End Function

    ''' <summary>
    ''' A member the designer declared that is not a control of the form (a tool strip item).
    ''' </summary>
    Public Function Campo(Of T)(ByVal forma As Object, ByVal nombre As String) As T
        Return CType(forma.GetType().GetProperty(nombre, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).GetValue(forma), T)
    End Function

    ''' <summary>
    ''' Types a character on a control, as the keyboard does.
    ''' </summary>
    Public Sub Caracter(ByVal destino As Control, ByVal caracter As Char)
        destino.GetType().GetMethod("OnKeyPress", BindingFlags.Instance Or BindingFlags.NonPublic) _
            .Invoke(destino, New Object() {New KeyPressEventArgs(caracter)})
    End Sub

    ''' <summary>
    ''' Presses a key on a control, as the keyboard does.
    ''' </summary>
    Public Sub Tecla(ByVal destino As Control, ByVal tecla As Keys)
        destino.GetType().GetMethod("OnKeyDown", BindingFlags.Instance Or BindingFlags.NonPublic) _
            .Invoke(destino, New Object() {New KeyEventArgs(tecla)})
    End Sub

    ''' <summary>
    ''' Types valor into a text cell as the user does: the cell becomes current, its editor takes
    ''' the value and the edit ends.
    ''' </summary>
    Public Sub Editar(ByVal dg As DataGridView, ByVal fila As Integer, ByVal columna As String, ByVal valor As Object)
        dg.CurrentCell = dg.Rows(fila).Cells(columna)
        dg.BeginEdit(True)
        dg.EditingControl.Text = CStr(valor)
        dg.EndEdit()
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Answers a prompt (the InputBox): its text box takes texto and its OK button is pressed.
    ''' </summary>
    Public Sub Contestar(ByVal caja As Form, ByVal texto As String)
        Dim entrada As TextBox = Todos(caja).OfType(Of TextBox)().First()
        entrada.Text = texto
        Dim aceptar As IButtonControl = If(caja.AcceptButton, Todos(caja).OfType(Of Button)().First(Function(b) b.DialogResult = DialogResult.OK))
        aceptar.PerformClick()
    End Sub

    Private Function Todos(ByVal raiz As Control) As IEnumerable(Of Control)
        Return raiz.Controls.Cast(Of Control)().SelectMany(Function(c) {c}.Concat(Todos(c)))
    End Function

    ''' <summary>
    ''' Picks in an open frmCatalogo the first row found for texto in the search-by column named
    ''' columna, as the user searches and accepts.
    ''' </summary>
    Public Sub Elegir(ByVal catalogo As Form, ByVal columna As String, ByVal texto As String)
        Dim buscarPor As ComboBox = Control(Of ComboBox)(catalogo, "cboBuscarPor")
        buscarPor.SelectedIndex = buscarPor.FindStringExact(columna)
        Control(Of TextBox)(catalogo, "txtBuscar").Text = texto
        Control(Of Button)(catalogo, "btnBuscar").PerformClick()
        Dim dg As DataGridView = Control(Of DataGridView)(catalogo, "dgCatalogo")
        dg.CurrentCell = dg.Rows(0).Cells.Cast(Of DataGridViewCell)().First(Function(c) c.Visible)
        Control(Of Button)(catalogo, "btnAceptar").PerformClick()
    End Sub
#End Region

End Module
