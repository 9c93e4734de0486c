' Forwards order, provider-catalog and suggestion requests to one AdOrdenCompra2 instance and
' hands its results back. Most slow calls raise _inicioEspera before the data call and _finEspera
' afterwards, so a listener can show and hide a wait message. Most failures are replaced by a
' generic exception with a fixed message. The suggestion methods read the Proveedores property, so
' callers must fill it and mark entries Seleccionado first. Provider lists and order lists are
' turned into MAESTRO/DETALLE XML before they reach the data layer.
Imports Dato.MMS
Imports EntidadNegocio.MMS
Imports EntidadNegocio.General

Public Class CtrlOrdenCompra2
    ''' <summary>
    ''' Single data-access instance shared by every method, so all calls from one controller go
    ''' through the same object.
    ''' </summary>
    Private WithEvents _adOrden As New AdOrdenCompra2
    Public Property CatalogoProveedores As New List(Of CatalogoProductosProveedor)
    ''' <summary>
    ''' Read by ObtenerSugerido, ObtenerSugeridoOrden and ObtenerSugeridoProducto; only entries with
    ''' Seleccionado = True end up in the XML they send.
    ''' </summary>
    Public Property Proveedores As New List(Of Proveedor)
    ''' <summary>
    ''' Raised with a title and message just before a slow data call; _finEspera is raised when that
    ''' call ends, whether it succeeded or failed.
    ''' </summary>
    Public Event _inicioEspera(titulo As String, mensaje As String)
    Public Event _finEspera()

    ''' <summary>
    ''' Unlike most methods here, a failure keeps its own exception type and message instead of the
    ''' generic message.
    ''' </summary>
    Public Function ObtenerProveedoresOrden(idOrden As Integer) As List(Of CatalogoProductosProveedor)
        Try
            Return _adOrden.ObtenerProveedoresOrden(idOrden)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Returns the full list from the data layer with no wait events; IdProveedor 0 is passed
    ''' through unchanged when omitted.
    ''' </summary>
    Public Function ObtenerOrdenListaCab(ByVal idOrden As Integer, Optional IdProveedor As Integer = 0) As List(Of OrdenCompraCab2)
        Try
            Return _adOrden.ObtenerOrdenCab(idOrden, IdProveedor)
        Catch ex As Exception
            Throw New Exception("Se produjo un error al cargar la información")
        End Try
    End Function

    ''' <summary>
    ''' Uses the same data call as ObtenerOrdenListaCab but keeps only the first header, giving
    ''' Nothing when no row comes back.
    ''' </summary>
    Public Function ObtenerOrdenCab(Optional idOrden As Integer = 0, Optional IdProveedor As Integer = 0) As OrdenCompraCab2
        Try
            RaiseEvent _inicioEspera("Por favor espere...", "Cargando información...")
            Return _adOrden.ObtenerOrdenCab(idOrden, IdProveedor).FirstOrDefault
        Catch ex As Exception
            RaiseEvent _finEspera()
            Throw New Exception("Se produjo un error al cargar la información")
        Finally
            RaiseEvent _finEspera()
        End Try
    End Function

    ''' <summary>
    ''' The order is passed ByRef to the data layer; the provider filter is the selected entries of
    ''' Proveedores, and _idProducto 0 is passed as is when omitted.
    ''' </summary>
    Public Function ObtenerSugerido(ByRef _orden As OrdenCompraCab2, Optional _idProducto As Integer = 0) As Boolean
        Try
            RaiseEvent _inicioEspera("Por favor espere...", "Cargando información...")
            Return _adOrden.ObtenerSugerido(_orden, ListaProveedores_XML(Proveedores), _idProducto)
        Catch ex As Exception
            RaiseEvent _finEspera()
            Throw New Exception("Se produjo un error al cargar la información")
        Finally
            RaiseEvent _finEspera()
        End Try
    End Function


    ''' <summary>
    ''' Fills or refreshes the order passed ByRef through the data layer and returns its Boolean
    ''' result, wrapped in the wait events.
    ''' </summary>
    Public Function ObtenerDetalle(ByRef _orden As OrdenCompraCab2) As Boolean
        Try
            RaiseEvent _inicioEspera("Por favor espere...", "Cargando información...")
            Return _adOrden.ObtenerDetalle(_orden)
        Catch ex As Exception
            RaiseEvent _finEspera()
            Throw New Exception("Se produjo un error al cargar la información")
        Finally
            RaiseEvent _finEspera()
        End Try
    End Function

    ''' <summary>
    ''' Calls the ObtenerSugerido overload that takes an order type and day counts rather than an
    ''' order, without a product id, so it returns the whole suggested list.
    ''' </summary>
    Public Function ObtenerSugeridoOrden(_tipo As EnumTipos.TipoOrden, diasSugerido As Integer, diasPromedioVentas As Integer) As List(Of OrdenCompraDet2)
        Try
            RaiseEvent _inicioEspera("Por favor espere...", "Cargando información...")
            Return _adOrden.ObtenerSugerido(_tipo, diasSugerido, diasPromedioVentas, ListaProveedores_XML(Proveedores))
        Catch ex As Exception
            RaiseEvent _finEspera()
            Throw New Exception("Se produjo un error al cargar la información")
        Finally
            RaiseEvent _finEspera()
        End Try
    End Function

    ''' <summary>
    ''' Plain pass-through with no wait events; each filter defaults to 0 when not given.
    ''' </summary>
    Public Function ObtenerCatalogoProveedor(Optional IdProveedor As Integer = 0, Optional IdProducto As Integer = 0, Optional Provee As Integer = 0) As List(Of EntidadNegocio.MMS.CatalogoProductosProveedor)
        Try
            Return _adOrden.ObtenerCatalogoProveedor(IdProveedor, IdProducto, Provee)
        Catch ex As Exception
            Throw New Exception("Se produjo un error al cargar la información")
        End Try
    End Function

    Public Function ObtenerCatalogoProveedor(ListaProveedores As List(Of EntidadNegocio.MMS.CatalogoProductosProveedor), Optional Provee As Integer = 0) As List(Of EntidadNegocio.MMS.CatalogoProductosProveedor)
        Try
            ' Always requests the catalog with Provee set to 1. It keeps rows whose ProveedorId
            ' appears in ListaProveedores, then keeps one row per Producto.Id, the first in
            ' data-layer order. Example: rows (prov 5, prod 9), (prov 7, prod 9) and (prov 8, prod
            ' 3), with a list holding 5 and 7, give only (5, 9).
            Return _adOrden.ObtenerCatalogoProveedor(Provee:=1).Where(Function(w) ListaProveedores.Exists(Function(b) b.ProveedorId = w.ProveedorId)).GroupBy(Function(g) g.Producto.Id).Select(Function(x) x.First).ToList
        Catch ex As Exception
            Throw New Exception("Se produjo un error al cargar la información")
        End Try
    End Function

    ''' <summary>
    ''' Same data call as ObtenerSugeridoOrden plus a product id; returns the first suggested line,
    ''' or Nothing when there is none.
    ''' </summary>
    Public Function ObtenerSugeridoProducto(_tipo As EnumTipos.TipoOrden, diasSugerido As Integer, diasPromedioVentas As Integer, Optional idProducto As Integer = 0) As OrdenCompraDet2
        Try
            RaiseEvent _inicioEspera("Por favor espere...", "Cargando información...")
            Return _adOrden.ObtenerSugerido(_tipo, diasSugerido, diasPromedioVentas, ListaProveedores_XML(Proveedores), idProducto).FirstOrDefault
        Catch ex As Exception
            RaiseEvent _finEspera()
            Throw New Exception("Se produjo un error al cargar la información")
        Finally
            RaiseEvent _finEspera()
        End Try
    End Function

    ''' <summary>
    ''' Builds the provider XML from the ComprarA flag of the given list, not from Seleccionado or
    ''' from Proveedores.
    ''' </summary>
    Public Function CambiarProveedor(ByRef _orden As OrdenCompraCab2, _listaproveedores As List(Of CatalogoProductosProveedor), _idProducto As Integer) As Boolean
        Try
            RaiseEvent _inicioEspera("Por favor espere...", "Cargando información...")
            Return _adOrden.CambiarProveedor(_orden, ListaProveedores_XMLComprarA(_listaproveedores), _idProducto)
        Catch ex As Exception
            RaiseEvent _finEspera()
            Throw New Exception("Se produjo un error al cargar la información")
        Finally
            RaiseEvent _finEspera()
        End Try
    End Function

    ''' <summary>
    ''' Update wrapped in the wait events; failures surface with the same generic loading message as
    ''' the read methods.
    ''' </summary>
    Public Function ActualizarDetalleOrden(ByRef _OrdenDetalle As OrdenCompraDet2) As Boolean
        Try
            RaiseEvent _inicioEspera("Por favor espere...", "Cargando información...")
            Return _adOrden.ActualizarDetalleOrden(_OrdenDetalle)
        Catch ex As Exception
            RaiseEvent _finEspera()
            Throw New Exception("Se produjo un error al cargar la información")
        Finally
            RaiseEvent _finEspera()
        End Try
    End Function

    ''' <summary>
    ''' Same wait-event and error pattern as ActualizarDetalleOrden, but applied to the order header
    ''' passed ByRef.
    ''' </summary>
    Public Function ActualizarTotalOrden(ByRef _Orden As OrdenCompraCab2) As Boolean
        Try
            RaiseEvent _inicioEspera("Por favor espere...", "Cargando información...")
            Return _adOrden.ActualizarTotalOrden(_Orden)
        Catch ex As Exception
            RaiseEvent _finEspera()
            Throw New Exception("Se produjo un error al cargar la información")
        Finally
            RaiseEvent _finEspera()
        End Try
    End Function

    ''' <summary>
    ''' Same pattern again, delegating to a separate data-layer update for one detail line.
    ''' </summary>
    Public Function ActualizarDetalle(ByRef _detalle As OrdenCompraDet2) As Boolean
        Try
            RaiseEvent _inicioEspera("Por favor espere...", "Cargando información...")
            Return _adOrden.ActualizarDetalle(_detalle)
        Catch ex As Exception
            RaiseEvent _finEspera()
            Throw New Exception("Se produjo un error al cargar la información")
        Finally
            RaiseEvent _finEspera()
        End Try
    End Function

    Public Sub ActualizarEstatusOrden(idOrden As Integer, _estatusOrden As EnumEstatus.EstadoOrdenCompra)
        Try
            ' No wait events here; the bare Throw passes on the original exception and its stack
            ' trace unchanged.
            _adOrden.ActualizarEstatusOrden(idOrden, _estatusOrden)
        Catch ex As Exception
            Throw
        End Try
    End Sub

    'Convertir datos de la lista a XML
    Private Shared Function ListaProveedores_XML(_proveedores As List(Of CatalogoProductosProveedor)) As XElement
        ' Builds a MAESTRO root with one DETALLE per entry whose Seleccionado is True, taking the
        ' id from o.Proveedor.Id. SELECCIONADO is therefore always written as true. With nothing
        ' selected, or an empty list, the result is an empty MAESTRO. Example: entries for ids 4,
        ' 6 and 9, with 4 and 9 selected, give two DETALLE elements holding 4 and 9.
        Return <MAESTRO>
                   <%= From o In _proveedores
                       Where o.Seleccionado = True
                       Select <DETALLE>
                                  <IPROVEEDOR><%= o.Proveedor.Id %></IPROVEEDOR>
                                  <SELECCIONADO><%= o.Seleccionado %></SELECCIONADO>
                              </DETALLE>
                   %>
               </MAESTRO>
    End Function

    ''' <summary>
    ''' Same XML shape, but it filters on ComprarA and writes that flag, so only providers marked to
    ''' buy from are sent.
    ''' </summary>
    Private Shared Function ListaProveedores_XMLComprarA(_proveedores As List(Of CatalogoProductosProveedor)) As XElement
        Return <MAESTRO>
                   <%= From o In _proveedores
                       Where o.ComprarA = True
                       Select <DETALLE>
                                  <IPROVEEDOR><%= o.Proveedor.Id %></IPROVEEDOR>
                                  <SELECCIONADO><%= o.ComprarA %></SELECCIONADO>
                              </DETALLE>
                   %>
               </MAESTRO>
    End Function

    ''' <summary>
    ''' Overload chosen when the argument is List(Of Proveedor), as with the Proveedores property;
    ''' the id comes from o.Id directly.
    ''' </summary>
    Private Shared Function ListaProveedores_XML(_proveedores As List(Of Proveedor)) As XElement
        Return <MAESTRO>
                   <%= From o In _proveedores
                       Where o.Seleccionado = True
                       Select <DETALLE>
                                  <IPROVEEDOR><%= o.Id %></IPROVEEDOR>
                                  <SELECCIONADO><%= o.Seleccionado %></SELECCIONADO>
                              </DETALLE>
                   %>
               </MAESTRO>
    End Function

    ''' <summary>
    ''' Search pass-through with no wait events; texto and _buscarPor go to the data layer
    ''' unchanged.
    ''' </summary>
    Public Function ObtenerMaestrosLight(texto As String, _buscarPor As EnumBuscarPor.OrdenCompraCab) As List(Of OrdenCompraCab2)
        Try
            Return _adOrden.ObtenerMaestrosLight(texto, _buscarPor)
        Catch ex As Exception
            Throw New Exception("Se produjo un error al cargar la información")
        End Try
    End Function

    ''' <summary>
    ''' Same search narrowed to one provider id, with the same generic error message.
    ''' </summary>
    Public Function ObtenerOrdenCompraProveedor(_IdProveedor As Integer, texto As String, _buscarPor As EnumBuscarPor.OrdenCompraCab) As List(Of OrdenCompraCab2)
        Try
            Return _adOrden.ObtenerOrdenCompraProveedor(_IdProveedor, texto, _buscarPor)
        Catch ex As Exception
            Throw New Exception("Se produjo un error al cargar la información")
        End Try
    End Function

    ''' <summary>
    ''' Returns the monitor list straight from the data layer with no wait events.
    ''' </summary>
    Public Function ObtenerMonitorOrdenCompra() As List(Of OrdenCompraCab2)
        Try
            Return _adOrden.ObtenerMonitorOrdenCompra()
        Catch ex As Exception
            Throw New Exception("Se produjo un error al cargar la información")
        End Try
    End Function

    Public Function ActualizarMonitorOrdenCompra(_listaOrdenCompra As List(Of OrdenCompraCab2)) As Boolean
        Try
            ' Converts the list to XML before the call; an exception from the XML step or the data
            ' call reaches the caller as is.
            Return _adOrden.ActualizarMonitorOrdenCompra(ObtenerXml_MonitorOrdencompra(_listaOrdenCompra))
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Private Function ObtenerXml_MonitorOrdencompra(_listaOrdenCompra As List(Of OrdenCompraCab2)) As XElement
        Try

            ' A non-empty list with no selected orders yields an empty MAESTRO. Each selected
            ' order becomes a DETALLE holding its Id and its Estatus cast to Integer.
            If _listaOrdenCompra.Count > 0 Then
                Return <MAESTRO>
                           <%= From o In _listaOrdenCompra
                               Where o.Seleccionado = True
                               Select <DETALLE>
                                          <IORDENCOMPRA><%= o.Id %></IORDENCOMPRA>
                                          <TESTATUS><%= CType(o.Estatus, Integer) %></TESTATUS>
                                      </DETALLE>
                           %>
                       </MAESTRO>
            Else
                ' An empty list still produces a MAESTRO with one DETALLE whose IORDENCOMPRA and
                ' TESTATUS are empty. The data layer therefore always gets at least one row
                ' element in that case.
                Dim _elemento As New XElement("MAESTRO")
                _elemento.Add(
                    New XElement("DETALLE",
                        New XElement("IORDENCOMPRA", ""),
                        New XElement("TESTATUS", "")))
                Return _elemento
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function ActualizarMonitorOrdenCompraCancelar(_listaOrdenCompra As List(Of OrdenCompraCab2)) As Boolean
        Try
            ' Same flow as ActualizarMonitorOrdenCompra, but the XML goes to the data layer's
            ' cancel operation.
            Return _adOrden.ActualizarMonitorOrdenCompraCancelar(ObtenerXml_MonitorOrdencompraCancelar(_listaOrdenCompra))
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Private Function ObtenerXml_MonitorOrdencompraCancelar(_listaOrdenCompra As List(Of OrdenCompraCab2)) As XElement
        Try

            ' Same XML shape as ObtenerXml_MonitorOrdencompra: selected orders with Id and integer
            ' Estatus, or one empty DETALLE for an empty list.
            If _listaOrdenCompra.Count > 0 Then
                Return <MAESTRO>
                           <%= From o In _listaOrdenCompra
                               Where o.Seleccionado = True
                               Select <DETALLE>
                                          <IORDENCOMPRA><%= o.Id %></IORDENCOMPRA>
                                          <TESTATUS><%= CType(o.Estatus, Integer) %></TESTATUS>
                                      </DETALLE>
                           %>
                       </MAESTRO>
            Else
                Dim _elemento As New XElement("MAESTRO")
                _elemento.Add(
                    New XElement("DETALLE",
                        New XElement("IORDENCOMPRA", ""),
                        New XElement("TESTATUS", "")))
                Return _elemento
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function ObtenerAuditoriaOrdenCompra(IdOrden As Integer) As List(Of OrdenCompraCab2)
        Try
            ' Returns the rows for one order id, and failures keep their original exception rather
            ' than the generic message.
            Return _adOrden.ObtenerAuditoriaOrdenCompra(IdOrden)
        Catch ex As Exception
            Throw ex
        End Try
    End Function
End Class
