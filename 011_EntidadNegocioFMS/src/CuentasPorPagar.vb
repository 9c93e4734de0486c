' Holds one supplier payable document: its dates, amounts, balance, exchange rate and selection
' and payment fields, plus lists of banks and supplier payment forms. SaldoDolarP is computed on
' read from Saldo and Tasa through ObtenerSaldoDolar rather than stored.
Imports EntidadNegocio.General
Imports EntidadNegocio.RALBETO
Public Class CuentasPorPagar
    Public Property Seleccionado As Boolean
    Public Property TipoDocumento As String
    Public Property Fecha As String
    Public Property FechaVencimiento As String
    Public Property FechaVencer As String
    Public Property NroDocumento As String
    Public Property Referencia As String
    Public Property IdProveedor As Integer
    Public Property Proveedor As String
    Public Property Rif As String
    Public Property MontoTotal As Decimal
    Public Property MontoGravado As Decimal
    Public Property MontoExento As Decimal
    Public Property MontoImpuesto As Decimal
    Public Property MontoRetencion As Decimal
    Public Property Tasa As Double
    Public Property Saldo As Decimal
    Public Property Observacion As String
    Public Property TipoMoneda As String
    Public Property Vencido As Boolean
    Public Property DiasCredito As Integer

    Public Property Banco As List(Of Banco)

    Public Property FormaPagoProveedor As List(Of FormaPagoProveedor)
    ''' <summary>
    ''' Creates the payment-form list so callers can add to it right away; Banco is left as Nothing
    ''' until assigned.
    ''' </summary>
    Public Sub New()
        FormaPagoProveedor = New List(Of FormaPagoProveedor)()
    End Sub
    ''' <summary>
    ''' The getter always ends up calling ObtenerSaldoDolar, because monto is 0. The empty setter
    ''' discards any value assigned.
    ''' </summary>
    Public Property SaldoDolarP As Decimal
        Get
            Dim monto As Decimal = 0
            Dim saldoD As Decimal = 0
            If monto > 0 Then
                Return saldoD
            Else
                Return ObtenerSaldoDolar()
            End If
        End Get
        Set
        End Set
    End Property
    ''' <summary>
    ''' Saldo / Tasa mixes Decimal and Double, so the result is a Double. CDec converts it and
    ''' Math.Round rounds it to a whole number, with ties going to the even value. For example, 1000
    ''' / 8 gives 125 and 20 / 8 = 2.5 gives 2. A Tasa of 0 yields Infinity or NaN, CDec throws, and
    ''' the Catch returns 0. Negative results are clamped to 0.
    ''' </summary>
    Private Function ObtenerSaldoDolar()
        Try
            Dim saldoD As Decimal = Math.Round(CDec(Saldo / Tasa))
            If saldoD < 0 Then
                saldoD = 0
            End If
            Return saldoD
        Catch ex As Exception
            Return 0.0
        End Try
    End Function
    Public Property Monto As Decimal
    Public Property MontoD As Decimal
    Public Property Pagado As Decimal
    Public Property PagadoD As Decimal

    Public Property SeleccionadoD As Boolean
    Public Property IdCliente As Integer
    Public Property Descripcion As String
End Class
