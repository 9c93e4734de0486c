Imports System.Data.SqlClient
Imports Dato.Conexion
Imports Presentacion.Plantilla

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' What the sales screen tests share: a user of their own logged in, a register of their own for
''' this station (the screens find it by the machine's name), driving a screen as the cashier does
''' (its buttons and menus, the message boxes and dialogs it opens answered) and reading the
''' database back.
''' </summary>
Friend Module Apoyo

    Public Const Serial As String = "Z1B8000029"

    Public Function Unico(ByVal prefijo As String) As String
        Return prefijo & Guid.NewGuid().ToString("N").Substring(0, 8).ToUpper()
    End Function

    ''' <summary>
    ''' A new active user, made as frmUsuario makes one, logged in as frmLogin leaves it.
    ''' </summary>
    Public Function IniciarSesion() As Usuario
        Dim ctrl As New LogicaNegocio.RALBETO.CtrlUsuario
        Dim sufijo As String = Unico("")
        ctrl.UsuarioActivo = New Usuario With {.Login = "C" & sufijo, .Nombre = "CAJERO " & sufijo,
            .Password = New Encriptacion().Encrypt("clave1234"), .Status = EnumEstatus.Registro.Activo, .CedulaRif = sufijo, .Email = ""}
        Assert.True(ctrl.Actualizar())
        ctrl.UsuarioActivo.Codigo = ctrl.ObtenerIdUsuarioPorLogin(ctrl.UsuarioActivo.Login)
        EntidadNegocio.CMS.Configuracion.Usuario = ctrl.UsuarioActivo
        EntidadNegocio.CMS.Configuracion.ListaConfiguracion = New LogicaNegocio.CMS.CtrlDetalleConfiguracion().ObtenerItems()
        Return ctrl.UsuarioActivo
    End Function

    ''' <summary>
    ''' The payment form named descripcion, made through 012 the first time it is asked for, with
    ''' its rate when one is given.
    ''' </summary>
    Public Function FormaDePago(ByVal descripcion As String, Optional ByVal tasa As Decimal = 0D) As TipoPago
        Dim ctrl As New LogicaNegocio.FMS.CtrlTipoPago()
        If ctrl.ObtenerItem(descripcion).IdTipoPago = 0 Then
            Dim forma As New TipoPago With {.Descripcion = descripcion, .Status = EnumEstatus.Registro.Activo,
                                            .Edicion = EnumEstatus.Edicion.NuevoRegistro}
            Responder(Sub() Assert.True(ctrl.Guardar(New List(Of TipoPago) From {forma})))
        End If
        If tasa > 0D Then
            Dim conTasa As TipoPago = ctrl.ObtenerItem(descripcion)
            conTasa.Tasa = tasa
            Responder(Sub() Assert.True(ctrl.GuardarListaTasas(New List(Of TipoPago) From {conTasa})))
        End If
        Return ctrl.ObtenerItem(descripcion)
    End Function

    ''' <summary>
    ''' A new register for this station, as the register screens configure it: the one it had
    ''' moves to another station name, the new one prints its own documents on a fiscal printer of
    ''' model impresora (2: HKA80, 4: EPSON TM-U220AFII) and takes the given payment forms, the
    ''' first of them by default.
    ''' </summary>
    Public Function CajaDeEstaEstacion(ByVal ParamArray formas() As TipoPago) As Caja
        Return CajaDeEstaEstacion(2, formas)
    End Function

    Public Function CajaDeEstaEstacion(ByVal impresora As Integer, ByVal ParamArray formas() As TipoPago) As Caja
        Dim ctrl As New CtrlCaja()
        Dim cajas As New List(Of Caja)
        Dim anterior As Caja = ctrl.ObtenerCajaPorEstacion(My.Computer.Name)
        If anterior IsNot Nothing Then
            anterior.NombreEstacion = Unico("ANTERIOR")
            cajas.Add(anterior)
        End If
        cajas.Add(New Caja With {.NumeroCaja = 0, .NombreEstacion = My.Computer.Name, .PullImpresion = True, .Estatus = True})
        Responder(Sub() Assert.True(ctrl.GuardarCaja(cajas)))
        Dim caja As Caja = ctrl.ObtenerCajaPorEstacion(My.Computer.Name)
        Assert.True(New CtrlImpresora().GuardarImpresoraCaja(caja.NumeroCaja, impresora, "COM1", Serial, True))
        caja.ListaTipoPagos = formas.Select(Function(f, i) New TipoPago With {.IdTipoPago = f.IdTipoPago, .Seleccionado = True,
                                                                               .Tasa = If(f.FactorValor > 0D, f.FactorValor, 1D), .PtoVtaPredeterminado = (i = 0)}).ToList()
        Responder(Sub() Assert.True(ctrl.GuardarTipoPago(caja)))
        Return ctrl.ObtenerCajaPorEstacion(My.Computer.Name)
    End Function

    ''' <summary>
    ''' Opens the register with monto in its first payment form, as frmAperturaCaja saves it.
    ''' </summary>
    Public Function AbrirCaja(ByVal caja As Caja, ByVal monto As Decimal) As AperturaCaja
        Dim ctrl As New CtrlCaja()
        Dim lineas As List(Of TipoPago) = ctrl.ObtenerFormaPagoApertura(caja.NumeroCaja)
        For Each linea As TipoPago In lineas
            linea.NumeroCaja = caja.NumeroCaja
            linea.Usuario.Codigo = EntidadNegocio.CMS.Configuracion.Usuario.Codigo
        Next
        lineas(0).Apertura = monto
        Dim datos As New Caja With {.NumeroCaja = caja.NumeroCaja, .NombreEstacion = caja.NombreEstacion, .MontoApertura = monto,
                                    .EstatusCaja = "AB", .Usuario = EntidadNegocio.CMS.Configuracion.Usuario}
        Responder(Sub() Assert.True(ctrl.GuardarApertura(datos, lineas)))
        Return New CtrlAperturaCaja().ObtenerUltimaApertura(caja.NumeroCaja)
    End Function

    ''' <summary>
    ''' Closes every register left open, as the cash count of each one does, so that settings
    ''' refused while a register is open can be changed.
    ''' </summary>
    Public Sub CerrarCajasAbiertas()
        Dim ctrl As New CtrlCaja()
        For Each caja As Caja In ctrl.ObtenerItems()
            Dim apertura As AperturaCaja = New CtrlAperturaCaja().ObtenerUltimaApertura(caja.NumeroCaja)
            If apertura IsNot Nothing AndAlso apertura.Status <> "CE" Then CerrarCaja(caja, apertura)
        Next
        Assert.False(ctrl.ExistenCajasAbiertas())
    End Sub

    ''' <summary>
    ''' Closes an opening with what its movements hold, as the cash count does.
    ''' </summary>
    Public Sub CerrarCaja(ByVal caja As Caja, ByVal apertura As AperturaCaja)
        Dim ctrl As New CtrlCaja()
        Dim cierre As New Caja With {.NumeroCaja = caja.NumeroCaja, .NumeroApertura = apertura.NumeroApertura, .EstatusCaja = "CE",
                                     .FechaCierre = Date.Now, .Usuario = EntidadNegocio.CMS.Configuracion.Usuario}
        Responder(Sub() Assert.True(ctrl.GuardarCierre(cierre, ctrl.ObtenerMovimientosTipoPagos(apertura.NumeroApertura))))
    End Sub

    Public Function NuevoCliente() As Cliente
        Dim ctrl As New LogicaNegocio.FMS.CtrlCliente()
        Dim rif As String = Unico("V-")
        Responder(Sub() Assert.True(ctrl.Guardar(New Cliente With {
            .Rif = rif, .Nombre = "CLIENTE " & rif, .Direccion = "AV. URDANETA", .Ciudades = "CARACAS",
            .Contribuyente = EnumTipos.Contribuyente.Natural, .Status = EnumEstatus.Registro.Activo,
            .Edicion = EnumEstatus.Edicion.Agregado, .Contactos = New List(Of Atributo)})))
        Return ctrl.ObtenerItems(rif, EnumBuscarPor.Cliente.Rif).Single()
    End Function

    ''' <summary>
    ''' A new product taxed at 16% (GENERAL, tax rate 1), as the product sheet saves one; with cantidad
    ''' units of lot L1 in location 1 when cantidad is given, put there by an inventory adjustment.
    ''' </summary>
    Public Function NuevoProducto(Optional ByVal cantidad As Integer = 0) As EntidadNegocio.MMS.Producto
        Dim ctrl As New LogicaNegocio.MMS.CtrlProducto()
        Dim descripcion As String = Unico("ACETAMINOFEN 500MG ")
        Dim producto As New EntidadNegocio.MMS.Producto With {
            .Id = 0, .Descripcion = descripcion, .CodigoBarras = Guid.NewGuid().ToString("N").Substring(0, 13),
            .Estatus = EnumEstatus.Registro.Activo, .Edicion = EnumEstatus.Edicion.Nuevo,
            .Fabricante = New EntidadNegocio.MMS.Fabricante With {.Id = 1}, .Presentacion = New EntidadNegocio.MMS.Presentacion With {.IDPresentacion = 1},
            .PrincipioActivo = New EntidadNegocio.MMS.PrincipioActivo With {.IdPrincipio = 1}, .Tipo = New EntidadNegocio.MMS.TipoProducto With {.Id = 1},
            .Categoria = New EntidadNegocio.MMS.Categoria With {.Id = 1}, .Ubicacion = New EntidadNegocio.MMS.Ubicacion With {.Id = 1},
            .Iva = New EntidadNegocio.MMS.Iva With {.Id = 1},
            .Inventario = New EntidadNegocio.MMS.Inventario With {.StockMinimo = 1, .StockMaximo = 50, .UnidadManejo = 1},
            .Prioridad = 5, .HastaDctoVenta = Date.Today}
        Assert.True(ctrl.Guardar(producto, ctrl.ObtenerComportamientos(0), ctrl.ObtenerProveedoresAsociados(0)))
        producto = ctrl.ObtenerItemsLight(descripcion, EnumBuscarPor.Producto.Descripcion).Single()
        If cantidad > 0 Then
            Assert.True(New LogicaNegocio.MMS.CtrlLote().Guardar(New EntidadNegocio.MMS.Lote With {.Id = producto.Id, .Codigo = "L1", .FechaExpiracion = Date.Today.AddYears(1)}))
            Dim idLote As Integer = ctrl.ObtenerProductoLote(producto.Id, "L1").Id
            Dim linea As New EntidadNegocio.MMS.AjusteInventarioDet With {.ProductoId = producto.Id, .LoteId = idLote, .UbicacionId = 1, .Cantidad = 0,
                                                                         .AjusteCantidad = cantidad, .MotivoID = 2, .Observacion = "INICIAL"}
            Dim resultado As Boolean
            Responder(Sub() resultado = New LogicaNegocio.MMS.CtrlAjusteInventario().Aceptar(
                New List(Of EntidadNegocio.MMS.AjusteInventarioDet) From {linea}, EnumTipos.OrigenAjuste.AjusteInventario))
            Assert.True(resultado)
        End If
        Return producto
    End Function

    Public Function Existencia(ByVal idProducto As Integer) As Integer
        Return CInt(Fila("SELECT COALESCE(SUM(ICANTIDAD), 0) AS N FROM INVENTARIO WHERE IPRODUCTO = @p0", idProducto)("N"))
    End Function

    ''' <summary>
    ''' A sale of the opening invoiced as the point of sale does: a dispatch order with one line
    ''' (CtrlOrdenDespacho) paid in one payment form (CtrlFactura); returns the invoice id, and the
    ''' order's number in orden.
    ''' </summary>
    Public Function Vender(ByVal apertura As AperturaCaja, ByVal cliente As Cliente, ByVal idProducto As Integer,
                           ByVal cantidad As Integer, ByVal precio As Decimal, ByVal forma As TipoPago,
                           Optional ByRef orden As Integer = 0) As Integer
        Dim linea As New FacturaDet With {.PrecioBruto = precio, .Cantidad = cantidad}
        linea.Producto.Id = idProducto
        Dim numero As Integer = 0
        Assert.True(New CtrlOrdenDespacho().ActualizarItem(linea, apertura, False, numero, 0, cliente.Codigo))
        orden = numero
        Dim ctrl As New CtrlFactura()
        Dim pagos As New List(Of FacturaPago) From {New FacturaPago With {.IdTipoPago = forma.IdTipoPago, .Monto = CDbl(precio * cantidad * 1.16D),
                                                                          .NumeroCajaBitacora = apertura.NumeroApertura}}
        Responder(Sub() ctrl.Guardar(numero, apertura.NumeroApertura, 0, pagos, 0D, 0D))
        Dim id As Integer = ctrl.ObtenerIDFactura(numero)
        Assert.NotEqual(0, id)
        Return id
    End Function

    ''' <summary>
    ''' Prints the invoice through this register's print queue (CtrlColaImpresion) on the fiscal
    ''' printer stand-in; returns its fiscal number.
    ''' </summary>
    Public Function Imprimir(ByVal caja As Caja, ByVal apertura As AperturaCaja, ByVal factura As Integer) As Integer
        ' A fiscal printer in use has printed invoices before; a new journal has not.
        Dim impresora As New CtrlImpresoraFiscal(caja.TipoImpresoraFiscal, "COM1")
        If impresora.ObtenerUltimaFactura(caja.TipoImpresoraFiscal) <= 0 Then
            Dim anterior As FacturaCab = New CtrlFactura().ObtenerItem(factura)
            Assert.True(impresora.ImprimirFacturaFiscal(caja.TipoImpresoraFiscal, anterior, anterior.Facturapago, 0, False))
        End If
        impresora.CerrarPuertoSerial()
        Assert.True(New CtrlImpresora().GuardarDocumentoColaImpresion(New ColaImpresion With {
            .Caja = caja.NumeroCaja.ToString(), .Tipo = EnumTipos.EnumTipoColaImpresion.Factura, .Numero = factura,
            .NumeroAperturaCaja = apertura.NumeroApertura}))
        Dim cola As New CtrlColaImpresion()
        cola.Iniciar()
        Dim limite As Date = Date.Now.AddSeconds(90)
        While New CtrlFactura().ObtenerItem(factura).NumeroFactura = 0 AndAlso Date.Now < limite
            Threading.Thread.Sleep(500)
        End While
        cola.FinalizarHiloCola()
        Dim numero As Integer = New CtrlFactura().ObtenerItem(factura).NumeroFactura
        Assert.NotEqual(0, numero)
        Return numero
    End Function

    ''' <summary>
    ''' Shows a screen as the main window does (not modal) and lets its Load and Shown run.
    ''' </summary>
    Public Function Abrir(Of T As Form)(ByVal forma As T) As T
        MensajesAlAbrir = Responder(
            Sub()
                forma.Show()
                For i As Integer = 1 To 5
                    Application.DoEvents()
                Next
            End Sub)
        Return forma
    End Function

    ''' <summary>
    ''' The message boxes the last screen opened showed (answered Yes) while opening.
    ''' </summary>
    Public MensajesAlAbrir As New List(Of String)

    ''' <summary>
    ''' Runs accion while every message box it opens is answered with respuesta and every dialog
    ''' of a type in dialogos is handed, once, to its handler; returns the text of each message
    ''' box, caption first.
    ''' </summary>
    Public Function Responder(ByVal accion As Action, Optional ByVal respuesta As DialogResult = DialogResult.Yes,
                              Optional ByVal dialogos As Dictionary(Of Type, Action(Of Form)) = Nothing) As List(Of String)
        Dim mensajes As New List(Of String)
        Dim atendidos As New HashSet(Of Form)
        Using reloj As New Timer With {.Interval = 50}
            AddHandler reloj.Tick,
                Sub()
                    For Each abierta As Form In Application.OpenForms.Cast(Of Form)().ToList()
                        If atendidos.Contains(abierta) OrElse Not abierta.Visible Then Continue For
                        If abierta.GetType().Name.Contains("MessageBox") Then
                            atendidos.Add(abierta)
                            mensajes.Add(abierta.Text & ": " & TextoDe(abierta))
                            abierta.DialogResult = respuesta
                        ElseIf dialogos IsNot Nothing AndAlso dialogos.ContainsKey(abierta.GetType()) Then
                            atendidos.Add(abierta)
                            dialogos(abierta.GetType())(abierta)
                        End If
                    Next
                End Sub
            reloj.Start()
            accion()
        End Using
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
    ''' Types a character on a control, as the keyboard does.
    ''' </summary>
    Public Sub Caracter(ByVal destino As Control, ByVal caracter As Char)
        destino.GetType().GetMethod("OnKeyPress", BindingFlags.Instance Or BindingFlags.NonPublic) _
            .Invoke(destino, New Object() {New KeyPressEventArgs(caracter)})
    End Sub

    Public Sub Aceptar(ByVal forma As Form)
        Control(Of MenuAceptarCancelar)(forma, "MenuAceptarCancelar1").mstpItemAceptar.PerformClick()
    End Sub

    Public Sub Guardar(ByVal forma As Form)
        Control(Of MenuGuardarCancelar)(forma, "MenuGuardarCancelar1").mstpItemGuardar.PerformClick()
    End Sub

    ''' <summary>
    ''' Types a value in a grid cell as the cashier does: the cell is edited and the edit ends.
    ''' </summary>
    Public Sub Escribir(ByVal grid As DataGridView, ByVal fila As Integer, ByVal columna As String, ByVal valor As String)
        grid.CurrentCell = grid.Rows(fila).Cells(columna)
        grid.BeginEdit(True)
        If grid.EditingControl IsNot Nothing Then
            grid.EditingControl.Text = Convert.ToString(valor)
            grid.NotifyCurrentCellDirty(True)
        Else
            grid.CurrentCell.Value = valor
        End If
        grid.EndEdit()
    End Sub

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

End Module
