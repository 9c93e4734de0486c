' Tests the accounts controller in its customer module, code V, against the database. A customer
' is created first. Debit and credit notes saved for that customer through GuardarNotas then show
' up as documents with balances, filtered by module, currency, customer and due state. The payment
' test selects documents and turns them into a payment list. It pays them first with a payment
' form alone, then with a credit note, and checks how the balances fall.
Imports EntidadNegocio.FMS
Imports EntidadNegocio.General
Imports LogicaNegocio.FMS
Imports Xunit

''' <summary>
''' Documents, notes and payments of the accounts of a customer (module "V") through
''' CtrlCuentasPorPagar; the supplier module runs the same procedures with IPROVEEDOR.
''' </summary>
Public Class CuentasPorPagarTests

    Private ReadOnly _ctrl As New CtrlCuentasPorPagar()

    Private Function CrearCliente() As Cliente
        Dim ctrl As New CtrlCliente()
        Dim rif As String = Unico("V-")
        ConfirmandoMensajes(Sub() ctrl.Guardar(New Cliente With {.Rif = rif, .Nombre = "CLIENTE " & rif, .Status = EnumEstatus.Registro.Activo,
                                                                 .Edicion = EnumEstatus.Edicion.Agregado, .Contactos = New List(Of Atributo)}))
        Return ctrl.ObtenerItems(rif, EnumBuscarPor.Cliente.Rif).Single()
    End Function

    ''' <summary>
    ''' Builds a note dated 01-02-2024 for the customer, with exchange rate 10 and the whole amount
    ''' exempt; the customer code goes in IdProveedor.
    ''' </summary>
    Private Function Nota(ByVal tipo As String, ByVal cliente As Cliente, ByVal monto As Decimal, ByVal vence As String) As Nota
        Return New Nota With {.Tipo = tipo, .Nro = Unico(tipo), .Fecha = "01-02-2024", .FechaVencimiento = vence, .Referencia = "F-1",
                              .IdProveedor = CShort(cliente.Codigo), .Tasa = 10, .MontoExento = monto, .MontoTotal = monto,
                              .Observacion = "NOTA"}
    End Function

    Private Sub GuardarNotas(ByVal ParamArray notas() As Nota)
        Dim resultado As Boolean
        ConfirmandoMensajes(Sub() resultado = _ctrl.GuardarNotas(notas.ToList(), "V"))
        Assert.True(resultado)
    End Sub

    <Fact>
    Public Sub GuardarNotas_LaNotaDeDebitoQuedaPorCobrarAlCliente()
        Dim cliente As Cliente = CrearCliente()
        Assert.Contains(_ctrl.ObtenerItemsClientes(), Function(c) c.Id = cliente.Codigo AndAlso c.Descripcion = cliente.Nombre)
        Dim debito As Nota = Nota("ND", cliente, 116D, "15-02-2024")

        GuardarNotas(debito)

        Dim documento As CuentasPorPagar = _ctrl.ObtenerCuentasPorPagar("V", "VES", cliente.Codigo, "TODOS").Single()
        Assert.Equal(debito.Nro, documento.NroDocumento)
        Assert.Equal(cliente.Rif, documento.Rif)
        Assert.Equal("01-02-2024", documento.Fecha)
        Assert.Equal("15-02-2024", documento.FechaVencer)
        ' From 01-02-2024 to 15-02-2024 is 14 days of credit. The due date has passed, so the
        ' document is overdue and the POR VENCER filter finds nothing.
        Assert.Equal(14, documento.DiasCredito)
        Assert.Equal(116D, documento.Saldo)
        Assert.True(documento.Vencido)
        Assert.Empty(_ctrl.ObtenerCuentasPorPagar("V", "VES", cliente.Codigo, "POR VENCER"))
        ' In USD the balance is divided by the note's rate: 116 / 10 = 11.6.
        Assert.Equal(11.6D, _ctrl.ObtenerCuentasPorPagar("V", "USD", cliente.Codigo, "VENCIDO").Single().Saldo)
        ' Module C with customer 0 does not list this customer's document.
        Assert.Empty(_ctrl.ObtenerCuentasPorPagar("C", "VES", 0, "TODOS").Where(Function(c) c.NroDocumento = debito.Nro))
    End Sub

    <Fact>
    Public Sub Consultas_DevuelvenSuConexionAlTerminar()
        Dim cliente As Cliente = CrearCliente()

        ' Each query, including the payment-form ones, must leave no connection open.
        Assert.Equal(0L, ConexionesQueDeja(Sub()
                                               _ctrl.ObtenerCuentasPorPagar("V", "VES", cliente.Codigo, "TODOS")
                                               _ctrl.ObtenerItemsClientes()
                                               _ctrl.ObtenerNotasCredito()
                                               _ctrl.ObtenerFormaPagoProveedor()
                                               _ctrl.ObtenerFormaPagoProveedorValor(1)
                                           End Sub))
    End Sub

    <Fact>
    Public Sub Pagos_RebajanLosDocumentosEnOrdenYLaNotaDeCreditoUsada()
        Dim cliente As Cliente = CrearCliente()
        ' Two debit notes fall due far ahead, so both are listed under POR VENCER.
        GuardarNotas(Nota("ND", cliente, 100D, "01-01-2099"), Nota("ND", cliente, 50D, "01-01-2099"))
        Dim documentos As List(Of CuentasPorPagar) = _ctrl.ObtenerCuentasPorPagar("V", "VES", cliente.Codigo, "POR VENCER")
        documentos.ForEach(Sub(d) d.Seleccionado = True)
        Dim aPagar As List(Of CuentasPorPagar) = _ctrl.ObtenerListaPago(documentos)
        ' The payment list keeps the selected documents with their balances, 100 then 50.
        Assert.Equal({100D, 50D}, aPagar.Select(Function(d) d.Saldo).ToArray())

        ' One payment of 120 for both: the first is paid off and 20 goes to the second.
        Assert.True(_ctrl.GuardarPagoProveedor2(aPagar, New List(Of FormaPagoProveedor) From {
            New FormaPagoProveedor With {.Formapago = 1, .Monto = 120D, .Tasa = 10D}}))
        Dim pendiente As CuentasPorPagar = _ctrl.ObtenerCuentasPorPagar("V", "VES", cliente.Codigo, "TODOS").Single()
        ' The 150 owed, less the 120 paid, leaves 30 on the one document still open.
        Assert.Equal(30D, pendiente.Saldo)

        Dim credito As Nota = Nota("NC", cliente, 30D, "")
        GuardarNotas(credito)
        ' The new credit note is listed with its full 30 as its balance.
        Dim usada As Nota = _ctrl.ObtenerNotasCredito().Single(Function(n) n.Nro = credito.Nro)
        Assert.Equal(30D, usada.Saldo)
        usada.Seleccionado = True
        usada.Monto = 30D
        ' The credit note is selected with Monto 30, and the open document carries a payment form
        ' of 30.
        pendiente.FormaPagoProveedor = New List(Of FormaPagoProveedor) From {New FormaPagoProveedor With {.Formapago = 1, .Monto = 30D}}

        Assert.True(_ctrl.GuardarPagoProveedor(New List(Of CuentasPorPagar) From {pendiente}, New List(Of Nota) From {usada}))

        ' Afterwards the customer has no open document, and the used credit note is no longer
        ' listed.
        Assert.Empty(_ctrl.ObtenerCuentasPorPagar("V", "VES", cliente.Codigo, "TODOS"))
        Assert.DoesNotContain(_ctrl.ObtenerNotasCredito(), Function(n) n.Id = usada.Id)
    End Sub

End Class
