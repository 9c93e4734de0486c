''' <summary>
''' Acts as the business-layer front for purchases: every public method passes its arguments to the
''' single AdCompra instance held in _adCompra and returns that call's result. Headers, details and
''' lots are created, read, updated and deleted through separate calls, and this class does not
''' enforce any order between them. Most methods let exceptions pass through unchanged, but the
''' retention monitor query and the payment receipt query replace them with a generic message. The
''' only logic of its own turns a list of purchase headers into XML before the retention monitor
''' update.
''' </summary>
Public Class CtrlCompra
    ''' <summary>
    ''' Created once per controller instance and used by every method in the class.
    ''' </summary>
    Private _adCompra As New Dato.MMS.AdCompra
    Private _adOrden As New Dato.MMS.AdOrdenCompra

    ''' <summary>
    ''' The search text is matched against whatever field _buscarPor selects, and the matching
    ''' happens entirely in the data layer.
    ''' </summary>
    Public Function ObtenerItems(ByVal texto As String,
                                ByVal _buscarPor As EntidadNegocio.General.EnumBuscarPor.Compra) _
                                As List(Of EntidadNegocio.MMS.CompraCab)
        Try
            Return _adCompra.ObtenerItems(texto, _buscarPor)
        Catch ex As Exception
            ' A bare Throw rethrows the original exception with its stack trace, so callers see
            ' the data-layer error as it was raised.
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Returns the data layer's Integer result as it is; the detail methods below take a purchase
    ''' id as their first argument.
    ''' </summary>
    Public Function CrearCompra(ByVal _idProveedor As Integer) As Integer
        Try
            Return _adCompra.CrearCompra(_idProveedor)
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Takes the order id as well as the product, so a detail line added per product can still
    ''' carry its purchase order.
    ''' </summary>
    Public Function CrearDetalleSegunProducto(ByVal _idcompra As Integer, ByVal _idproducto As Integer, ByVal _idOrdenCompra As Integer) As Boolean
        Try
            Return _adCompra.CrearDetalleSegunProducto(_idcompra, _idproducto, _idOrdenCompra)
        Catch ex As Exception
            Throw
        End Try
    End Function


    Public Function CrearDetalleSegunOrden(ByVal _idcompra As Integer, ByVal _idOrdenCompra As Integer) As Boolean
        Try
            Return _adCompra.CrearDetalleSegunOrden(_idcompra, _idOrdenCompra)
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Lot, detail and header are deleted by three separate calls, and none of them calls another;
    ''' any cascading is left to the data layer.
    ''' </summary>
    Public Function EliminarCompraLote(ByVal _idcompralote As Integer) As Boolean
        Try
            Return _adCompra.EliminarCompraLote(_idcompralote)
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Function EliminarCompraDetalle(ByVal _idcompradet As Integer) As Boolean
        Try
            Return _adCompra.EliminarCompraDetalle(_idcompradet)
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Function EliminarCompraCabecera(ByVal _idcompra As Integer) As Boolean
        Try
            Return _adCompra.EliminarCompraCabecera(_idcompra)
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Function ObtenerCompra(ByVal _idCompra As Integer) As EntidadNegocio.MMS.CompraCab
        Try
            Return _adCompra.ObtenerCompra(_idCompra)
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Function ObtenerDetalleCompra(ByVal _idCompra As Integer) As List(Of EntidadNegocio.MMS.CompraDet)
        Try
            Return _adCompra.ObtenerDetalleCompra(_idCompra)
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Function ObtenerLotes(ByVal _idCompraDet As Integer) As List(Of EntidadNegocio.MMS.Lote)
        Try
            Return _adCompra.ObtenerLotes(_idCompraDet)
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Function ActualizarDetalleCompra(ByVal _compraDet As EntidadNegocio.MMS.CompraDet) As Boolean
        Try
            Return _adCompra.ActualizarDetalleCompra(_compraDet)
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Function ActualizarLote(ByVal _lote As EntidadNegocio.MMS.Lote) As Boolean
        Try
            Return _adCompra.ActualizarLote(_lote)
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Function ActualizarProveedorCompra(ByVal _Idcompra As Integer, ByVal _idProveedor As Integer) As Boolean
        Try
            Return _adCompra.ActualizarProveedorCompra(_Idcompra, _idProveedor)
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Returns the String produced by the data layer, and passes the Activar flag through without
    ''' reading it here.
    ''' </summary>
    Public Function Guardar(ByVal Activar As Boolean, ByVal _compra As EntidadNegocio.MMS.CompraCab) As String
        Try
            Return _adCompra.Guardar(Activar, _compra)
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Function ObtenerValorAutomatico() As List(Of EntidadNegocio.MMS.CompraCab)
        Try
            Return _adCompra.ObtenerValorAutomatico
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Function ObtenerMonitorCompraRetencion(ByVal _fechaI As Date, ByVal _fechaF As Date, ByVal _idProveedor As Integer,
                                                  ByVal _pendientes As Boolean, ByVal _tipo As String) As List(Of EntidadNegocio.MMS.CompraCab)
        Try
            Return _adCompra.ObtenerMonitorCompraRetencion(_fechaI, _fechaF, _idProveedor, _pendientes, _tipo)
        Catch ex As Exception
            ' The original exception is dropped, so callers get only this generic message and none
            ' of the underlying detail.
            Throw New Exception("Se produjo un error al cargar la información")
        End Try
    End Function

    Public Function ActualizarMonitorrCompraRetencion(ByVal _listaCompras As List(Of EntidadNegocio.MMS.CompraCab)) As Boolean
        Try
            ' The whole list is serialized into one XElement first, so the data layer receives
            ' every purchase in a single call rather than one call per item.
            Return _adCompra.ActualizarMonitorCompraRetencion(ObtenerXml_MonitorCompraRetencion(_listaCompras))
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Builds a MAESTRO root with one DETALLE per purchase, holding ICOMPRA from Id, INOTA from
    ''' NroNota and BENVIAR from Enviar. For example, purchases with Ids 5 and 8 give two DETALLE
    ''' elements in list order.
    ''' </summary>
    Private Function ObtenerXml_MonitorCompraRetencion(ByVal _listaCompras As List(Of EntidadNegocio.MMS.CompraCab)) As XElement
        Try
            ' If the list is Nothing, reading Count raises an exception, and the Catch rethrows
            ' it.
            If _listaCompras.Count > 0 Then

                Return New XElement("MAESTRO",
                                   From b In _listaCompras
                                   Select New XElement("DETALLE",
                                                       New XElement("ICOMPRA", b.Id),
                                                       New XElement("INOTA", b.NroNota),
                                                       New XElement("BENVIAR", b.Enviar)
                                  ))

            End If

            ' An empty list still yields one DETALLE whose three children are empty, so the data
            ' layer always receives at least one DETALLE node rather than a bare MAESTRO.
            Return <MAESTRO>
                           <DETALLE>
                               <ICOMPRA></ICOMPRA>
                               <INOTA></INOTA>
                               <BENVIAR></BENVIAR>
                           </DETALLE>
                       </MAESTRO>
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' The parameter has no As clause, so it is typed Object, and the caller's value is forwarded
    ''' as given.
    ''' </summary>
    Public Function RecalcularCompraDet(ByVal _idCompra) As Boolean
        Try
            Return _adCompra.RecalcularCompraDet(_idCompra)
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Function ObtenerRecibosPago() As List(Of EntidadNegocio.MMS.ReciboPago)
        Try
            Return _adCompra.ObtenerRecibosPago()
        Catch ex As Exception
            Throw New Exception("Se produjo un error al cargar la información")
        End Try
    End Function
End Class
