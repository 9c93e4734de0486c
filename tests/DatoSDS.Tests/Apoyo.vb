Imports System.Data.SqlClient
Imports System.Threading
Imports Dato.Conexion
Imports EntidadNegocio.FMS
Imports EntidadNegocio.MMS
Imports EntidadNegocio.RALBETO

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' What the sales tests share: answering the controllers' message boxes as a user would, and the
''' register, payment forms, customer, product with stock, opening and sale each test starts
''' from, all made through the program's own controllers.
''' </summary>
Friend Module Apoyo

    Public Const Usuario As Integer = 1

    ''' <summary>
    ''' Runs accion while a watcher answers Yes to every message box it opens; returns the text of
    ''' each box answered, caption first.
    ''' </summary>
    Public Function ConfirmandoMensajes(ByVal accion As Action) As List(Of String)
        Dim mensajes As New List(Of String)
        Dim terminado As Boolean = False
        Dim vigilante As New Thread(
            Sub()
                While Not Volatile.Read(terminado)
                    Dim abiertos As Form() = {}
                    Try
                        abiertos = Application.OpenForms.Cast(Of Form)().ToArray()
                    Catch ex As InvalidOperationException
                    End Try
                    For Each caja As Form In abiertos.Where(Function(f) f.GetType().Name.Contains("MessageBox") AndAlso f.Visible)
                        Try
                            caja.Invoke(Sub()
                                            mensajes.Add(caja.Text & ": " & TextoDe(caja))
                                            caja.DialogResult = DialogResult.Yes
                                        End Sub)
                        Catch ex As Exception
                        End Try
                    Next
                    Thread.Sleep(50)
                End While
            End Sub)
        vigilante.IsBackground = True
        vigilante.Start()
        Try
            accion()
        Finally
            Volatile.Write(terminado, True)
            vigilante.Join()
        End Try
        Return mensajes
    End Function

    ''' <summary>
    ''' The message of a box: Mono's message box keeps it in a field of its own, not in a control.
    ''' </summary>
    Private Function TextoDe(ByVal caja As Form) As String
        Return String.Join(" ", caja.GetType().GetFields(Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).
                                Where(Function(f) f.FieldType Is GetType(String)).
                                Select(Function(f) CStr(f.GetValue(caja))))
    End Function

    Public Function Unico(ByVal prefijo As String) As String
        Return prefijo & Guid.NewGuid().ToString("N").Substring(0, 8).ToUpper()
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

    Public Sub IniciarSesion()
        EntidadNegocio.CMS.Configuracion.Usuario = New Usuario With {.Codigo = Usuario, .Login = "ADMIN"}
    End Sub

    ''' <summary>
    ''' The payment form named descripcion, made through 012 the first time it is asked for.
    ''' </summary>
    Public Function FormaDePago(ByVal descripcion As String) As TipoPago
        Dim ctrl As New LogicaNegocio.FMS.CtrlTipoPago()
        If ctrl.ObtenerItem(descripcion).IdTipoPago = 0 Then
            ctrl.ObtenerItems()
            Dim forma As New TipoPago With {.Descripcion = descripcion, .Status = EnumEstatus.Registro.Activo,
                                            .Edicion = EnumEstatus.Edicion.NuevoRegistro}
            ConfirmandoMensajes(Sub() Assert.True(ctrl.Guardar(New List(Of TipoPago) From {forma})))
        End If
        Return ctrl.ObtenerItem(descripcion)
    End Function

    ''' <summary>
    ''' The register of a station (the one it has, or a new one) as the register screens configure
    ''' it: printing its own documents, with an HKA80 fiscal printer of the given serial and taking
    ''' the given payment forms.
    ''' </summary>
    Public Function ConfigurarCaja(ByVal estacion As String, ByVal serial As String, ByVal formas As IEnumerable(Of TipoPago)) As Caja
        Dim ctrl As New CtrlCaja()
        Dim existente As Caja = ctrl.ObtenerCajaPorEstacion(estacion)
        Dim nueva As New Caja With {.NumeroCaja = If(existente Is Nothing, 0, existente.NumeroCaja), .NombreEstacion = estacion,
                                    .PullImpresion = True, .Estatus = True}
        ConfirmandoMensajes(Sub() Assert.True(ctrl.GuardarCaja(New List(Of Caja) From {nueva})))
        Dim caja As Caja = ctrl.ObtenerCajaPorEstacion(estacion)
        Assert.True(New CtrlImpresora().GuardarImpresoraCaja(caja.NumeroCaja, 2, "COM1", serial, True))
        caja.ListaTipoPagos = formas.Select(Function(f) New TipoPago With {.IdTipoPago = f.IdTipoPago, .Seleccionado = True, .Tasa = 1D}).ToList()
        ConfirmandoMensajes(Sub() Assert.True(ctrl.GuardarTipoPago(caja)))
        Return ctrl.ObtenerCajaPorEstacion(estacion)
    End Function

    ''' <summary>
    ''' Opens the register with monto in its first payment form, as frmAperturaCaja does.
    ''' </summary>
    Public Function AbrirCaja(ByVal caja As Caja, ByVal monto As Decimal) As AperturaCaja
        Dim ctrl As New CtrlCaja()
        Dim resultado As Boolean
        ConfirmandoMensajes(Sub() resultado = ctrl.GuardarApertura(DatosApertura(caja, monto), LineasApertura(caja, monto)))
        Assert.True(resultado)
        Return New CtrlAperturaCaja().ObtenerUltimaApertura(caja.NumeroCaja)
    End Function

    Public Function DatosApertura(ByVal caja As Caja, ByVal monto As Decimal) As Caja
        Return New Caja With {.NumeroCaja = caja.NumeroCaja, .NombreEstacion = caja.NombreEstacion, .MontoApertura = monto,
                              .EstatusCaja = "AB", .Usuario = New Usuario With {.Codigo = Usuario}}
    End Function

    Public Function LineasApertura(ByVal caja As Caja, ByVal monto As Decimal) As List(Of TipoPago)
        Dim lineas As List(Of TipoPago) = New CtrlCaja().ObtenerFormaPagoApertura(caja.NumeroCaja)
        For Each linea As TipoPago In lineas
            linea.NumeroCaja = caja.NumeroCaja
            linea.Usuario.Codigo = Usuario
        Next
        lineas(0).Apertura = monto
        Return lineas
    End Function

    Public Function NuevoCliente() As Cliente
        Dim ctrl As New LogicaNegocio.FMS.CtrlCliente()
        Dim rif As String = Unico("V-")
        ConfirmandoMensajes(Sub() Assert.True(ctrl.Guardar(New Cliente With {
            .Rif = rif, .Nombre = "CLIENTE " & rif, .Direccion = "AV. URDANETA", .Ciudades = "CARACAS",
            .Contribuyente = EnumTipos.Contribuyente.Natural, .Status = EnumEstatus.Registro.Activo,
            .Edicion = EnumEstatus.Edicion.Agregado, .Contactos = New List(Of Atributo)})))
        Return ctrl.ObtenerItems(rif, EnumBuscarPor.Cliente.Rif).Single()
    End Function

    ''' <summary>
    ''' A new product taxed at 16% (GENERAL, tax rate 1) or at the tax rate iva, as the product sheet
    ''' saves one.
    ''' </summary>
    Public Function NuevoProducto(Optional ByVal iva As Integer = 1) As Integer
        Dim ctrl As New LogicaNegocio.MMS.CtrlProducto()
        Dim descripcion As String = Unico("ACETAMINOFEN 500MG ")
        Dim producto As New Producto With {
            .Id = 0, .Descripcion = descripcion, .CodigoBarras = Guid.NewGuid().ToString("N").Substring(0, 13),
            .Estatus = EnumEstatus.Registro.Activo, .Edicion = EnumEstatus.Edicion.Nuevo,
            .Fabricante = New Fabricante With {.Id = 1}, .Presentacion = New EntidadNegocio.MMS.Presentacion With {.IDPresentacion = 1},
            .PrincipioActivo = New PrincipioActivo With {.IdPrincipio = 1}, .Tipo = New TipoProducto With {.Id = 1},
            .Categoria = New Categoria With {.Id = 1}, .Ubicacion = New Ubicacion With {.Id = 1}, .Iva = New Iva With {.Id = iva},
            .Inventario = New Inventario With {.StockMinimo = 1, .StockMaximo = 50, .UnidadManejo = 1},
            .Prioridad = 5, .HastaDctoVenta = Date.Today}
        Assert.True(ctrl.Guardar(producto, ctrl.ObtenerComportamientos(0), ctrl.ObtenerProveedoresAsociados(0)))
        Return ctrl.ObtenerItemsLight(descripcion, EnumBuscarPor.Producto.Descripcion).Single().Id
    End Function

    ''' <summary>
    ''' A new product with lot L1 holding cantidad units in location 1, put there by an inventory
    ''' adjustment.
    ''' </summary>
    Public Function ProductoConExistencia(ByVal cantidad As Integer, ByRef idLote As Integer, Optional ByVal iva As Integer = 1) As Integer
        Dim id As Integer = NuevoProducto(iva)
        Assert.True(New LogicaNegocio.MMS.CtrlLote().Guardar(New Lote With {.Id = id, .Codigo = "L1", .FechaExpiracion = Date.Today.AddYears(1)}))
        idLote = New LogicaNegocio.MMS.CtrlProducto().ObtenerProductoLote(id, "L1").Id
        Dim linea As New AjusteInventarioDet With {.ProductoId = id, .LoteId = idLote, .UbicacionId = 1, .Cantidad = 0,
                                                   .AjusteCantidad = cantidad, .MotivoID = 2, .Observacion = "INICIAL"}
        Dim resultado As Boolean
        ConfirmandoMensajes(Sub() resultado = New LogicaNegocio.MMS.CtrlAjusteInventario().Aceptar(
            New List(Of AjusteInventarioDet) From {linea}, EnumTipos.OrigenAjuste.AjusteInventario))
        Assert.True(resultado)
        Return id
    End Function

    Public Function Existencia(ByVal idProducto As Integer) As Integer
        Return CInt(Fila("SELECT COALESCE(SUM(ICANTIDAD), 0) AS N FROM INVENTARIO WHERE IPRODUCTO = @p0", idProducto)("N"))
    End Function

    ''' <summary>
    ''' A new dispatch order of the opening with one line, as the point of sale adds a product.
    ''' </summary>
    Public Function Vender(ByVal apertura As AperturaCaja, ByVal cliente As Integer, ByVal idProducto As Integer,
                           ByVal cantidad As Integer, ByVal precio As Decimal, Optional ByRef linea As FacturaDet = Nothing) As Integer
        linea = New FacturaDet With {.PrecioBruto = precio, .Cantidad = cantidad}
        linea.Producto.Id = idProducto
        Dim orden As Integer = 0
        Assert.True(New CtrlOrdenDespacho().ActualizarItem(linea, apertura, False, orden, 0, cliente))
        Return orden
    End Function

    Public Function Pago(ByVal forma As TipoPago, ByVal monto As Double, ByVal apertura As AperturaCaja) As FacturaPago
        Return New FacturaPago With {.IdTipoPago = forma.IdTipoPago, .Monto = monto, .NumeroCajaBitacora = apertura.NumeroApertura}
    End Function

    ''' <summary>
    ''' Invoices the order through CtrlFactura; returns the invoice id (0 when it was refused) and
    ''' the messages shown.
    ''' </summary>
    Public Function Facturar(ByVal orden As Integer, ByVal apertura As AperturaCaja, ByVal pagos As List(Of FacturaPago),
                             Optional ByRef mensajes As List(Of String) = Nothing) As Integer
        Dim ctrl As New CtrlFactura()
        mensajes = ConfirmandoMensajes(Sub() ctrl.Guardar(orden, apertura.NumeroApertura, 0, pagos, 0D, 0D))
        Return ctrl.ObtenerIDFactura(orden)
    End Function

End Module
