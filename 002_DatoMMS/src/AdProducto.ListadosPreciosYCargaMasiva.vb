' Reads product data and sends bulk product changes through stored procedures, with one procedure
' call per method. Each method builds its own AccesoDatos, adds named parameters and runs the
' procedure. Read methods then walk the returned IDataReader and map columns by name onto
' Producto, ProductoDet, ListaPrecio or ProductoLight objects. Write methods pass an XElement
' serialized as XML text. No state is kept between calls, so the methods can be called in any
' order. Every failure, including a missing column or a DBNull read by a typed getter, is logged
' through Excepcion under the class and method name and rethrown as ApplicationException with the
' original message appended.
Imports Dato.Conexion
Imports EntidadNegocio.MMS
Imports Utilidad.Excepcion
Imports System.Xml.Linq
Imports EntidadNegocio.General

Partial Public Class AdProducto

    ''' <summary>
    ''' Loads the detallado fields of one product from USP_CONPRODUCTODETALLADO. Only the first row
    ''' is read. When the procedure returns no row, the method still returns a new Producto with its
    ''' default values rather than Nothing, so a null check cannot tell "not found" apart from an
    ''' empty record.
    ''' </summary>
    Public Function ObtenerProductoDetallado(ByVal idProducto As Integer) As Producto
        Dim _AccesoDatos As AccesoDatos = New AccesoDatos()
        Dim _Reader As IDataReader = Nothing
        Try
            _AccesoDatos.AgregarParametro("@IPRODUCTO", idProducto, ParameterDirection.Input)

            _Reader = _AccesoDatos.EjecutarProcedimiento("USP_CONPRODUCTODETALLADO")

            Dim _producto As New Producto

            ' A single If rather than a loop, so any extra rows are ignored.
            If (_Reader.Read()) Then
                _producto.Id = _Reader.GetInt32(_Reader.GetOrdinal("IPRODUCTO"))
                _producto.Codigo = _Reader.GetString(_Reader.GetOrdinal("VREFERENCIA"))
                _producto.Descripcion = _Reader.GetString(_Reader.GetOrdinal("VDESCRIPCION"))
                _producto.IUnidadDetallado = _Reader.GetInt32(_Reader.GetOrdinal("IUNIDADDETALLADO"))
                _producto.RentabilidadDetallado = _Reader.GetDecimal(_Reader.GetOrdinal("NRENTABILIDADDETALLADO"))
                ' GetValue returns Object, and the assignment relies on VB's implicit conversion
                ' to the property type. A DBNull in BDETALLADO would fail that conversion unless
                ' the property is itself Object.
                _producto.ProductoDetallado = _Reader.GetValue(_Reader.GetOrdinal("BDETALLADO"))
            End If

            Return _producto
        Catch ex As Exception
            Dim _Excepcion As New Utilidad.Excepcion.Excepcion(Me.ToString() + ".ObtenerProductoDetallado")
            _Excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerProductoDetallado" + ex.Message)
        End Try
    End Function

    Public Function ObtenerProductos() As List(Of Producto)
        Dim _AccesoDatos As AccesoDatos = New AccesoDatos()
        Dim _Reader As IDataReader = Nothing
        Try
            _AccesoDatos.AgregarParametro("@IPRODUCTO", DBNull.Value, ParameterDirection.Input)
            _AccesoDatos.AgregarParametro("@VCODBARRA", DBNull.Value, ParameterDirection.Input)
            _AccesoDatos.AgregarParametro("@VDESCRIPCION", DBNull.Value, ParameterDirection.Input)
            _AccesoDatos.AgregarParametro("@PRINCIPIOACTIVO", DBNull.Value, ParameterDirection.Input)
            _AccesoDatos.AgregarParametro("@IFABRICANTE", DBNull.Value, ParameterDirection.Input)
            _AccesoDatos.AgregarParametro("@IPRESENTACION", DBNull.Value, ParameterDirection.Input)
            _AccesoDatos.AgregarParametro("@IPRINCIPIOACTIVO", DBNull.Value, ParameterDirection.Input)
            _AccesoDatos.AgregarParametro("@ITIPO", DBNull.Value, ParameterDirection.Input)
            _AccesoDatos.AgregarParametro("@ICLASE", DBNull.Value, ParameterDirection.Input)
            _AccesoDatos.AgregarParametro("@IALICUOTA", DBNull.Value, ParameterDirection.Input)
            _AccesoDatos.AgregarParametro("@ISTOCKMIN", DBNull.Value, ParameterDirection.Input)
            _AccesoDatos.AgregarParametro("@ISTOCKMAX", DBNull.Value, ParameterDirection.Input)
            _AccesoDatos.AgregarParametro("@BACTIVO", 1, ParameterDirection.Input)
            _AccesoDatos.AgregarParametro("@FABRICANTE", DBNull.Value, ParameterDirection.Input)
            _AccesoDatos.AgregarParametro("@TIPO", DBNull.Value, ParameterDirection.Input)
            _AccesoDatos.AgregarParametro("@PRESENTACION", DBNull.Value, ParameterDirection.Input)

            _Reader = _AccesoDatos.EjecutarProcedimiento("USP_CONPRODUCTO")
            Dim listaProductos As New List(Of Producto)

            ' Each row gets fresh nested objects (Inventario, Fabricante, Presentacion,
            ' PrincipioActivo, Ubicacion, Tipo, Iva, Categoria). No two products in the list share
            ' a child instance, so editing one does not affect another.
            While _Reader.Read()
                Dim _producto As New Producto
                _producto.Id = _Reader.GetInt32(_Reader.GetOrdinal("IPRODUCTO"))
                _producto.Codigo = _Reader.GetString(_Reader.GetOrdinal("VREFERENCIA"))
                _producto.Descripcion = _Reader.GetString(_Reader.GetOrdinal("VDESCRIPCION"))
                _producto.CodigoBarras = _Reader.GetString(_Reader.GetOrdinal("VCODBARRA"))
                _producto.FechaModificacion = _Reader.GetDateTime(_Reader.GetOrdinal("DACTREG"))

                _producto.Inventario = New Inventario
                _producto.Inventario.StockMinimo = _Reader.GetInt32(_Reader.GetOrdinal("ISTOCKMIN"))
                _producto.Inventario.StockMaximo = _Reader.GetInt32(_Reader.GetOrdinal("ISTOCKMAX"))
                _producto.Inventario.UnidadManejo = _Reader.GetInt32(_Reader.GetOrdinal("IUNIDADMANEJO"))
                ' TFALLA and TREPOSICION are read untyped with GetValue and converted on
                ' assignment, unlike the neighbouring integer columns, which are read with
                ' GetInt32.
                _producto.Inventario.TipoFalla = _Reader.GetValue(_Reader.GetOrdinal("TFALLA"))
                _producto.Inventario.TipoReposicion = _Reader.GetValue(_Reader.GetOrdinal("TREPOSICION"))

                _producto.Fabricante = New Fabricante
                _producto.Fabricante.Id = _Reader.GetInt32(_Reader.GetOrdinal("IFABRICANTE"))
                _producto.Fabricante.Descripcion = _Reader.GetString(_Reader.GetOrdinal("FABRICANTE"))

                _producto.Presentacion = New Presentacion
                _producto.Presentacion.IDPresentacion = _Reader.GetInt32(_Reader.GetOrdinal("IPRESENTACION"))
                _producto.Presentacion.Descripcion = _Reader.GetString(_Reader.GetOrdinal("PRESENTACION"))

                _producto.PrincipioActivo = New PrincipioActivo
                _producto.PrincipioActivo.IdPrincipio = _Reader.GetInt32(_Reader.GetOrdinal("IPRINCIPIOACTIVO"))
                _producto.PrincipioActivo.Descripcion = _Reader.GetString(_Reader.GetOrdinal("PRINCIPIOACTIVO"))

                _producto.Ubicacion = New Ubicacion
                _producto.Ubicacion.Id = _Reader.GetInt32(_Reader.GetOrdinal("IUBICACION"))
                _producto.Ubicacion.Descripcion = _Reader.GetString(_Reader.GetOrdinal("UBICACION"))

                _producto.Tipo = New TipoProducto
                _producto.Tipo.Id = _Reader.GetInt32(_Reader.GetOrdinal("ITIPO"))
                _producto.Tipo.Descripcion = _Reader.GetString(_Reader.GetOrdinal("TIPO"))

                _producto.Iva = New Iva
                _producto.Iva.Id = _Reader.GetInt32(_Reader.GetOrdinal("IALICUOTA"))
                _producto.Iva.Valor = _Reader.GetDecimal(_Reader.GetOrdinal("NALICUOTA"))

                _producto.Categoria = New Categoria
                _producto.Categoria.Id = _Reader.GetInt32(_Reader.GetOrdinal("ICLASE"))
                _producto.Categoria.Descripcion = _Reader.GetString(_Reader.GetOrdinal("CLASE"))

                ' BACTIVO is read as Object and used directly as the condition, so VB converts it
                ' to Boolean. A value of 1 gives Activo and 0 gives Inactivo. A DBNull raises a
                ' conversion error that ends in the Catch block.
                If _Reader.GetValue(_Reader.GetOrdinal("BACTIVO")) Then
                    _producto.Estatus = EntidadNegocio.General.EnumEstatus.Registro.Activo
                Else
                    _producto.Estatus = EntidadNegocio.General.EnumEstatus.Registro.Inactivo
                End If

                ' Of the two list readers, only this one fills DescripcionDetalle;
                ' ObtenerProductosConDetalle maps the shared columns but not this one.
                _producto.DescripcionDetalle = _Reader.GetString(_Reader.GetOrdinal("VDESCRIPCIONDETALLE"))
                _producto.IUnidadDetallado = _Reader.GetInt32(_Reader.GetOrdinal("IUNIDADDETALLADO"))

                listaProductos.Add(_producto)

            End While
            Return listaProductos
        Catch ex As Exception
            Dim _Excepcion As New Utilidad.Excepcion.Excepcion(Me.ToString() + ".ObtenerProductos")
            _Excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerProductos" + ex.Message)
        End Try
    End Function

    Public Function ObtenerProductosConDetalle() As List(Of Producto)
        Dim _AccesoDatos As AccesoDatos = New AccesoDatos()
        Dim _Reader As IDataReader = Nothing
        Try
            _AccesoDatos.AgregarParametro("@IPRODUCTO", DBNull.Value, ParameterDirection.Input)

            _Reader = _AccesoDatos.EjecutarProcedimiento("USP_CONPRODUCTO_TODOS")
            Dim listaProductos As New List(Of Producto)

            While _Reader.Read()
                Dim _producto As New Producto
                _producto.Id = _Reader.GetInt32(_Reader.GetOrdinal("IPRODUCTO"))
                _producto.Codigo = _Reader.GetString(_Reader.GetOrdinal("VREFERENCIA"))
                _producto.Descripcion = _Reader.GetString(_Reader.GetOrdinal("VDESCRIPCION"))
                _producto.CodigoBarras = _Reader.GetString(_Reader.GetOrdinal("VCODBARRA"))
                _producto.FechaModificacion = _Reader.GetDateTime(_Reader.GetOrdinal("DACTREG"))

                _producto.Inventario = New Inventario
                _producto.Inventario.StockMinimo = _Reader.GetInt32(_Reader.GetOrdinal("ISTOCKMIN"))
                _producto.Inventario.StockMaximo = _Reader.GetInt32(_Reader.GetOrdinal("ISTOCKMAX"))
                _producto.Inventario.UnidadManejo = _Reader.GetInt32(_Reader.GetOrdinal("IUNIDADMANEJO"))
                _producto.Inventario.TipoFalla = _Reader.GetValue(_Reader.GetOrdinal("TFALLA"))
                _producto.Inventario.TipoReposicion = _Reader.GetValue(_Reader.GetOrdinal("TREPOSICION"))

                _producto.Fabricante = New Fabricante
                _producto.Fabricante.Id = _Reader.GetInt32(_Reader.GetOrdinal("IFABRICANTE"))
                _producto.Fabricante.Descripcion = _Reader.GetString(_Reader.GetOrdinal("FABRICANTE"))

                _producto.Presentacion = New Presentacion
                _producto.Presentacion.IDPresentacion = _Reader.GetInt32(_Reader.GetOrdinal("IPRESENTACION"))
                _producto.Presentacion.Descripcion = _Reader.GetString(_Reader.GetOrdinal("PRESENTACION"))

                _producto.PrincipioActivo = New PrincipioActivo
                _producto.PrincipioActivo.IdPrincipio = _Reader.GetInt32(_Reader.GetOrdinal("IPRINCIPIOACTIVO"))
                _producto.PrincipioActivo.Descripcion = _Reader.GetString(_Reader.GetOrdinal("PRINCIPIOACTIVO"))

                _producto.Ubicacion = New Ubicacion
                _producto.Ubicacion.Id = _Reader.GetInt32(_Reader.GetOrdinal("IUBICACION"))
                _producto.Ubicacion.Descripcion = _Reader.GetString(_Reader.GetOrdinal("UBICACION"))

                _producto.Tipo = New TipoProducto
                _producto.Tipo.Id = _Reader.GetInt32(_Reader.GetOrdinal("ITIPO"))
                _producto.Tipo.Descripcion = _Reader.GetString(_Reader.GetOrdinal("TIPO"))

                _producto.Iva = New Iva
                _producto.Iva.Id = _Reader.GetInt32(_Reader.GetOrdinal("IALICUOTA"))
                _producto.Iva.Valor = _Reader.GetDecimal(_Reader.GetOrdinal("NALICUOTA"))

                _producto.Categoria = New Categoria
                _producto.Categoria.Id = _Reader.GetInt32(_Reader.GetOrdinal("ICLASE"))
                _producto.Categoria.Descripcion = _Reader.GetString(_Reader.GetOrdinal("CLASE"))

                If _Reader.GetValue(_Reader.GetOrdinal("BACTIVO")) Then
                    _producto.Estatus = EntidadNegocio.General.EnumEstatus.Registro.Activo
                Else
                    _producto.Estatus = EntidadNegocio.General.EnumEstatus.Registro.Inactivo
                End If

                _producto.IUnidadDetallado = _Reader.GetInt32(_Reader.GetOrdinal("IUNIDADDETALLADO"))
                _producto.Prioridad = _Reader.GetInt32(_Reader.GetOrdinal("IPRIORIDAD"))
                _producto.PorcentajeDetalladoAuto = _Reader.GetDecimal(_Reader.GetOrdinal("NPORCENTAJEDETALLADOAUTO"))
                _producto.RentabilidadDetallado = _Reader.GetDecimal(_Reader.GetOrdinal("NRENTABILIDADDETALLADO"))

                listaProductos.Add(_producto)

            End While
            Return listaProductos
        Catch ex As Exception
            Dim _Excepcion As New Utilidad.Excepcion.Excepcion(Me.ToString() + ".ObtenerProductosConDetalle")
            _Excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerProductosConDetalle" + ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Sends a whole bulk product load to USP_ACTCARGAMASIVAPRODUCTOXML2 as one XML text parameter
    ''' and returns the MENSAJE column of the first result row. When the procedure returns no reader
    ''' or no row, the result is String.Empty, so an empty string means the procedure produced no
    ''' message.
    ''' </summary>
    Public Function ActualizarCargaMasivaProducto(ByVal xElement As XElement) As String
        Dim _AccesoDatos As AccesoDatos = New AccesoDatos()
        Dim _Reader As IDataReader = Nothing
        Dim _Mensaje As String = String.Empty
        Try
            ' XElement.ToString() yields the element and all its descendants as formatted XML
            ' text. Nothing here checks the layout, so it must match what the procedure parses.
            _AccesoDatos.AgregarParametro("@CARGAMASIVAPRODUCTO", xElement.ToString(), ParameterDirection.Input)
            _Reader = _AccesoDatos.EjecutarProcedimiento("USP_ACTCARGAMASIVAPRODUCTOXML2")
            ' Guarding against Nothing lets a procedure that returns no result set yield an empty
            ' message instead of an error.
            If Not _Reader Is Nothing Then
                If _Reader.Read Then
                    _Mensaje = _Reader.GetString(_Reader.GetOrdinal("MENSAJE"))
                End If
            End If
            Return _Mensaje
        Catch ex As Exception
            Dim _Excepcion As New Utilidad.Excepcion.Excepcion(Me.ToString() + ".ActualizarCargaMasivaProducto")
            _Excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ActualizarCargaMasivaProducto" + ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Lists the stock of one product by warehouse location and lot from
    ''' USP_CONALMACENUBICACIONPRODUCTO, building one ProductoDet with its own Producto graph per
    ''' row. The product name comes from VPRODUCTO, not VDESCRIPCION as in the other reads.
    ''' </summary>
    Public Function ObtenerItemLightPorUbicacion(ByVal idProducto As Integer) As List(Of ProductoDet)
        Dim _AccesoDatos As AccesoDatos = New AccesoDatos()
        Dim _Reader As IDataReader = Nothing
        Try
            _AccesoDatos.AgregarParametro("@IPRODUCTO", idProducto, ParameterDirection.Input)
            _Reader = _AccesoDatos.EjecutarProcedimiento("USP_CONALMACENUBICACIONPRODUCTO")
            Dim listaProductos As New List(Of ProductoDet)

            While _Reader.Read()
                Dim _producto As New ProductoDet
                _producto.Producto = New Producto
                _producto.Producto.Id = _Reader.GetInt32(_Reader.GetOrdinal("IPRODUCTO"))
                _producto.Producto.Descripcion = _Reader.GetString(_Reader.GetOrdinal("VPRODUCTO"))
                _producto.Cantidad = _Reader.GetInt32(_Reader.GetOrdinal("ICANTIDAD"))
                _producto.Producto.Ubicacion = New Ubicacion
                ' The integer location id is stored in the text Codigo field via CStr, so 15
                ' becomes "15". The Id properties of Ubicacion and Almacen are left unset here,
                ' and the warehouse below follows the same pattern.
                _producto.Producto.Ubicacion.Codigo = CStr(_Reader.GetInt32(_Reader.GetOrdinal("IUBICACION")))
                _producto.Producto.Ubicacion.Descripcion = _Reader.GetString(_Reader.GetOrdinal("VUBICACION"))

                _producto.Producto.Ubicacion.Almacen = New Almacen
                _producto.Producto.Ubicacion.Almacen.Codigo = CStr(_Reader.GetInt32(_Reader.GetOrdinal("IALMACEN")))
                _producto.Producto.Ubicacion.Almacen.Descripcion = _Reader.GetString(_Reader.GetOrdinal("VALMACEN"))
                _producto.Producto.Inventario = New Inventario
                _producto.Producto.Inventario.Lote = New Lote
                _producto.Producto.Inventario.Lote.Codigo = _Reader.GetString(_Reader.GetOrdinal("VLOTE"))
                ' DFECHAEXP is read with GetString, so the procedure must return the expiry date
                ' as text; a date-typed column would make GetString throw.
                _producto.Producto.Inventario.Lote.FechaExpira = _Reader.GetString(_Reader.GetOrdinal("DFECHAEXP"))

                listaProductos.Add(_producto)
            End While
            Return listaProductos
        Catch ex As Exception
            Dim _Excepcion As New Utilidad.Excepcion.Excepcion(Me.ToString() + ".ObtenerItemLightPorUbicacion")
            _Excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerItemLightPorUbicacion" + ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Runs USP_VERIFICARDESCUENTOPRODUCTO for the given discount type and ignores any result. The
    ''' method returns True whenever the call completes and rethrows any failure, so it never
    ''' returns False. Callers must catch the exception rather than test the result.
    ''' </summary>
    Public Function ActualizarDescuentoVenta(ByVal TipoDescuento As String) As Boolean
        Dim _AccesoDatos As AccesoDatos = New AccesoDatos()
        Try
            _AccesoDatos.AgregarParametro("@TIPODESCUENTO", TipoDescuento, ParameterDirection.Input)
            _AccesoDatos.EjecutarProcedimiento("USP_VERIFICARDESCUENTOPRODUCTO")
            Return True
        Catch ex As Exception
            Dim _Excepcion As New Utilidad.Excepcion.Excepcion(Me.ToString() + ".ActualizarDescuentoVenta")
            _Excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ActualizarDescuentoVenta" + ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Loads the items tied to one supplier type from USP_CONPRODUCTOSERVICIO, each with
    ''' PorcRetencion, Sustraendo and an Iva object. One AdIva instance is created before the loop
    ''' and reused for every row.
    ''' </summary>
    Public Function ObtenerItemsProductoServicios(ByVal _IdTipo As Integer) As List(Of Producto)
        Dim _AccesoDatos As AccesoDatos = New AccesoDatos()
        Dim _Reader As IDataReader = Nothing

        Try
            _AccesoDatos.AgregarParametro("@ITIPOPROVEEDOR", _IdTipo, ParameterDirection.Input)
            _Reader = _AccesoDatos.EjecutarProcedimiento("USP_CONPRODUCTOSERVICIO")
            Dim listaProductos As New List(Of Producto)()
            Dim adIva As New AdIva

            While _Reader.Read()
                Dim _producto As New Producto

                _producto.Id = _Reader.GetInt32(_Reader.GetOrdinal("IPRODUCTO"))
                _producto.Codigo = _Reader.GetString(_Reader.GetOrdinal("VREFERENCIA"))
                _producto.Descripcion = _Reader.GetString(_Reader.GetOrdinal("VDESCRIPCION"))
                _producto.PorcRetencion = _Reader.GetDecimal(_Reader.GetOrdinal("NPORCRETENCION"))

                _producto.Iva = New Iva
                ' The Iva object comes from AdIva.ObtenerIva keyed by IALICUOTA, so each row makes
                ' one extra call whose cost and behaviour depend on AdIva. The raw id is also kept
                ' in IdAlicuota below.
                _producto.Iva = adIva.ObtenerIva(_Reader.GetInt32(_Reader.GetOrdinal("IALICUOTA")))

                _producto.IdAlicuota = _Reader.GetInt32(_Reader.GetOrdinal("IALICUOTA"))
                _producto.Sustraendo = _Reader.GetDecimal(_Reader.GetOrdinal("NSUSTRAENDO"))
                _producto.IdTipoProveedor = _Reader.GetInt32(_Reader.GetOrdinal("ITIPOPROVEEDOR"))


                ' Proveedor is set to a new empty instance so callers can read or fill it without
                ' a null check; no supplier columns are mapped.
                _producto.Proveedor = New Proveedor

                If _Reader.GetValue(_Reader.GetOrdinal("BACTIVO")) Then
                    _producto.Estatus = EntidadNegocio.General.EnumEstatus.Registro.Activo
                Else
                    _producto.Estatus = EntidadNegocio.General.EnumEstatus.Registro.Inactivo
                End If
                ' Seleccionado starts False for every row, leaving selection state to the caller.
                _producto.Seleccionado = False
                If Not _producto Is Nothing Then listaProductos.Add(_producto)
            End While
            Return listaProductos
        Catch ex As Exception
            Dim _Excepcion As New Utilidad.Excepcion.Excepcion(Me.ToString() + ".ObtenerItemsProductoServicios")
            _Excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerItemsProductoServicios" + ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Saves products or services sent as XML through USP_ACT_PRODUCTOSERVICIOXML. Like
    ''' ActualizarDescuentoVenta, it returns True on completion, and failures surface only as
    ''' ApplicationException.
    ''' </summary>
    Public Function GuardarProductoServicio(ByVal XmlProductoServicio As XElement) As Boolean
        Dim _AccesoDatos As AccesoDatos = New AccesoDatos()
        Try
            ' The whole XElement, descendants included, travels as one text parameter; its
            ' structure is interpreted by the procedure, not checked here.
            _AccesoDatos.AgregarParametro("@DATOS", XmlProductoServicio.ToString(), ParameterDirection.Input)
            _AccesoDatos.EjecutarProcedimiento("USP_ACT_PRODUCTOSERVICIOXML")

            Return True

        Catch ex As Exception
            Dim _Excepcion As New Utilidad.Excepcion.Excepcion(Me.ToString() + ".GuardarProductoServicio")
            _Excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: GuardarProductoServicio: " + ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Asks USP_CALCULARPRECIOLISTA to recompute prices, passing the name of the edited field and
    ''' an XML payload. The result row carries cost, price, dollar, supplier and suggested values,
    ''' plus the product id and its dollarized flag.
    ''' </summary>
    Public Function CalcularPrecioLista(ByVal _campoEditado As String, ByVal xElement As XElement) As List(Of ListaPrecio)

        Dim _AccesoDatos As AccesoDatos = New AccesoDatos()
        Dim _Reader As IDataReader = Nothing
        Try
            _AccesoDatos.AgregarParametro("@CAMPOEDITADO", _campoEditado, ParameterDirection.Input)
            _AccesoDatos.AgregarParametro("@DATOS ", xElement.ToString(), ParameterDirection.Input)
            _Reader = _AccesoDatos.EjecutarProcedimiento("USP_CALCULARPRECIOLISTA")
            Dim _ListaPrecio As New List(Of ListaPrecio)
            ' Only the first row is mapped and any further rows are ignored. The list therefore
            ' has zero elements when the procedure returns nothing, and one element otherwise.
            If _Reader.Read Then
                Dim _Precio As New ListaPrecio
                _Precio.Id = _Reader.GetInt32(_Reader.GetOrdinal("IPRODUCTO"))
                _Precio.ProductoDolarizado = _Reader.GetBoolean(_Reader.GetOrdinal("BDOLARIZADO"))

                _Precio.Costo = _Reader.GetDecimal(_Reader.GetOrdinal("NCOSTO"))
                _Precio.Precio = _Reader.GetDecimal(_Reader.GetOrdinal("NPRECIO"))
                _Precio.PrecioDolar = _Reader.GetDecimal(_Reader.GetOrdinal("NPRECIOD"))
                _Precio.CostoDolar = _Reader.GetDecimal(_Reader.GetOrdinal("NCOSTOD"))
                _Precio.RentProducto = _Reader.GetDecimal(_Reader.GetOrdinal("NRENTABILIDAD"))
                _Precio.CostoProveedor = _Reader.GetDecimal(_Reader.GetOrdinal("NCOSTOP"))
                _Precio.CostoPDolar = _Reader.GetDecimal(_Reader.GetOrdinal("NCOSTOPDOLAR"))
                _Precio.PrecioNuevo = _Reader.GetDecimal(_Reader.GetOrdinal("NPRECIOS"))
                _Precio.PrecioSugeridoD = _Reader.GetDecimal(_Reader.GetOrdinal("NPRECIOSD"))
                _ListaPrecio.Add(_Precio)
            End If
            Return _ListaPrecio
        Catch ex As Exception
            Dim _Excepcion As New Utilidad.Excepcion.Excepcion(Me.ToString() + ".CalcularPrecioLista")
            _Excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: CalcularPrecioLista" + ex.Message)
        End Try
    End Function
    Public Function ObtenerListaProductosMasiva(ByVal _idtipo As Integer, _idFabricante As Integer) As List(Of ProductoLight)
        Dim _AccesoDatos As AccesoDatos = New AccesoDatos()
        Dim _Reader As IDataReader = Nothing
        Try

            _AccesoDatos.AgregarParametro("@IPRODUCTO", DBNull.Value, ParameterDirection.Input)
            _AccesoDatos.AgregarParametro("@ITIPO", _idtipo, ParameterDirection.Input)
            _AccesoDatos.AgregarParametro("@IFABRICANTE", _idFabricante, ParameterDirection.Input)
            _Reader = _AccesoDatos.EjecutarProcedimiento("USP_CONACTUALIZACIONMASIVA")

            Dim lista As New List(Of ProductoLight)
            Dim produ As New ProductoLight

            While _Reader.Read
                ' A new ProductoLight is created per row before filling it. Reusing the instance
                ' declared above would make every list entry the same object, all showing the last
                ' row's values.
                produ = New ProductoLight
                produ.Id = _Reader.GetInt32(_Reader.GetOrdinal("IPRODUCTO"))
                produ.Descripcion = _Reader.GetString(_Reader.GetOrdinal("VDESCRIPCION"))
                produ.Codigo = _Reader.GetString(_Reader.GetOrdinal("VREFERENCIA"))
                produ.IdTipoProducto = _Reader.GetInt32(_Reader.GetOrdinal("ITIPO"))
                produ.IdFabricante = _Reader.GetInt32(_Reader.GetOrdinal("IFABRICANTE"))
                produ.Prioridad = _Reader.GetInt32(_Reader.GetOrdinal("IPRIORIDAD"))
                produ.Descuento = _Reader.GetDecimal(_Reader.GetOrdinal("DDCTOVENTA"))
                ' DHASTADCTOVENTA is read with GetString, so the procedure must supply the
                ' discount end date as text.
                produ.FechaDescueno = _Reader.GetString(_Reader.GetOrdinal("DHASTADCTOVENTA"))
                ' Each flag column is read as Object and mapped to 1 when it converts to True and
                ' to 0 otherwise; a bit value of True gives 1. IIf evaluates both branches, which
                ' matters little here because both are constants. A DBNull flag raises a
                ' conversion error.
                produ.BloqVentas = IIf(_Reader.GetValue(_Reader.GetOrdinal("BLOQVENTAS")), 1, 0)
                produ.Sensible = IIf(_Reader.GetValue(_Reader.GetOrdinal("SENSIBLE")), 1, 0)
                produ.Dolarizado = IIf(_Reader.GetValue(_Reader.GetOrdinal("DOLARIZADO")), 1, 0)
                produ.BInvFar = IIf(_Reader.GetValue(_Reader.GetOrdinal("BINVFAR")), 1, 0)
                produ.BInvProv = IIf(_Reader.GetValue(_Reader.GetOrdinal("BINVPROV")), 1, 0)
                produ.InvFar = _Reader.GetInt32(_Reader.GetOrdinal("IINVFAR"))
                produ.InvProv = _Reader.GetInt32(_Reader.GetOrdinal("IINVPROV"))
                lista.Add(produ)
            End While

            Return lista

        Catch ex As Exception
            Dim _Excepcion As New Utilidad.Excepcion.Excepcion(Me.ToString() + ".ObtenerListaProductosMasiva")
            _Excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerListaProductosMasiva" + ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Applies bulk product changes sent as XML through USP_ACT_ACTUALIZACIONMASIVAXML. It returns
    ''' True on completion and rethrows any failure, so it never returns False.
    ''' </summary>
    Public Function ActualizarProductoMasivo(ByVal XmlProducto As XElement) As Boolean
        Dim _AccesoDatos As AccesoDatos = New AccesoDatos()
        Try
            _AccesoDatos.AgregarParametro("@DATOS", XmlProducto.ToString(), ParameterDirection.Input)
            _AccesoDatos.EjecutarProcedimiento("USP_ACT_ACTUALIZACIONMASIVAXML")
            Return True
        Catch ex As Exception
            Dim _Excepcion As New Utilidad.Excepcion.Excepcion(Me.ToString() + ".ActualizarProductoMasivo")
            _Excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ActualizarProductoMasivo: " + ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Asks USP_CONPRECIODETALLADO for the detallado price from an XML payload. It returns a list
    ''' with zero or one ListaPrecio, filling only IProductoDet and the local and dollar detallado
    ''' prices.
    ''' </summary>
    Public Function CalcularPrecioDetalladof(ByVal xElement As XElement) As List(Of ListaPrecio)

        Dim _AccesoDatos As AccesoDatos = New AccesoDatos()
        Dim _Reader As IDataReader = Nothing
        Try
            _AccesoDatos.AgregarParametro("@DATOS ", xElement.ToString(), ParameterDirection.Input)
            _Reader = _AccesoDatos.EjecutarProcedimiento("USP_CONPRECIODETALLADO")
            Dim _ListaPrecio As New List(Of ListaPrecio)
            ' As in CalcularPrecioLista, only the first row is taken.
            If _Reader.Read Then
                Dim _Precio As New ListaPrecio
                _Precio.IProductoDet = _Reader.GetInt32(_Reader.GetOrdinal("IPRODUCTO"))
                _Precio.PrecioDetallado = _Reader.GetDecimal(_Reader.GetOrdinal("PRECIODETALLADO"))
                _Precio.PrecioDetalladoDolar = _Reader.GetDecimal(_Reader.GetOrdinal("PRECIODETDOLAR"))
                _ListaPrecio.Add(_Precio)
            End If
            Return _ListaPrecio
        Catch ex As Exception
            ' Errors are logged and reported under the name CalcularPrecioDetallado, without the
            ' trailing f of the method name, so logs must be searched for that name.
            Dim _Excepcion As New Utilidad.Excepcion.Excepcion(Me.ToString() + ".CalcularPrecioDetallado")
            _Excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: CalcularPrecioDetallado" + ex.Message)
        End Try
    End Function

End Class
