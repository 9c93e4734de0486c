''' <summary>
''' Business-layer controller for purchase orders. It forwards each call to the data-access object
''' `_adOrden` and rethrows any exception it catches. Before passing line-item changes on, it turns
''' them into XML. Additions and quantity updates send product id, supplier id and quantity for each
''' item. Deletions send only the detail row ids. The controller adds no validation or confirmation
''' of its own, so whatever rules the data layer or database enforce are the only ones applied.
''' </summary>
Public Class CtrlOrdenCompra3
    ''' <summary>
    ''' One data-access instance is created with the controller and reused by every call made on
    ''' that controller instance.
    ''' </summary>
    Private _adOrden As New Dato.MMS.AdOrdenCompra3
    'Non-Public Methods
    'Public Methods
    Public Function ObtenerProveedores() As List(Of EntidadNegocio.MMS.Proveedor)
        Try
            Return _adOrden.ObtenerProveedores()
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Looks up supplier inventory rows for one product id; the overload below searches by supplier
    ''' id and description text instead. Both return InventarioProveedor2 rows, whose Pedido value
    ''' is what ObtenerInventarioXML sends as the quantity when they are passed to AgregarProductos.
    ''' </summary>
    Public Function ObtenerInventarioProveedor(ByVal _iProducto As Integer) As List(Of EntidadNegocio.MMS.InventarioProveedor2)
        Try
            Return _adOrden.ObtenerInventarioProveedor(_iProducto)
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Function ObtenerInventarioProveedor(ByVal _iProveedor As Integer, ByVal _descripcion As String) As List(Of EntidadNegocio.MMS.InventarioProveedor2)
        Try
            Return _adOrden.ObtenerInventarioProveedor(_iProveedor, _descripcion)
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Function ObtenerOrden(ByVal _idOrden As Integer) As EntidadNegocio.MMS.OrdenCompraCab3
        Try
            Return _adOrden.ObtenerOrden(_idOrden)
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Function CrearOrden(ByRef _Orden As EntidadNegocio.MMS.OrdenCompraCab3) As Integer
        Try
            Return _adOrden.CrearOrden(_Orden)
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Builds one PRODUCTO element per list item, in list order, holding product id, supplier id
    ''' and Pedido as ICANTIDAD. For items (5, 2, 10) and (7, 2, 3) the result is a PRODUCTOS root
    ''' with two PRODUCTO children, the first holding IPRODUCTO 5, IPROVEEDOR 2 and ICANTIDAD 10; an
    ''' empty list yields an empty PRODUCTOS element.
    ''' </summary>
    Private Shared Function ObtenerInventarioXML(_productos As List(Of EntidadNegocio.MMS.InventarioProveedor2)) As XElement
        Return New XElement("PRODUCTOS", From o In _productos Select New XElement("PRODUCTO",
                               New XElement("IPRODUCTO", o.ProductoID),
                               New XElement("IPROVEEDOR", o.ProveedorID),
                               New XElement("ICANTIDAD", o.Pedido)))
    End Function
    ''' <summary>
    ''' Deletion needs only each detail row's Id, so each PRODUCTO element carries just IDETALLE and
    ''' the product and supplier ids are left out.
    ''' </summary>
    Private Shared Function ObtenerIdDetalleXML(_productos As List(Of EntidadNegocio.MMS.OrdenCompraDet3)) As XElement
        Return New XElement("PRODUCTOS", From o In _productos Select New XElement("PRODUCTO",
                           New XElement("IDETALLE", o.Id)))
    End Function
    Public Function AgregarProductos(ByVal _idOrden As Integer, ByVal _productos As List(Of EntidadNegocio.MMS.InventarioProveedor2)) As Boolean
        Try
            Return _adOrden.AgregarProductos(_idOrden, ObtenerInventarioXML(_productos))
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function EliminarProducto(ByVal _producto As EntidadNegocio.MMS.OrdenCompraDet3) As Boolean
        Dim _return As Boolean
        Try
            ' The single row is wrapped in a one-item list so it goes through the same XML builder
            ' and batch delete call as EliminarProductos.
            Dim _lista = New List(Of EntidadNegocio.MMS.OrdenCompraDet3)
            _lista.Add(_producto)
            _return = _adOrden.EliminarProductos(ObtenerIdDetalleXML(_lista))
        Catch ex As Exception
            Throw ex
        End Try
        Return _return
    End Function
    Public Function EliminarProductos(ByVal _productos As List(Of EntidadNegocio.MMS.OrdenCompraDet3)) As Boolean
        Try
            Return _adOrden.EliminarProductos(ObtenerIdDetalleXML(_productos))
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Function ActualizarProducto(ByVal _idOrden As Integer, ByVal _producto As EntidadNegocio.MMS.OrdenCompraDet3) As Boolean
        Dim _return As Boolean
        Try
            ' The detail row is copied into an InventarioProveedor2, with Cantidad becoming
            ' Pedido, so the change travels through the same XML shape and AgregarProductos call
            ' used for adding products; this method makes no separate update call.
            Dim _prods = New List(Of EntidadNegocio.MMS.InventarioProveedor2)
            Dim _prod As New EntidadNegocio.MMS.InventarioProveedor2
            _prod.ProductoID = _producto.ProductoId
            _prod.ProveedorID = _producto.ProveedorId
            _prod.Pedido = _producto.Cantidad
            _prods.Add(_prod)
            _return = _adOrden.AgregarProductos(_idOrden, ObtenerInventarioXML(_prods))
        Catch ex As Exception
            Throw ex
        End Try
        Return _return
    End Function
    Public Function EliminarOrden(ByVal _iOrdenCompra As Integer) As Boolean
        Try
            Return _adOrden.EliminarOrden(_iOrdenCompra)
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Function ObtenerDetalle(ByVal idOrden As Integer) As List(Of EntidadNegocio.MMS.OrdenCompraDet3)
        Try
            Return _adOrden.ObtenerDetalle(idOrden)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' No check is made here on whether the target EstadoOrdenCompra value is allowed for the
    ''' order; the value is passed to the data layer as given.
    ''' </summary>
    Public Function GrabarOrden(ByVal idOrden As Integer, _estatusOrden As EntidadNegocio.General.EnumEstatus.EstadoOrdenCompra) As Boolean
        Try
            Return _adOrden.GrabarOrden(idOrden, _estatusOrden)
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Function ActualizarSugerido(ByVal _ordenCompra As EntidadNegocio.MMS.OrdenCompraCab3) As Boolean
        Try
            Return _adOrden.ActualizarSugerido(_ordenCompra)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function ObtenerDetalleMonitor(ByVal IdOrden As Integer) As List(Of EntidadNegocio.MMS.OrdenCompraDet3)
        Try
            Return _adOrden.ObtenerDetalleMonitor(IdOrden)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function ObtenerProveedorWebService() As EntidadNegocio.MMS.ProveedorWebService
        Try
            Return _adOrden.ObtenerProveedorWebService()
        Catch ex As Exception
            Throw ex
        End Try
    End Function

End Class
