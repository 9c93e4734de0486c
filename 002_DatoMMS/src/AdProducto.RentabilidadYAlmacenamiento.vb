' Data-access methods for product profitability and storage, each building its own AccesoDatos,
' adding stored-procedure parameters and running one named procedure. Query methods read the
' returned IDataReader row by row into new entity objects (ProductoDet, Producto, Ubicacion, Lote)
' or into a single message string. Update methods take or build an XElement and send its
' serialized text as one parameter, returning True when no exception occurs. Every method shares
' one error path: log the exception through Excepcion under this object's ToString plus the method
' name, then rethrow a new ApplicationException. No state is kept between calls.
Imports Utilidad.Excepcion
Imports EntidadNegocio.MMS
Imports Dato.Conexion
Imports EntidadNegocio.General

Partial Public Class AdProducto
#Region " Metodos RENTABILIDAD "

    Public Function ObtenerRentabilidadProductos(_idtipo As Integer, _idfabricante As Integer, _idclase As Integer,
                _idsubclase As Integer) As List(Of ProductoDet)
        Dim dr As IDataReader = Nothing
        Dim Acceso As New AccesoDatos()

        Try

            ' For an Integer, comparing with Nothing is comparing with 0, so an id of 0 can never
            ' be passed as a value; it always becomes DBNull.
            If _idtipo = Nothing Then
                Acceso.AgregarParametro("@ITIPO", DBNull.Value, ParameterDirection.Input, SqlDbType.BigInt)
            Else
                Acceso.AgregarParametro("@ITIPO", _idtipo, ParameterDirection.Input, SqlDbType.BigInt)
            End If

            If _idfabricante = Nothing Then
                Acceso.AgregarParametro("@IFABRICANTE", DBNull.Value, ParameterDirection.Input, SqlDbType.BigInt)
            Else
                Acceso.AgregarParametro("@IFABRICANTE", _idfabricante, ParameterDirection.Input, SqlDbType.BigInt)
            End If

            If _idclase = Nothing Then
                Acceso.AgregarParametro("@ICLASE", DBNull.Value, ParameterDirection.Input, SqlDbType.BigInt)
            Else
                Acceso.AgregarParametro("@ICLASE", _idclase, ParameterDirection.Input, SqlDbType.BigInt)
            End If

            If _idsubclase = Nothing Then
                Acceso.AgregarParametro("@ISUBCLASE", DBNull.Value, ParameterDirection.Input, SqlDbType.BigInt)
            Else
                Acceso.AgregarParametro("@ISUBCLASE", _idsubclase, ParameterDirection.Input, SqlDbType.BigInt)
            End If

            ' Columns are looked up by name through GetOrdinal, so the result set must contain
            ' every column read below. A missing column, or a NULL read through a typed getter
            ' such as GetString or GetInt32, raises an exception that lands in the Catch.
            dr = Acceso.EjecutarProcedimiento("USP_CONPRODUCTOVENTA_RENT")

            Dim milista_ As New List(Of ProductoDet)()

            ' Each row builds a new ProductoDet with its own Producto, TipoProducto, Fabricante
            ' and two Categoria objects, so no instances are shared between rows. With no rows, an
            ' empty list is returned rather than Nothing.
            While (dr.Read())
                Dim oProducto As New ProductoDet()
                oProducto.Producto = New Producto()
                oProducto.Producto.Id = dr.GetInt32(dr.GetOrdinal("IPRODUCTO"))
                oProducto.Producto.Codigo = dr.GetString(dr.GetOrdinal("VREFERENCIA"))
                oProducto.Producto.Descripcion = dr.GetString(dr.GetOrdinal("VDESCRIPCION"))
                oProducto.Producto.Tipo = New TipoProducto()
                oProducto.Producto.Tipo.Id = dr.GetInt32(dr.GetOrdinal("ITIPO"))
                oProducto.Producto.Tipo.Descripcion = dr.GetString(dr.GetOrdinal("TIPO"))
                oProducto.Producto.Fabricante = New Fabricante()
                oProducto.Producto.Fabricante.Id = dr.GetInt32(dr.GetOrdinal("IFABRICANTE"))
                oProducto.Producto.Fabricante.Descripcion = dr.GetString(dr.GetOrdinal("FABRICANTE"))
                oProducto.Producto.Categoria = New Categoria()
                oProducto.Producto.Categoria.Id = dr.GetInt32(dr.GetOrdinal("ICLASE"))
                oProducto.Producto.Categoria.Descripcion = dr.GetString(dr.GetOrdinal("CLASE"))
                oProducto.Producto.SubCategoria = New Categoria()
                oProducto.Producto.SubCategoria.Id = dr.GetInt32(dr.GetOrdinal("ISUBCLASE"))
                oProducto.Producto.SubCategoria.Descripcion = dr.GetString(dr.GetOrdinal("SUBCLASE"))
                ' Here the regulated flag goes into the Atributos list as an Atributo described
                ' "Regulado", while ObtenerRentabilidadProductosCompra writes it to
                ' Producto.Regulado. Callers must read it from the place that matches the method
                ' they used.
                oProducto.Producto.Atributos = New List(Of Atributo)()
                Dim oatributo As New Atributo()
                oatributo.Descripcion = "Regulado"
                ' BREGULADO equal to 1 gives True; any other value gives False.
                oatributo.Valor = IIf(dr.GetValue(dr.GetOrdinal("BREGULADO")) = 1, True, False)
                oProducto.Producto.Atributos.Add(oatributo)
                ' BACTIVO is converted to Boolean at run time: a true or nonzero value marks the
                ' product ACTIVO, and false or 0 marks it INACTIVO.
                If dr.GetValue(dr.GetOrdinal("BACTIVO")) Then
                    oProducto.Producto.Estatus = EnumEstatus.Registro.ACTIVO
                Else
                    oProducto.Producto.Estatus = EnumEstatus.Registro.INACTIVO
                End If
                oProducto.CostoBruto = dr.GetDecimal(dr.GetOrdinal("NCOSTOBRUTO"))
                oProducto.CostoNeto = dr.GetDecimal(dr.GetOrdinal("NCOSTONETO"))
                oProducto.PVP_ANT = dr.GetDecimal(dr.GetOrdinal("NPRECIO_ANT"))
                oProducto.PVP_ACT = dr.GetDecimal(dr.GetOrdinal("NPRECIO"))
                ' PVP starts as a copy of the current price. With NPRECIO = 12.50 and NPRECIO_ANT
                ' = 11.00, PVP_ACT and PVP are both 12.50 and PVP_ANT is 11.00. A later change to
                ' PVP leaves PVP_ACT at the value read.
                oProducto.PVP = oProducto.PVP_ACT
                oProducto.Ganancia = dr.GetDecimal(dr.GetOrdinal("GANANCIA"))
                oProducto.Dcto = dr.GetDecimal(dr.GetOrdinal("DCTO"))
                oProducto.Cantidad = dr.GetInt32(dr.GetOrdinal("ICANTIDAD"))
                milista_.Add(oProducto)
            End While
            Return milista_
        Catch ex As Exception
            ' After logging, the method throws a new ApplicationException whose message is "ERROR
            ' EN: ObtenerRentabilidadProductos" followed directly by the original message, with no
            ' separator. The original exception is not attached as an inner exception.
            Dim o As New Excepcion(Me.ToString() & ".ObtenerRentabilidadProductos")
            o.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerRentabilidadProductos" + ex.Message)
        End Try
    End Function

    Public Function ObtenerRentabilidadProductosCompra(_idCompra As Integer) As List(Of ProductoDet)
        Dim dr As IDataReader = Nothing

        Dim Acceso As New AccesoDatos()
        Try
            Acceso.AgregarParametro("@ICOMPRA", _idCompra, ParameterDirection.Input, SqlDbType.BigInt)
            dr = Acceso.EjecutarProcedimiento("USP_CONPRODUCTOCOMPRA_RENT")

            Dim milista_ As New List(Of ProductoDet)()

            While (dr.Read())
                Dim oProducto As New ProductoDet()
                oProducto.Producto = New Producto()
                oProducto.Producto.Id = dr.GetInt32(dr.GetOrdinal("IPRODUCTO"))
                oProducto.Producto.Codigo = dr.GetString(dr.GetOrdinal("VREFERENCIA"))
                oProducto.Producto.Descripcion = dr.GetString(dr.GetOrdinal("VDESCRIPCION"))
                oProducto.Producto.Tipo = New TipoProducto()
                oProducto.Producto.Tipo.Id = dr.GetInt32(dr.GetOrdinal("ITIPO"))
                oProducto.Producto.Tipo.Descripcion = dr.GetString(dr.GetOrdinal("TIPO"))
                oProducto.Producto.Fabricante = New Fabricante()
                oProducto.Producto.Fabricante.Id = dr.GetInt32(dr.GetOrdinal("IFABRICANTE"))
                oProducto.Producto.Fabricante.Descripcion = dr.GetString(dr.GetOrdinal("FABRICANTE"))
                oProducto.Producto.Categoria = New Categoria()
                oProducto.Producto.Categoria.Id = dr.GetInt32(dr.GetOrdinal("ICLASE"))
                oProducto.Producto.Categoria.Descripcion = dr.GetString(dr.GetOrdinal("CLASE"))
                oProducto.Producto.SubCategoria = New Categoria()
                oProducto.Producto.SubCategoria.Id = dr.GetInt32(dr.GetOrdinal("ISUBCLASE"))
                oProducto.Producto.SubCategoria.Descripcion = dr.GetString(dr.GetOrdinal("SUBCLASE"))
                ' Unlike ObtenerRentabilidadProductos, the regulated flag is set on
                ' Producto.Regulado, and Atributos is left untouched. The rule is the same: 1
                ' gives True and anything else gives False.
                oProducto.Producto.Regulado = IIf(dr.GetValue(dr.GetOrdinal("BREGULADO")) = 1, True, False)
                If dr.GetValue(dr.GetOrdinal("BACTIVO")) Then
                    oProducto.Producto.Estatus = EnumEstatus.Registro.ACTIVO
                Else
                    oProducto.Producto.Estatus = EnumEstatus.Registro.INACTIVO
                End If
                oProducto.CostoBruto = dr.GetDecimal(dr.GetOrdinal("NCOSTOBRUTO"))
                oProducto.CostoNeto = dr.GetDecimal(dr.GetOrdinal("NCOSTONETO"))
                oProducto.PVP_ANT = dr.GetDecimal(dr.GetOrdinal("NPRECIO_ANT"))
                oProducto.PVP_ACT = dr.GetDecimal(dr.GetOrdinal("NPRECIO"))
                ' As in the other rentabilidad query, PVP mirrors the current price NPRECIO at
                ' load time.
                oProducto.PVP = oProducto.PVP_ACT
                oProducto.Ganancia = dr.GetDecimal(dr.GetOrdinal("GANANCIA"))
                oProducto.Dcto = dr.GetDecimal(dr.GetOrdinal("DCTO"))
                oProducto.Cantidad = dr.GetInt32(dr.GetOrdinal("ICANTIDAD"))
                milista_.Add(oProducto)
            End While
            Return milista_
        Catch ex As Exception
            Dim o As New Excepcion(Me.ToString() & ".ObtenerRentabilidadProductosCompra")
            o.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerRentabilidadProductosCompra" + ex.Message)
        End Try
    End Function

    Public Function ActualizarRentabilidadProductos(Productos As XElement) As Boolean
        Dim Acceso As New AccesoDatos()
        Try
            Acceso.AgregarParametro("@PRODUCTOS_XML", Productos.ToString, ParameterDirection.Input, SqlDbType.BigInt)
            Acceso.EjecutarProcedimiento("USP_ACTRENTABILIDADPRODUCTOS_XML")
            Return True
        Catch ex As Exception
            Dim o As New Excepcion(Me.ToString() & ".ActualizarRentabilidadProductos")
            o.RegistrarExcepcion(ex)
            ' This rethrow carries only the method name, without the original message, so callers
            ' must look in the Excepcion log for the cause.
            Throw New ApplicationException("ERROR EN: ActualizarRentabilidadProductos")
        End Try
    End Function

#End Region

#Region " METODOS ALMACENAMIENTO "

    Public Function ActualizarStockProductos(_ProductosIS As List(Of IndicadorStock)) As Boolean
        Dim Acceso As New AccesoDatos()
        Try
            Dim oxe As XElement = ObtenerXml_StockProductos(_ProductosIS)
            Acceso.AgregarParametro("@PRODUCTOS_XML", oxe.ToString, ParameterDirection.Input, SqlDbType.BigInt)
            Acceso.EjecutarProcedimiento("USP_ACTSTOCKPRODUCTOS_XML")
            Return True
        Catch ex As Exception
            Dim o As New Excepcion(Me.ToString() & ".ActualizarStockProductos")
            o.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ActualizarStockProductos" + ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Returns the locations that hold a product, with the quantity at each one. A product id or
    ''' lot id of 0 is sent as NULL. When no row comes back, the result is an empty list.
    ''' </summary>
    Public Function UbicacionesProducto(ByRef _idproducto As Integer, _idLote As Integer) As List(Of Ubicacion)
        Dim dr As IDataReader = Nothing

        Dim Acceso As New AccesoDatos()
        Try
            If _idproducto = Nothing Then
                Acceso.AgregarParametro("@IPRODUCTO", DBNull.Value, ParameterDirection.Input, SqlDbType.BigInt)
            Else
                Acceso.AgregarParametro("@IPRODUCTO", _idproducto, ParameterDirection.Input, SqlDbType.BigInt)
            End If
            If _idLote = Nothing Then
                Acceso.AgregarParametro("@ILOTE", DBNull.Value, ParameterDirection.Input, SqlDbType.BigInt)
            Else
                Acceso.AgregarParametro("@ILOTE", _idLote, ParameterDirection.Input, SqlDbType.BigInt)
            End If
            dr = Acceso.EjecutarProcedimiento("USP_CONUBICACIONPRODUCTO")
            Dim milista_ As New List(Of Ubicacion)()

            ' Each row gives one Ubicacion carrying only its id, description and quantity.
            ' Duplicate location ids from the procedure are kept as separate entries.
            While (dr.Read())
                Dim oUbicacion As New Ubicacion()
                oUbicacion.Id = dr.GetInt32(dr.GetOrdinal("IUBICACION"))
                oUbicacion.Descripcion = dr.GetString(dr.GetOrdinal("VDESCRIPCION"))
                oUbicacion.Cantidad = dr.GetInt32(dr.GetOrdinal("ICANTIDAD"))
                milista_.Add(oUbicacion)
            End While

            Return milista_
        Catch ex As Exception
            Dim o As New Excepcion(Me.ToString() & ".UbicacionesProducto")
            o.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: UbicacionesProducto" + ex.Message)
        End Try
    End Function
    Public Function LiberarProductoEnTransito(idProductos As XElement) As Boolean
        Dim Acceso As New AccesoDatos()
        Try
            Acceso.AgregarParametro("@IPRODUCTOS_XML", idProductos.ToString, ParameterDirection.Input, SqlDbType.BigInt)
            Acceso.EjecutarProcedimiento("USP_ACTLIBERARTRANSITO")
            Return True
        Catch ex As Exception
            Dim o As New Excepcion(Me.ToString() & ".LiberarProductoEnTransito")
            o.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: LiberarProductoEnTransito" + ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Chooses between the insert and update procedures from ProductoDetal.Edicion. The caller must
    ''' set ProductoDetal and its Edicion beforehand. If ProductoDetal is Nothing, the call ends in
    ''' the Catch as an ApplicationException.
    ''' </summary>
    Public Function GuardarProductoDetallado(_producto As Producto) As Boolean
        Dim Acceso As New AccesoDatos()
        Try
            ' NUEVO links the parent product Id to the detail item Id. Any other edition state
            ' updates only the detail record's active flag, and the parent Id is not sent at all.
            If _producto.ProductoDetal.Edicion = EnumEstatus.Edicion.NUEVO Then
                Acceso.AgregarParametro("@IPRODUCTO", _producto.Id, ParameterDirection.Input, SqlDbType.BigInt)
                Acceso.AgregarParametro("@IPRODUCTODETAL", _producto.ProductoDetal.Id, ParameterDirection.Input, SqlDbType.BigInt)
                Acceso.EjecutarProcedimiento("USP_INCPRODUCTODETALLADO")
            Else
                Acceso.AgregarParametro("@IPRODUCTODETAL", _producto.ProductoDetal.Id, ParameterDirection.Input, SqlDbType.BigInt)
                ' CBool converts the Estatus enum to True for any nonzero underlying value and to
                ' False for zero.
                Acceso.AgregarParametro("@BACTIVO", CBool(_producto.ProductoDetal.Estatus), ParameterDirection.Input, SqlDbType.BigInt)
                Acceso.EjecutarProcedimiento("USP_MODPRODUCTODETALLADO")
            End If
            Return True
        Catch ex As Exception
            Dim o As New Excepcion(Me.ToString() & ".GuardarProductoDetallado")
            o.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: GuardarProductoDetallado" + ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Finds product and detail-item pairs using one search text whose meaning is chosen by
    ''' _buscarPor. Each result is a Producto with its detail item nested in ProductoDetal.
    ''' </summary>
    Public Function ObtenerItemsProductoDetallado(texto As String, _buscarPor As EnumBuscarPor.ProductoDetallado) As List(Of Producto)
        Dim dr As IDataReader = Nothing
        Dim Acceso As New AccesoDatos()
        Try
            ' The text goes to exactly one of the three filters, and the other two are sent as
            ' NULL. For example, Descripcion with "ABC" gives @IPRODUCTO NULL, @VREFERENCIA NULL
            ' and @VDESCRIPCION "ABC".
            If _buscarPor = EnumBuscarPor.ProductoDetallado.Producto Then
                ' An empty text is also sent as NULL, so an empty search sends all three filters
                ' as NULL.
                Acceso.AgregarParametro("@IPRODUCTO", IIf(texto = String.Empty, DBNull.Value, texto), ParameterDirection.Input, SqlDbType.BigInt)
            Else
                Acceso.AgregarParametro("@IPRODUCTO", DBNull.Value, ParameterDirection.Input, SqlDbType.BigInt)
            End If
            If _buscarPor = EnumBuscarPor.ProductoDetallado.CodigoProductoDet Then
                Acceso.AgregarParametro("@VREFERENCIA", IIf(texto = String.Empty, DBNull.Value, texto), ParameterDirection.Input, SqlDbType.BigInt)
            Else
                Acceso.AgregarParametro("@VREFERENCIA", DBNull.Value, ParameterDirection.Input, SqlDbType.BigInt)
            End If
            If _buscarPor = EnumBuscarPor.ProductoDetallado.Descripcion Then
                Acceso.AgregarParametro("@VDESCRIPCION", IIf(texto = String.Empty, DBNull.Value, texto), ParameterDirection.Input, SqlDbType.BigInt)
            Else
                Acceso.AgregarParametro("@VDESCRIPCION", DBNull.Value, ParameterDirection.Input, SqlDbType.BigInt)
            End If
            ' @BACTIVO is fixed at 1 whatever the search mode.
            Acceso.AgregarParametro("@BACTIVO", 1, ParameterDirection.Input, SqlDbType.BigInt)
            dr = Acceso.EjecutarProcedimiento("USP_CONPRODUCTODETALLADORESPALDO")
            Dim milista_ As New List(Of Producto)()
            While (dr.Read())
                Dim oProducto As New Producto()
                oProducto.Id = dr.GetInt32(dr.GetOrdinal("IPRODUCTO"))
                oProducto.Codigo = dr.GetString(dr.GetOrdinal("VREFERENCIA"))
                oProducto.Descripcion = dr.GetString(dr.GetOrdinal("VDESCRIPCION"))

                ' ProductoDetal is a second Producto for the detail item, with its own id, code,
                ' description, stock minimum and maximum, and handling unit.
                oProducto.ProductoDetal = New Producto()
                oProducto.ProductoDetal.Id = dr.GetInt32(dr.GetOrdinal("IPRODUCTODETAL"))
                oProducto.ProductoDetal.Codigo = dr.GetString(dr.GetOrdinal("VREFERENCIADETAL"))
                oProducto.ProductoDetal.Descripcion = dr.GetString(dr.GetOrdinal("VDESCRIPCIONDETAL"))
                oProducto.ProductoDetal.Inventario = New Inventario()
                oProducto.ProductoDetal.Inventario.StockMinimo = dr.GetInt32(dr.GetOrdinal("ISTOCKMIN"))
                oProducto.ProductoDetal.Inventario.StockMaximo = dr.GetInt32(dr.GetOrdinal("ISTOCKMAX"))
                oProducto.ProductoDetal.Inventario.UnidadManejo = dr.GetInt32(dr.GetOrdinal("IUNIDADMANEJO"))
                ' ObtenerAtributos is called once per row while this reader is still open, so a
                ' result of N rows triggers N extra attribute lookups.
                oProducto.ProductoDetal.Atributos = ObtenerAtributos(oProducto.ProductoDetal.Id)
                ' The active flag read here is stored on the detail item, not on the parent
                ' Producto.
                If dr.GetValue(dr.GetOrdinal("BACTIVO")) Then
                    oProducto.ProductoDetal.Estatus = EnumEstatus.Registro.ACTIVO
                Else
                    oProducto.ProductoDetal.Estatus = EnumEstatus.Registro.INACTIVO
                End If
                milista_.Add(oProducto)
            End While
            Return milista_
        Catch ex As Exception
            Dim o As New Excepcion(Me.ToString() & ".ObtenerItemsProductoDetallado")
            o.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerItemsProductoDetallado" + ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Uses the same search-text routing as ObtenerItemsProductoDetallado but runs the inventory
    ''' procedure. Both the parent and the detail item get inventory data, including lot and
    ''' location.
    ''' </summary>
    Public Function ObtenerItemsProductoDetalladoInventario(texto As String, _buscarPor As EnumBuscarPor.ProductoDetallado) As List(Of Producto)
        Dim dr As IDataReader = Nothing
        Dim Acceso As New AccesoDatos()
        Try
            If _buscarPor = EnumBuscarPor.ProductoDetallado.Producto Then
                Acceso.AgregarParametro("@IPRODUCTO", IIf(texto = String.Empty, DBNull.Value, texto), ParameterDirection.Input, SqlDbType.BigInt)
            Else
                Acceso.AgregarParametro("@IPRODUCTO", DBNull.Value, ParameterDirection.Input, SqlDbType.BigInt)
            End If
            If _buscarPor = EnumBuscarPor.ProductoDetallado.CodigoProductoDet Then
                Acceso.AgregarParametro("@VREFERENCIA", IIf(texto = String.Empty, DBNull.Value, texto), ParameterDirection.Input, SqlDbType.BigInt)
            Else
                Acceso.AgregarParametro("@VREFERENCIA", DBNull.Value, ParameterDirection.Input, SqlDbType.BigInt)
            End If
            If _buscarPor = EnumBuscarPor.ProductoDetallado.Descripcion Then
                Acceso.AgregarParametro("@VDESCRIPCION", IIf(texto = String.Empty, DBNull.Value, texto), ParameterDirection.Input, SqlDbType.BigInt)
            Else
                Acceso.AgregarParametro("@VDESCRIPCION", DBNull.Value, ParameterDirection.Input, SqlDbType.BigInt)
            End If
            Acceso.AgregarParametro("@BACTIVO", 1, ParameterDirection.Input, SqlDbType.BigInt)
            dr = Acceso.EjecutarProcedimiento("USP_CONPRODUCTODETALLADOINVENTARIO")
            Dim milista_ As New List(Of Producto)()

            While (dr.Read())
                Dim oProducto As New Producto()
                oProducto.Id = dr.GetInt32(dr.GetOrdinal("IPRODUCTO"))
                ' Here the parent's description comes from the PRODUCTO column, while VREFERENCIA
                ' and VDESCRIPCION fill the detail item. In ObtenerItemsProductoDetallado, those
                ' same two columns fill the parent.
                oProducto.Descripcion = dr.GetString(dr.GetOrdinal("PRODUCTO"))
                oProducto.Precio = dr.GetDecimal(dr.GetOrdinal("NPRECIO"))
                oProducto.Inventario = New Inventario()
                ' The parent's inventory holds the quantity, a Lote with id and code, and a
                ' Ubicacion with id and description, all taken from this row.
                oProducto.Inventario.Cantidad = dr.GetInt32(dr.GetOrdinal("CANTIDADPROD"))
                oProducto.Inventario.Lote = New Lote()
                oProducto.Inventario.Lote.Id = dr.GetInt32(dr.GetOrdinal("ILOTE"))
                oProducto.Inventario.Lote.Codigo = dr.GetString(dr.GetOrdinal("LOTE"))
                oProducto.Inventario.Ubicacion = New Ubicacion()
                oProducto.Inventario.Ubicacion.Id = dr.GetInt32(dr.GetOrdinal("IUBICACION"))
                oProducto.Inventario.Ubicacion.Descripcion = dr.GetString(dr.GetOrdinal("UBICACION"))
                oProducto.Troquelado = dr.GetString(dr.GetOrdinal("BTROQUELADO"))
                oProducto.ProductoDetal = New Producto()
                oProducto.ProductoDetal.Id = dr.GetInt32(dr.GetOrdinal("IPRODUCTODETAL"))
                oProducto.ProductoDetal.Codigo = dr.GetString(dr.GetOrdinal("VREFERENCIA"))
                oProducto.ProductoDetal.Descripcion = dr.GetString(dr.GetOrdinal("VDESCRIPCION"))
                oProducto.ProductoDetal.Inventario = New Inventario()
                ' The detail item's Lote receives only an id, and its Ubicacion receives only an
                ' id taken from UBICACIONDETAL; codes and descriptions stay at their defaults.
                oProducto.ProductoDetal.Inventario.Lote = New Lote()
                oProducto.ProductoDetal.Inventario.Lote.Id = dr.GetInt32(dr.GetOrdinal("ILOTEDETAL"))
                oProducto.ProductoDetal.Inventario.StockMinimo = dr.GetInt32(dr.GetOrdinal("ISTOCKMIN"))
                oProducto.ProductoDetal.Inventario.StockMaximo = dr.GetInt32(dr.GetOrdinal("ISTOCKMAX"))
                oProducto.ProductoDetal.Inventario.UnidadManejo = dr.GetInt32(dr.GetOrdinal("IUNIDADMANEJO"))
                oProducto.ProductoDetal.Inventario.Ubicacion = New Ubicacion()
                oProducto.ProductoDetal.Inventario.Ubicacion.Id = dr.GetString(dr.GetOrdinal("UBICACIONDETAL"))
                oProducto.ProductoDetal.Troquelado = dr.GetString(dr.GetOrdinal("BTROQUELADODETAL"))
                ' As in ObtenerItemsProductoDetallado, the detail attributes are fetched with one
                ' extra ObtenerAtributos call per row.
                oProducto.ProductoDetal.Atributos = ObtenerAtributos(oProducto.ProductoDetal.Id)
                milista_.Add(oProducto)
            End While
            Return milista_
        Catch ex As Exception
            Dim o As New Excepcion(Me.ToString() & ".ObtenerItemsProductoDetalladoInventario")
            o.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerItemsProductoDetalladoInventario" + ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Sends the product id, barcode and description to the validation procedure and returns its
    ''' MENSAJE text. Only the first row is read. The result is String.Empty when the reader is
    ''' Nothing or the procedure returns no row.
    ''' </summary>
    Public Function ValidarDatosProducto(idProducto As Integer, codigoBarra As String, descripcion As String) As String
        Dim Resultado As String = String.Empty
        Dim dr As IDataReader = Nothing
        Dim Acceso As New AccesoDatos()
        Try
            Acceso.AgregarParametro("@IPRODUCTO", idProducto, ParameterDirection.Input, SqlDbType.BigInt)
            Acceso.AgregarParametro("@VCODBARRA", codigoBarra, ParameterDirection.Input, SqlDbType.BigInt)
            Acceso.AgregarParametro("@VDESCRIPCION", descripcion, ParameterDirection.Input, SqlDbType.BigInt)
            dr = Acceso.EjecutarProcedimiento("USP_VALIDARDATOSPRODUCTO")
            If dr IsNot Nothing Then
                If dr.Read() Then
                    Resultado = dr.GetString(dr.GetOrdinal("MENSAJE"))
                End If
            End If
            Return Resultado
        Catch ex As Exception
            Dim o As New Excepcion(Me.ToString() & "ValidarDatosProducto")
            o.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ValidarDatosProducto" + ex.Message)
        End Try
    End Function

    Public Function ObtenerProductoLote(_idProducto As Integer, _codigo As String) As Lote
        Dim dr As IDataReader = Nothing
        Dim Acceso As New AccesoDatos()
        Try
            Acceso.AgregarParametro("@ILOTE", DBNull.Value, ParameterDirection.Input, SqlDbType.BigInt)
            Acceso.AgregarParametro("@IPRODUCTO", _idProducto, ParameterDirection.Input, SqlDbType.BigInt)
            Acceso.AgregarParametro("@VREFERENCIA", DBNull.Value, ParameterDirection.Input, SqlDbType.BigInt)
            Acceso.AgregarParametro("@VLOTE", _codigo, ParameterDirection.Input, SqlDbType.BigInt)
            Acceso.AgregarParametro("@DFECHAEXP", DBNull.Value, ParameterDirection.Input, SqlDbType.BigInt)
            Acceso.AgregarParametro("@BACTIVO", DBNull.Value, ParameterDirection.Input, SqlDbType.BigInt)
            dr = Acceso.EjecutarProcedimiento("USP_CONPRODUCTOLOTE")
            ' oLote starts as a new Lote, so when no row matches, the caller gets a Lote with
            ' default field values rather than Nothing. Only the first matching row is used.
            Dim oLote As New Lote()
            If dr.Read() Then

                oLote = New Lote()
                oLote.Id = dr.GetInt32(dr.GetOrdinal("ILOTE"))
                oLote.Codigo = dr.GetString(dr.GetOrdinal("VLOTE"))
                ' The expiry value is read with GetString, so the procedure must return DFECHAEXP
                ' as text for this line to succeed.
                oLote.FechaExpira = dr.GetString(dr.GetOrdinal("DFECHAEXP"))

            End If
            Return oLote
        Catch ex As Exception
            Dim o As New Excepcion(Me.ToString() & ".ObtenerProductoLote")
            o.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerProductoLote" + ex.Message)
        End Try
    End Function

#End Region
End Class
