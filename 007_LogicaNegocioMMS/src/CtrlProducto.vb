' Turns product requests from the screens into calls on one AdProducto instance, and for writes
' first serializes the entity lists into XML elements that the data layer receives whole. Queries
' hand back the data layer's lists unchanged, while the price methods copy the calculated values
' back onto the caller's own ListaPrecio entries. Saving runs through Guardar, which Eliminar
' reuses after setting the status. Guardar may go on to GuardarProductoDetallado, which finds
' products by exact description through BuscarIdPorDescripcion, so the order is: save, look up by
' description, create the unit if needed, then link. The private Xml builders at the end fix the
' element names that each data-layer call reads.
Imports Dato.MMS
Imports EntidadNegocio.General
Imports EntidadNegocio.MMS

''' <summary>
''' Business-logic controller for products. Most members pass straight through to AdProducto;
''' lists going to the data layer are turned into XML here first. A failure from the data layer
''' reaches the caller as the ApplicationException AdProducto throws.
''' </summary>
Public Class CtrlProducto

    ''' <summary>
    ''' Created with the controller and shared by every member, including the chained saves that
    ''' Guardar and GuardarProductoDetallado make one after another.
    ''' </summary>
    Private _adProducto As New AdProducto

#Region "Consultas"

    ''' <summary>
    ''' Both overloads pass straight through; which attributes come back, with or without a product
    ''' id, is decided by AdProducto.
    ''' </summary>
    Public Function ObtenerAtributos() As List(Of Atributo)
        Try
            Return _adProducto.ObtenerAtributos()
        Catch ex As Exception
            ' Every catch in this class throws the same exception on to the caller unchanged, so
            ' screens have to handle data-layer failures themselves.
            Throw ex
        End Try
    End Function

    Public Function ObtenerAtributos(ByVal idProducto As Integer) As List(Of Atributo)
        Try
            Return _adProducto.ObtenerAtributos(idProducto)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' The text is matched according to _buscarPor. BuscarIdPorDescripcion uses the same data-layer
    ''' call with Descripcion and then keeps only exact, case-sensitive matches from its results.
    ''' </summary>
    Public Function ObtenerItemsLight(ByVal texto As String, ByVal _buscarPor As EnumBuscarPor.Producto) As List(Of Producto)
        Try
            Return _adProducto.ObtenerItemsLight(texto, _buscarPor)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function ObtenerItemFull(ByVal idProducto As Integer) As Producto
        Try
            Return _adProducto.ObtenerItemFull(idProducto)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' _mostrarCantidadCero is passed to the data layer as is; no filtering by quantity happens
    ''' here.
    ''' </summary>
    Public Function ObtenerItemsLightPorPrecio(ByVal texto As String, ByVal _buscarPor As EnumBuscarPor.Producto, ByVal _mostrarCantidadCero As Boolean) As List(Of ProductoDet)
        Try
            Return _adProducto.ObtenerItemsLightPorPrecio(texto, _buscarPor, _mostrarCantidadCero)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' This overload looks up by product id and a price value instead of by search text; both
    ''' return ProductoDet rows.
    ''' </summary>
    Public Function ObtenerItemsLightPorPrecio(ByVal idProducto As Integer, ByVal _pvp As Double) As List(Of ProductoDet)
        Try
            Return _adProducto.ObtenerItemsLightPorPrecio(idProducto, _pvp)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function ObtenerEquivalentesPorPrecio(ByVal idProducto As Integer) As List(Of ProductoDet)
        Try
            Return _adProducto.ObtenerEquivalentesPorPrecio(idProducto)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function ObtenerGenericosPorPrecio(ByVal idProducto As Integer) As List(Of ProductoDet)
        Try
            Return _adProducto.ObtenerGenericosPorPrecio(idProducto)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function ObtenerProductos() As List(Of Producto)
        Try
            Return _adProducto.ObtenerProductos()
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function ObtenerProductosConDetalle() As List(Of Producto)
        Try
            Return _adProducto.ObtenerProductosConDetalle()
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' The supplier id and the text search are both handed over unchanged; narrowing by supplier
    ''' happens in the data layer.
    ''' </summary>
    Public Function ObtenerProductosPorProveedor(ByVal idProveedor As Integer, ByVal texto As String, ByVal _buscarPor As EnumBuscarPor.Producto) As List(Of Producto)
        Try
            Return _adProducto.ObtenerProductosPorProveedor(idProveedor, texto, _buscarPor)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function ObtenerProveedoresAsociados(ByVal idProducto As Integer) As List(Of Proveedor)
        Try
            Return _adProducto.ObtenerProveedoresAsociados(idProducto)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function ObtenerComportamientos(ByVal idProducto As Integer) As List(Of Comportamiento)
        Try
            Return _adProducto.ObtenerComportamientos(idProducto)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function ObtenerEquivalentes(ByVal idProducto As Integer) As List(Of Producto)
        Try
            Return _adProducto.ObtenerEquivalentes(idProducto)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' A text search. GuardarProductoDetallado calls the data layer's own overload with a pack id
    ''' and EnumBuscarPor.ProductoDetallado.Producto to test whether a pack already has its unit
    ''' linked.
    ''' </summary>
    Public Function ObtenerItemsProductoDetallado(ByVal texto As String, ByVal _buscarPor As EnumBuscarPor.ProductoDetallado) As List(Of Producto)
        Try
            Return _adProducto.ObtenerItemsProductoDetallado(texto, _buscarPor)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' The public name has Item in the singular, while the data-layer method it calls has Items in
    ''' the plural; keep that in mind when renaming either one.
    ''' </summary>
    Public Function ObtenerItemProductoDetalladoInventario(ByVal texto As String, ByVal _buscarPor As EnumBuscarPor.ProductoDetallado) As List(Of Producto)
        Try
            Return _adProducto.ObtenerItemsProductoDetalladoInventario(texto, _buscarPor)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function ObtenerProductoDetallado(ByVal idProducto As Integer) As Producto
        Try
            Return _adProducto.ObtenerProductoDetallado(idProducto)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function ObtenerProductoLote(ByVal idProducto As Integer, ByVal codigo As String) As Lote
        Try
            Return _adProducto.ObtenerProductoLote(idProducto, codigo)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Returns products by order number; LiberarProductoEnTransito later sends back only their ids.
    ''' </summary>
    Public Function ObtenerProductosEnTransito(ByVal numeroOrden As Integer) As List(Of Producto)
        Try
            Return _adProducto.ObtenerProductosEnTransito(numeroOrden)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function ObtenerItemLightPorUbicacion(ByVal idProducto As Integer) As List(Of ProductoDet)
        Try
            Return _adProducto.ObtenerItemLightPorUbicacion(idProducto)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function ObtenerItemsProductoServicios(ByVal idTipo As Integer) As List(Of Producto)
        Try
            Return _adProducto.ObtenerItemsProductoServicios(idTipo)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Returns ProductoLight rows, the same type that ActualizarProductoMasivo serializes back
    ''' through ObtenerXml_ProductoMasivo.
    ''' </summary>
    Public Function ObtenerListaProductosMasiva(ByVal idTipo As Integer, ByVal idFabricante As Integer) As List(Of ProductoLight)
        Try
            Return _adProducto.ObtenerListaProductosMasiva(idTipo, idFabricante)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' All four filter ids go out unchanged. The ProductoDet rows that come back are the shape
    ''' ActualizarRentabilidadProductos writes back, with each row's product id taken from its
    ''' nested Producto.
    ''' </summary>
    Public Function ObtenerRentabilidadProductos(ByVal idTipo As Integer, ByVal idFabricante As Integer, ByVal idClase As Integer, ByVal idSubclase As Integer) As List(Of ProductoDet)
        Try
            Return _adProducto.ObtenerRentabilidadProductos(idTipo, idFabricante, idClase, idSubclase)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function ObtenerRentabilidadProductosCompra(ByVal idCompra As Integer) As List(Of ProductoDet)
        Try
            Return _adProducto.ObtenerRentabilidadProductosCompra(idCompra)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Returns the data layer's message: empty when neither the barcode nor the description is
    ''' used by another product.
    ''' </summary>
    Public Function ValidarDatosProducto(ByVal idProducto As Integer, ByVal codigoBarra As String, ByVal descripcion As String) As String
        Try
            Return _adProducto.ValidarDatosProducto(idProducto, codigoBarra, descripcion)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' The list is expected to contain the entry being checked, so True needs at least two active
    ''' entries with that description, ignoring case.
    ''' </summary>
    Public Function DatoDuplicado(ByVal _productos As List(Of Producto), ByVal descripcion As String) As Boolean
        ' Example: with 'Aspirina' active, 'ASPIRINA' active and 'aspirina' inactive in the list,
        ' checking 'aspirina' finds two active matches, so the result is True; with only the entry
        ' itself it finds one and returns False. And, not AndAlso, evaluates both sides for each
        ' product, and a Nothing Descripcion in the list or as the argument throws on ToUpper.
        Return _productos.FindAll(Function(p) p.Descripcion.ToUpper = descripcion.ToUpper And p.Estatus = EnumEstatus.Registro.Activo).Count > 1
    End Function

#End Region

#Region "Precios"

    ''' <summary>
    ''' The calculated fields are copied onto the caller's entries, matched by product id, and the
    ''' same list is returned.
    ''' </summary>
    Public Function CalcularPrecioLista(ByVal _campoEditado As String, ByVal _listaPrecio As List(Of ListaPrecio)) As List(Of ListaPrecio)
        Try
            ' Every entry of the list goes out, not only the edited one, together with
            ' _campoEditado as given.
            Dim _resultado = _adProducto.CalcularPrecioLista(_campoEditado, ObtenerXml_CalculoPrecio(_listaPrecio))
            For Each _item In _listaPrecio
                ' Entries are matched by Id. An entry the data layer did not return keeps its old
                ' values, and when Ids repeat, Find gives each entry the first result with that
                ' Id.
                Dim _precio = _resultado.Find(Function(x) x.Id = _item.Id)
                If _precio Is Nothing Then Continue For
                _item.ProductoDolarizado = _precio.ProductoDolarizado
                _item.Costo = _precio.Costo
                _item.Precio = _precio.Precio
                _item.CostoDolar = _precio.CostoDolar
                _item.PrecioDolar = _precio.PrecioDolar
                _item.RentProducto = _precio.RentProducto
                _item.CostoProveedor = _precio.CostoProveedor
                _item.CostoPDolar = _precio.CostoPDolar
                _item.PrecioNuevo = _precio.PrecioNuevo
                _item.PrecioSugeridoD = _precio.PrecioSugeridoD
            Next
            ' The caller's own list is returned, so references the caller already holds show the
            ' new values; the data layer's list is dropped.
            Return _listaPrecio
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' The retail price is written onto the first entry of the caller's list, which carries the
    ''' retail units and margin; the data layer's result is returned.
    ''' </summary>
    Public Function CalcularPrecioDetalladof(ByVal _listaPrecio As List(Of ListaPrecio)) As List(Of ListaPrecio)
        Try
            ' ObtenerXml_PrecioDetallado sends only the first entry, so the rest of a longer list
            ' plays no part in the calculation.
            Dim _resultado = _adProducto.CalcularPrecioDetalladof(ObtenerXml_PrecioDetallado(_listaPrecio))
            ' Both counts protect index 0. If either list is empty, the caller's list stays
            ' untouched and the empty result is returned.
            If _resultado.Count > 0 AndAlso _listaPrecio.Count > 0 Then
                _listaPrecio(0).PrecioDetallado = _resultado(0).PrecioDetallado
                _listaPrecio(0).PrecioDetalladoDolar = _resultado(0).PrecioDetalladoDolar
            End If
            ' Unlike CalcularPrecioLista, this returns the data layer's list, not the caller's.
            Return _resultado
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function GuardarListaPrecio(ByVal _listaPrecio As List(Of ListaPrecio)) As Boolean
        Try
            ' Only id, price, cost, dollar price, dollar cost and margin are serialized;
            ' ProductoDolarizado and the supplier costs are not sent when saving.
            Return _adProducto.GuardarListaPrecio(ObtenerXml_ListaPrecio(_listaPrecio))
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function ActualizarRentabilidadProductos(ByVal _productos As List(Of ProductoDet)) As Boolean
        Try
            Return _adProducto.ActualizarRentabilidadProductos(ObtenerXml_RentabilidadProductos(_productos))
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Lifts or sets the sales discounts whose period the given day starts or ends.
    ''' </summary>
    Public Function ActualizarDescuentoVenta(ByVal tipoDescuento As String) As Boolean
        Try
            ' tipoDescuento is forwarded untouched; the data layer decides which discounts it
            ' covers.
            Return _adProducto.ActualizarDescuentoVenta(tipoDescuento)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

#End Region

#Region "Guardar"

    ''' <summary>
    ''' Saves the product with its behaviours and its suppliers in one call. An Id of 0 creates
    ''' the product. A product saved with a retail detail (description and units) is then linked
    ''' to its unit product, made when no product has that description.
    ''' </summary>
    Public Function Guardar(ByVal _producto As Producto, ByVal _comportamientos As List(Of Comportamiento), ByVal _proveedores As List(Of Proveedor)) As Boolean
        Try
            ' The behaviour and supplier lists may be Nothing, because both builders turn Nothing
            ' into an empty MAESTROS.
            Dim _guardado As Boolean = _adProducto.GuardarProducto(_producto, ObtenerXml_Comportamiento(_comportamientos), ObtenerXml_Proveedores(_proveedores))
            ' The detail step runs only after a successful save and only when the product has a
            ' retail description and a positive unit count. An exception inside it still reaches
            ' the caller, even though the product itself has already been saved.
            If _guardado AndAlso Not String.IsNullOrEmpty(_producto.DescripcionDetalle) AndAlso _producto.IUnidadDetallado > 0 Then
                GuardarProductoDetallado(_producto)
            End If
            ' Returns the main save's result only; whether the detail step created or linked
            ' anything is not reported.
            Return _guardado
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Links a pack to the product it is sold as by the unit, unless it is linked already. A new
    ''' unit product takes the pack's masters, DescripcionDetalle as its description and the pack's
    ''' units as its own units and handling unit (what frmDetallar and frmAjusteDetalleProducto
    ''' multiply the packs by).
    ''' </summary>
    Private Sub GuardarProductoDetallado(ByVal _producto As Producto)
        Dim _idPack As Integer = _producto.Id
        ' If the entity still holds Id 0 after being created, its id is found by exact
        ' description, and the highest matching id wins.
        If _idPack = 0 Then _idPack = BuscarIdPorDescripcion(_producto.Descripcion)
        ' Stops when the pack cannot be found, or when the data layer already returns a linked
        ' unit for it, so saving a pack again never adds a second link.
        If _idPack = 0 OrElse _adProducto.ObtenerItemsProductoDetallado(_idPack, EnumBuscarPor.ProductoDetallado.Producto).Count > 0 Then Exit Sub
        ' An existing product with exactly that description is reused as the unit instead of
        ' creating a new one.
        Dim _idUnidad As Integer = BuscarIdPorDescripcion(_producto.DescripcionDetalle)
        If _idUnidad = 0 Then
            ' Example: pack 'X CAJA 10' with DescripcionDetalle 'X UNIDAD' and IUnidadDetallado 10
            ' gives an active unit 'X UNIDAD' with an empty barcode, UnidadManejo 10 and
            ' IUnidadDetallado 10. The pack's Inventario is read here, so it must not be Nothing.
            Dim _unidad As New Producto With {.Id = 0, .Descripcion = _producto.DescripcionDetalle, .CodigoBarras = String.Empty,
                .Fabricante = _producto.Fabricante, .Categoria = _producto.Categoria, .Tipo = _producto.Tipo,
                .Presentacion = _producto.Presentacion, .PrincipioActivo = _producto.PrincipioActivo,
                .Ubicacion = _producto.Ubicacion, .Iva = _producto.Iva, .Estatus = EnumEstatus.Registro.Activo,
                .Inventario = New Inventario With {.StockMinimo = _producto.Inventario.StockMinimo, .StockMaximo = _producto.Inventario.StockMaximo,
                                                   .TipoFalla = _producto.Inventario.TipoFalla, .UnidadManejo = _producto.IUnidadDetallado},
                .DescripcionDetalle = String.Empty, .IUnidadDetallado = _producto.IUnidadDetallado,
                .RentabilidadDetallado = _producto.RentabilidadDetallado, .Prioridad = _producto.Prioridad,
                .HastaDctoVenta = _producto.HastaDctoVenta}
            ' Saved directly through the data layer rather than through Guardar, with empty
            ' behaviour and supplier lists. The unit therefore gets no suppliers, and with its
            ' empty DescripcionDetalle no further detail step follows.
            _adProducto.GuardarProducto(_unidad, ObtenerXml_Comportamiento(Nothing), ObtenerXml_Proveedores(Nothing))
            ' The new unit's id is read back by description, and the link below uses whatever id
            ' this lookup returns.
            _idUnidad = BuscarIdPorDescripcion(_producto.DescripcionDetalle)
        End If
        ' The link is sent as the pack's id carrying a ProductoDetal that holds the unit's id and
        ' is marked Nuevo.
        _adProducto.GuardarProductoDetallado(New Producto With {.Id = _idPack,
            .ProductoDetal = New Producto With {.Id = _idUnidad, .Edicion = EnumEstatus.Edicion.Nuevo}})
    End Sub

    ''' <summary>
    ''' The newest product of exactly that description, 0 when there is none.
    ''' </summary>
    Private Function BuscarIdPorDescripcion(ByVal descripcion As String) As Integer
        ' Example: if the search returns ids 12 'X UNIDAD', 15 'X UNIDAD' and 20 'X UNIDAD 2', the
        ' exact filter keeps 12 and 15 and Max gives 15. With no exact match, DefaultIfEmpty
        ' supplies 0. The comparison is case-sensitive, unlike the one in DatoDuplicado.
        Return _adProducto.ObtenerItemsLight(descripcion, EnumBuscarPor.Producto.Descripcion) _
            .Where(Function(p) p.Descripcion = descripcion).Select(Function(p) p.Id).DefaultIfEmpty(0).Max()
    End Function

    ''' <summary>
    ''' A product is never removed: it is saved with its status set to Eliminar, which stores it
    ''' inactive.
    ''' </summary>
    Public Function Eliminar(ByVal _producto As Producto, ByVal _comportamientos As List(Of Comportamiento), ByVal _proveedores As List(Of Proveedor)) As Boolean
        Try
            ' The caller's entity is changed in place and keeps the Eliminar status even if the
            ' save fails. Guardar can still run the detail step when the retail fields are filled.
            _producto.Estatus = EnumEstatus.Registro.Eliminar
            Return Guardar(_producto, _comportamientos, _proveedores)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Only the rows flagged Editable are expected in the list.
    ''' </summary>
    Public Function ActualizarProductoMasivo(ByVal _productos As List(Of ProductoLight)) As Boolean
        Try
            ' The list is serialized whole here; no row is filtered out in this class.
            Return _adProducto.ActualizarProductoMasivo(ObtenerXml_ProductoMasivo(_productos))
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Rows with no edit state are left out; a row with Id 0 is created.
    ''' </summary>
    Public Function GuardarProductoServicios(ByVal _productos As List(Of Producto)) As Boolean
        Try
            ' Filtering happens before serializing; when no row has an edit state, an empty
            ' PRODUCTOS is still sent.
            Return _adProducto.GuardarProductoServicio(ObtenerXml_ProductoServicio(_productos.FindAll(Function(p) p.Edicion <> EnumEstatus.Edicion.SinEstatus)))
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' The bulk-load rows are sent as a single XML document in one call; the message returned is
    ''' empty when every row was stored.
    ''' </summary>
    Public Function ActualizarCargaMasivaProducto(ByVal _listProducto As List(Of CargaMasivaProducto)) As String
        Try
            ' An empty list still sends one DETALLE with empty fields, built by
            ' ObtenerXml_ListaProducto.
            Return _adProducto.ActualizarCargaMasivaProducto(ObtenerXml_ListaProducto(_listProducto))
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function LiberarProductoEnTransito(ByVal _productos As List(Of Producto)) As Boolean
        Try
            ' Only the ids go out, one PRODUCTO per product; an empty list sends an empty
            ' PRODUCTOS.
            Return _adProducto.LiberarProductoEnTransito(<PRODUCTOS>
                                                             <%= From p In _productos
                                                                 Select <PRODUCTO>
                                                                            <IPRODUCTO><%= p.Id %></IPRODUCTO>
                                                                        </PRODUCTO> %>
                                                         </PRODUCTOS>)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

#End Region

#Region "Xml"

    ''' <summary>
    ''' One DETALLE per behaviour with IPOSICION, VDESCRIPCION and VALOR (1 or 0).
    ''' </summary>
    Private Function ObtenerXml_Comportamiento(ByVal _comportamientos As List(Of Comportamiento)) As XElement
        ' Nothing is treated as an empty list, which the unit product saved in
        ' GuardarProductoDetallado depends on. A True Valor is written as 1, anything else as 0.
        Return <MAESTROS>
                   <%= From c In If(_comportamientos, New List(Of Comportamiento))
                       Select <DETALLE>
                                  <IPOSICION><%= c.Id %></IPOSICION>
                                  <VDESCRIPCION><%= c.Descripcion %></VDESCRIPCION>
                                  <VALOR><%= IIf(c.Valor, 1, 0) %></VALOR>
                              </DETALLE> %>
               </MAESTROS>
    End Function

    ''' <summary>
    ''' One DETALLE per supplier with IPROVEEDOR, the product's code at the supplier (VREFERENCIA)
    ''' and PERTENECE (1 when the supplier is linked to the product).
    ''' </summary>
    Private Function ObtenerXml_Proveedores(ByVal _proveedores As List(Of Proveedor)) As XElement
        ' VREFERENCIA depends on ProductoAsociado being set, but its text comes from
        ' ProductoAsociadoReferencia. A supplier with no associated product sends an empty
        ' reference even if PERTENECE is 1.
        Return <MAESTROS>
                   <%= From p In If(_proveedores, New List(Of Proveedor))
                       Select <DETALLE>
                                  <IPROVEEDOR><%= p.Id %></IPROVEEDOR>
                                  <VREFERENCIA><%= If(p.ProductoAsociado Is Nothing, String.Empty, p.ProductoAsociadoReferencia) %></VREFERENCIA>
                                  <PERTENECE><%= IIf(p.ProveedorAsociado, 1, 0) %></PERTENECE>
                              </DETALLE> %>
               </MAESTROS>
    End Function

    ''' <summary>
    ''' The same DETALLE rows that CtrlListaPrecio sends to USP_ACT_LISTAPRECIOXML.
    ''' </summary>
    Private Function ObtenerXml_ListaPrecio(ByVal _listaPrecio As List(Of ListaPrecio)) As XElement
        ' The root is MAESTRO, singular, unlike the MAESTROS of the two builders above; element
        ' names must match what the data layer reads.
        Return New XElement("MAESTRO", From b In _listaPrecio Select New XElement("DETALLE",
                                                                        New XElement("IPRODUCTO", b.Id),
                                                                        New XElement("NPRECIO", b.Precio),
                                                                        New XElement("NCOSTO", b.Costo),
                                                                        New XElement("NPRECIOD", b.PrecioDolar),
                                                                        New XElement("NCOSTOD", b.CostoDolar),
                                                                        New XElement("NRENTABILIDAD", b.RentProducto)))
    End Function

    ''' <summary>
    ''' The same DETALLE rows that CtrlListaPrecio sends to USP_CALCULARPRECIOLISTA.
    ''' </summary>
    Private Function ObtenerXml_CalculoPrecio(ByVal _listaPrecio As List(Of ListaPrecio)) As XElement
        ' Compared with the save XML, it adds BDOLARIZADO as 1 or 0 and the supplier costs NCOSTOP
        ' and NCOSTOPDOLAR.
        Return New XElement("MAESTRO", From b In _listaPrecio Select New XElement("DETALLE",
                                                                        New XElement("IPRODUCTO", b.Id),
                                                                        New XElement("BDOLARIZADO", IIf(b.ProductoDolarizado, 1, 0)),
                                                                        New XElement("NCOSTO", b.Costo),
                                                                        New XElement("NPRECIO", b.Precio),
                                                                        New XElement("NCOSTOD", b.CostoDolar),
                                                                        New XElement("NPRECIOD", b.PrecioDolar),
                                                                        New XElement("NRENTABILIDAD", b.RentProducto),
                                                                        New XElement("NCOSTOP", b.CostoProveedor),
                                                                        New XElement("NCOSTOPDOLAR", b.CostoPDolar)))
    End Function

    ''' <summary>
    ''' The first entry of the list: its product, price, retail units and retail margin.
    ''' </summary>
    Private Function ObtenerXml_PrecioDetallado(ByVal _listaPrecio As List(Of ListaPrecio)) As XElement
        ' Take(1) keeps at most one entry, so an empty list gives a MAESTRO with no DETALLE.
        Return New XElement("MAESTRO", From b In _listaPrecio.Take(1) Select New XElement("DETALLE",
                                                                        New XElement("IPRODUCTO", b.Id),
                                                                        New XElement("NPRECIO", b.Precio),
                                                                        New XElement("NPRECIOD", b.PrecioDolar),
                                                                        New XElement("IUNIDADESDET", b.UnidadDetallada),
                                                                        New XElement("NRENTD", b.RentDetallada)))
    End Function

    ''' <summary>
    ''' The same PRODUCTO rows AdProducto builds when it saves a product's detail.
    ''' </summary>
    Private Function ObtenerXml_RentabilidadProductos(ByVal _productos As List(Of ProductoDet)) As XElement
        ' IPRODUCTO is read from the nested Producto, which each row must therefore carry. PVP_ACT
        ' goes out as NPRECIO_ACT and PVP as NPRECIO_NEW.
        Return <PRODUCTOS>
                   <%= From d In _productos
                       Select <PRODUCTO>
                                  <IPRODUCTO><%= d.Producto.Id %></IPRODUCTO>
                                  <NPRECIO_ACT><%= d.PVP_ACT %></NPRECIO_ACT>
                                  <NPRECIO_NEW><%= d.PVP %></NPRECIO_NEW>
                                  <DCTO><%= d.Dcto %></DCTO>
                                  <GANANCIA><%= d.Ganancia %></GANANCIA>
                              </PRODUCTO> %>
               </PRODUCTOS>
    End Function

    ''' <summary>
    ''' Each Boolean is written as 1 or 0, and DHASTADCTOVENTA takes its value from the property
    ''' spelled FechaDescueno.
    ''' </summary>
    Private Function ObtenerXml_ProductoMasivo(ByVal _productos As List(Of ProductoLight)) As XElement
        Return <PRODUCTOS>
                   <%= From p In _productos
                       Select <PRODUCTO>
                                  <IPRODUCTO><%= p.Id %></IPRODUCTO>
                                  <IPRIORIDAD><%= p.Prioridad %></IPRIORIDAD>
                                  <DDCTOVENTA><%= p.Descuento %></DDCTOVENTA>
                                  <DHASTADCTOVENTA><%= p.FechaDescueno %></DHASTADCTOVENTA>
                                  <BLOQVENTAS><%= IIf(p.BloqVentas, 1, 0) %></BLOQVENTAS>
                                  <SENSIBLE><%= IIf(p.Sensible, 1, 0) %></SENSIBLE>
                                  <DOLARIZADO><%= IIf(p.Dolarizado, 1, 0) %></DOLARIZADO>
                                  <BINVFAR><%= IIf(p.BInvFar, 1, 0) %></BINVFAR>
                                  <BINVPROV><%= IIf(p.BInvProv, 1, 0) %></BINVPROV>
                                  <IINVFAR><%= p.InvFar %></IINVFAR>
                                  <IINVPROV><%= p.InvProv %></IINVPROV>
                              </PRODUCTO> %>
               </PRODUCTOS>
    End Function

    ''' <summary>
    ''' Same shape as the customer bulk load: one DETALLE per row, or one empty DETALLE for an
    ''' empty list.
    ''' </summary>
    Private Function ObtenerXml_ListaProducto(ByVal _listProducto As List(Of CargaMasivaProducto)) As XElement
        ' The branch for an empty list keeps the document from ever having no DETALLE at all.
        If _listProducto.Count > 0 Then
            Return <MAESTRO><%= From p In _listProducto
                                Select <DETALLE>
                                           <CODIGO><%= p.Codigo %></CODIGO>
                                           <DESCRIPCION><%= p.Descripcion %></DESCRIPCION>
                                           <CODBARRA><%= p.CodigoBarras %></CODBARRA>
                                       </DETALLE> %>
                   </MAESTRO>
        End If
        ' A placeholder row whose three fields are all empty.
        Return <MAESTRO>
                   <DETALLE>
                       <CODIGO></CODIGO>
                       <DESCRIPCION></DESCRIPCION>
                       <CODBARRA></CODBARRA>
                   </DETALLE>
               </MAESTRO>
    End Function

    ''' <summary>
    ''' BACTIVO is 1 only for Activo; every other status, Eliminar included, writes 0.
    ''' </summary>
    Private Function ObtenerXml_ProductoServicio(ByVal _productos As List(Of Producto)) As XElement
        Return <PRODUCTOS>
                   <%= From p In _productos
                       Select <PRODUCTO>
                                  <IPRODUCTO><%= p.Id %></IPRODUCTO>
                                  <VDESCRIPCION><%= p.Descripcion %></VDESCRIPCION>
                                  <NPORCRETENCION><%= p.PorcRetencion %></NPORCRETENCION>
                                  <IALICUOTA><%= p.IdAlicuota %></IALICUOTA>
                                  <NSUSTRAENDO><%= p.Sustraendo %></NSUSTRAENDO>
                                  <ITIPOPROVEEDOR><%= p.IdTipoProveedor %></ITIPOPROVEEDOR>
                                  <BACTIVO><%= IIf(p.Estatus = EnumEstatus.Registro.Activo, 1, 0) %></BACTIVO>
                              </PRODUCTO> %>
               </PRODUCTOS>
    End Function

#End Region

End Class
