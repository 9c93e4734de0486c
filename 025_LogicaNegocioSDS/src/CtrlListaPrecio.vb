' Business-layer wrapper over a single AdListaPrecio instance that exposes price-list queries,
' updates and recalculations. The update and calculation methods first turn a List(Of ListaPrecio)
' into an XElement with a MAESTRO or MAESTROS root and one DETALLE child per row, then hand that
' XML to the matching data-access call. The two Calcular methods send the caller's rows, receive
' recalculated rows, and copy the returned figures back onto the caller's own objects by matching
' ids, so the list passed in is changed in place and returned. Every method catches any exception
' and rethrows it with Throw ex.
Imports System.Linq
Imports System.Xml.Linq
Imports EntidadNegocio.General
Imports Dato.SDS
Imports EntidadNegocio.RALBETO

Public Class CtrlListaPrecio

    ''' <summary>
    ''' Shared by every method except ObtenerValorParametro, which creates its own AdListaPrecio for
    ''' each call.
    ''' </summary>
    Dim _adListaPrecio As New AdListaPrecio


    ''' <summary>
    ''' The three filter ids go to the data layer unchanged, and its list is returned as is.
    ''' </summary>
    Public Function ObtenerListaPrecio(ByVal _idtipo As Integer, ByVal _idFabricante As Integer, ByVal _idCategoria As Integer) As List(Of ListaPrecio)
        Try
            Return _adListaPrecio.ObtenerListaPrecio(_idtipo, _idFabricante, _idCategoria)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function ActualizarListaPrecio(ByVal _listPrecios As List(Of ListaPrecio)) As Boolean

        Try
            ' Whatever list is passed, including an empty one, is converted to XML first, so the
            ' data layer always receives a MAESTRO root with at least one DETALLE.
            Return _adListaPrecio.ActualizarListaPrecio(ObtenerXml_ListaPrecio(_listPrecios))
        Catch ex As Exception
            Throw ex
        End Try

    End Function

    ''' <summary>
    ''' Each item becomes a DETALLE with six children: IPRODUCTO from Id, then NPRECIO, NCOSTO,
    ''' NPRECIOD, NCOSTOD and NRENTABILIDAD. Rows appear in list order, so two items give two
    ''' DETALLE elements. A Nothing list fails on Count before any XML is built.
    ''' </summary>
    Private Function ObtenerXml_ListaPrecio(ByVal _listPrecios As List(Of ListaPrecio)) As XElement
        Try

            If _listPrecios.Count > 0 Then

                'Si hay Datos
                Return New XElement("MAESTRO", From b In _listPrecios Select New XElement("DETALLE",
                                                                                    New XElement("IPRODUCTO", b.Id),
                                                                                    New XElement("NPRECIO", b.Precio),
                                                                                    New XElement("NCOSTO", b.Costo),
                                                                                    New XElement("NPRECIOD", b.PrecioDolar),
                                                                                    New XElement("NCOSTOD", b.CostoDolar),
                                                                                    New XElement("NRENTABILIDAD", b.RentProducto)
                                                                                    ))

            Else

                'Sin Datos

                Dim xml As XElement = New XElement("MAESTRO")
                ' xmlMaestro and xml refer to the same element, so adding the detail through
                ' xmlMaestro fills the element that is returned. The resulting placeholder row
                ' holds empty strings and no product id.
                Dim xmlMaestro As XElement = xml

                Dim xmlDetalle = New XElement("DETALLE")
                Dim xmlDetalleElement = xmlDetalle
                xmlDetalleElement.Add(New XElement("IPRODUCTO", String.Empty))
                xmlDetalleElement.Add(New XElement("NPRECIO", String.Empty))
                xmlDetalleElement.Add(New XElement("NCOSTO", String.Empty))
                xmlDetalleElement.Add(New XElement("NPRECIOD", String.Empty))
                xmlDetalleElement.Add(New XElement("NCOSTOD", String.Empty))
                xmlDetalleElement.Add(New XElement("NRENTABILIDAD", String.Empty))
                xmlMaestro.Add(xmlDetalleElement)
                Return xml
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Forwards the product id and returns the data layer's list without changes.
    ''' </summary>
    Public Function ObtenerListaPrecioProducto(ByVal _idProducto As Integer) As List(Of ListaPrecio)
        Try
            Return _adListaPrecio.ObtenerListaPrecioProducto(_idProducto)
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Function ObtenerValorParametro(ByVal _codigo As String) As List(Of Parametro)
        Try
            ' A fresh AdListaPrecio is created here instead of using the _adListaPrecio field. The
            ' parameter code is passed through unchanged.
            Return New AdListaPrecio().ObtenerValorParametro(_codigo)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Returns the price history for one product exactly as the data layer supplies it.
    ''' </summary>
    Public Function obtenerHistoricoListaPrecio(_idProducto As Integer) As List(Of ListaPrecio)
        Try
            Return _adListaPrecio.obtenerHistoricoListaPrecio(_idProducto)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Takes no filter and returns the data layer's detailed price list unchanged.
    ''' </summary>
    Public Function ObtenerListaPrecioProductoDetallado() As List(Of ListaPrecio)
        Try
            Return _adListaPrecio.ObtenerListaPrecioProductoDetallado()
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function ActualizarListaPrecioProductoDet(ByVal _listPreciosProductoDet As List(Of ListaPrecio)) As Boolean

        Try
            ' Serializes the detailed rows with ObtenerXml_ListaPrecioProductoDet and returns the
            ' data layer's Boolean.
            Return _adListaPrecio.ActualizarListaPrecioProductoDet(ObtenerXml_ListaPrecioProductoDet(_listPreciosProductoDet))
        Catch ex As Exception
            Throw ex
        End Try

    End Function

    ''' <summary>
    ''' When rows exist, each row gives VDESCRIPCION, IUNIDADDETALLADO, NRENTABILIDADDETALLADO and
    ''' IPRODUCTO, with the product id taken from IProductoDet rather than Id. The root element is
    ''' MAESTROS in this branch but MAESTRO in the empty-list branch below, so anything that reads
    ''' this XML sees two different root names.
    ''' </summary>
    Private Function ObtenerXml_ListaPrecioProductoDet(ByVal _listPreciosProductoDet As List(Of ListaPrecio)) As XElement
        Try

            If _listPreciosProductoDet.Count > 0 Then

                'Si hay Datos
                Return New XElement("MAESTROS", From b In _listPreciosProductoDet Select New XElement("DETALLE",
                                                                                    New XElement("VDESCRIPCION", b.DescripcionDetallado),
                                                                                    New XElement("IUNIDADDETALLADO", b.UnidadDetallada),
                                                                                    New XElement("NRENTABILIDADDETALLADO", b.RentDetallada),
                                                                                    New XElement("IPRODUCTO", b.IProductoDet)))

            Else

                'Sin Datos

                Dim xml As XElement = New XElement("MAESTRO")
                Dim xmlMaestro As XElement = xml

                Dim xmlDetalle = New XElement("DETALLE")
                Dim xmlDetalleElement = xmlDetalle
                xmlDetalleElement.Add(New XElement("VDESCRIPCION", String.Empty))
                xmlDetalleElement.Add(New XElement("IUNIDADDETALLADO", String.Empty))
                xmlDetalleElement.Add(New XElement("NRENTABILIDADDETALLADO", String.Empty))
                xmlDetalleElement.Add(New XElement("IPRODUCTO", String.Empty))

                xmlMaestro.Add(xmlDetalleElement)
                Return xml
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' _campoEditado goes to the data layer unchanged, together with the XML from
    ''' ObtenerXml_ListaPrecios. Each caller row is matched to a returned row by Id, and nine price
    ''' and cost fields are overwritten. Fields that are not copied, such as ProductoDolarizado,
    ''' keep their current values.
    ''' </summary>
    Public Function CalcularPrecioLista(ByVal _campoEditado As String, ByRef _listPreciosProducto As List(Of ListaPrecio)) As List(Of ListaPrecio)
        Dim _result As List(Of ListaPrecio)
        Try

            _result = New List(Of ListaPrecio)
            _result = _adListaPrecio.CalcularPecioLista(_campoEditado, ObtenerXml_ListaPrecios(_listPreciosProducto))

            For Each _item In _listPreciosProducto
                ' If the returned list has no row with this Id, Find gives Nothing, and the next
                ' line throws a NullReferenceException that the Catch rethrows. Rows already
                ' updated earlier in the loop stay changed.
                Dim _listPrecio = _result.Find(Function(x) x.Id = _item.Id)
                _item.Costo = _listPrecio.Costo
                _item.CostoDolar = _listPrecio.CostoDolar
                _item.Precio = _listPrecio.Precio
                _item.PrecioDolar = _listPrecio.PrecioDolar
                _item.RentProducto = _listPrecio.RentProducto
                _item.CostoProveedor = _listPrecio.CostoProveedor
                _item.CostoPDolar = _listPrecio.CostoPDolar
                _item.PrecioNuevo = _listPrecio.PrecioNuevo
                _item.PrecioSugeridoD = _listPrecio.PrecioSugeridoD
                _listPrecio = Nothing
            Next

            ' This is the same list object the caller passed in, now holding the recalculated
            ' values.
            Return _listPreciosProducto
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' This builder differs from ObtenerXml_ListaPrecio in two ways. It adds BDOLARIZADO, NCOSTOP
    ''' and NCOSTOPDOLAR, and it writes NCOSTO before NPRECIO. With three items the result is
    ''' MAESTRO with three nine-field DETALLE rows in list order.
    ''' </summary>
    Private Function ObtenerXml_ListaPrecios(ByVal _listPrecios As List(Of ListaPrecio)) As XElement
        Try

            If _listPrecios.Count > 0 Then

                'Si hay Datos
                Return New XElement("MAESTRO", From b In _listPrecios Select New XElement("DETALLE",
                                                                                    New XElement("IPRODUCTO", b.Id),
                                                                                    New XElement("BDOLARIZADO", b.ProductoDolarizado),
                                                                                    New XElement("NCOSTO", b.Costo),
                                                                                    New XElement("NPRECIO", b.Precio),
                                                                                    New XElement("NCOSTOD", b.CostoDolar),
                                                                                    New XElement("NPRECIOD", b.PrecioDolar),
                                                                                    New XElement("NRENTABILIDAD", b.RentProducto),
                                                                                    New XElement("NCOSTOP", b.CostoProveedor),
                                                                                    New XElement("NCOSTOPDOLAR", b.CostoPDolar)
                                                                                    ))

            Else

                'Sin Datos

                Dim xml As XElement = New XElement("MAESTRO")
                ' As in the other builders, the placeholder DETALLE is added through this alias of
                ' the returned element. Its nine children are all empty strings.
                Dim xmlMaestro As XElement = xml

                Dim xmlDetalle = New XElement("DETALLE")
                Dim xmlDetalleElement = xmlDetalle
                xmlDetalleElement.Add(New XElement("IPRODUCTO", String.Empty))
                xmlDetalleElement.Add(New XElement("BDOLARIZADO", String.Empty))
                xmlDetalleElement.Add(New XElement("NCOSTO", String.Empty))
                xmlDetalleElement.Add(New XElement("NPRECIO", String.Empty))
                xmlDetalleElement.Add(New XElement("NCOSTOD", String.Empty))
                xmlDetalleElement.Add(New XElement("NPRECIOD", String.Empty))
                xmlDetalleElement.Add(New XElement("NRENTABILIDAD", String.Empty))
                xmlDetalleElement.Add(New XElement("NCOSTOP", String.Empty))
                xmlDetalleElement.Add(New XElement("NCOSTOPDOLAR", String.Empty))
                xmlMaestro.Add(xmlDetalleElement)
                Return xml
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Function CalcularPrecioDetallado(ByRef _listPrecios As List(Of ListaPrecio)) As List(Of ListaPrecio)
        Dim _result As List(Of ListaPrecio)
        Try

            _result = New List(Of ListaPrecio)

            ' Only rows marked Editado reach the data layer, because
            ' ObtenerXml_ListaPrecioDetallado filters them while building the XML.
            _result = _adListaPrecio.CalcularPrecioDetallado(ObtenerXml_ListaPrecioDetallado(_listPrecios))

            For Each item In _result
                ' Only rows with Editable = EnumEstatus.Edicion.Editado were sent, so only those come back
                ' here. Every other row keeps its previous detailed prices. Each returned
                ' IProductoDet must exist in _listPrecios, or Find returns Nothing and this
                ' throws. If the list has duplicate IProductoDet values, only the first match is
                ' updated.
                _listPrecios.Find(Function(x) x.IProductoDet = item.IProductoDet).PrecioDetallado = item.PrecioDetallado
                ' This repeats the Find search of the line above to set the dollar price. Both
                ' lines therefore reach the same first match.
                _listPrecios.Find(Function(x) x.IProductoDet = item.IProductoDet).PrecioDetalladoDolar = item.PrecioDetalladoDolar
            Next

            ' The caller's list is returned after being updated in place. Only PrecioDetallado and
            ' PrecioDetalladoDolar on the matched rows change.
            Return _listPrecios

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Each DETALLE sends IProductoDet as IPRODUCTO and PrecioOriginal as NPRECIO. With a list of
    ''' three rows where only one is Editado, the output is MAESTRO with one DETALLE. If the list
    ''' has rows but none are Editado, MAESTRO has no DETALLE children, whereas an empty list
    ''' produces the placeholder row below.
    ''' </summary>
    Private Function ObtenerXml_ListaPrecioDetallado(ByVal _listPrecios As List(Of ListaPrecio)) As XElement
        Try

            If _listPrecios.Count > 0 Then

                'Si hay Datos
                Return New XElement("MAESTRO", From b In _listPrecios Where b.Editable = EnumEstatus.Edicion.Editado Select New XElement("DETALLE",
                                                                                    New XElement("IPRODUCTO", b.IProductoDet),
                                                                                    New XElement("NPRECIO", b.PrecioOriginal),
                                                                                    New XElement("IUNIDADESDET", b.UnidadDetallada),
                                                                                    New XElement("NRENTD", b.RentDetallada)))

            Else
                'Sin Datos

                Dim xml As XElement = New XElement("MAESTRO")
                Dim xmlMaestro As XElement = xml

                Dim xmlDetalle = New XElement("DETALLE")
                Dim xmlDetalleElement = xmlDetalle
                xmlDetalleElement.Add(New XElement("IPRODUCTO", String.Empty))
                xmlDetalleElement.Add(New XElement("NPRECIO", String.Empty))
                xmlDetalleElement.Add(New XElement("IUNIDADESDET", String.Empty))
                xmlDetalleElement.Add(New XElement("NRENTD", String.Empty))
                xmlMaestro.Add(xmlDetalleElement)
                Return xml
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Function ActualizarCostoListaPrecio(ByVal _idProveedor As Integer) As Boolean
        Try
            ' Only the supplier id is passed. Which cost values change is decided entirely by the
            ' data layer, and its Boolean result is returned unchanged.
            Return _adListaPrecio.ActualizarCostoListaPrecio(_idProveedor)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

End Class
