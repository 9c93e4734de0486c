Imports System.Configuration
Imports System.IO
Imports System.Net.Sockets
Imports EntidadNegocio.SDS
Imports EntidadNegocio.FMS
Imports LogicaNegocio.SDS

''' <summary>
''' The print queue server (frmColaImpresion) of this station's register: a register sends it an
''' invoice over the network, at the address the register's settings give, and the queue prints it
''' on the fiscal printer stand-in and answers with its fiscal number.
''' </summary>
Public Class ColaImpresionTests

    Public Sub New()
        IniciarSesion()
    End Sub

    ''' <summary>
    ''' The payment form named descripcion, made through 012 the first time it is asked for.
    ''' </summary>
    Private Shared Function FormaDePago(ByVal descripcion As String) As TipoPago
        Dim ctrl As New LogicaNegocio.FMS.CtrlTipoPago()
        If ctrl.ObtenerItem(descripcion).IdTipoPago = 0 Then
            Dim forma As New TipoPago With {.Descripcion = descripcion, .Status = EnumEstatus.Registro.Activo, .Edicion = EnumEstatus.Edicion.NuevoRegistro}
            Responder(DialogResult.Yes, Sub() Assert.True(ctrl.Guardar(New List(Of TipoPago) From {forma})))
        End If
        Return ctrl.ObtenerItem(descripcion)
    End Function

    ''' <summary>
    ''' This station's register as the register screens configure it (printing its own documents on
    ''' an HKA fiscal printer of the stand-in's serial, taking the payment form), its address noted
    ''' as the main window notes it when it starts, and open.
    ''' </summary>
    Private Shared Function CajaAbierta(ByVal forma As TipoPago, ByRef apertura As AperturaCaja) As Caja
        Dim ctrl As New CtrlCaja()
        Dim existente As Caja = ctrl.ObtenerCajaPorEstacion(My.Computer.Name)
        Dim nueva As New Caja With {.NumeroCaja = If(existente Is Nothing, 0, existente.NumeroCaja), .NombreEstacion = My.Computer.Name,
                                    .PullImpresion = True, .Estatus = True}
        Responder(DialogResult.Yes, Sub() Assert.True(ctrl.GuardarCaja(New List(Of Caja) From {nueva})))
        Dim caja As Caja = ctrl.ObtenerCajaPorEstacion(My.Computer.Name)
        Assert.True(New CtrlImpresora().GuardarImpresoraCaja(caja.NumeroCaja, 2, "COM1", ConfigurationManager.AppSettings("TfhkaNet.Serial"), True))
        caja.ListaTipoPagos = New List(Of TipoPago) From {New TipoPago With {.IdTipoPago = forma.IdTipoPago, .Seleccionado = True, .Tasa = 1D}}
        Responder(DialogResult.Yes, Sub() Assert.True(ctrl.GuardarTipoPago(caja)))
        Assert.True(ctrl.GuardarIPCaja())
        apertura = New CtrlAperturaCaja().ObtenerUltimaApertura(caja.NumeroCaja)
        If apertura Is Nothing OrElse apertura.Status <> "AB" Then
            Dim lineas As List(Of TipoPago) = ctrl.ObtenerFormaPagoApertura(caja.NumeroCaja)
            For Each linea As TipoPago In lineas
                linea.NumeroCaja = caja.NumeroCaja
                linea.Usuario.Codigo = EntidadNegocio.CMS.Configuracion.Usuario.Codigo
            Next
            Dim datos As New Caja With {.NumeroCaja = caja.NumeroCaja, .NombreEstacion = caja.NombreEstacion, .MontoApertura = 0D,
                                        .EstatusCaja = "AB", .Usuario = EntidadNegocio.CMS.Configuracion.Usuario}
            Responder(DialogResult.Yes, Sub() Assert.True(ctrl.GuardarApertura(datos, lineas)))
            apertura = New CtrlAperturaCaja().ObtenerUltimaApertura(caja.NumeroCaja)
        End If
        Return ctrl.ObtenerCajaPorEstacion(My.Computer.Name)
    End Function

    ''' <summary>
    ''' An invoice of the opening for two units of a new product in stock, sold and paid as the
    ''' point of sale does it; returns its id.
    ''' </summary>
    Private Shared Function Factura(ByVal apertura As AperturaCaja, ByVal forma As TipoPago) As Integer
        Dim ubicacion As Integer = RecepcionMercanciaTests.UbicacionInicial
        Dim proveedor As Proveedor = NuevoProveedor({"I.E Orden Compra"})
        Dim producto As InventarioProveedor2 = ProductosImportados(proveedor.Id, Fila(Unico("IBUPROFENO "), 10D, 20)).Single()
        RecepcionMercanciaTests.Recibir(proveedor, RecepcionMercanciaTests.OrdenEnviada(proveedor, producto, 5), Unico("L"), 5, ubicacion)
        Dim clientes As New LogicaNegocio.FMS.CtrlCliente()
        Dim rif As String = Unico("V-")
        Responder(DialogResult.Yes, Sub() Assert.True(clientes.Guardar(New Cliente With {
            .Rif = rif, .Nombre = "CLIENTE " & rif, .Direccion = "AV. URDANETA", .Ciudades = "CARACAS",
            .Contribuyente = EnumTipos.Contribuyente.Natural, .Status = EnumEstatus.Registro.Activo,
            .Edicion = EnumEstatus.Edicion.Agregado, .Contactos = New List(Of Atributo)})))
        Dim linea As New FacturaDet With {.PrecioBruto = 10D, .Cantidad = 2}
        linea.Producto.Id = producto.ProductoID
        Dim orden As Integer = 0
        Assert.True(New CtrlOrdenDespacho().ActualizarItem(linea, apertura, False, orden, 0, clientes.ObtenerItems(rif, EnumBuscarPor.Cliente.Rif).Single().Codigo))
        Dim ctrl As New CtrlFactura()
        Dim pagos As New List(Of FacturaPago) From {New FacturaPago With {.IdTipoPago = forma.IdTipoPago, .Monto = 23.2, .NumeroCajaBitacora = apertura.NumeroApertura}}
        Responder(DialogResult.Yes, Sub() ctrl.Guardar(orden, apertura.NumeroApertura, 0, pagos, 0D, 0D))
        Dim id As Integer = ctrl.ObtenerIDFactura(orden)
        Assert.NotEqual(0, id)
        Return id
    End Function

    <Fact>
    Public Sub frmColaImpresion_ImprimeLaFacturaQueLeEnviaUnaCajaYLeDevuelveSuNumero()
        Dim forma As TipoPago = FormaDePago(Unico("EFECTIVO "))
        Dim apertura As AperturaCaja = Nothing
        Dim caja As Caja = CajaAbierta(forma, apertura)
        Dim idFactura As Integer = Factura(apertura, forma)
        Dim impresora As New CtrlImpresoraFiscal(caja.TipoImpresoraFiscal, "COM1")
        Dim ultima As Integer = impresora.ObtenerUltimaFactura(caja.TipoImpresoraFiscal)
        impresora.CerrarPuertoSerial()

        ' The main window shows the queue over the label of its status bar.
        Using principal As New Form, barra As New StatusStrip, etiqueta As New ToolStripLabel
            barra.Items.Add(etiqueta)
            principal.Controls.Add(barra)
            principal.Show()
            Using frm As frmColaImpresion = Abrir(New frmColaImpresion(barra, etiqueta))
                Using cliente As New TcpClient(New CtrlCaja().ObtenerIPServidorColaImpresion(caja.NumeroCaja), 4305)
                    cliente.ReceiveTimeout = 30000
                    Dim escritor As New StreamWriter(cliente.GetStream())
                    escritor.WriteLine(New Utilidad.JSON.JSON().EntityToJSON(New ColaImpresion With {
                        .Caja = caja.NumeroCaja.ToString(), .Cliente = "", .Tipo = EnumTipos.EnumTipoColaImpresion.Factura, .Numero = idFactura}))
                    escritor.Flush()
                    ' The register hears back the document printed with its fiscal number, while the
                    ' queue prints on the screen's own thread.
                    Dim lector As New StreamReader(cliente.GetStream())
                    Dim escucha As Task(Of ColaImpresion) = Task.Run(
                        Function()
                            Dim estado As ColaImpresion
                            Do
                                estado = CType(New Utilidad.JSON.JSON().JSONToEntityColaImpresion(lector.ReadLine()), ColaImpresion)
                            Loop Until estado.Tipo = EnumTipos.EnumTipoColaImpresion.Factura
                            Return estado
                        End Function)
                    Assert.True(Esperar(Function() escucha.IsCompleted, 60), etiqueta.Text)
                    Dim respuesta As ColaImpresion = escucha.Result
                    Assert.Equal(ultima + 1, respuesta.Numero)
                    Assert.Equal(EnumEstatus.EstadoColaImpresion.Impreso, respuesta.EstadoColaImpresion)
                End Using
                frm.Close()
            End Using
        End Using
        Dim nueva As New CtrlImpresoraFiscal(caja.TipoImpresoraFiscal, "COM1")
        Assert.Equal(ultima + 1, nueva.ObtenerUltimaFactura(caja.TipoImpresoraFiscal))
        nueva.CerrarPuertoSerial()
        ' The invoice keeps the number it printed with, so it is not printed again.
        Assert.Equal(ultima + 1, New CtrlFactura().ObtenerItem(idFactura).NumeroFactura)
    End Sub

    <Fact>
    Public Sub JSONToEntity_DevuelveLaEntidadDelTipoDado()
        Dim conversor As New Utilidad.JSON.JSON()
        Dim texto As String = conversor.EntityToJSON(New ColaImpresion With {
            .Caja = "3", .Cliente = "", .Tipo = EnumTipos.EnumTipoColaImpresion.Factura, .Numero = 41})
        Dim leida As ColaImpresion = CType(conversor.JSONToEntity(texto, New ColaImpresion), ColaImpresion)
        Assert.Equal("3", leida.Caja)
        Assert.Equal(EnumTipos.EnumTipoColaImpresion.Factura, leida.Tipo)
        Assert.Equal(41, leida.Numero)
    End Sub

End Class
