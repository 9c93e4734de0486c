' Forwards invoice operations from the interface to a new AdFactura on each call and returns its
' result. Header, detail, queue and id lookups rethrow exceptions to the caller. Guardar,
' GuardarNumeroFactura, ReversarFacturaFallida and ObtenerPago instead show a Windows Forms error
' box and return False or 0. The three write methods share the order number as their key: Guardar
' stores the invoice with its payments and IGTF amounts, GuardarNumeroFactura records the number
' and fiscal serial against queue entry _icola, and ReversarFacturaFallida takes the same order
' number.
Imports System.Windows.Forms
Imports EntidadNegocio.SDS
Imports Dato.SDS
Imports EntidadNegocio.General

Public Class CtrlFactura
    ''' <summary>
    ''' Filters by search text and _numerocaja, with _buscarPor choosing what to match. This is the
    ''' only method here without a Finally.
    ''' </summary>
    Public Function ObtenerItems(texto As String, _numerocaja As Integer, _buscarPor As EnumBuscarPor.Factura) As List(Of FacturaCab)
        Dim _Dato As New AdFactura
        Try
            Return _Dato.ObtenerItems(texto, _numerocaja, _buscarPor)

        Catch ex As Exception
            Throw ex
        End Try

    End Function

    Public Function ObtenerItemsDet(_numeroFact As Integer) As List(Of FacturaDet)
        Dim _Dato As New AdFactura
        Try
            Return _Dato.ObtenerItemsDet(_numeroFact)
        Catch ex As Exception
            Throw ex
        Finally
            _Dato = Nothing
        End Try
    End Function

    Public Function ObtenerItem(_idfactura As Integer) As FacturaCab
        Dim _Dato As New AdFactura
        Try
            Return _Dato.ObtenerItem(_idfactura)
        Catch ex As Exception
            Throw ex
        Finally
            _Dato = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Same id lookup as ObtenerItem but through AdFactura's EP variant; what differs between the
    ''' two is decided by the data layer.
    ''' </summary>
    Public Function ObtenerItemEP(_idfactura As Integer) As FacturaCab
        Dim _Dato As New AdFactura
        Try
            Return _Dato.ObtenerItemEP(_idfactura)
        Catch ex As Exception
            Throw ex
        Finally
            _Dato = Nothing
        End Try
    End Function

    Public Function ObtenerItems() As List(Of ColaImpresion)
        Dim _Dato As New AdFactura
        Try
            Return _Dato.ObtenerItems()
        Catch ex As Exception
            Throw ex
        Finally
            _Dato = Nothing
        End Try
    End Function
    ''' <summary>
    ''' Maps an order number to its invoice id, and errors propagate to the caller.
    ''' </summary>
    Public Function ObtenerIDFactura(_numeroorden As Integer) As Integer
        Dim _Dato As New AdFactura
        Try
            Return _Dato.ObtenerIDFactura(_numeroorden)
        Catch ex As Exception
            Throw ex
        Finally
            _Dato = Nothing
        End Try
    End Function
    ''' <summary>
    ''' Declared without a return type, so it returns Object: the data layer's payment result, or
    ''' the Integer 0 after the error box.
    ''' </summary>
    Public Function ObtenerPago(idfactura As Integer)
        Dim _Dato As New AdFactura
        Try
            Return _Dato.ObtenerPago(idfactura)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Guardar información", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return 0
        Finally
            _Dato = Nothing
        End Try
    End Function
    ''' <summary>
    ''' _BaseIGTF and _IGTF pass through unchanged, so any calculation of them happens before this
    ''' call. False means the save threw, with the error already shown, or the data layer returned
    ''' False.
    ''' </summary>
    Public Function Guardar(_numeroorden As Integer, _aperturacaja As Integer, _facturacliente As Integer, _listpago As List(Of FacturaPago), _BaseIGTF As Decimal, _IGTF As Decimal) As Boolean
        Dim _Dato As New AdFactura
        Try
            Return _Dato.Guardar(_numeroorden, _aperturacaja, _facturacliente, _listpago, _BaseIGTF, _IGTF)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Guardar información", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        Finally
            _Dato = Nothing
        End Try
    End Function

    Public Function GuardarNumeroFactura(_icola As Integer, _numeroorden As Integer, _facturacliente As Integer, _seriefiscal As String) As Boolean
        Dim _Dato As New AdFactura
        Try
            Return _Dato.GuardarNumeroFactura(_icola, _numeroorden, _facturacliente, _seriefiscal)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Guardar información", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False

        Finally
            _Dato = Nothing

        End Try
    End Function
    ''' <summary>
    ''' Returns False both when reversal is declined by the data layer and when it throws, so the
    ''' caller cannot tell these apart without the error box.
    ''' </summary>
    Public Function ReversarFacturaFallida(_numeroorden As Integer) As Boolean
        Dim _Dato As New AdFactura
        Try
            Return _Dato.ReversarFacturaFallida(_numeroorden)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Guardar información", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False

        Finally
            _Dato = Nothing

        End Try
    End Function
End Class
