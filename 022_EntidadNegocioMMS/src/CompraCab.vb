' Holds a purchase header that extends OrdenCompraCab with invoice data, local and dollar amounts,
' a withholding record and a list of detail lines, and computes totals from those lines. The
' Calcular methods only read _detalleCompra or a list passed in and return a value. None of them
' stores its result in SubtotalExento, SubtotalGravado or MontoImpuesto. CalcularTotal,
' CalcularTotalExento and CalcularTotalGrabable catch any exception and return 0, while the tax
' and global-discount overloads let exceptions propagate. NroComprobante, Tasa and TipoRetencion
' are read-only pass-throughs to the Retencion object.
Imports EntidadNegocio.RALBETO
Imports EntidadNegocio.General
Imports System.Linq

''' <summary>
''' Clase CompraCab
''' </summary>
Public Class CompraCab
    Inherits OrdenCompraCab

#Region " Declaraciones "

    Private _fechaFactura As Date
    Private _subtotalExento As Decimal
    Private _subtotalGravado As Decimal
    Private _montoImpuesto As Decimal
    ''' <summary>
    ''' Starts as an empty list, so every total is 0 until lines are added. If DetalleCompra is set
    ''' to Nothing, CalcularTotal skips the sum and the other two subtotal methods fall into their
    ''' Catch, so all three still return 0.
    ''' </summary>
    Private _detalleCompra As New List(Of CompraDet)
    ''' <summary>
    ''' A new purchase has the Creada status until a caller changes EstatusCompra.
    ''' </summary>
    Private _estatus As EnumEstatus.EstadoCompra = EnumEstatus.EstadoCompra.Creada
    ''' <summary>
    ''' A separate OrdenCompraCab instance beside the inherited members; it starts as a new object
    ''' rather than Nothing.
    ''' </summary>
    Private _ordenCompra As New OrdenCompraCab
    Private _producto As New List(Of Producto)
    Private _TipoDocumento As String
    Private _Activar As Boolean
    Private _Descuento As Decimal
    Private _DescuentoDolar As Decimal
    Private _TotalDolar As Decimal
    Private _Automatico As Boolean
    Private _AutomaticoDescrip As String
    Private _TasaFactura As Decimal
    Private _FechaVencimiento As Date
    Private _NumeroFactura As String
    Private _NumeroControl As String
    Private _MontoImpuestoDolar As Decimal
    Private _SubtotalExentoDolar As Decimal
    Private _SubtotalGravadoDolar As Decimal
    ''' <summary>
    ''' Starts as a new instance, so the pass-through properties can be read on a fresh object.
    ''' </summary>
    Private _Retencion As New Retencion
    Private _Fechaenvio As String
    Private _Enviar As Boolean
    Private _MontoRetenido As Decimal
    Private _SeleccionadoRet As Boolean
    Private _Bservicio As Boolean
    Private _IdProveedor As Integer
    Private _NroDocumento As String
    Private _NroNota As Integer
#End Region


#Region " Propiedades "

    Public Property TipoDocumento As String
        Get
            Return _TipoDocumento
        End Get
        Set(ByVal value As String)
            _TipoDocumento = value
        End Set
    End Property

    Public Property Activar As Boolean
        Get
            Return _Activar
        End Get
        Set(ByVal value As Boolean)
            _Activar = value
        End Set
    End Property

    Public Property Descuento As Decimal
        Get
            Return _Descuento
        End Get
        Set(ByVal value As Decimal)
            _Descuento = value
        End Set
    End Property

    Public Property DescuentoDolar As Decimal
        Get
            Return _DescuentoDolar
        End Get
        Set(ByVal value As Decimal)
            _DescuentoDolar = value
        End Set
    End Property

    Public Property TotalDolar As Decimal
        Get
            Return _TotalDolar
        End Get
        Set(ByVal value As Decimal)
            _TotalDolar = value
        End Set
    End Property


    Public Property Automatico As Boolean
        Get
            Return _Automatico
        End Get
        Set(ByVal value As Boolean)
            _Automatico = value
        End Set
    End Property

    Public Property AutomaticoDescrip As String
        Get
            Return _AutomaticoDescrip
        End Get
        Set(ByVal value As String)
            _AutomaticoDescrip = value
        End Set
    End Property


    Public Property TasaFactura As Decimal
        Get
            Return _TasaFactura
        End Get
        Set(ByVal value As Decimal)
            _TasaFactura = value
        End Set
    End Property


    ''' <summary>
    ''' Almacena la fecha de emisión de la factura.
    ''' </summary>
    Public Property FechaFactura() As Date
        Get
            Return _fechaFactura
        End Get
        Set(ByVal value As Date)
            _fechaFactura = value
        End Set
    End Property

    Public Property FechaVencimiento As Date
        Get
            Return _FechaVencimiento
        End Get
        Set(ByVal value As Date)
            _FechaVencimiento = value
        End Set
    End Property

    Public Property NumeroFactura As String
        Get
            Return _NumeroFactura
        End Get
        Set(ByVal value As String)
            _NumeroFactura = value
        End Set
    End Property

    Public Property NumeroControl As String
        Get
            Return _NumeroControl
        End Get
        Set(ByVal value As String)
            _NumeroControl = value
        End Set
    End Property

    Public Property MontoImpuesto As Decimal
        Get
            Return _montoImpuesto
        End Get
        Set(ByVal value As Decimal)
            _montoImpuesto = value
        End Set
    End Property


    Public Property MontoImpuestoDolar As Decimal
        Get
            Return _MontoImpuestoDolar
        End Get
        Set(ByVal value As Decimal)
            _MontoImpuestoDolar = value
        End Set
    End Property

    Public Property SubtotalExento As Decimal
        Get
            Return _subtotalExento
        End Get
        Set(ByVal value As Decimal)
            _subtotalExento = value
        End Set
    End Property


    Public Property SubtotalExentoDolar As Decimal
        Get
            Return _SubtotalExentoDolar
        End Get
        Set(ByVal value As Decimal)
            _SubtotalExentoDolar = value
        End Set
    End Property

    Public Property SubtotalGravado As Decimal
        Get
            Return _subtotalGravado
        End Get
        Set(ByVal value As Decimal)
            _subtotalGravado = value
        End Set
    End Property

    Public Property SubtotalGravadoDolar As Decimal
        Get
            Return _SubtotalGravadoDolar
        End Get
        Set(ByVal value As Decimal)
            _SubtotalGravadoDolar = value
        End Set
    End Property

    Public Property DetalleCompra() As List(Of CompraDet)
        Get
            Return _detalleCompra
        End Get
        Set(ByVal value As List(Of CompraDet))
            _detalleCompra = value
        End Set
    End Property

    Public Property EstatusCompra() As EnumEstatus.EstadoCompra
        Get
            Return _estatus
        End Get
        Set(ByVal value As EnumEstatus.EstadoCompra)
            _estatus = value
        End Set
    End Property

    Public Property OrdenCompra() As OrdenCompraCab
        Get
            Return _ordenCompra
        End Get
        Set(ByVal value As OrdenCompraCab)
            _ordenCompra = value
        End Set
    End Property

    Public Property producto() As List(Of Producto)
        Get
            Return _producto
        End Get
        Set(ByVal value As List(Of Producto))
            _producto = value
        End Set
    End Property


    Public Property Retencion As Retencion
        Get
            Return _Retencion
        End Get

        Set
            _Retencion = Value
        End Set
    End Property

    Public Property Fechaenvio As String
        Get
            Return _Fechaenvio
        End Get

        Set
            _Fechaenvio = Value
        End Set
    End Property

    Public Property Enviar As Boolean
        Get
            Return _Enviar
        End Get

        Set
            _Enviar = Value
        End Set
    End Property


    Public Property MontoRetenido As Decimal
        Get
            Return _MontoRetenido
        End Get

        Set
            _MontoRetenido = Value
        End Set
    End Property

    ''' <summary>
    ''' Reads Retencion without a null check, so assigning Nothing to Retencion makes this getter,
    ''' Tasa and TipoRetencion throw NullReferenceException.
    ''' </summary>
    Public ReadOnly Property NroComprobante As Integer
        Get
            Return Retencion.NroComprobante
        End Get
    End Property

    Public ReadOnly Property Tasa As Integer
        Get
            Return Retencion.Tasa
        End Get
    End Property

    Public Property SeleccionadoRet As Boolean
        Get
            Return _SeleccionadoRet
        End Get

        Set
            _SeleccionadoRet = Value
        End Set
    End Property

    Public Property Bservicio As Boolean
        Get
            Return _Bservicio
        End Get

        Set
            _Bservicio = Value
        End Set
    End Property

    Public ReadOnly Property TipoRetencion() As String
        Get
            Return Retencion.TipoRetencion
        End Get
    End Property

    Public Property IdProveedor As Integer
        Get
            Return _IdProveedor
        End Get

        Set
            _IdProveedor = Value
        End Set
    End Property

    Public Property NroDocumento As String
        Get
            Return _NroDocumento
        End Get

        Set
            _NroDocumento = Value
        End Set
    End Property

    Public Property NroNota As Integer
        Get
            Return _NroNota
        End Get

        Set
            _NroNota = Value
        End Set
    End Property

#End Region

    ''' <summary>
    ''' Calcula el monto total neto de la compra
    ''' </summary>
    Function CalcularTotal()
        ' Sums TotalNeto over all lines and rounds once to two decimals; with no lines or a
        ' Nothing list the sum stays 0. The function declares no return type, so it returns
        ' Object: a boxed Decimal on success and an Integer 0 from the Catch.
        Try
            Dim _totalCompra As Decimal
            If _detalleCompra IsNot Nothing AndAlso _detalleCompra.Count > 0 Then
                _totalCompra = _detalleCompra.Sum(Function(i As CompraDet) i.TotalNeto)
            End If
            Return Math.Round(_totalCompra, 2)
        Catch ex As Exception
            Return 0
        End Try
    End Function


    ''' <summary>
    ''' Calcula el total exento de impuesto.
    ''' </summary>
    Function CalcularTotalExento()
        Try
            ' A line counts as exempt only when porcentajeIVA equals 0. Each line is
            ' CantidadFacturada times CostoNeto, not TotalNeto, rounded to two decimals before
            ' summing, so the result can differ from rounding the grand total. Decimal Math.Round
            ' uses banker's rounding: 3 × 1.235 = 3.705 becomes 3.70, not 3.71. A Nothing list
            ' throws inside the query and the Catch returns 0.
            Dim _ExentoImp = (From a As CompraDet In _detalleCompra
                                 Where a.porcentajeIVA = 0).
                                 Sum(Function(a) Math.Round(a.CantidadFacturada * a.CostoNeto, 2))
            Return Math.Round(_ExentoImp, 2)

        Catch ex As Exception
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Calcula el total grabado con impuesto
    ''' </summary>
    Function CalcularTotalGrabable()
        Try
            ' Mirrors CalcularTotalExento for lines whose porcentajeIVA is above 0. A line with a
            ' negative percentage lands in neither subtotal, since the exempt subtotal requires
            ' exactly 0.
            Dim _totalGrabable = (From i As CompraDet In _detalleCompra
                               Where i.porcentajeIVA > 0).
                               Sum(Function(i As CompraDet) Math.Round(i.CantidadFacturada * i.CostoNeto, 2))
            Return Math.Round(_totalGrabable, 2)
        Catch ex As Exception
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Adds the MontoImpuesto already held by each line whose PorcImpuesto is above 0. It filters
    ''' on PorcImpuesto, not on the porcentajeIVA used by the subtotal methods. An empty list gives
    ''' 0, and a Nothing list throws because there is no Try.
    ''' </summary>
    Function CalcularTotalImpuesto(ByVal _detalle As List(Of CompraDet)) As Double
        Return (From _d In _detalle Where _d.PorcImpuesto > 0).Sum(Function(_d) _d.MontoImpuesto)
    End Function

    ''' <summary>
    ''' Same tax sum for DevolucionCompraDet lines, so returns are totalled by the same rule as
    ''' purchases.
    ''' </summary>
    Function CalcularTotalImpuesto(ByVal _detalle As List(Of DevolucionCompraDet)) As Double
        Return (From _d In _detalle Where _d.PorcImpuesto > 0).Sum(Function(_d) _d.MontoImpuesto)
    End Function

    ''' <summary>
    ''' Groups the global discounts of all lines by the pair Id and Valor, keeping only those with
    ''' EsGlobal set and Valor above 0. Each line's TotalNeto is added into its group's Monto. The
    ''' result is the sum, per group, of Monto × Valor / 100 rounded to two decimals. Example: lines
    ''' with TotalNeto 100 and 50 that both carry discount Id 1 at 10 form one group with Monto 150,
    ''' giving 15.00; a discount Id 1 at 5 would form its own group.
    ''' </summary>
    Function CalcularDescuentoGlobal(ByVal _detalle As List(Of CompraDet)) As Decimal
        Dim _listaDescuento As New List(Of DescuentoProveedor)
        Dim _esta As Boolean = False
        For Each _d As CompraDet In _detalle
            Dim _lstDes = (From _pd In _d.Descuentos
                            Select _pd).ToList
            _lstDes = (From _dd In _lstDes
                      Where _dd.Valor > 0 And _dd.EsGlobal).ToList
            For Each _desc As DescuentoProveedor In _lstDes
                Dim cont = 0
                ' Monto is first set on the first entry seen for a pair, which is the element
                ' taken from that line's Descuentos. Later lines with the same pair add their
                ' TotalNeto to that stored entry.
                For Each ld As DescuentoProveedor In _listaDescuento
                    If ld.Id = _desc.Id And ld.Valor = _desc.Valor Then
                        _listaDescuento(cont).Monto += _d.TotalNeto
                        _esta = True
                    End If
                    cont += 1
                Next
                If Not _esta Then
                    _desc.Monto = _d.TotalNeto
                    _listaDescuento.Add(_desc)
                End If
                ' Reset for each discount; otherwise one match would stop every later new pair
                ' from being added.
                _esta = False
            Next
        Next
        _listaDescuento = (From _pd In _listaDescuento
                           Where _pd.Valor > 0 And _pd.EsGlobal).ToList
        ' Accumulated as Double and converted to the Decimal return type on exit.
        Dim _tot As Double = 0
        For i As Integer = 0 To _listaDescuento.Count - 1
            _tot += Math.Round((_listaDescuento(i).Monto * _listaDescuento(i).Valor) / 100, 2)
        Next
        Return _tot
    End Function

    ''' <summary>
    ''' Same grouping and per-group rounding as the CompraDet overload, applied to return lines; it
    ''' also sets Monto on the discount entries of those lines.
    ''' </summary>
    Function CalcularDescuentoGlobal(ByVal _detalle As List(Of DevolucionCompraDet)) As Decimal
        Dim _listaDescuento As New List(Of DescuentoProveedor)
        Dim _esta As Boolean = False
        For Each _d As DevolucionCompraDet In _detalle
            Dim _lstDes = (From _pd In _d.Descuentos
                            Select _pd).ToList
            _lstDes = (From _dd In _lstDes
                      Where _dd.Valor > 0 And _dd.EsGlobal).ToList
            For Each _desc As DescuentoProveedor In _lstDes
                Dim cont = 0
                For Each ld As DescuentoProveedor In _listaDescuento
                    If ld.Id = _desc.Id And ld.Valor = _desc.Valor Then
                        _listaDescuento(cont).Monto += _d.TotalNeto
                        _esta = True
                    End If
                    cont += 1
                Next
                If Not _esta Then
                    _desc.Monto = _d.TotalNeto
                    _listaDescuento.Add(_desc)
                End If
                _esta = False
            Next
        Next
        _listaDescuento = (From _pd In _listaDescuento
                           Where _pd.Valor > 0 And _pd.EsGlobal).ToList
        Dim _tot As Double = 0
        For i As Integer = 0 To _listaDescuento.Count - 1
            _tot += Math.Round((_listaDescuento(i).Monto * _listaDescuento(i).Valor) / 100, 2)
        Next
        Return _tot
    End Function

End Class
