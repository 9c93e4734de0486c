' Forwards each public call to a new Dato.SDS.AdOrdenDespacho with the same arguments and returns
' that object's result unchanged. Because every method creates its own data-layer object, no state
' is shared between calls, and the methods can be called in any order. Any exception from the data
' layer is caught and thrown again to the caller. Only ConsolidarFacturas does work of its own: it
' first turns the invoice list into an XML element through ListaFacturasConsolidar_XML and sends
' that element instead of the list.
Imports Dato.SDS
Imports System.Xml.Serialization
Imports System.Xml.Linq

Public Class CtrlOrdenDespacho

    ''' <summary>
    ''' Passes the order number, detail number, product and quantity straight through. The Boolean
    ''' returned is the data layer's own answer, and nothing is checked here.
    ''' </summary>
    Public Function ActualizarDetalle(_ordendespacho As Integer, _ordendespachodet As Integer, _producto As EntidadNegocio.MMS.Producto, _cant As Integer) As Boolean
        Dim _adOrdenDespacho As New Dato.SDS.AdOrdenDespacho
        Try
            Return _adOrdenDespacho.ActualizarDetalle(_ordendespacho, _ordendespachodet, _producto, _cant)
        Catch ex As Exception
            ' Rethrows whatever the data layer raised, so every failure reaches the caller. The
            ' same catch-and-rethrow pattern repeats in each method of this class.
            Throw ex
        Finally
            ' Finally runs after the Return value has been computed. Clearing the local only drops
            ' this method's reference and never changes the result.
            _adOrdenDespacho = Nothing
        End Try
    End Function

    ''' <summary>
    ''' _producto and _ordendespacho are taken ByRef and passed through to the data layer. This lets
    ''' the caller's own variables be updated if that call also takes them by reference.
    ''' </summary>
    Public Function ActualizarItem(ByRef _producto As EntidadNegocio.SDS.FacturaDet, _aperturacaja As EntidadNegocio.SDS.AperturaCaja, _presupuesto As Boolean, ByRef _ordendespacho As Integer, _ordendespachodet As Integer, _cliente As Integer) As Boolean
        Dim _adOrdenDespacho As New Dato.SDS.AdOrdenDespacho
        Try
            Return _adOrdenDespacho.ActualizarItem(_producto, _aperturacaja, _presupuesto, _ordendespacho, _ordendespachodet, _cliente)
        Catch ex As Exception
            Throw ex
        Finally
            _adOrdenDespacho = Nothing
        End Try
    End Function

    ''' <summary>
    ''' _eliminarOrden defaults to False, so a call with only the order number forwards False.
    ''' </summary>
    Public Function Anular(_numeroordendespacho As Integer, Optional ByVal _eliminarOrden As Boolean = False) As Boolean
        Dim _adOrdenDespacho As New Dato.SDS.AdOrdenDespacho
        Try
            Return _adOrdenDespacho.Anular(_numeroordendespacho, _eliminarOrden)
        Catch ex As Exception
            Throw ex
        Finally
            _adOrdenDespacho = Nothing
        End Try
    End Function

    ''' <summary>
    ''' The three ActualizarCab overloads take three, four and seven arguments, and their middle
    ''' values are typed Object, so the argument count alone decides which overload a call reaches.
    ''' This one passes a single value with an EnumBuscarPor.OrdenDespacho selector and leaves the
    ''' meaning of the value to the data layer.
    ''' </summary>
    Public Function ActualizarCab(_numeroorden As Integer, _valor As Object, _actualizarpor As EntidadNegocio.General.EnumBuscarPor.OrdenDespacho) As Boolean
        Dim _adOrdenDespacho As New Dato.SDS.AdOrdenDespacho
        Try
            Return _adOrdenDespacho.ActualizarCab(_numeroorden, _valor, _actualizarpor)
        Catch ex As Exception
            Throw ex
        Finally
            _adOrdenDespacho = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Client, status and observation are typed Object, so any type or Nothing is accepted and
    ''' forwarded without conversion.
    ''' </summary>
    Public Function ActualizarCab(_numeroorden As Integer, _cliente As Object, _estatus As Object, _observacion As Object) As Boolean
        Dim _adOrdenDespacho As New Dato.SDS.AdOrdenDespacho
        Try
            Return _adOrdenDespacho.ActualizarCab(_numeroorden, _cliente, _estatus, _observacion)
        Catch ex As Exception
            Throw ex
        Finally
            _adOrdenDespacho = Nothing
        End Try
    End Function

    ''' <summary>
    ''' The payment list is passed as the same List object the caller holds, together with the two
    ''' IGTF decimals and the opening number.
    ''' </summary>
    Public Function ActualizarCab(_numeroorden As Integer, _cliente As Object, _estatus As Object, _aperturacaja As Integer, _listpago As List(Of EntidadNegocio.SDS.FacturaPago), _BaseIGTF As Decimal, _IGTF As Decimal) As Boolean
        Dim _adOrdenDespacho As New Dato.SDS.AdOrdenDespacho
        Try
            Return _adOrdenDespacho.ActualizarCab(_numeroorden, _cliente, _estatus, _aperturacaja, _listpago, _BaseIGTF, _IGTF)
        Catch ex As Exception
            Throw ex
        Finally
            _adOrdenDespacho = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Differs from the next overload only by the leading _numerocaja, which goes to the data layer
    ''' as its first argument.
    ''' </summary>
    Public Function ObtenerItemCab(_numerocaja As Integer, _valorabuscar As Object, _buscarpor As EntidadNegocio.General.EnumBuscarPor.OrdenDespacho, _presupuesto As Boolean, ByVal _activo As Boolean) As EntidadNegocio.SDS.FacturaCab
        Dim _adOrdenDespacho As New Dato.SDS.AdOrdenDespacho
        Try
            Return _adOrdenDespacho.ObtenerItemCab(_numerocaja, _valorabuscar, _buscarpor, _presupuesto, _activo)
        Catch ex As Exception
            Throw ex
        Finally
            _adOrdenDespacho = Nothing
        End Try
    End Function

    Public Function ObtenerItemCab(_valorabuscar As Object, _buscarpor As EntidadNegocio.General.EnumBuscarPor.OrdenDespacho, _presupuesto As Boolean, ByVal _activo As Boolean) As EntidadNegocio.SDS.FacturaCab
        Dim _adOrdenDespacho As New Dato.SDS.AdOrdenDespacho
        Try
            Return _adOrdenDespacho.ObtenerItemCab(_valorabuscar, _buscarpor, _presupuesto, _activo)
        Catch ex As Exception
            Throw ex
        Finally
            _adOrdenDespacho = Nothing
        End Try
    End Function

    Public Function CargarPresupuesto(_numeroorden As Integer, _numeroapertura As Integer) As Boolean
        Dim _adOrdenDespacho As New Dato.SDS.AdOrdenDespacho
        Try
            Return _adOrdenDespacho.CargarPresupuesto(_numeroorden, _numeroapertura)
        Catch ex As Exception
            Throw ex
        Finally
            _adOrdenDespacho = Nothing
        End Try
    End Function

    ''' <summary>
    ''' The price goes through as a Double, with no rounding or conversion here.
    ''' </summary>
    Public Function ObtenerUbicaciones(_numeroorden As Integer, _idproducto As Integer, _pvp As Double) As List(Of EntidadNegocio.SDS.FacturaDetUbicacion)
        Dim _adOrdenDespacho As New Dato.SDS.AdOrdenDespacho
        Try
            Return _adOrdenDespacho.ObtenerUbicaciones(_numeroorden, _idproducto, _pvp)
        Catch ex As Exception
            Throw ex
        Finally
            _adOrdenDespacho = Nothing
        End Try
    End Function

    Public Function ObtenerItemsDet(_numeroorden As Integer, ByVal _activo As Boolean) As List(Of EntidadNegocio.SDS.FacturaDet)
        Dim _adOrdenDespacho As New Dato.SDS.AdOrdenDespacho
        Try
            Return _adOrdenDespacho.ObtenerItemsDet(_numeroorden, _activo)
        Catch ex As Exception
            Throw ex
        Finally
            _adOrdenDespacho = Nothing
        End Try
    End Function

    Public Function ObtenerItemDet(_numeroorden As Integer, ByVal _activo As Boolean, _iproducto As Integer, _pvp As Double) As EntidadNegocio.SDS.FacturaDet
        Dim _adOrdenDespacho As New Dato.SDS.AdOrdenDespacho
        Try
            Return _adOrdenDespacho.ObtenerItemDet(_numeroorden, _activo, _iproducto, _pvp)
        Catch ex As Exception
            Throw ex
        Finally
            _adOrdenDespacho = Nothing
        End Try
    End Function

    Public Function ObtenerItemsDespacho() As List(Of EntidadNegocio.SDS.FacturaCab)
        Dim _adOrdenDespacho As New Dato.SDS.AdOrdenDespacho
        Try
            Return _adOrdenDespacho.ObtenerItemsDespacho()
        Catch ex As Exception
            Throw ex
        Finally
            _adOrdenDespacho = Nothing
        End Try
    End Function

    Public Function ObtenerVariacionPresupuesto(_numeropresupuesto As Integer) As List(Of EntidadNegocio.SDS.FacturaDet)
        Dim _adOrdenDespacho As New Dato.SDS.AdOrdenDespacho
        Try
            Return _adOrdenDespacho.ObtenerVariacionPresupuesto(_numeropresupuesto)
        Catch ex As Exception
            Throw ex
        Finally
            _adOrdenDespacho = Nothing
        End Try
    End Function

    Public Function ObtenerItemsCabFacturaDelivery(_valorabuscar As Object, _buscarpor As EntidadNegocio.General.EnumBuscarPor.OrdenDespacho, ByVal _activo As Boolean, ByVal _idCaja As Integer) As List(Of EntidadNegocio.SDS.FacturaCab)
        Dim _adOrdenDespacho As New Dato.SDS.AdOrdenDespacho
        Try
            Return _adOrdenDespacho.ObtenerItemsCabFacturaDelivery(_valorabuscar, _buscarpor, _activo, _idCaja)
        Catch ex As Exception
            Throw ex
        Finally
            _adOrdenDespacho = Nothing
        End Try
    End Function

    Public Function ObtenerItemsCabPausada(_valorabuscar As Object, _buscarpor As EntidadNegocio.General.EnumBuscarPor.OrdenDespacho, ByVal _activo As Boolean) As List(Of EntidadNegocio.SDS.FacturaCab)
        Dim _adOrdenDespacho As New Dato.SDS.AdOrdenDespacho
        Try
            Return _adOrdenDespacho.ObtenerItemsCabPausada(_valorabuscar, _buscarpor, _activo)
        Catch ex As Exception
            Throw ex
        Finally
            _adOrdenDespacho = Nothing
        End Try
    End Function

    ''' <summary>
    ''' _idCaja defaults to 1. A call with four arguments therefore reaches this overload rather
    ''' than the three-parameter one above, and it forwards 1 for _idCaja.
    ''' </summary>
    Public Function ObtenerItemsCabPausada(_cajabitacora As Integer, _valorabuscar As Object, _buscarpor As EntidadNegocio.General.EnumBuscarPor.OrdenDespacho, ByVal _activo As Boolean, Optional ByVal _idCaja As Integer = 1) As List(Of EntidadNegocio.SDS.FacturaCab)
        Dim _adOrdenDespacho As New Dato.SDS.AdOrdenDespacho
        Try
            Return _adOrdenDespacho.ObtenerItemsCabPausada(_cajabitacora, _valorabuscar, _buscarpor, _activo, _idCaja)
        Catch ex As Exception
            Throw ex
        Finally
            _adOrdenDespacho = Nothing
        End Try
    End Function

    Public Function ObtenerCatalogoFacturaDelivery(_estatus As Integer, _valorabuscar As Object, _buscarpor As EntidadNegocio.General.EnumBuscarPor.OrdenDespacho, ByVal _activo As Boolean, ByVal _idCaja As Integer) As List(Of EntidadNegocio.SDS.FacturaCab)
        Dim _adOrdenDespacho As New Dato.SDS.AdOrdenDespacho
        Try
            Return _adOrdenDespacho.ObtenerCatalogoFacturaDelivery(_estatus, _valorabuscar, _buscarpor, _activo, _idCaja)
        Catch ex As Exception
            Throw ex
        Finally
            _adOrdenDespacho = Nothing
        End Try
    End Function

    Public Function ObtenerItemsCabPresupuesto(_valorabuscar As Object, _buscarpor As EntidadNegocio.General.EnumBuscarPor.OrdenDespacho, ByVal _activo As Boolean) As List(Of EntidadNegocio.SDS.FacturaCab)
        Dim _adOrdenDespacho As New Dato.SDS.AdOrdenDespacho
        Try
            Return _adOrdenDespacho.ObtenerItemsCabPresupuesto(_valorabuscar, _buscarpor, _activo)
        Catch ex As Exception
            Throw ex
        Finally
            _adOrdenDespacho = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Builds one DETALLE per invoice, in list order, under a MAESTRO root, with ICAJA taken from
    ''' IdCajaBitacora and IORDENDESPACHO from NumeroOrdendespacho. For example, two invoices with
    ''' IdCajaBitacora 3 and orders 10 and 11 give a MAESTRO with two DETALLE children: ICAJA 3 with
    ''' IORDENDESPACHO 10, then ICAJA 3 with IORDENDESPACHO 11. Duplicates are kept. An empty list
    ''' yields a MAESTRO with no children, unlike the placeholder row the other controllers build.
    ''' </summary>
    Private Shared Function ListaFacturasConsolidar_XML(_listaFacturas As List(Of EntidadNegocio.SDS.FacturaCab)) As XElement
        ' The XElement constructor enumerates the query immediately. A Nothing list therefore
        ' throws here, before the data layer is reached.
        Return New XElement("MAESTRO", From o In _listaFacturas Select New XElement("DETALLE",
                New XElement("ICAJA", o.IdCajaBitacora),
                New XElement("IORDENDESPACHO", o.NumeroOrdendespacho)
                ))
    End Function

    ''' <summary>
    ''' The list is converted to XML inside the Try, so a failure while building it is caught and
    ''' rethrown like a data-layer failure.
    ''' </summary>
    Public Function ConsolidarFacturas(ByVal _listaFacturas As List(Of EntidadNegocio.SDS.FacturaCab)) As EntidadNegocio.SDS.FacturaCab
        Dim _adOrdenDespacho As New Dato.SDS.AdOrdenDespacho
        Try
            Return _adOrdenDespacho.ConsolidarFacturas(ListaFacturasConsolidar_XML(_listaFacturas))
        Catch ex As Exception
            Throw ex
        Finally
            _adOrdenDespacho = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Same as the overload above, but it also forwards NumeroApertura alongside the XML.
    ''' </summary>
    Public Function ConsolidarFacturas(ByVal _listaFacturas As List(Of EntidadNegocio.SDS.FacturaCab), ByVal NumeroApertura As Integer) As EntidadNegocio.SDS.FacturaCab
        Dim _adOrdenDespacho As New Dato.SDS.AdOrdenDespacho
        Try
            Return _adOrdenDespacho.ConsolidarFacturas(ListaFacturasConsolidar_XML(_listaFacturas), NumeroApertura)
        Catch ex As Exception
            Throw ex
        Finally
            _adOrdenDespacho = Nothing
        End Try
    End Function

    ''' <summary>
    ''' The Finally block here is empty, so the local simply goes out of scope when the method
    ''' returns.
    ''' </summary>
    Public Function ObtenerEstatusOrdenDespacho() As List(Of EntidadNegocio.SDS.FacturaCab)
        Dim _adOrdenDespacho As New Dato.SDS.AdOrdenDespacho
        Try
            Return _adOrdenDespacho.ObtenerEstatusOrdenDespacho
        Catch ex As Exception
            Throw ex
        Finally
        End Try
    End Function

    ''' <summary>
    ''' Returns the data layer's Boolean for the given order number directly.
    ''' </summary>
    Public Function VerificarMarcaIGTF(_orden As Integer) As Boolean
        Dim _adOrdenDespacho As New Dato.SDS.AdOrdenDespacho
        Try
            Return _adOrdenDespacho.VerificarMarcaIGTF(_orden)
        Catch ex As Exception
            Throw ex
        Finally
        End Try
    End Function

End Class
