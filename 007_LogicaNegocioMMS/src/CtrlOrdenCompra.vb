' Builds, distributes and saves purchase orders between the user interface and the order data
' layer. For suggested orders, CargarInformacionEnDatatables loads products, supplier links,
' supplier inventory, discounts, branches and supplier attributes into DataTables. It joins them
' with named DataRelations inside _dataSet, and the ObtenerSugerido and AgregarProductoAlDetalle
' overloads then walk those relations to build OrdenCompraDet entities. DistribuirCantidadSugerida
' and DistribuirCantidadSolicitada spread a quantity over each detail's supplier lines, filling
' the cheapest net price first and limiting each line to its stock. GenerarOrdenes, ModificarOrden
' and EnviarOrden turn the chosen lines into XML for the data layer or into a file. The table and
' data set fields are shared state that each load replaces, so a consumer of them must run after
' the load it depends on.
Imports EntidadNegocio.General


Public Class CtrlOrdenCompra

#Region "Atributos"

    ''' <summary>
    ''' Data-access object that every read, save and status change for orders in this class goes
    ''' through; it lives as long as the controller instance.
    ''' </summary>
    Private WithEvents _adOrden As New Dato.MMS.AdOrdenCompra
    Private _sucursales As List(Of EntidadNegocio.CMS.Sucursal)
    Private _inventarioSucursalesTotal As List(Of EntidadNegocio.MMS.InventarioSucursal)
    Private _inventarioProveedoresTotal As List(Of EntidadNegocio.MMS.InventarioProveedor)
    Private _proveedoresFull As List(Of EntidadNegocio.MMS.Proveedor)
    ''' <summary>
    ''' Holds a product controller only while CargarItemDetalleOrden fetches one product's
    ''' attributes; it is released right after each use.
    ''' </summary>
    Private _ctrlProducto As CtrlProducto
    ''' <summary>
    ''' These tables hold the results of the most recent load and are replaced on every call to
    ''' CargarInformacionEnDatatables. The data layer must return them already named PRODUCTOS,
    ''' PROVEEDORES, INVENTARIO, DESCUENTOS, SEDES and ATRIBUTOS, because the relations are built by
    ''' looking tables up by those names.
    ''' </summary>
    Private _tProductos As New DataTable
    Private _tInventario As New DataTable
    Private _tProveedores As New DataTable
    Private _tDesc As New DataTable
    Private _tEmpaques As New DataTable
    Private _tSedes As New DataTable
    Private _tAtributos As New DataTable
    ''' <summary>
    ''' Holds the six tables of the last load together with the relations PRODUCTOPROVEEDOR,
    ''' PROVEEDORDESCUENTO, PRODUCTOINVENTARIO, PROVEEDORSEDE and PROVEEDORATRIBUTO. The row-mapping
    ''' functions follow these relations with GetChildRows, so rows passed to them must come from
    ''' this data set.
    ''' </summary>
    Private _dataSet As New DataSet
    ''' <summary>
    ''' A separate data set for the supplier-to-branch lookup, so building that lookup does not add
    ''' tables or a second PROVEEDORSEDE relation to _dataSet.
    ''' </summary>
    Private _dataSetProveedorSedes As New DataSet
#End Region

#Region "Eventos"
    ''' <summary>
    ''' Raised before a long load or save so a listener can show a wait message with the given title
    ''' and text. _finEspera is raised when the work ends, on both the success and the error paths
    ''' of the methods that raise it.
    ''' </summary>
    Public Event _inicioEspera(ByVal titulo As String, ByVal mensaje As String)
    Public Event _finEspera()
#End Region

#Region "Métodos"

    ''' <summary>
    ''' Obtiene una oden de compra sin detalle
    ''' </summary>
    ''' <param name="idOrden">
    ''' Identificador de la orden de compra
    ''' </param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ObtenerMaestro(ByVal idOrden As Integer) As EntidadNegocio.MMS.OrdenCompraCab
        ' Passes the call through to the data layer. Any failure is replaced by a generic message,
        ' and the original exception is not attached as the inner exception.
        Try
            Return _adOrden.ObtenerMaestro(idOrden)
        Catch ex As Exception
            Throw New Exception("Se produjo un error al cargar la información")
        End Try
    End Function

    ''' <summary>
    ''' Obtiene una oden de compra sin detalle
    ''' </summary>
    ''' <param name="IdOrdenes">
    ''' Identificadores de las ordenes de compra
    ''' </param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ObtenerMaestros(ByVal IdOrdenes As Xml.Linq.XElement) As List(Of EntidadNegocio.MMS.OrdenCompraCab)
        ' Same as the single-order lookup, but it receives the order identifiers as an XML element
        ' built by the caller.
        Try
            Return _adOrden.ObtenerMaestros(IdOrdenes)
        Catch ex As Exception
            Throw New Exception("Se produjo un error al cargar la información")
        End Try
    End Function

    ''' <summary>
    ''' Obtiene las ordenes de acuerdo a los filtros que entran 
    ''' </summary>
    ''' <param name="texto">
    ''' Texto que filtra las sedes involucradas en la orden  
    ''' </param>
    ''' <param name="_buscarPor">
    ''' Atributo del maestro de la orden por el cual se filtra el texto que entra
    ''' </param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ObtenerMaestros(ByVal texto As String, ByVal _buscarPor As EntidadNegocio.General.EnumBuscarPor.OrdenCompraCab) As List(Of EntidadNegocio.MMS.OrdenCompraCab)
        ' Search by text, with the field to match chosen by _buscarPor. Errors are turned into the
        ' same generic load message.
        Try
            Return _adOrden.ObtenerMaestros(texto, _buscarPor)
        Catch ex As Exception
            Throw New Exception("Se produjo un error al cargar la información")
        End Try
    End Function


    ''' <summary>
    ''' Obtiene las ordenes de acuerdo a los filtros que entran 
    ''' </summary>
    ''' <param name="texto">
    ''' Texto que filtra las sedes involucradas en la orden  
    ''' </param>
    ''' <param name="_buscarPor">
    ''' Atributo del maestro de la orden por el cual se filtra el texto que entra
    ''' </param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ObtenerMaestrosLight(ByVal texto As String, ByVal _buscarPor As EntidadNegocio.General.EnumBuscarPor.OrdenCompraCab) As List(Of EntidadNegocio.MMS.OrdenCompraCab)
        ' Uses the data layer's light variant of the search. The arguments and the error handling
        ' are the same as in ObtenerMaestros.
        Try
            Return _adOrden.ObtenerMaestrosLight(texto, _buscarPor)
        Catch ex As Exception
            Throw New Exception("Se produjo un error al cargar la información")
        End Try
    End Function

    ''' <summary>
    ''' Obtiene el detalle de una orden
    ''' </summary>
    ''' <param name="idOrden">
    ''' Identificador de la orden
    ''' </param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ObtenerDetalle(ByVal idOrden As Integer) As List(Of EntidadNegocio.MMS.OrdenCompraDet)
        Dim _detalle As List(Of EntidadNegocio.MMS.OrdenCompraDet)
        Try
            ' The wait message is raised before the query, so listeners see it even when the data
            ' call fails at once.
            RaiseEvent _inicioEspera("Por favor espere...", "Cargando información...")
            _detalle = _adOrden.ObtenerDetalle(idOrden)
        Catch ex As Exception
            ' On failure, _finEspera is raised here and again by the Finally block, so listeners
            ' receive it twice before the generic exception propagates.
            RaiseEvent _finEspera()
            Throw New Exception("Se produjo un error al cargar la información")
        Finally
            RaiseEvent _finEspera()
        End Try
        ' Only reached when the query succeeded, because the Catch block always throws.
        Return _detalle
    End Function

    ''' <summary>
    ''' Obtiene un listado de proveedores de un listado de productos dados
    ''' </summary>
    ''' <param name="_proveedores">
    ''' Entidad de proveedor que contiene identificadores necesarios para la consulta
    ''' </param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function ObtenerIdProveedores(ByVal _proveedores As List(Of EntidadNegocio.MMS.Proveedor)) As Xml.Linq.XElement
        Try
            Dim ids As New List(Of Integer)
            ' Keeps only positive identifiers and removes repeats. For example, suppliers with Ids
            ' 3, 0, 3 and 5 give 3 and 5.
            ids.AddRange((From p In _proveedores
                         Where p.Id > 0
                         Select p.Id).Distinct())
            ' The result has the shape PROVEEDORES/PROVEEDOR/IPROVEEDOR, one PROVEEDOR element per
            ' identifier. An empty input list gives an empty PROVEEDORES element.
            Return New Xml.Linq.XElement("PROVEEDORES",
                                          From id In ids
                                          Select New Xml.Linq.XElement("PROVEEDOR", New Xml.Linq.XElement("IPROVEEDOR", id)))

        Catch ex As Exception
            ' A plain Throw rethrows the exception with its stack trace intact.
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Obtiene un listado de proveedores de un listado de productos dados
    ''' </summary>
    ''' <param name="_provedores">
    ''' Data table que contiene identificadores necesarios para la consulta
    ''' </param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function ObtenerIdProveedores(ByVal _provedores As DataTable) As Xml.Linq.XElement
        ' Collects the IPROVEEDOR values of the table in the order they first appear, skipping any
        ' already seen. Unlike the list overload, it has no positive-Id filter, so 0 is passed on
        ' if present.
        Dim _idProveedores As New List(Of Integer)
        Dim _key As Integer = 0
        For Each row As DataRow In _provedores.Rows
            ' row.Item returns Object, and here it is converted to Integer implicitly. A DBNull in
            ' this column makes the conversion throw.
            _key = row.Item("IPROVEEDOR")
            If Not _idProveedores.Contains(_key) Then
                _idProveedores.Add(_key)
            End If
        Next

        ' Distinct on freshly built XElement objects compares references, so it removes nothing.
        ' Uniqueness comes entirely from the Contains check in the loop above.
        Return New Xml.Linq.XElement("PROVEEDORES",
                                      (From id In _idProveedores
                                       Select New Xml.Linq.XElement("PROVEEDOR", New Xml.Linq.XElement("IPROVEEDOR", id))).Distinct())

    End Function

    ''' <summary>
    ''' Obtiene un listado de productos de un listado de productos dados
    ''' </summary>
    ''' <param name="_productos">
    ''' Entidad de proveedor que contiene identificadores necesarios para la consulta
    ''' </param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function ObtenerIdProductos(ByVal _productos As List(Of EntidadNegocio.MMS.Producto)) As Xml.Linq.XElement
        Try
            Dim ids As New List(Of Integer)
            ' Keeps only products with a positive Id and drops duplicates. For example, Ids 8, 8,
            ' 0 and 2 give 8 and 2, which become two PRODUCTO elements under PRODUCTOS.
            ids.AddRange((From p In _productos
                         Where p.Id > 0
                         Select p.Id).Distinct())
            Return New Xml.Linq.XElement("PRODUCTOS",
                                          From id In ids
                                          Select New Xml.Linq.XElement("PRODUCTO", New Xml.Linq.XElement("IPRODUCTO", id)))

        Catch ex As Exception
            ' Rethrows unchanged, keeping the original stack trace.
            Throw
        End Try
    End Function


    ''' <summary>
    ''' Obtiene un listado de producto de un listado de productos dados
    ''' </summary>
    ''' <param name="_productos">
    ''' Data table que contiene identificadores necesarios para la consulta
    ''' </param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function ObtenerIdProductos(ByVal _productos As DataTable) As Xml.Linq.XElement
        ' Builds the product id list from the IPRODUCTO column, keeping the first occurrence of
        ' each. This is the XML that the data-layer queries in CargarInformacionEnDatatables
        ' receive.
        Dim _idProductos As New List(Of Integer)
        Dim _key As Integer = 0
        For Each row As DataRow In _productos.Rows
            ' Implicit conversion of the column value to Integer; the column must exist and must
            ' not be DBNull.
            _key = row.Item("IPRODUCTO")
            If Not _idProductos.Contains(_key) Then
                _idProductos.Add(_key)
            End If
        Next

        ' As with suppliers, Distinct on new XElements has no effect; repeats were already removed
        ' by the loop.
        Return New Xml.Linq.XElement("PRODUCTOS",
                                      (From id In _idProductos
                                       Select New Xml.Linq.XElement("PRODUCTO", New Xml.Linq.XElement("IPRODUCTO", id))).Distinct())

    End Function

    ''' <summary>
    ''' Distribuye las unidades solicitadas entre los compras proveedro del detalle de una orden
    ''' </summary>
    ''' <param name="_detalle">
    ''' Detalle de la orden, por referencia
    ''' </param>
    ''' <remarks></remarks>
    Public Sub DistribuirCantidadSolicitada(ByRef _detalle As EntidadNegocio.MMS.OrdenCompraDet,
                                            Optional _idProveedor As EntidadNegocio.MMS.InventarioProveedor = Nothing)
        ' The detail is changed in place through its ComprasProveedor lines. ByRef is not needed
        ' for those changes, because the same object is modified.
        Try

            Dim sugeridoProveedor As New List(Of EntidadNegocio.MMS.InventarioProveedor)
            Dim proveedorDistincto As EntidadNegocio.MMS.InventarioProveedor
            Dim _auxCantidad As Integer = 0

            ' The quantity to place is the detail's current requested amount. The loop below
            ' reduces this running remainder.
            _auxCantidad = _detalle.CantidadSolicitada

            ' A detail with no supplier lines is left as it is, apart from the total being
            ' recomputed at the end.
            If _detalle.ComprasProveedor.Count > 0 Then
                Dim existenInventarios As Boolean = False
                Dim listadoProveedores As List(Of EntidadNegocio.MMS.InventarioProveedor)

                ' When no supplier is specified, candidates are all lines with a positive net
                ' price, sorted from cheapest to dearest. They are used only if at least one line
                ' has stock. Lines with stock but a net price of 0 are never candidates.
                If _idProveedor Is Nothing Then
                    existenInventarios = _detalle.ComprasProveedor.Exists(Function(i) i.InventarioExistencia > 0)
                    If existenInventarios Then

                        ' OrderBy is a stable sort, so lines with equal net price keep their
                        ' original order in ComprasProveedor.
                        listadoProveedores = _detalle.ComprasProveedor.FindAll(Function(i) i.PrecioNeto > 0).OrderBy(Function(p) p.PrecioNeto).ToList
                        sugeridoProveedor = listadoProveedores
                    End If
                ElseIf _detalle.ComprasProveedor.Exists(Function(i) i.InventarioExistencia > 0 And i.Proveedor.Id = _idProveedor.Proveedor.Id And i.Sede.Id = _idProveedor.Sede.Id) Then
                    existenInventarios = True
                    listadoProveedores = _detalle.ComprasProveedor.FindAll(Function(i) i.PrecioNeto > 0 And (i.Proveedor.Id = _idProveedor.Proveedor.Id And i.Sede.Id = _idProveedor.Sede.Id)).OrderBy(Function(p) p.PrecioNeto).ToList
                    sugeridoProveedor = listadoProveedores
                Else
                    existenInventarios = False
                End If

                ' Every line is zeroed first, so lines that are not chosen, or not reached before
                ' the remainder runs out, end with 0 requested and suggested.
                If existenInventarios Then
                    For Each proveedor In _detalle.ComprasProveedor
                        proveedor.CantidadSolicitada = 0
                        proveedor.Sugerido = 0
                    Next

                    ' Greedy fill. For example, with 100 units and candidates A (price 5, stock
                    ' 60), B (price 6, stock 30) and C (price 7, stock 50), A gets 60, B gets 30
                    ' and C gets 10, and the loop stops. If all stock together is less than the
                    ' request, the rest is not placed anywhere.
                    For Each proveedorSugerido In sugeridoProveedor
                        ' Each candidate that is reached takes the detail's number of days, and
                        ' that value later goes into the IDIAS element of the order XML.
                        proveedorSugerido.Dias = _detalle.Dias
                        If _auxCantidad <= proveedorSugerido.InventarioExistencia Then ' validar si la cantidad entra de completo, sino dejar existencia y seguir sugiriendo en otros proveedores
                            proveedorSugerido.CantidadSolicitada = _auxCantidad
                            proveedorSugerido.Sugerido = _auxCantidad
                            _auxCantidad = 0
                        Else
                            proveedorSugerido.CantidadSolicitada = proveedorSugerido.InventarioExistencia
                            proveedorSugerido.Sugerido = proveedorSugerido.InventarioExistencia
                            _auxCantidad -= proveedorSugerido.InventarioExistencia
                        End If

                        If _auxCantidad = 0 Then
                            Exit For
                        End If
                    Next
                Else
                    ' No stock for the chosen supplier and branch: the whole quantity goes to that
                    ' line regardless of stock, and every other line is zeroed. A matching line
                    ' must exist; if Find returns Nothing, the next assignment throws.
                    If _idProveedor IsNot Nothing Then
                        proveedorDistincto = _detalle.ComprasProveedor.Find(Function(p) p.Proveedor.Id = _idProveedor.Proveedor.Id And p.Sede.Id = _idProveedor.Sede.Id)
                        proveedorDistincto.CantidadSolicitada = _auxCantidad
                        proveedorDistincto.Sugerido = _auxCantidad
                        For Each proveedor In _detalle.ComprasProveedor.FindAll(Function(p) Not (p.Proveedor.Id = _idProveedor.Proveedor.Id And p.Sede.Id = _idProveedor.Sede.Id))
                            proveedor.CantidadSolicitada = 0
                            proveedor.Sugerido = 0
                        Next
                    Else
                        ' No supplier given and no stock anywhere: the first line takes the whole
                        ' quantity. Lines of other suppliers are zeroed, but lines of the same
                        ' supplier at other branches keep whatever values they already had.
                        _detalle.ComprasProveedor(0).CantidadSolicitada = _auxCantidad
                        _detalle.ComprasProveedor(0).Sugerido = _auxCantidad
                        Dim _codigoProveedor As Integer = _detalle.ComprasProveedor(0).Proveedor.Id
                        For Each proveedor In _detalle.ComprasProveedor.FindAll(Function(p) Not p.Proveedor.Id = _codigoProveedor)
                            proveedor.CantidadSolicitada = 0
                            proveedor.Sugerido = 0
                        Next
                    End If

                End If

            End If
            ' The detail's requested quantity is recomputed from its supplier lines, so after a
            ' partial fill it follows the distribution rather than the original request. For
            ' example, 90 of 100 units placed leaves 90.
            _detalle.CantidadSolicitada = _detalle.ObtenerTotalCantidadDeComprasProveedor
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Distribuye las unidades solicitadas entre los compras proveedro del detalle de una orden
    ''' </summary>
    ''' <param name="_detalle">
    ''' Detalle de la orden, por referencia
    ''' </param>
    ''' <remarks></remarks>
    Public Sub DistribuirCantidadSugerida(ByRef _detalle As EntidadNegocio.MMS.OrdenCompraDet)
        Try

            Dim sugeridoProveedor As List(Of EntidadNegocio.MMS.InventarioProveedor)

            Dim _auxCantidad As Integer = 0

            ' The amount to place is the suggestion minus what is already in transit. For example,
            ' a suggestion of 50 with 20 in transit gives 30. If transit exceeds the suggestion
            ' (10 suggested, 25 in transit gives −15), the full suggestion of 10 is used instead.
            _auxCantidad = _detalle.CantidadSugerida - _detalle.CantidadTransito
            If _auxCantidad < 0 Then
                _auxCantidad = _detalle.CantidadSugerida
            End If

            If _detalle.ComprasProveedor.Count > 0 Then
                ' Stock on any line decides between the cheapest-first fill and giving everything
                ' to the first line.
                Dim _existen As Boolean = _detalle.ComprasProveedor.Exists(Function(i) i.InventarioExistencia > 0)


                If _existen Then
                    For Each proveedor In _detalle.ComprasProveedor
                        proveedor.CantidadSolicitada = 0
                        proveedor.Sugerido = 0
                    Next
                    ' Same cheapest-first rule as DistribuirCantidadSolicitada. Only lines with a
                    ' positive net price, sorted ascending, take units, each up to its own stock.
                    sugeridoProveedor = _detalle.ComprasProveedor.FindAll(Function(i) i.PrecioNeto > 0).OrderBy(Function(p) p.PrecioNeto).ToList
                    For Each proveedorSugerido In sugeridoProveedor
                        proveedorSugerido.Dias = _detalle.Dias
                        ' For example, with 30 units to place and lines of stock 20 and 15 in
                        ' price order, the first gets 20, the second gets 10, and the loop ends.
                        If _auxCantidad <= proveedorSugerido.InventarioExistencia Then ' validar si la cantidad entra de completo, sino dejar existencia y seguir sugiriendo en otros proveedores
                            proveedorSugerido.CantidadSolicitada = _auxCantidad
                            proveedorSugerido.Sugerido = _auxCantidad
                            _auxCantidad = 0
                        Else
                            proveedorSugerido.CantidadSolicitada = proveedorSugerido.InventarioExistencia
                            proveedorSugerido.Sugerido = proveedorSugerido.InventarioExistencia
                            _auxCantidad -= proveedorSugerido.InventarioExistencia
                        End If

                        If _auxCantidad = 0 Then
                            Exit For
                        End If
                    Next
                Else
                    ' With no stock on any line, the first line receives the whole amount. The
                    ' other lines are not reset here, so they keep their current values.
                    _detalle.ComprasProveedor(0).CantidadSolicitada = _auxCantidad
                    _detalle.ComprasProveedor(0).Sugerido = _auxCantidad
                End If

            End If
            ' The requested quantity follows the distribution, for example 35 when only 35 of 40
            ' units found stock.
            _detalle.CantidadSolicitada = _detalle.ObtenerTotalCantidadDeComprasProveedor
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Realiza la actualización de un renglón del detalle de la orden
    ''' </summary>
    ''' <param name="_detalle">
    ''' Renglón del detalle de la orden
    ''' </param>
    ''' <param name="_tipo">
    ''' Tipo de orden que se va a sugerir
    ''' </param>
    ''' <remarks></remarks>
    Public Sub ActualizarDetalle(ByRef _detalle As EntidadNegocio.MMS.OrdenCompraDet,
                                 ByVal _tipo As EntidadNegocio.General.EnumTipos.TipoOrden,
                                 Optional _idProveedor As EntidadNegocio.MMS.InventarioProveedor = Nothing)
        Try
            Dim r As New EntidadNegocio.MMS.OrdenCompraDet
            ' Asks the data layer for a new suggestion for this one product, using the detail's
            ' own days and sales-average days. Only the product's inventory quantity is copied
            ' back. The redistribution that follows works from the detail's existing requested
            ' quantity and the optional supplier and branch.
            r = _adOrden.ObtenerSugerido(_tipo, _detalle.Dias, _detalle.DiasPromedioventas, _detalle.Producto.Id)
            _detalle.Producto.Inventario.Cantidad = r.Producto.Inventario.Cantidad
            DistribuirCantidadSolicitada(_detalle, _idProveedor)
        Catch ex As Exception
            Throw
        End Try
    End Sub


    ''' <summary>
    ''' Llena las tablas con las entidades necesarias para realizar la sugerencia
    ''' </summary>
    ''' <param name="_tipo">
    ''' Tipo de orden
    ''' </param>
    ''' <param name="idProducto">
    ''' Codigo del producto a sugerir. Si el codigo es igual a 0 calcula todos los productos que cumplan las condiciones parametrizadas
    ''' </param>
    ''' <remarks></remarks>
    Private Sub CargarInformacionEnDatatables(ByVal _tipo As EntidadNegocio.General.EnumTipos.TipoOrden,
                                              ByVal diasSugerido As Integer,
                                              ByVal diasPromedioVentas As Integer,
                                              ByVal idProducto As Integer)
        ' The product and supplier data objects are local to this call, while the results are
        ' stored in the shared table fields.
        Dim _adProducto As New Dato.MMS.AdProducto
        Dim _adProveedor As New Dato.MMS.AdProveedor

        Try
            ' The fields are replaced so that tables from a previous load are never mixed in. A
            ' new DataSet is required because adding the same relation names to the old one would
            ' fail as duplicates.
            _tProductos = New DataTable
            _tInventario = New DataTable
            _tProveedores = New DataTable
            _tDesc = New DataTable
            _tSedes = New DataTable
            _tAtributos = New DataTable
            _dataSet = New DataSet

            ' An idProducto of 0 loads every product that the data layer selects for this order
            ' type and these day ranges. Any other value loads that product only.
            _tProductos = _adOrden.ObtenerSugerido_table(_tipo, diasSugerido, diasPromedioVentas, idProducto)
            ' Returning here leaves _dataSet with no tables. Callers check Tables.Count > 0 to
            ' detect that nothing was suggested.
            If _tProductos.Rows.Count = 0 Then
                Exit Sub
            End If
            ' Supplier links, inventory and discounts are all queried with the same product-id
            ' XML, which is rebuilt for each call from _tProductos.
            _tProveedores = _adProducto.ObtenerProveedoresAsociados(ObtenerIdProductos(_tProductos))
            _tInventario = _adOrden.ObtenerInventario(ObtenerIdProductos(_tProductos))
            _tDesc = _adOrden.ObtenerDctoInventario(ObtenerIdProductos(_tProductos))
            ' Branches and attributes are keyed by the suppliers just loaded, so the supplier
            ' table must be filled before these two queries.
            _tSedes = _adProveedor.ObtenerSedes_table(ObtenerIdProveedores(_tProveedores))
            _tAtributos = _adProveedor.ObtenerAtributos_table(ObtenerIdProveedores(_tProveedores))

            ' All six tables must be in the same data set before any relation between them can be
            ' created.
            _dataSet.Tables.Add(_tProductos)
            _dataSet.Tables.Add(_tProveedores)
            _dataSet.Tables.Add(_tInventario)
            _dataSet.Tables.Add(_tDesc)
            _dataSet.Tables.Add(_tSedes)
            _dataSet.Tables.Add(_tAtributos)

            ' Product to supplier links on IPRODUCTO. Passing False for constraints means the
            ' parent column need not be unique and child rows without a parent are allowed;
            ' GetChildRows still works.
            Dim _relationProducto_Proveedor As New DataRelation("PRODUCTOPROVEEDOR",
                                                                New DataColumn() {_dataSet.Tables("PRODUCTOS").Columns("IPRODUCTO")},
                                                                New DataColumn() {_dataSet.Tables("PROVEEDORES").Columns("IPRODUCTO")}, False)
            _dataSet.Relations.Add(_relationProducto_Proveedor)


            ' Named PROVEEDORDESCUENTO, this relation links each INVENTARIO row to the DESCUENTOS
            ' rows with the same supplier and the same product. ObtenerInventario follows it by
            ' that name to attach discounts to a supplier inventory line.
            Dim _relationProveedor_Inventario As New DataRelation("PROVEEDORDESCUENTO",
                                                                  New DataColumn() {_dataSet.Tables("INVENTARIO").Columns("IPROVEEDOR"),
                                                                  _dataSet.Tables("INVENTARIO").Columns("IPRODUCTO")},
                                                                  New DataColumn() {_dataSet.Tables("DESCUENTOS").Columns("IPROVEEDOR"),
                                                                  _dataSet.Tables("DESCUENTOS").Columns("IPRODUCTO")}, False)
            _dataSet.Relations.Add(_relationProveedor_Inventario)

            ' Product to supplier inventory on IPRODUCTO. Each child row becomes one
            ' InventarioProveedor line of the product's detail.
            Dim _relationProducto_visor As New DataRelation("PRODUCTOINVENTARIO",
                                                            New DataColumn() {_dataSet.Tables("PRODUCTOS").Columns("IPRODUCTO")},
                                                            New DataColumn() {_dataSet.Tables("INVENTARIO").Columns("IPRODUCTO")}, False)
            _dataSet.Relations.Add(_relationProducto_visor)

            ' Supplier links to branches on IPROVEEDOR. A supplier linked to several products
            ' appears in several PROVEEDORES rows, and each of those rows reaches the same branch
            ' rows.
            Dim _relationProveedor_Sede As New DataRelation("PROVEEDORSEDE",
                                                            New DataColumn() {_dataSet.Tables("PROVEEDORES").Columns("IPROVEEDOR")},
                                                            New DataColumn() {_dataSet.Tables("SEDES").Columns("IPROVEEDOR")}, False)
            _dataSet.Relations.Add(_relationProveedor_Sede)


            ' Supplier links to supplier attributes on IPROVEEDOR, with the same many-to-many
            ' behavior as the branch relation.
            Dim _relationProveedor_Atributo As New DataRelation("PROVEEDORATRIBUTO",
                                                            New DataColumn() {_dataSet.Tables("PROVEEDORES").Columns("IPROVEEDOR")},
                                                            New DataColumn() {_dataSet.Tables("ATRIBUTOS").Columns("IPROVEEDOR")}, False)
            _dataSet.Relations.Add(_relationProveedor_Atributo)


        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' Llena las tablas con las entidades necesarias para realizar la sugerencia
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub CargarInformacionEnDatatablesProveedorSedes()
        Dim _adProducto As New Dato.MMS.AdProducto
        Dim _adProveedor As New Dato.MMS.AdProveedor

        Try
            _tProveedores = New DataTable
            _tSedes = New DataTable
            _dataSetProveedorSedes = New DataSet


            ' Reads _tProductos from the last CargarInformacionEnDatatables, so the result depends
            ' on the products of the latest load. It also replaces the _tProveedores and _tSedes
            ' fields, while _dataSet keeps its own earlier tables.
            _tProveedores = _adProducto.ObtenerProveedoresAsociados(ObtenerIdProductos(_tProductos))
            _tSedes = _adProveedor.ObtenerSedes_table(ObtenerIdProveedores(_tProveedores))

            ' Fresh tables from the data layer go into a fresh data set, which avoids clashing
            ' with relations of a previous call.
            _dataSetProveedorSedes.Tables.Add(_tProveedores)
            _dataSetProveedorSedes.Tables.Add(_tSedes)

            ' Same supplier-to-branch join as in the main data set, without constraints, so
            ' repeated supplier Ids are allowed.
            Dim _relationProveedor_SedeCheck As New DataRelation("PROVEEDORSEDE",
                                                            New DataColumn() {_dataSetProveedorSedes.Tables("PROVEEDORES").Columns("IPROVEEDOR")},
                                                            New DataColumn() {_dataSetProveedorSedes.Tables("SEDES").Columns("IPROVEEDOR")}, False)
            _dataSetProveedorSedes.Relations.Add(_relationProveedor_SedeCheck)

        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' Agrega un producto al detalle de la orden
    ''' </summary>
    ''' <param name="idProducto">
    ''' Identificador del producto que se va a sugerir
    ''' </param>
    ''' <param name="_tipo">
    ''' Tipo de orden
    ''' </param>
    ''' <param name="diasSugerido">
    ''' Días de punto de reorden
    ''' </param>
    ''' <param name="diasPromedioVentas">
    ''' Días de promedio de ventas
    ''' </param>
    ''' <param name="_detalleOrden">
    ''' Lista del detalle de la orden
    ''' </param>
    ''' <remarks></remarks>
    Public Sub AgregarProductoAlDetalle(ByVal idProducto As Integer, ByVal _tipo As EntidadNegocio.General.EnumTipos.TipoOrden,
                                        ByVal diasSugerido As Integer, ByVal diasPromedioVentas As Integer,
                                        ByRef _detalleOrden As List(Of EntidadNegocio.MMS.OrdenCompraDet))
        Try
            ' A product already present in the detail list is ignored without any message, so
            ' calling this twice for the same product adds it once.
            If Not _detalleOrden.Exists(Function(d) d.Producto.Id = idProducto) Then

                ' Loads data for just this product, which replaces all shared tables from any
                ' previous load.
                CargarInformacionEnDatatables(_tipo, diasSugerido, diasPromedioVentas, idProducto)

                Dim item As EntidadNegocio.MMS.OrdenCompraDet
                ' Zero tables means the data layer returned no product row, and nothing is added.
                If _dataSet.Tables.Count > 0 Then
                    For Each r As DataRow In _dataSet.Tables("PRODUCTOS").Rows
                        item = New EntidadNegocio.MMS.OrdenCompraDet
                        ' CargarItemDetalleOrden must run before DistribuirCantidadSugerida,
                        ' because it fills the suggested and in-transit quantities the
                        ' distribution reads.
                        CargarItemDetalleOrden(item, r, diasSugerido)
                        item.Producto.Proveedores = ObtenerProveedores(r.GetChildRows("PRODUCTOPROVEEDOR"))
                        ' Takes every supplier inventory line of the product, with no supplier or
                        ' branch filter.
                        item.ComprasProveedor = ObtenerInventario(r.GetChildRows("PRODUCTOINVENTARIO"))
                        DistribuirCantidadSugerida(item)

                        _detalleOrden.Add(item)
                    Next
                End If
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Returns one entry per branch of each supplier linked to the products of the last suggestion
    ''' load. Only the supplier and branch fields are filled. A supplier linked to two products
    ''' contributes its branches twice.
    ''' </summary>
    Public Function ObtenerProveedorSedes() As List(Of EntidadNegocio.MMS.InventarioProveedor)

        Try
            Dim _itemInventroProveedor As New List(Of EntidadNegocio.MMS.InventarioProveedor)

            CargarInformacionEnDatatablesProveedorSedes()

            ' The new data set always holds two tables after a successful load, so this check only
            ' guards the loop.
            If _dataSetProveedorSedes.Tables.Count > 0 Then
                For Each r As DataRow In _dataSetProveedorSedes.Tables("PROVEEDORES").Rows
                    _itemInventroProveedor.AddRange(ObtenerInventarioProductoSede(r.GetChildRows("PROVEEDORSEDE")))
                Next
            End If

            Return _itemInventroProveedor

        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Agrega un producto al detalle de la orden
    ''' </summary>
    ''' <param name="idProducto">
    ''' Identificador del producto que se va a sugerir
    ''' </param>
    ''' <param name="_tipo">
    ''' Tipo de orden
    ''' </param>
    ''' <param name="diasSugerido">
    ''' Días de punto de reorden
    ''' </param>
    ''' <param name="diasPromedioVentas">
    ''' Días de promedio de ventas
    ''' </param>
    ''' <param name="_orden">
    ''' Lista del detalle de la orden
    ''' </param>
    ''' <remarks></remarks>
    Public Sub AgregarProductoAlDetalle(ByVal idProducto As Integer, ByVal _tipo As EntidadNegocio.General.EnumTipos.TipoOrden,
                                        ByVal diasSugerido As Integer, ByVal diasPromedioVentas As Integer,
                                        ByRef _orden As EntidadNegocio.MMS.OrdenCompraCab)
        Try
            Dim _proveedor As Integer = 0
            Dim _sede As Integer = 0
            ' The order's supplier and branch limit which inventory lines the new detail may have.
            _proveedor = _orden.ProveedorID
            _sede = _orden.SedeId


            ' A product already on the order is skipped without any message.
            If Not _orden.DetalleOrden.Exists(Function(d) d.Producto.Id = idProducto) Then

                CargarInformacionEnDatatables(_tipo, diasSugerido, diasPromedioVentas, idProducto)

                Dim item As EntidadNegocio.MMS.OrdenCompraDet
                If _dataSet.Tables.Count > 0 Then
                    For Each r As DataRow In _dataSet.Tables("PRODUCTOS").Rows
                        item = New EntidadNegocio.MMS.OrdenCompraDet
                        CargarItemDetalleOrden(item, r, diasSugerido)
                        item.Producto.Proveedores = ObtenerProveedores(r.GetChildRows("PRODUCTOPROVEEDOR"))
                        ' Only inventory rows whose supplier and branch both equal the order's are
                        ' kept.
                        item.ComprasProveedor = ObtenerInventario(r.GetChildRows("PRODUCTOINVENTARIO"), _proveedor, _sede)

                        ' If the product has no line for the order's supplier and branch, an
                        ' exception is thrown. Items added from earlier rows in this loop stay on
                        ' the order, and the message reaches the caller unchanged through the
                        ' rethrow.
                        If item.ComprasProveedor.Count > 0 Then
                            DistribuirCantidadSugerida(item)

                            _orden.DetalleOrden.Add(item)
                        Else
                            Throw New Exception("No existen proveedores configurados validos para el producto, que se permitan en la orden")
                        End If
                    Next
                End If
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Sub CargarItemDetalleOrden(ByRef _itemOrdenCompraDet As EntidadNegocio.MMS.OrdenCompraDet, r As DataRow, diasSugerido As Integer)
        ' Every column read below must exist in the PRODUCTOS table. Values assigned to numeric,
        ' date or boolean properties must not be DBNull, or the implicit conversion throws.
        _itemOrdenCompraDet.Producto = New EntidadNegocio.MMS.Producto
        _itemOrdenCompraDet.Producto.Id = r.Item("IPRODUCTO")
        _itemOrdenCompraDet.Producto.Codigo = r.Item("VREFERENCIA")
        _itemOrdenCompraDet.Producto.Descripcion = r.Item("VDESCRIPCION")
        _itemOrdenCompraDet.Producto.CodigoBarras = r.Item("VCODBARRA")
        _itemOrdenCompraDet.Producto.FechaModificacion = r.Item("DACTREG")
        _itemOrdenCompraDet.Producto.Inventario = New EntidadNegocio.MMS.Inventario
        _itemOrdenCompraDet.Producto.Inventario.Cantidad = r.Item("ICANTIDAD")
        _itemOrdenCompraDet.Producto.Inventario.StockMinimo = r.Item("ISTOCKMIN")
        _itemOrdenCompraDet.Producto.Inventario.StockMaximo = r.Item("ISTOCKMAX")
        _itemOrdenCompraDet.Producto.Inventario.UnidadManejo = r.Item("IUNIDADMANEJO")
        _itemOrdenCompraDet.Producto.Inventario.TipoFalla = r.Item("TFALLA")
        _itemOrdenCompraDet.Producto.Inventario.TipoReposicion = r.Item("TREPOSICION")
        _itemOrdenCompraDet.Producto.Fabricante = New EntidadNegocio.MMS.Fabricante
        _itemOrdenCompraDet.Producto.Fabricante.Id = r.Item("IFABRICANTE")
        _itemOrdenCompraDet.Producto.Fabricante.Descripcion = r.Item("FABRICANTE")
        _itemOrdenCompraDet.Producto.Presentacion = New EntidadNegocio.MMS.Presentacion
        _itemOrdenCompraDet.Producto.Presentacion.IDPresentacion = r.Item("IPRESENTACION")
        _itemOrdenCompraDet.Producto.Presentacion.Descripcion = r.Item("PRESENTACION")
        _itemOrdenCompraDet.Producto.PrincipioActivo = New EntidadNegocio.MMS.PrincipioActivo
        _itemOrdenCompraDet.Producto.PrincipioActivo.IdPrincipio = r.Item("IPRINCIPIOACTIVO")
        _itemOrdenCompraDet.Producto.PrincipioActivo.Descripcion = r.Item("PRINCIPIOACTIVO")
        _itemOrdenCompraDet.Producto.Tipo = New EntidadNegocio.MMS.TipoProducto
        _itemOrdenCompraDet.Producto.Tipo.Id = r.Item("ITIPO")
        _itemOrdenCompraDet.Producto.Tipo.Descripcion = r.Item("TIPO")
        _itemOrdenCompraDet.EsNuevo = r.Item("bproductonuevo")
        ' A new product controller is created for each row to fetch that product's attributes,
        ' which adds one lookup per product.
        _ctrlProducto = New CtrlProducto
        _itemOrdenCompraDet.Producto.Atributos = _ctrlProducto.ObtenerAtributos(r.Item("IPRODUCTO"))
        _ctrlProducto = Nothing
        ' The suggested and in-transit quantities set here are the inputs of
        ' DistribuirCantidadSugerida. For example, ISUGERIDO 50 and ICANTIDADTRANSITO 20 lead to
        ' 30 units being distributed.
        _itemOrdenCompraDet.CantidadSugerida = r.Item("ISUGERIDO")
        _itemOrdenCompraDet.CantidadTransito = r.Item("ICANTIDADTRANSITO")
        ' Dias is the reorder-point days passed by the caller, not a value from the row; the
        ' distribution later copies it to each supplier line it fills.
        _itemOrdenCompraDet.Dias = diasSugerido
    End Sub

    ''' <summary>
    ''' Maps PRODUCTOPROVEEDOR child rows to suppliers marked active. Branches and attributes come
    ''' from the same row's relations, so the rows must belong to _dataSet.
    ''' </summary>
    Private Function ObtenerProveedores(ByVal rows() As DataRow) As List(Of EntidadNegocio.MMS.Proveedor)
        Dim _itemProveedor As List(Of EntidadNegocio.MMS.Proveedor) = New List(Of EntidadNegocio.MMS.Proveedor)
        Dim proveedor As EntidadNegocio.MMS.Proveedor

        For Each r As DataRow In rows
            proveedor = New EntidadNegocio.MMS.Proveedor
            proveedor.Id = r.Item("IPROVEEDOR")
            proveedor.Descripcion = r.Item("PROVEEDOR")
            proveedor.ProductoAsociado = New EntidadNegocio.MMS.Producto
            proveedor.ProductoAsociado.Id = r.Item("IPRODUCTO")
            proveedor.ProductoAsociado.Referencia = New EntidadNegocio.General.Referencia
            proveedor.ProductoAsociado.Referencia.Descripcion = r.Item("CONEXIONPRODUCTO")
            proveedor.Estatus = EntidadNegocio.General.EnumEstatus.Registro.Activo
            ' Branches and attributes are read per supplier row, so the same supplier under two
            ' products gets two separate, equal lists.
            proveedor.Sedes = ObtenerSedes(r.GetChildRows("PROVEEDORSEDE"))
            proveedor.Atributos = ObtenerAtributos(r.GetChildRows("PROVEEDORATRIBUTO"))
            _itemProveedor.Add(proveedor)
        Next
        Return _itemProveedor
    End Function
    ''' <summary>
    ''' Each branch carries its supplier's Id and name in Referencia, so a branch still shows which
    ''' supplier it belongs to when taken out of the list.
    ''' </summary>
    Private Function ObtenerSedes(ByVal rows() As DataRow) As List(Of EntidadNegocio.CMS.Sucursal)
        Dim _itemSede As List(Of EntidadNegocio.CMS.Sucursal) = New List(Of EntidadNegocio.CMS.Sucursal)
        Dim sede As EntidadNegocio.CMS.Sucursal

        For Each r As DataRow In rows
            sede = New EntidadNegocio.CMS.Sucursal
            sede.Id = r.Item("ISEDE")
            sede.Codigo = r.Item("CONEXIONSEDE")
            sede.Descripcion = r.Item("SEDE")
            sede.Direccion = r.Item("VDIRECCION")
            sede.Referencia = New EntidadNegocio.General.Referencia
            sede.Referencia.Id = r.Item("IPROVEEDOR")
            sede.Referencia.Descripcion = r.Item("PROVEEDOR")
            _itemSede.Add(sede)
        Next
        Return _itemSede
    End Function

    ''' <summary>
    ''' Builds supplier attributes with the owning supplier in Referencia, marking every attribute
    ''' as active.
    ''' </summary>
    Private Function ObtenerAtributos(ByVal rows() As DataRow) As List(Of EntidadNegocio.General.Atributo)
        Dim _itemAtributo As List(Of EntidadNegocio.General.Atributo) = New List(Of EntidadNegocio.General.Atributo)
        Dim atributo As EntidadNegocio.General.Atributo

        For Each r As DataRow In rows
            atributo = New EntidadNegocio.General.Atributo
            atributo.Referencia = New EntidadNegocio.General.Referencia
            atributo.Referencia.Id = r.Item("IPROVEEDOR")
            atributo.Referencia.Descripcion = r.Item("PROVEEDOR")
            atributo.Id = r.Item("IATRIBUTO")
            atributo.Atributo = r.Item("VREFERENCIA")
            atributo.Descripcion = r.Item("VATRIBUTO")
            ' The one-letter type code selects the data type. Any other letter, or an empty value,
            ' leaves TipoDato at its default.
            Select Case r.Item("VTIPODATO")
                Case "I"
                    atributo.TipoDato = EntidadNegocio.General.EnumTipos.TipoDato.Entero
                Case "V"
                    atributo.TipoDato = EntidadNegocio.General.EnumTipos.TipoDato.Varchar
                Case "B"
                    atributo.TipoDato = EntidadNegocio.General.EnumTipos.TipoDato.Booleano
                Case "N"
                    atributo.TipoDato = EntidadNegocio.General.EnumTipos.TipoDato.Numero
                Case "T"
                    atributo.TipoDato = EntidadNegocio.General.EnumTipos.TipoDato.Texto
            End Select
            atributo.Valor = r.Item("VVALOR")

            atributo.Asociado = r.Item("ASOCIADO")
            atributo.Estatus = EntidadNegocio.General.EnumEstatus.Registro.Activo
            _itemAtributo.Add(atributo)
        Next
        Return _itemAtributo
    End Function

    ''' <summary>
    ''' Maps discount rows as package discounts. The value comes from NDESCUENTOEMPAQUE, and
    ''' EsGlobal is not set.
    ''' </summary>
    Private Function ObtenerEmpaques(ByVal rows() As DataRow) As List(Of EntidadNegocio.MMS.DescuentoProveedor)
        Dim _itemDescuentos As List(Of EntidadNegocio.MMS.DescuentoProveedor) = New List(Of EntidadNegocio.MMS.DescuentoProveedor)
        Dim descuento As EntidadNegocio.MMS.DescuentoProveedor


        For Each r As DataRow In rows
            descuento = New EntidadNegocio.MMS.DescuentoProveedor
            descuento.Id = r.Item("IDESCUENTO")
            descuento.Descripcion = r.Item("VDESCUENTO")
            descuento.UnidadEmpaque = r.Item("IEMPAQUE")
            descuento.Valor = r.Item("NDESCUENTOEMPAQUE")
            descuento.EsLineal = r.Item("BLINEAL")
            descuento.Proveedor = New EntidadNegocio.MMS.Proveedor
            descuento.Proveedor.Id = r.Item("IPROVEEDOR")
            descuento.Proveedor.Descripcion = r.Item("PROVEEDOR")
            descuento.Proveedor.ProductoAsociado = New EntidadNegocio.MMS.Producto
            descuento.Proveedor.ProductoAsociado.Referencia = New EntidadNegocio.General.Referencia
            descuento.Proveedor.ProductoAsociado.Referencia.Descripcion = r.Item("CONEXIONPRODUCTO")
            descuento.Producto = New EntidadNegocio.MMS.Producto
            descuento.Producto.Id = r.Item("IPRODUCTO")
            _itemDescuentos.Add(descuento)
        Next
        Return _itemDescuentos
    End Function

    ''' <summary>
    ''' Maps PROVEEDORDESCUENTO child rows of one inventory line. Each discount keeps the supplier,
    ''' product and supplier product reference it applies to.
    ''' </summary>
    Private Function ObtenerDescuentos(ByVal rows() As DataRow) As List(Of EntidadNegocio.MMS.DescuentoProveedor)
        Dim _itemDescuentos As List(Of EntidadNegocio.MMS.DescuentoProveedor) = New List(Of EntidadNegocio.MMS.DescuentoProveedor)
        Dim descuento As EntidadNegocio.MMS.DescuentoProveedor


        For Each r As DataRow In rows
            descuento = New EntidadNegocio.MMS.DescuentoProveedor
            descuento.Id = r.Item("IDESCUENTO")
            descuento.Descripcion = r.Item("VDESCUENTO")
            descuento.UnidadEmpaque = 0
            ' The discount value comes from NDESCUENTO, and the package unit from IEMPAQUE. The
            ' XML for saved discounts later keeps only discounts whose Valor is above 0.
            descuento.Valor = r.Item("NDESCUENTO")
            descuento.UnidadEmpaque = r.Item("IEMPAQUE")
            descuento.EsLineal = r.Item("BLINEAL")
            descuento.EsGlobal = r.Item("BGLOBAL")
            descuento.Proveedor = New EntidadNegocio.MMS.Proveedor
            descuento.Proveedor.Id = r.Item("IPROVEEDOR")
            descuento.Proveedor.Descripcion = r.Item("PROVEEDOR")
            descuento.Proveedor.ProductoAsociado = New EntidadNegocio.MMS.Producto
            descuento.Proveedor.ProductoAsociado.Referencia = New EntidadNegocio.General.Referencia
            descuento.Proveedor.ProductoAsociado.Referencia.Descripcion = r.Item("CONEXIONPRODUCTO")
            descuento.Producto = New EntidadNegocio.MMS.Producto
            descuento.Producto.Id = r.Item("IPRODUCTO")
            _itemDescuentos.Add(descuento)
        Next
        Return _itemDescuentos
    End Function

    ''' <summary>
    ''' Obtiene un listado de inventarios que entran pro parámetro y se transforma en entidades de negocio
    ''' </summary>
    ''' <param name="rows">
    ''' Datatable que se va a transformar
    ''' </param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function ObtenerInventario(ByVal rows() As DataRow) As List(Of EntidadNegocio.MMS.InventarioProveedor)
        ' One InventarioProveedor per INVENTARIO child row of a product, with no filter, so a
        ' product can have lines for several suppliers and branches.
        Dim _itemInventroProveedor As List(Of EntidadNegocio.MMS.InventarioProveedor) = New List(Of EntidadNegocio.MMS.InventarioProveedor)
        Dim inventarioProveedor As EntidadNegocio.MMS.InventarioProveedor
        For Each r As DataRow In rows
            inventarioProveedor = New EntidadNegocio.MMS.InventarioProveedor
            inventarioProveedor.Proveedor = New EntidadNegocio.MMS.Proveedor
            inventarioProveedor.Proveedor.Id = r.Item("IPROVEEDOR")
            inventarioProveedor.Proveedor.Descripcion = r.Item("PROVEEDOR")
            inventarioProveedor.Proveedor.ProductoAsociado = New EntidadNegocio.MMS.Producto
            inventarioProveedor.Proveedor.ProductoAsociado.Referencia = New EntidadNegocio.General.Referencia
            inventarioProveedor.Proveedor.ProductoAsociado.Referencia.Descripcion = r.Item("CONEXIONPRODUCTO")
            inventarioProveedor.Sede = New EntidadNegocio.CMS.Sucursal
            inventarioProveedor.Sede.Id = r.Item("ISEDE")
            inventarioProveedor.Sede.Descripcion = r.Item("SEDE")
            inventarioProveedor.Producto = New EntidadNegocio.MMS.Producto
            inventarioProveedor.Producto.Id = r.Item("IPRODUCTO")
            inventarioProveedor.Inventario = New EntidadNegocio.MMS.Inventario
            inventarioProveedor.Inventario.Cantidad = r.Item("ICANTIDAD")
            inventarioProveedor.Inventario.Precio = r.Item("NPRECIOBRUTO")
            ' Discounts are the DESCUENTOS rows with the same supplier and product as this
            ' inventory row. They must be attached before the net prices are computed from them.
            inventarioProveedor.Descuentos = ObtenerDescuentos(r.GetChildRows("PROVEEDORDESCUENTO"))
            ' The net price is computed by the entity from the gross price and the discounts. The
            ' distribution sorts by it, and lines whose net price is 0 never receive units in the
            ' cheapest-first fill.
            inventarioProveedor.PrecioNeto = inventarioProveedor.CalcularNetoSinEmpaque(inventarioProveedor.Inventario.Precio, inventarioProveedor.Descuentos)
            ' The package net price is derived from the net price just computed, so the two calls
            ' must stay in this order.
            inventarioProveedor.PrecioNetoEmpaque = inventarioProveedor.CalcularNetoConEmpaque(inventarioProveedor.PrecioNeto, inventarioProveedor.Descuentos)
            _itemInventroProveedor.Add(inventarioProveedor)
        Next
        Return _itemInventroProveedor
    End Function

    ''' <summary>
    ''' Obtiene un listado de inventarios que entran pro parámetro y se transforma en entidades de negocio
    ''' </summary>
    ''' <param name="rows">
    ''' Datatable que se va a transformar
    ''' </param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function ObtenerInventario(ByVal rows() As DataRow, idProveedor As Integer, idSede As Integer) As List(Of EntidadNegocio.MMS.InventarioProveedor)
        Dim _itemInventroProveedor As List(Of EntidadNegocio.MMS.InventarioProveedor) = New List(Of EntidadNegocio.MMS.InventarioProveedor)
        Dim inventarioProveedor As EntidadNegocio.MMS.InventarioProveedor
        For Each r As DataRow In rows
            ' Keeps a row only when both its supplier and its branch equal the requested ones. The
            ' Object column values are compared as numbers through late binding.
            If r.Item("IPROVEEDOR") = idProveedor And r.Item("ISEDE") = idSede Then
                inventarioProveedor = New EntidadNegocio.MMS.InventarioProveedor
                inventarioProveedor.Proveedor = New EntidadNegocio.MMS.Proveedor
                inventarioProveedor.Proveedor.Id = r.Item("IPROVEEDOR")
                inventarioProveedor.Proveedor.Descripcion = r.Item("PROVEEDOR")
                inventarioProveedor.Proveedor.ProductoAsociado = New EntidadNegocio.MMS.Producto
                inventarioProveedor.Proveedor.ProductoAsociado.Referencia = New EntidadNegocio.General.Referencia
                inventarioProveedor.Proveedor.ProductoAsociado.Referencia.Descripcion = r.Item("CONEXIONPRODUCTO")
                inventarioProveedor.Sede = New EntidadNegocio.CMS.Sucursal
                inventarioProveedor.Sede.Id = r.Item("ISEDE")
                inventarioProveedor.Sede.Descripcion = r.Item("SEDE")
                inventarioProveedor.Producto = New EntidadNegocio.MMS.Producto
                inventarioProveedor.Producto.Id = r.Item("IPRODUCTO")
                inventarioProveedor.Inventario = New EntidadNegocio.MMS.Inventario
                inventarioProveedor.Inventario.Cantidad = r.Item("ICANTIDAD")
                inventarioProveedor.Inventario.Precio = r.Item("NPRECIOBRUTO")
                inventarioProveedor.Descuentos = ObtenerDescuentos(r.GetChildRows("PROVEEDORDESCUENTO"))
                inventarioProveedor.PrecioNeto = inventarioProveedor.CalcularNetoSinEmpaque(inventarioProveedor.Inventario.Precio, inventarioProveedor.Descuentos)
                inventarioProveedor.PrecioNetoEmpaque = inventarioProveedor.CalcularNetoConEmpaque(inventarioProveedor.PrecioNeto, inventarioProveedor.Descuentos)
                _itemInventroProveedor.Add(inventarioProveedor)
            End If

        Next
        Return _itemInventroProveedor
    End Function

    ''' <summary>
    ''' Builds supplier-and-branch pairs only, leaving product, inventory, prices and discounts
    ''' unset, and gives the product reference an empty description.
    ''' </summary>
    Private Function ObtenerInventarioProductoSede(ByVal rows() As DataRow) As List(Of EntidadNegocio.MMS.InventarioProveedor)
        Dim _itemInventroProveedorSede As List(Of EntidadNegocio.MMS.InventarioProveedor) = New List(Of EntidadNegocio.MMS.InventarioProveedor)
        Dim inventarioProveedor As EntidadNegocio.MMS.InventarioProveedor

        For Each r As DataRow In rows
            inventarioProveedor = New EntidadNegocio.MMS.InventarioProveedor
            inventarioProveedor.Proveedor = New EntidadNegocio.MMS.Proveedor
            inventarioProveedor.Proveedor.Id = r.Item("IPROVEEDOR")
            inventarioProveedor.Proveedor.Descripcion = r.Item("PROVEEDOR")
            inventarioProveedor.Proveedor.ProductoAsociado = New EntidadNegocio.MMS.Producto
            inventarioProveedor.Proveedor.ProductoAsociado.Referencia = New EntidadNegocio.General.Referencia
            inventarioProveedor.Proveedor.ProductoAsociado.Referencia.Descripcion = String.Empty
            inventarioProveedor.Sede = New EntidadNegocio.CMS.Sucursal
            inventarioProveedor.Sede.Id = r.Item("ISEDE")
            inventarioProveedor.Sede.Descripcion = r.Item("SEDE")
            _itemInventroProveedorSede.Add(inventarioProveedor)
        Next

        Return _itemInventroProveedorSede
    End Function

    ''' <summary>
    ''' Obtiene el sugerido de un listado de productos con respecto a uns serie de parámetros
    ''' </summary>
    ''' <param name="_tipo">
    ''' Tipo de orden
    ''' </param>
    ''' <param name="diasSugerido">
    ''' Punto de reorden en días
    ''' </param>
    ''' <param name="diasPromedioVentas">
    ''' Promedio de veta en días para calcular el consumo
    ''' </param>
    ''' <returns>
    ''' Detalle de la orden
    ''' </returns>
    ''' <remarks></remarks>
    Public Function ObtenerSugerido(ByVal _tipo As EntidadNegocio.General.EnumTipos.TipoOrden,
                                    ByVal diasSugerido As Integer,
                                    ByVal diasPromedioVentas As Integer) As List(Of EntidadNegocio.MMS.OrdenCompraDet)
        Dim _detalleOrden As List(Of EntidadNegocio.MMS.OrdenCompraDet)
        Dim _itemDetalleOrden As EntidadNegocio.MMS.OrdenCompraDet
        Try
            RaiseEvent _inicioEspera("Por favor espere...", "Cargando información...")

            _detalleOrden = New List(Of EntidadNegocio.MMS.OrdenCompraDet)

            ' Loads every product that qualifies for this order type and these day ranges,
            ' replacing the shared tables.
            CargarInformacionEnDatatables(_tipo, diasSugerido, diasPromedioVentas, 0)

            If _dataSet.Tables.Count > 0 Then
                For Each r As DataRow In _dataSet.Tables("PRODUCTOS").Rows
                    _itemDetalleOrden = New EntidadNegocio.MMS.OrdenCompraDet
                    ' Supplier lines are built first, so a product without any inventory row is
                    ' skipped before its attributes are fetched.
                    _itemDetalleOrden.ComprasProveedor = ObtenerInventario(r.GetChildRows("PRODUCTOINVENTARIO"))
                    If _itemDetalleOrden.ComprasProveedor.Count > 0 Then
                        CargarItemDetalleOrden(_itemDetalleOrden, r, diasSugerido)
                        _itemDetalleOrden.Producto.Proveedores = ObtenerProveedores(r.GetChildRows("PRODUCTOPROVEEDOR"))
                        DistribuirCantidadSugerida(_itemDetalleOrden)
                        _detalleOrden.Add(_itemDetalleOrden)
                    End If
                Next
            End If
            ' The wait message is closed on both the success path and the error path.
            RaiseEvent _finEspera()
            Return _detalleOrden
        Catch ex As Exception
            RaiseEvent _finEspera()
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Obtiene el sugerido de un listado de productos con respecto a uns serie de parámetros
    ''' </summary>
    ''' <param name="_tipo">
    ''' Tipo de orden
    ''' </param>
    ''' <param name="diasSugerido">
    ''' Punto de reorden en días
    ''' </param>
    ''' <param name="diasPromedioVentas">
    ''' Promedio de veta en días para calcular el consumo
    ''' </param>
    ''' <returns>
    ''' Detalle de la orden
    ''' </returns>
    ''' <remarks></remarks>
    Public Function ObtenerSugerido(ByVal _tipo As EntidadNegocio.General.EnumTipos.TipoOrden,
                                    ByVal diasSugerido As Integer,
                                    ByVal diasPromedioVentas As Integer,
                                    ByVal _orden As EntidadNegocio.MMS.OrdenCompraCab) As List(Of EntidadNegocio.MMS.OrdenCompraDet)
        Dim _detalleOrden As List(Of EntidadNegocio.MMS.OrdenCompraDet)
        Dim _itemDetalleOrden As EntidadNegocio.MMS.OrdenCompraDet
        Dim _proveedor As Integer = 0
        Dim _sede As Integer = 0
        Try
            RaiseEvent _inicioEspera("Por favor espere...", "Cargando información...")

            ' The order's supplier and branch limit each product's lines, so only products sold by
            ' that supplier at that branch can appear.
            _proveedor = _orden.ProveedorID
            _sede = _orden.SedeId
            _detalleOrden = New List(Of EntidadNegocio.MMS.OrdenCompraDet)

            CargarInformacionEnDatatables(_tipo, diasSugerido, diasPromedioVentas, 0)

            If _dataSet.Tables.Count > 0 Then
                For Each r As DataRow In _dataSet.Tables("PRODUCTOS").Rows
                    _itemDetalleOrden = New EntidadNegocio.MMS.OrdenCompraDet
                    _itemDetalleOrden.ComprasProveedor = ObtenerInventario(r.GetChildRows("PRODUCTOINVENTARIO"), _proveedor, _sede)
                    If _itemDetalleOrden.ComprasProveedor.Count > 0 Then
                        ' In addition to a matching line, at least one must have stock. The
                        ' unfiltered overload does not require this.
                        If _itemDetalleOrden.ComprasProveedor.Exists(Function(i) i.InventarioExistencia > 0) Then
                            CargarItemDetalleOrden(_itemDetalleOrden, r, diasSugerido)
                            _itemDetalleOrden.Producto.Proveedores = ObtenerProveedores(r.GetChildRows("PRODUCTOPROVEEDOR"))
                            DistribuirCantidadSugerida(_itemDetalleOrden)
                            _detalleOrden.Add(_itemDetalleOrden)
                        End If
                    End If
                Next
            End If
            RaiseEvent _finEspera()
            Return _detalleOrden
        Catch ex As Exception
            RaiseEvent _finEspera()
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Obtiene una lista dle detalle de la orden tomando en cuenta el renglon en donde verifica si transmite la orden de compra al proveedor o no
    ''' </summary>
    ''' <param name="_detalle">
    ''' Detalle de la sugerencia
    ''' </param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function ObtenerComprasProveedorDeldetalle(ByVal _detalle As List(Of EntidadNegocio.MMS.OrdenCompraDet)) As List(Of EntidadNegocio.MMS.InventarioProveedor)
        ' Collects the supplier lines with a positive requested quantity, only from details whose
        ' own requested quantity is positive. The returned list shares the line objects with the
        ' detail.
        Dim _listadoCompraProveedor As New List(Of EntidadNegocio.MMS.InventarioProveedor)
        For Each detalleItem As EntidadNegocio.MMS.OrdenCompraDet In _detalle
            If detalleItem.CantidadSolicitada > 0 Then
                For Each cp As EntidadNegocio.MMS.InventarioProveedor In detalleItem.ComprasProveedor
                    If cp.CantidadSolicitada > 0 Then
                        _listadoCompraProveedor.Add(cp)
                    End If
                Next
            End If
        Next


        Return _listadoCompraProveedor
    End Function

    ''' <summary>
    ''' Obtiene un listado de ordenes transformadas a xml para enviar a procedimeinto almacendo y generar las ordenes
    ''' </summary>
    ''' <param name="_inventario">
    ''' Inventario de los proveedores que se van a transformar a ordenes
    ''' </param>
    ''' <param name="_montoTotal">
    ''' Monto total de la orden
    ''' </param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function ObtenerXmlDelInventarioProveedor(ByVal _inventario As List(Of EntidadNegocio.MMS.InventarioProveedor),
                                                      ByVal _montoTotal As Decimal,
                                                      Optional idOrden As Integer = 0) As Xml.Linq.XElement
        Try
            ' One ORDEN element per line. idOrden is 0 for orders not yet created, and NMONTO
            ' repeats the same total on every element. For example, three lines with a total of
            ' 1500 give three ORDEN elements, each with NMONTO 1500.
            Return New Xml.Linq.XElement("ORDENES",
                                         From _item In _inventario
                                         Select New Xml.Linq.XElement("ORDEN",
                                                                      New Xml.Linq.XElement("IORDENCOMPRA", idOrden),
                                                                      New Xml.Linq.XElement("IPRODUCTO", _item.Producto.Id),
                                                                      New Xml.Linq.XElement("IPROVEEDOR", _item.Proveedor.Id),
                                                                      New Xml.Linq.XElement("IENTIDAD", _item.Sede.Id),
                                                                      New Xml.Linq.XElement("ICANTIDAD", _item.CantidadSolicitada),
                                                                      New Xml.Linq.XElement("ICANTIDADSUG", _item.Sugerido),
                                                                      New Xml.Linq.XElement("IDIAS", _item.Dias),
                                                                      New Xml.Linq.XElement("NPRECIOBRUTO", _item.InventarioPrecio),
                                                                      New Xml.Linq.XElement("NPRECIONETO", _item.PrecioNeto),
                                                                      New Xml.Linq.XElement("VREFERENCIA", _item.Proveedor.ProductoAsociadoReferencia),
                                                                      New Xml.Linq.XElement("NMONTO", _montoTotal)
                                                                      )
                                         )
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Obtiene un listado de ordenes transformadas a xml para enviar a procedimeinto almacendo y generar las ordenes
    ''' </summary>
    ''' <param name="_inventario">
    ''' Inventario de los proveedores que se van a transformar a ordenes
    ''' </param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function ObtenerXmlDeDescuentosProveedores(ByVal _inventario As List(Of EntidadNegocio.MMS.InventarioProveedor),
                                                       Optional idOrden As Integer = 0) As Xml.Linq.XElement
        Try
            ' Flattens every (line, discount) pair and keeps only discounts with a value above 0.
            ' Each pair becomes one DESCUENTO element keyed by product, supplier, branch and
            ' discount Id.
            Return New Xml.Linq.XElement("DESCUENTOS",
                                         From a In (From i In _inventario
                                                    From d In i.Descuentos
                                                    )
                                         Where a.d.Valor > 0.0
                                         Select New Xml.Linq.XElement("DESCUENTO",
                                                                      New Xml.Linq.XElement("IORDENCOMPRA", idOrden),
                                                                      New Xml.Linq.XElement("IPRODUCTO", a.i.Producto.Id),
                                                                      New Xml.Linq.XElement("IPROVEEDOR", a.i.Proveedor.Id),
                                                                      New Xml.Linq.XElement("IENTIDAD", a.i.Sede.Id),
                                                                      New Xml.Linq.XElement("IDESCUENTO", a.d.Id),
                                                                      New Xml.Linq.XElement("IEMPAQUE", a.d.UnidadEmpaque),
                                                                      New Xml.Linq.XElement("NDESCUENTO", a.d.Valor)
                                                                     )
                                        )
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Genera las ordenes de compra a partir del detallede una orden
    ''' </summary>
    ''' <param name="_orden">
    ''' Entidad de negocio que contiene el detalle de la orden
    ''' </param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GenerarOrdenes(ByVal _orden As EntidadNegocio.MMS.OrdenCompraCab) As List(Of EntidadNegocio.MMS.OrdenCompraCab)
        Try
            RaiseEvent _inicioEspera("Por favor espere...", "Guardando información...")


            Dim ordenesGeneradas As New List(Of EntidadNegocio.MMS.OrdenCompraCab)
            Dim itemOrdenXml As Xml.Linq.XElement
            Dim descuentoXml As Xml.Linq.XElement
            Dim _idProveedores As New List(Of Integer)
            Dim _proveedorDetalle As New List(Of EntidadNegocio.MMS.InventarioProveedor)

            ' Distinct supplier Ids among lines with a positive requested quantity. Each Id
            ' becomes a separate data-layer call.
            _idProveedores = (From _d In _orden.DetalleOrden From _i In _d.ComprasProveedor
                             Where _i.CantidadSolicitada > 0
                             Select _i.Proveedor.Id).Distinct.ToList

            ' All lines of one supplier, across every product and branch, go in one call. For
            ' example, supplier 7 at branches 1 and 2 sends both sets of lines together.
            For Each _idProveedor As Integer In _idProveedores
                ' se obtiene el detalle de cada proveedor en la ordendecompra
                _proveedorDetalle = (From _d In _orden.DetalleOrden From _i In _d.ComprasProveedor
                                Where _i.Proveedor.Id = _idProveedor And _i.CantidadSolicitada > 0
                                Select _i).ToList

                'se convierte en xml la orden de compra como detalle de la orden
                itemOrdenXml = ObtenerXmlDelInventarioProveedor(_proveedorDetalle, _orden.Total)
                descuentoXml = ObtenerXmlDeDescuentosProveedores(_proveedorDetalle)
                ' Results are gathered across suppliers. If a later call fails, the earlier calls
                ' have already been made and the caller sees only the generic save message.
                ordenesGeneradas.AddRange(_adOrden.GenerarOrdenes(itemOrdenXml, descuentoXml))
            Next
            RaiseEvent _finEspera()
            Return ordenesGeneradas

        Catch ex As Exception
            RaiseEvent _finEspera()
            Throw New Exception("Se produjo un error al guardar la información")
        End Try
    End Function


    ''' <summary>
    ''' Modifca una orden de compra
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ModificarOrden(ByVal _orden As EntidadNegocio.MMS.OrdenCompraCab) As List(Of EntidadNegocio.MMS.OrdenCompraCab)
        Try
            RaiseEvent _inicioEspera("Por favor espere...", "Guardando información...")

            Dim _ordenes As New List(Of EntidadNegocio.MMS.OrdenCompraCab)
            Dim itemOrdenXml As Xml.Linq.XElement
            Dim descuentoXml As Xml.Linq.XElement

            'se convierte en xml la orden de compra como detalle de la orden
            itemOrdenXml = ObtenerXmlDelInventarioProveedor(ObtenerComprasProveedorDeldetalle(_orden.DetalleOrden), _orden.Total, _orden.Id)
            descuentoXml = ObtenerXmlDeDescuentosProveedores(ObtenerComprasProveedorDeldetalle(_orden.DetalleOrden), _orden.Id)
            _ordenes = _adOrden.ModificarOrden(itemOrdenXml, descuentoXml)

            RaiseEvent _finEspera()
            Return _ordenes

        Catch ex As Exception
            RaiseEvent _finEspera()
            Throw New Exception("Se produjo un error al guardar la información")
        End Try
    End Function

    ''' <summary>
    ''' Realiza la llamada de la capa de datos para obtener las ordenes en transito
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ObtenerOrdenesTransito() As List(Of EntidadNegocio.MMS.OrdenCompraCab)
        Try
            ' Pass-through to the data layer. Failures become the generic load message.
            Return _adOrden.ObtenerOrdenesTransito()

        Catch ex As Exception
            Throw New Exception("Se produjo un error al cargar la información")
        End Try
    End Function

    ''' <summary>
    ''' Convierte la enditad de negocio orden en una estructura XML para trasporte le datos
    ''' </summary>
    ''' <param name="_orden">
    ''' Orden de compra a transformar en estructura XML
    ''' </param>
    ''' <returns>
    ''' Estrucutura XML de la orden de compra
    ''' </returns>
    ''' <remarks></remarks>
    Private Function ObtenerXml_OrdenCompra(ByVal _orden As EntidadNegocio.MMS.OrdenCompraCab) As Xml.Linq.XElement
        Try
            ' The header carries the client, supplier and supplier-branch connection codes and the
            ' fixed origin "OC". It is followed by one DETALLE per supplier line of every detail,
            ' with no filter on quantity.
            Return New Xml.Linq.XElement("ORDEN",
                                          New Xml.Linq.XElement("CABECERA",
                                                                New Xml.Linq.XElement("CONEXIONCLIENTE", _orden.Proveedor.ConexionCliente),
                                                                New Xml.Linq.XElement("CONEXIONPROVEEDOR", _orden.Proveedor.ConexionProveedor),
                                                                New Xml.Linq.XElement("CONEXIONSEDEPROVEEDOR", _orden.Sede.Codigo),
                                                                New Xml.Linq.XElement("IORDENCOMPRA", _orden.Id),
                                                                New Xml.Linq.XElement("ORIGEN", "OC")
                                                                ),
                                                                (From _det In _orden.DetalleOrden From _item In _det.ComprasProveedor
                                                                    Select New Xml.Linq.XElement("DETALLE",
                                                                                                 New Xml.Linq.XElement("CONEXIONPRODUCTO", _item.Proveedor.ProductoAsociadoReferencia),
                                                                                                 New Xml.Linq.XElement("ICANTIDAD", _item.CantidadSolicitada)
                                                                                                 )
                                                                )
                                         )
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Envia al proveedor una archivo externo con el detalle de la orden
    ''' </summary>
    ''' <param name="idOrden">
    ''' Identificadro de la orden a enviar
    ''' </param>
    ''' <remarks></remarks>
    Public Function EnviarOrden(ByVal idOrden As Integer) As String
        Try
            Dim _orden As New EntidadNegocio.MMS.OrdenCompraCab
            ' The header is loaded first, because the supplier's send flag and connection codes
            ' decide whether the order can be sent at all.
            _orden = _adOrden.ObtenerMaestro(idOrden)

            RaiseEvent _inicioEspera("Por favor espere...", "Enviando Orden N° " & idOrden)

            Dim _xml As Xml.Linq.XElement
            ' Orders are written only for suppliers flagged to receive them, and both connection
            ' codes must be set. Otherwise a configuration message is returned instead of "OK".
            If _orden.Proveedor.EnviaOrdenCompra Then
                If _orden.Proveedor.ConexionCliente = String.Empty Then
                    Return "Configuración no establecida para esta operación. Codigo Conexion de Cliente"
                End If

                If _orden.Proveedor.ConexionProveedor = String.Empty Then
                    Return "Configuración no establecida para esta operación. Codigo Conexion de Proveedor"
                End If

                ' ObtenerDetalle raises its own pair of wait events, which arrive inside this
                ' method's wait message.
                _orden.DetalleOrden = ObtenerDetalle(idOrden)
                _xml = ObtenerXml_OrdenCompra(_orden)

                ' The file name is the configured folder plus OC_, the client connection code, an
                ' underscore, the order Id and .XML. For example, code ABC and order 15 give
                ' OC_ABC_15.XML. WriteAllText replaces any existing file with that name, so
                ' sending again rewrites it.
                System.IO.File.WriteAllText(EntidadNegocio.CMS.Configuracion.RutaXmlOrdenCompra & "\OC_" & _orden.Proveedor.ConexionCliente & "_" & _orden.Id.ToString & ".XML", _xml.ToString)

                'Actualmente al enviar la orden con éxito, se modifica el estado de esta a Enviada
                _adOrden.ActualizarEstatusOrden(_orden.Id, EntidadNegocio.General.EnumEstatus.EstadoOrdenCompra.Enviada)

                RaiseEvent _finEspera()

                Return "OK"
            Else
                RaiseEvent _finEspera()
                Return "Configuración no establecida para esta operación"
            End If
        Catch ex As Exception
            ' Errors are reported as a returned message instead of an exception. Callers tell
            ' success apart by comparing the result with "OK".
            Return "Se produjo un error al guardar la información"
        End Try
    End Function

    ''' <summary>
    ''' Actualiza el estado de una orden
    ''' </summary>
    ''' <param name="idOrden">
    ''' Identificador de la orden que se va a actualizar
    ''' </param>
    ''' <param name="_estatusOrden">
    ''' Nuevo estado de la orden
    ''' </param>
    ''' <remarks></remarks>
    Public Sub ActualizarEstatusOrden(ByVal idOrden As Integer, ByVal _estatusOrden As EntidadNegocio.General.EnumEstatus.EstadoOrdenCompra)
        Try
            ' Pass-through that rethrows any data-layer exception unchanged.
            _adOrden.ActualizarEstatusOrden(idOrden, _estatusOrden)
        Catch ex As Exception
            Throw
        End Try
    End Sub


    ''' <summary>
    ''' Obtiene las ordenes generadas por un proyecto de validación
    ''' </summary>
    ''' <param name="IdOrdenes"></param>
    ''' <returns></returns>
    Public Function ObtenerXml_IdOrdenes(IdOrdenes As List(Of Integer)) As Xml.Linq.XElement
        Try
            ' Delegates building the id XML to the data layer. Failures become the generic load
            ' message.
            Return _adOrden.ObtenerXml_IdOrdenes(IdOrdenes)
        Catch ex As Exception
            Throw New Exception("Se produjo un error al cargar la información")
        End Try

    End Function

#End Region

End Class
