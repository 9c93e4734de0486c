' Passes sale-return requests from the interface to a new AdDevolucionVenta or AdAtributo object
' on each call and returns that object's result. No state is kept between calls. Lookups by text,
' credit-note id and order rethrow any exception to the caller. Guardar, GuardarNumeroNotaCredito
' and the detail and queue reads instead show a Windows Forms error box and return a fallback
' value of False, Nothing or 0.
Imports System.Windows.Forms
Imports EntidadNegocio.SDS
Imports Dato.SDS
Imports EntidadNegocio.General
Imports Dato.General

Public Class CtrlDevolucionVenta

    ''' <summary>
    ''' Delegates straight to AdAtributo with the list type and node code and description, and any
    ''' error reaches the caller.
    ''' </summary>
    Public Function ObtenerConceptos(_buscarpor As EnumTipos.TipoLista, _codnodo As String, _descnodo As String) As List(Of Atributo)
        Try
            Return New AdAtributo().ObtenerAtributos(_buscarpor, _codnodo, _descnodo)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function ObtenerItems(texto As String, _numerocaja As Integer, _buscarPor As EnumBuscarPor.Factura) As List(Of FacturaCab)
        Dim _Dato As New AdDevolucionVenta
        Try
            ' Assigning to the function name sets the return value; if the data call throws, the
            ' Catch rethrows and nothing is returned.
            ObtenerItems = _Dato.ObtenerItems(texto, _numerocaja, _buscarPor)
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Declared without a return type, so it returns Object: normally the data layer's result, or
    ''' the Integer 0 after the error box, which callers must tell apart from real detail data.
    ''' </summary>
    Public Function ObtenerItemsDet(_numeroNota As Integer)
        Dim _Dato As New AdDevolucionVenta
        Try
            Return _Dato.ObtenerItemsDet(_numeroNota)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Guardar información", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return 0
        Finally
            _Dato = Nothing
        End Try
    End Function
    ''' <summary>
    ''' Header, detail lines and payments go to the data layer in a single call. False means either
    ''' that call threw, with the error already shown, or the data layer itself returned False.
    ''' </summary>
    Public Function Guardar(_facturacab As FacturaCab, _listfacturadet As IList(Of FacturaDet), listapagos As List(Of FacturaPago)) As Boolean

        Dim _Dato As New AdDevolucionVenta
        Try
            Return _Dato.Guardar(_facturacab, _listfacturadet, listapagos)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Guardar información", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        Finally
            _Dato = Nothing
        End Try
    End Function
    ''' <summary>
    ''' This parameterless overload reads ColaImpresion entries and returns Nothing on failure, so
    ''' callers should check for Nothing before iterating.
    ''' </summary>
    Public Function ObtenerItems() As List(Of ColaImpresion)
        Dim _Dato As New AdDevolucionVenta
        Try
            Return _Dato.ObtenerItems()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Guardar información", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return Nothing
        Finally
            _Dato = Nothing
        End Try
    End Function
    ''' <summary>
    ''' Links return _idDevolucion to queue entry _icola with the credit-note number and fiscal
    ''' serial.
    ''' </summary>
    Public Function GuardarNumeroNotaCredito(_icola As Integer, _idDevolucion As Integer, _numeroNota As Integer, _seriefiscal As String) As Boolean
        Dim _Dato As New AdDevolucionVenta
        Try
            Return _Dato.GuardarNumeroNotaCredito(_icola, _idDevolucion, _numeroNota, _seriefiscal)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Guardar información", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False

        Finally
            _Dato = Nothing

        End Try
    End Function
    Public Function ObtenerIDNotaCredito(_numeroorden As Integer, _cliente As Integer) As Integer
        Dim _Dato As New AdDevolucionVenta
        Try
            Return _Dato.ObtenerIDNotaCredito(_numeroorden, _cliente)
        Catch ex As Exception
            Throw ex
        Finally
            _Dato = Nothing
        End Try
    End Function
    Public Function ObtenerItem(_idNotaCredito As Integer) As FacturaCab
        Dim _Dato As New AdDevolucionVenta
        Try
            Return _Dato.ObtenerItem(_idNotaCredito)
        Catch ex As Exception
            Throw ex
        End Try
    End Function
End Class
