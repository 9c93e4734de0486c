' Reads and writes purchase orders entirely through stored procedures: it loads order headers,
' detail lines with their discounts, discount, packaging, inventory and suggested-quantity tables,
' and it creates, modifies and re-statuses orders. Every method builds its own AccesoDatos, adds
' named parameters, runs one procedure, and maps the returned columns by name onto EntidadNegocio
' objects or returns the raw DataTable. GenerarOrdenes and ModificarOrden collect the order ids
' their procedure returns, turn them into XML with ObtenerXml_IdOrdenes, and reload the headers
' through the XML overload of ObtenerMaestros. ObtenerDetalle pulls the discounts once through
' ObtenerDescuentosOrdenProducto and hands each line the discounts of its own product. Most
' methods log failures through Excepcion and rethrow them as ApplicationException, with the method
' name placed before the original message.
Imports Dato.Conexion
Imports System.Linq
Imports EntidadNegocio
Imports EntidadNegocio.General
Imports System
Imports System.Collections.Generic
Imports Utilidad.Excepcion
Imports System.Data
Imports System.Text

''' <summary>
''' The class keeps no fields. Each method creates a fresh AccesoDatos, so parameters added in one
''' call are never sent with another, and the methods can be called in any order.
''' </summary>
Public Class AdOrdenCompra


    Public Function ObtenerXml_IdOrdenes(ByVal IdOrdenes As List(Of Integer)) As XElement
        Try
            Dim ordenes = <ORDENES>
                              <%= From id In IdOrdenes
                                  Select
                                      <ORDEN>
                                          <IORDENCOMPRA><%= id %></IORDENCOMPRA>
                                      </ORDEN> %>
                          </ORDENES>
            Return ordenes
        Catch ex As Exception
            ' The bare Throw rethrows the original exception unchanged. Unlike the other methods,
            ' this one neither logs it through Excepcion nor wraps it in ApplicationException.
            Throw
        End Try
    End Function


    ''' <summary>
    ''' Loads one order header from USP_CONORDENCOMPRACAB with the order id as the only filter value
    ''' supplied. It always returns an OrdenCompraCab object. When no row comes back, that object
    ''' only has the values the entity is given when it is constructed, so callers cannot tell "not
    ''' found" from Nothing.
    ''' </summary>
    Public Function ObtenerMaestro(ByVal idOrden As Integer) As EntidadNegocio.MMS.OrdenCompraCab
        Dim Maestro As EntidadNegocio.MMS.OrdenCompraCab = Nothing
        Dim reader As IDataReader = Nothing
        Dim db As New AccesoDatos()

        Try
            db.AgregarParametro("@IORDENCOMPRA", idOrden, ParameterDirection.Input, DbType.AnsiString)
            ' The four remaining filters are sent explicitly as DBNull, so the procedure receives
            ' all five parameters while only @IORDENCOMPRA carries a value.
            db.AgregarParametro("@IPROVEEDOR", DBNull.Value, ParameterDirection.Input, DbType.AnsiString)
            db.AgregarParametro("@PROVEEDOR", DBNull.Value, ParameterDirection.Input, DbType.AnsiString)
            db.AgregarParametro("@TESTATUS", DBNull.Value, ParameterDirection.Input, DbType.AnsiString)
            db.AgregarParametro("@FECHA", DBNull.Value, ParameterDirection.Input, DbType.AnsiString)

            ' Typed getters such as GetInt32, GetString and GetDecimal do not accept NULL. A NULL
            ' in any mapped column therefore raises an exception, and the Catch below logs and
            ' wraps it.
            reader = db.EjecutarProcedimiento("USP_CONORDENCOMPRACAB")

            ' The header object is created before Read, which is why a missing row still returns
            ' an object rather than Nothing.
            Maestro = New EntidadNegocio.MMS.OrdenCompraCab

            Dim daoProveedor As AdProveedor = Nothing

            ' If rather than While: only the first row is mapped, and any further rows are
            ' ignored.
            If reader.Read Then
                Maestro.Id = reader.GetInt32(reader.GetOrdinal("IORDENCOMPRA"))
                ' VFECHA is read as text, so Fecha holds the date exactly as the procedure formats
                ' it. No parsing happens here.
                Maestro.Fecha = (reader.GetString(reader.GetOrdinal("VFECHA")))
                Maestro.Total = reader.GetDecimal(reader.GetOrdinal("NMONTO"))
                Maestro.Proveedor = New EntidadNegocio.MMS.Proveedor
                Maestro.Proveedor.Id = reader.GetInt32(reader.GetOrdinal("IPROVEEDOR"))
                Maestro.Proveedor.Descripcion = reader.GetString(reader.GetOrdinal("PROVEEDOR"))

                ' A separate AdProveedor query fills the supplier attributes, which adds a second
                ' database round trip to this load.
                daoProveedor = New AdProveedor
                Maestro.Proveedor.Atributos = daoProveedor.ObtenerAtributos(Maestro.Proveedor.Id)

                ' Sede gets Id, Descripcion and the CONEXIONSEDE code. Sucursal below receives
                ' only the CONEXIONCLIENTE code, so its Id and Descripcion stay unset.
                Maestro.Sede = New EntidadNegocio.CMS.Sucursal
                Maestro.Sede.Id = reader.GetInt32(reader.GetOrdinal("ISEDE"))
                Maestro.Sede.Descripcion = reader.GetString(reader.GetOrdinal("SEDE"))
                Maestro.Sede.Codigo = reader.GetString(reader.GetOrdinal("CONEXIONSEDE"))

                Maestro.Sucursal = New EntidadNegocio.CMS.Sucursal
                Maestro.Sucursal.Codigo = reader.GetString(reader.GetOrdinal("CONEXIONCLIENTE"))

                Maestro.Observacion = String.Empty

                ' TESTATUS is read with GetValue and CInt, so any numeric column type works. The
                ' value is compared against the five EstadoOrdenCompra members. For example, a
                ' value equal to Aprobado sets EstatusOrden to Aprobado. A value matching none of
                ' them leaves EstatusOrden at the entity's default.
                Select Case CInt(reader.GetValue(reader.GetOrdinal("TESTATUS")))
                    Case EnumEstatus.EstadoOrdenCompra.Pendiente
                        Maestro.EstatusOrden = EnumEstatus.EstadoOrdenCompra.Pendiente
                    Case EnumEstatus.EstadoOrdenCompra.Aprobación
                        Maestro.EstatusOrden = EnumEstatus.EstadoOrdenCompra.Aprobación
                    Case EnumEstatus.EstadoOrdenCompra.Aprobado
                        Maestro.EstatusOrden = EnumEstatus.EstadoOrdenCompra.Aprobado
                    Case EnumEstatus.EstadoOrdenCompra.Pedido
                        Maestro.EstatusOrden = EnumEstatus.EstadoOrdenCompra.Pedido
                    Case EnumEstatus.EstadoOrdenCompra.Nuevo
                        Maestro.EstatusOrden = EnumEstatus.EstadoOrdenCompra.Nuevo
                    Case Else
                End Select

            End If

            Return Maestro
        Catch ex As Exception
            ' Me.ToString is the class's type name, so the log source reads
            ' "<type>.ObtenerMaestro". The new exception joins "ERROR EN: ObtenerMaestro" and the
            ' original message with no separator. It does not attach the original exception, so
            ' the original stack trace survives only in what RegistrarExcepcion records.
            Dim _excepcion As New Excepcion(Me.ToString & ".ObtenerMaestro")
            _excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerMaestro" + ex.Message)
        Finally
            ' Setting reader to Nothing only drops this local reference to the reader.
            reader = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Loads every header whose id appears in the XML built by ObtenerXml_IdOrdenes. Each row is
    ''' mapped the same way ObtenerMaestro maps its single row. The list follows the order in which
    ''' rows come back, and it is empty rather than Nothing when no row matches.
    ''' </summary>
    Public Function ObtenerMaestros(ByVal IdOrdenes As XElement) As List(Of EntidadNegocio.MMS.OrdenCompraCab)
        Dim Cabeceras As List(Of EntidadNegocio.MMS.OrdenCompraCab) = Nothing
        Dim Cabecera As EntidadNegocio.MMS.OrdenCompraCab = Nothing
        Dim reader As IDataReader = Nothing
        Dim db As New AccesoDatos()

        Try
            ' ToString serializes the whole element, markup included, into the single text
            ' parameter that the procedure parses.
            db.AgregarParametro("@IORDENES_XML", IdOrdenes.ToString, ParameterDirection.Input, DbType.AnsiString)
            reader = db.EjecutarProcedimiento("USP_CONORDENCOMPRACAB_XML")


            Cabeceras = New List(Of EntidadNegocio.MMS.OrdenCompraCab)

            Dim daoProveedor As AdProveedor = Nothing

            ' A new AdProveedor and one ObtenerAtributos query run for each row, so loading N
            ' headers costs N extra queries.
            While reader.Read
                Cabecera = New EntidadNegocio.MMS.OrdenCompraCab
                Cabecera.Id = reader.GetInt32(reader.GetOrdinal("IORDENCOMPRA"))
                Cabecera.Fecha = (reader.GetString(reader.GetOrdinal("VFECHA")))
                Cabecera.Total = reader.GetDecimal(reader.GetOrdinal("NMONTO"))
                Cabecera.Proveedor = New EntidadNegocio.MMS.Proveedor
                Cabecera.Proveedor.Id = reader.GetInt32(reader.GetOrdinal("IPROVEEDOR"))
                Cabecera.Proveedor.Descripcion = reader.GetString(reader.GetOrdinal("PROVEEDOR"))

                daoProveedor = New AdProveedor
                Cabecera.Proveedor.Atributos = daoProveedor.ObtenerAtributos(Cabecera.Proveedor.Id)

                Cabecera.Sede = New EntidadNegocio.CMS.Sucursal
                Cabecera.Sede.Id = reader.GetInt32(reader.GetOrdinal("ISEDE"))
                Cabecera.Sede.Descripcion = reader.GetString(reader.GetOrdinal("SEDE"))
                Cabecera.Sede.Codigo = reader.GetString(reader.GetOrdinal("CONEXIONSEDE"))

                Cabecera.Sucursal = New EntidadNegocio.CMS.Sucursal
                Cabecera.Sucursal.Codigo = reader.GetString(reader.GetOrdinal("CONEXIONCLIENTE"))

                Cabecera.Observacion = String.Empty

                ' The same five-way status mapping as ObtenerMaestro. An unmatched TESTATUS leaves
                ' this header's EstatusOrden at its default.
                Select Case CInt(reader.GetValue(reader.GetOrdinal("TESTATUS")))
                    Case EnumEstatus.EstadoOrdenCompra.Pendiente
                        Cabecera.EstatusOrden = EnumEstatus.EstadoOrdenCompra.Pendiente
                    Case EnumEstatus.EstadoOrdenCompra.Aprobación
                        Cabecera.EstatusOrden = EnumEstatus.EstadoOrdenCompra.Aprobación
                    Case EnumEstatus.EstadoOrdenCompra.Aprobado
                        Cabecera.EstatusOrden = EnumEstatus.EstadoOrdenCompra.Aprobado
                    Case EnumEstatus.EstadoOrdenCompra.Pedido
                        Cabecera.EstatusOrden = EnumEstatus.EstadoOrdenCompra.Pedido
                    Case EnumEstatus.EstadoOrdenCompra.Nuevo
                        Cabecera.EstatusOrden = EnumEstatus.EstadoOrdenCompra.Nuevo
                End Select

                Cabeceras.Add(Cabecera)
            End While

            Return Cabeceras
        Catch ex As Exception
            Dim _excepcion As New Excepcion(Me.ToString & ".ObtenerMaestros")
            _excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerMaestros" + ex.Message)
        Finally
            reader = Nothing
        End Try
    End Function


    ''' <summary>
    ''' Searches headers through USP_CONORDENCOMPRACABHIJAS by order id or by date, depending on
    ''' _buscarPor. Only the parameter for the chosen mode is added. Any other mode adds none and
    ''' runs the procedure with no parameters. Each row is mapped like the other full loads, plus
    ''' the VESTATUS text.
    ''' </summary>
    Public Function ObtenerMaestros(ByVal texto As String, ByVal _buscarPor As EnumBuscarPor.OrdenCompraCab) As List(Of EntidadNegocio.MMS.OrdenCompraCab)
        Dim Cabeceras As List(Of EntidadNegocio.MMS.OrdenCompraCab) = Nothing
        Dim Cabecera As EntidadNegocio.MMS.OrdenCompraCab = Nothing
        Dim reader As IDataReader = Nothing
        Dim db As New AccesoDatos()

        Try

            ' With VB string equality, Nothing also compares equal to String.Empty, so both a null
            ' and an empty texto send DBNull. The id travels as the text the caller typed.
            If _buscarPor = EnumBuscarPor.OrdenCompraCab.IdOrden Then db.AgregarParametro("@IORDENCOMPRA", IIf(texto = String.Empty, DBNull.Value, texto), ParameterDirection.Input, DbType.AnsiString)
            ' If, not IIf, is needed here: IIf would evaluate CDate even for an empty string and
            ' throw. CObj gives both branches the Object type. CDate parses with the current
            ' culture, and text it cannot parse throws, which the Catch wraps in
            ' ApplicationException.
            If _buscarPor = EnumBuscarPor.OrdenCompraCab.Fecha Then db.AgregarParametro("@FECHA", If(texto = String.Empty, DBNull.Value, CObj(CDate(texto))), ParameterDirection.Input, DbType.AnsiString)

            reader = db.EjecutarProcedimiento("USP_CONORDENCOMPRACABHIJAS")

            Cabeceras = New List(Of EntidadNegocio.MMS.OrdenCompraCab)

            Dim daoProveedor As AdProveedor = Nothing

            While reader.Read
                Cabecera = New EntidadNegocio.MMS.OrdenCompraCab
                Cabecera.Id = reader.GetInt32(reader.GetOrdinal("IORDENCOMPRA"))
                Cabecera.Fecha = (reader.GetString(reader.GetOrdinal("VFECHA")))
                Cabecera.Total = reader.GetDecimal(reader.GetOrdinal("NMONTO"))
                Cabecera.Proveedor = New EntidadNegocio.MMS.Proveedor
                Cabecera.Proveedor.Id = reader.GetInt32(reader.GetOrdinal("IPROVEEDOR"))
                Cabecera.Proveedor.Descripcion = reader.GetString(reader.GetOrdinal("PROVEEDOR"))

                daoProveedor = New AdProveedor
                Cabecera.Proveedor.Atributos = daoProveedor.ObtenerAtributos(Cabecera.Proveedor.Id)

                Cabecera.Sede = New EntidadNegocio.CMS.Sucursal
                Cabecera.Sede.Id = reader.GetInt32(reader.GetOrdinal("ISEDE"))
                Cabecera.Sede.Descripcion = reader.GetString(reader.GetOrdinal("SEDE"))
                Cabecera.Sede.Codigo = reader.GetString(reader.GetOrdinal("CONEXIONSEDE"))

                Cabecera.Sucursal = New EntidadNegocio.CMS.Sucursal
                Cabecera.Sucursal.Codigo = reader.GetString(reader.GetOrdinal("CONEXIONCLIENTE"))

                Cabecera.Observacion = String.Empty

                Select Case CInt(reader.GetValue(reader.GetOrdinal("TESTATUS")))
                    Case EnumEstatus.EstadoOrdenCompra.Pendiente
                        Cabecera.EstatusOrden = EnumEstatus.EstadoOrdenCompra.Pendiente
                    Case EnumEstatus.EstadoOrdenCompra.Aprobación
                        Cabecera.EstatusOrden = EnumEstatus.EstadoOrdenCompra.Aprobación
                    Case EnumEstatus.EstadoOrdenCompra.Aprobado
                        Cabecera.EstatusOrden = EnumEstatus.EstadoOrdenCompra.Aprobado
                    Case EnumEstatus.EstadoOrdenCompra.Pedido
                        Cabecera.EstatusOrden = EnumEstatus.EstadoOrdenCompra.Pedido
                    Case EnumEstatus.EstadoOrdenCompra.Nuevo
                        Cabecera.EstatusOrden = EnumEstatus.EstadoOrdenCompra.Nuevo
                End Select

                ' VESTATUS carries the status as descriptive text, alongside the numeric
                ' EstatusOrden mapped above.
                Cabecera.DescripcionEstaus = reader.GetString(reader.GetOrdinal("VESTATUS"))

                Cabeceras.Add(Cabecera)
            End While

            Return Cabeceras
        Catch ex As Exception
            Dim _excepcion As New Excepcion(Me.ToString & ".ObtenerMaestros")
            _excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerMaestros" + ex.Message)
        Finally
            If reader IsNot Nothing AndAlso Not reader.IsClosed Then
            End If
        End Try
    End Function


    ''' <summary>
    ''' Lighter variant of the text search on the same procedure. It adds a search by supplier name,
    ''' and it skips supplier attributes, Sede, Sucursal and Observacion, so no per-row AdProveedor
    ''' query is made.
    ''' </summary>
    Public Function ObtenerMaestrosLight(ByVal texto As String, ByVal _buscarPor As EnumBuscarPor.OrdenCompraCab) As List(Of EntidadNegocio.MMS.OrdenCompraCab)
        Dim Cabeceras As List(Of EntidadNegocio.MMS.OrdenCompraCab) = Nothing
        Dim Cabecera As EntidadNegocio.MMS.OrdenCompraCab = Nothing
        Dim reader As IDataReader = Nothing
        Dim db As New AccesoDatos()

        Try

            If _buscarPor = EnumBuscarPor.OrdenCompraCab.IdOrden Then db.AgregarParametro("@IORDENCOMPRA", IIf(texto = String.Empty, DBNull.Value, texto), ParameterDirection.Input, DbType.AnsiString)
            If _buscarPor = EnumBuscarPor.OrdenCompraCab.Fecha Then db.AgregarParametro("@FECHA", If(texto = String.Empty, DBNull.Value, CObj(CDate(texto))), ParameterDirection.Input, DbType.AnsiString)
            ' The supplier text is passed through unchanged, and an empty or null value becomes
            ' DBNull as in the other two modes.
            If _buscarPor = EnumBuscarPor.OrdenCompraCab.Proveedor Then db.AgregarParametro("@PROVEEDOR", IIf(texto = String.Empty, DBNull.Value, texto), ParameterDirection.Input, DbType.AnsiString)

            reader = db.EjecutarProcedimiento("USP_CONORDENCOMPRACABHIJAS")

            Cabeceras = New List(Of EntidadNegocio.MMS.OrdenCompraCab)

            While reader.Read
                Cabecera = New EntidadNegocio.MMS.OrdenCompraCab
                Cabecera.Id = reader.GetInt32(reader.GetOrdinal("IORDENCOMPRA"))
                Cabecera.Fecha = (reader.GetString(reader.GetOrdinal("VFECHA")))
                Cabecera.Total = reader.GetDecimal(reader.GetOrdinal("NMONTO"))
                Cabecera.Proveedor = New EntidadNegocio.MMS.Proveedor
                Cabecera.Proveedor.Id = reader.GetInt32(reader.GetOrdinal("IPROVEEDOR"))
                Cabecera.Proveedor.Descripcion = reader.GetString(reader.GetOrdinal("PROVEEDOR"))
                ' The raw TESTATUS value is assigned through a late-bound conversion instead of
                ' the Select Case used elsewhere. A number matching no EstadoOrdenCompra member is
                ' therefore stored as is, not left at the default.
                Cabecera.EstatusOrden = reader.GetValue(reader.GetOrdinal("TESTATUS"))
                Cabecera.DescripcionEstaus = reader.GetString(reader.GetOrdinal("VESTATUS"))

                Cabeceras.Add(Cabecera)
            End While

            Return Cabeceras
        Catch ex As Exception
            Dim _excepcion As New Excepcion(Me.ToString & ".ObtenerMaestrosLight")
            _excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerMaestrosLight" + ex.Message)
        Finally
            If reader IsNot Nothing AndAlso Not reader.IsClosed Then
            End If
        End Try
    End Function


    ''' <summary>
    ''' Lists the headers returned by USP_CONORDENCOMPRACABTRANSITO. The procedure receives no
    ''' parameters, so it alone decides which orders qualify. Mapping and per-row supplier queries
    ''' match ObtenerMaestros.
    ''' </summary>
    Public Function ObtenerOrdenesTransito() As List(Of EntidadNegocio.MMS.OrdenCompraCab)
        Dim Cabeceras As List(Of EntidadNegocio.MMS.OrdenCompraCab) = Nothing
        Dim Cabecera As EntidadNegocio.MMS.OrdenCompraCab = Nothing
        Dim reader As IDataReader = Nothing
        Dim db As New AccesoDatos()

        Try

            reader = db.EjecutarProcedimiento("USP_CONORDENCOMPRACABTRANSITO")

            Cabeceras = New List(Of EntidadNegocio.MMS.OrdenCompraCab)

            Dim daoProveedor As AdProveedor = Nothing

            While reader.Read
                Cabecera = New EntidadNegocio.MMS.OrdenCompraCab
                Cabecera.Id = reader.GetInt32(reader.GetOrdinal("IORDENCOMPRA"))
                Cabecera.Fecha = (reader.GetString(reader.GetOrdinal("VFECHA")))
                Cabecera.Total = reader.GetDecimal(reader.GetOrdinal("NMONTO"))
                Cabecera.Proveedor = New EntidadNegocio.MMS.Proveedor
                Cabecera.Proveedor.Id = reader.GetInt32(reader.GetOrdinal("IPROVEEDOR"))
                Cabecera.Proveedor.Descripcion = reader.GetString(reader.GetOrdinal("PROVEEDOR"))

                daoProveedor = New AdProveedor
                Cabecera.Proveedor.Atributos = daoProveedor.ObtenerAtributos(Cabecera.Proveedor.Id)

                Cabecera.Sede = New EntidadNegocio.CMS.Sucursal
                Cabecera.Sede.Id = reader.GetInt32(reader.GetOrdinal("ISEDE"))
                Cabecera.Sede.Descripcion = reader.GetString(reader.GetOrdinal("SEDE"))
                Cabecera.Sede.Codigo = reader.GetString(reader.GetOrdinal("CONEXIONSEDE"))

                Cabecera.Sucursal = New EntidadNegocio.CMS.Sucursal
                Cabecera.Sucursal.Codigo = reader.GetString(reader.GetOrdinal("CONEXIONCLIENTE"))

                Cabecera.Observacion = String.Empty

                ' Unmatched status values again leave EstatusOrden at its default, as in the other
                ' full mappings.
                Select Case CInt(reader.GetValue(reader.GetOrdinal("TESTATUS")))
                    Case EnumEstatus.EstadoOrdenCompra.Pendiente
                        Cabecera.EstatusOrden = EnumEstatus.EstadoOrdenCompra.Pendiente
                    Case EnumEstatus.EstadoOrdenCompra.Aprobación
                        Cabecera.EstatusOrden = EnumEstatus.EstadoOrdenCompra.Aprobación
                    Case EnumEstatus.EstadoOrdenCompra.Aprobado
                        Cabecera.EstatusOrden = EnumEstatus.EstadoOrdenCompra.Aprobado
                    Case EnumEstatus.EstadoOrdenCompra.Pedido
                        Cabecera.EstatusOrden = EnumEstatus.EstadoOrdenCompra.Pedido
                    Case EnumEstatus.EstadoOrdenCompra.Nuevo
                        Cabecera.EstatusOrden = EnumEstatus.EstadoOrdenCompra.Nuevo
                End Select

                Cabeceras.Add(Cabecera)
            End While

            Return Cabeceras
        Catch ex As Exception
            Dim _excepcion As New Excepcion(Me.ToString & ".ObtenerOrdenesTransito")
            _excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerOrdenesTransito" + ex.Message)
        Finally
            reader = Nothing
        End Try
    End Function


    ''' <summary>
    ''' Builds one OrdenCompraDet per row of USP_CONORDENCOMPRADET. Each line holds a fully mapped
    ''' Producto and exactly one InventarioProveedor in ComprasProveedor, which carries the
    ''' supplier, site, quantities, prices and that product's discounts. An order with no lines
    ''' returns an empty list and never queries discounts.
    ''' </summary>
    Public Function ObtenerDetalle(ByVal idOrden As Integer) As List(Of EntidadNegocio.MMS.OrdenCompraDet)
        Dim reader As IDataReader = Nothing
        Dim db As New AccesoDatos()

        Try
            Dim inventarioProveedor As EntidadNegocio.MMS.InventarioProveedor

            db.AgregarParametro("@IORDENCOMPRA", idOrden, ParameterDirection.Input, DbType.AnsiString)

            reader = db.EjecutarProcedimiento("USP_CONORDENCOMPRADET")

            Dim listaDetalleOrden As List(Of EntidadNegocio.MMS.OrdenCompraDet) = New List(Of EntidadNegocio.MMS.OrdenCompraDet)
            Dim detalleOrden As EntidadNegocio.MMS.OrdenCompraDet
            Dim producto As EntidadNegocio.MMS.Producto

            Dim descuentosProductos As List(Of EntidadNegocio.MMS.DescuentoProveedor) = Nothing
            While reader.Read
                ' Discounts are fetched lazily on the first row, and only once for the whole
                ' order. Passing no product id (default 0) asks for the discounts of every product
                ' in the order. The empty list created first is replaced at once by the returned
                ' list.
                If descuentosProductos Is Nothing Then
                    descuentosProductos = New List(Of EntidadNegocio.MMS.DescuentoProveedor)
                    descuentosProductos = Me.ObtenerDescuentosOrdenProducto(idOrden)
                End If


                detalleOrden = New EntidadNegocio.MMS.OrdenCompraDet
                producto = New EntidadNegocio.MMS.Producto

                producto.Id = reader.GetInt32(reader.GetOrdinal("IPRODUCTO"))
                producto.Codigo = reader.GetString(reader.GetOrdinal("VREFERENCIA"))
                producto.Descripcion = reader.GetString(reader.GetOrdinal("VDESCRIPCION"))
                producto.CodigoBarras = reader.GetString(reader.GetOrdinal("VCODBARRA"))
                producto.FechaModificacion = reader.GetDateTime(reader.GetOrdinal("DACTREG"))

                producto.Inventario = New EntidadNegocio.MMS.Inventario
                ' ICANTIDAD is used three times: for the inventory quantity here, and below for
                ' both the line's and the supplier entry's CantidadSolicitada.
                producto.Inventario.Cantidad = reader.GetInt32(reader.GetOrdinal("ICANTIDAD"))
                producto.Inventario.StockMinimo = reader.GetInt32(reader.GetOrdinal("ISTOCKMIN"))
                producto.Inventario.StockMaximo = reader.GetInt32(reader.GetOrdinal("ISTOCKMAX"))
                producto.Inventario.UnidadManejo = reader.GetInt32(reader.GetOrdinal("IUNIDADMANEJO"))
                ' TFALLA and TREPOSICION are read with GetValue and converted late-bound to the
                ' property types, so their column types need only be convertible.
                producto.Inventario.TipoFalla = reader.GetValue(reader.GetOrdinal("TFALLA"))
                producto.Inventario.TipoReposicion = reader.GetValue(reader.GetOrdinal("TREPOSICION"))

                producto.Fabricante = New EntidadNegocio.MMS.Fabricante
                producto.Fabricante.Id = reader.GetInt32(reader.GetOrdinal("IFABRICANTE"))
                producto.Fabricante.Descripcion = reader.GetString(reader.GetOrdinal("FABRICANTE"))

                producto.Presentacion = New EntidadNegocio.MMS.Presentacion
                producto.Presentacion.IDPresentacion = reader.GetInt32(reader.GetOrdinal("IPRESENTACION"))
                producto.Presentacion.Descripcion = reader.GetString(reader.GetOrdinal("PRESENTACION"))

                producto.PrincipioActivo = New EntidadNegocio.MMS.PrincipioActivo
                producto.PrincipioActivo.IdPrincipio = reader.GetInt32(reader.GetOrdinal("IPRINCIPIOACTIVO"))
                producto.PrincipioActivo.Descripcion = reader.GetString(reader.GetOrdinal("PRINCIPIOACTIVO"))

                producto.Tipo = New EntidadNegocio.MMS.TipoProducto
                producto.Tipo.Id = reader.GetInt32(reader.GetOrdinal("ITIPO"))
                producto.Tipo.Descripcion = reader.GetString(reader.GetOrdinal("TIPO"))


                ' These flags are converted late-bound from GetValue, so a NULL in any of them
                ' fails the conversion and surfaces through the Catch.
                producto.Regulado = reader.GetValue(reader.GetOrdinal("BREGULADO"))
                producto.Gravado = reader.GetValue(reader.GetOrdinal("BGRAVADO"))
                producto.Descontinuado = reader.GetValue(reader.GetOrdinal("BDESCONTINUADO"))

                producto.Iva = New EntidadNegocio.MMS.Iva
                producto.Iva.Id = reader.GetInt32(reader.GetOrdinal("IALICUOTA"))
                producto.Iva.Valor = reader.GetDecimal(reader.GetOrdinal("NALICUOTA"))

                producto.ProductoDetallado = reader.GetValue(reader.GetOrdinal("BDETALLADO"))
                producto.TipoProdDetallado = reader.GetValue(reader.GetOrdinal("TTIPODETALLADO"))

                ' CBool(BACTIVO) chooses between RegistroActivo and RegistroInactivo. Any true
                ' value marks the product active.
                If CBool(reader.GetValue(reader.GetOrdinal("BACTIVO"))) Then
                    producto.Estatus = EnumEstatus.RegistroActivo
                Else
                    producto.Estatus = EnumEstatus.RegistroInactivo
                End If

                detalleOrden.Producto = producto
                detalleOrden.CantidadSugerida = reader.GetInt32(reader.GetOrdinal("ICANTIDADSUGERIDA"))
                detalleOrden.CantidadSolicitada = reader.GetInt32(reader.GetOrdinal("ICANTIDAD"))
                detalleOrden.Dias = reader.GetInt32(reader.GetOrdinal("IDIAS"))
                detalleOrden.ComprasProveedor = New List(Of EntidadNegocio.MMS.InventarioProveedor)

                inventarioProveedor = New EntidadNegocio.MMS.InventarioProveedor

                inventarioProveedor.Proveedor = New EntidadNegocio.MMS.Proveedor
                inventarioProveedor.Proveedor.Id = reader.GetInt32(reader.GetOrdinal("IPROVEEDOR"))
                inventarioProveedor.Proveedor.Descripcion = reader.GetString(reader.GetOrdinal("PROVEEDOR"))
                ' CONEXIONPRODUCTO is written both to the supplier's associated product reference
                ' and to the entry's own product reference below. The two references hold the same
                ' text.
                inventarioProveedor.Proveedor.ProductoAsociado = New EntidadNegocio.MMS.Producto
                inventarioProveedor.Proveedor.ProductoAsociado.Referencia = New EntidadNegocio.General.Referencia
                inventarioProveedor.Proveedor.ProductoAsociado.Referencia.Descripcion = reader.GetString(reader.GetOrdinal("CONEXIONPRODUCTO"))

                inventarioProveedor.Sede = New EntidadNegocio.CMS.Sucursal
                inventarioProveedor.Sede.Id = reader.GetInt32(reader.GetOrdinal("ISEDE"))
                inventarioProveedor.Sede.Descripcion = reader.GetString(reader.GetOrdinal("SEDE"))
                inventarioProveedor.Sede.Codigo = reader.GetString(reader.GetOrdinal("CONEXIONSEDE"))

                inventarioProveedor.Producto = New EntidadNegocio.MMS.Producto
                inventarioProveedor.Producto.Id = reader.GetInt32(reader.GetOrdinal("IPRODUCTO"))
                inventarioProveedor.Producto.Referencia = New EntidadNegocio.General.Referencia
                inventarioProveedor.Producto.Referencia.Descripcion = reader.GetString(reader.GetOrdinal("CONEXIONPRODUCTO"))

                ' This Inventario only receives Precio, taken from NPRECIOBRUTO. The stock figures
                ' live on producto.Inventario instead.
                inventarioProveedor.Inventario = New EntidadNegocio.MMS.Inventario
                inventarioProveedor.CantidadSolicitada = reader.GetInt32(reader.GetOrdinal("ICANTIDAD"))
                inventarioProveedor.Sugerido = reader.GetInt32(reader.GetOrdinal("ICANTIDADSUGERIDA"))
                inventarioProveedor.Inventario.Precio = reader.GetDecimal(reader.GetOrdinal("NPRECIOBRUTO"))

                ' Starting from an empty list means lines without discounts get an empty
                ' Descuentos rather than Nothing.
                inventarioProveedor.Descuentos = New List(Of EntidadNegocio.MMS.DescuentoProveedor)
                ' The lines keep only the discounts whose Producto.Id equals this line's product.
                ' For example, if the order has discounts for products 5, 5 and 8, a line for
                ' product 5 receives two entries and a line for product 3 receives none.
                If descuentosProductos.Exists(Function(d) d.Producto.Id = inventarioProveedor.Producto.Id) Then
                    inventarioProveedor.Descuentos = descuentosProductos.FindAll(Function(d) d.Producto.Id = inventarioProveedor.Producto.Id)
                End If

                inventarioProveedor.PrecioNeto = reader.GetDecimal(reader.GetOrdinal("NPRECIONETO"))
                ' The packaging-adjusted net is computed by the entity from NPRECIONETO and this
                ' line's discounts, so it must run after both have been assigned.
                inventarioProveedor.PrecioNetoEmpaque = inventarioProveedor.CalcularNetoConEmpaque(inventarioProveedor.PrecioNeto, inventarioProveedor.Descuentos)

                detalleOrden.ComprasProveedor.Add(inventarioProveedor)

                listaDetalleOrden.Add(detalleOrden)
            End While

            Return listaDetalleOrden
        Catch ex As Exception
            Dim _excepcion As New Excepcion(Me.ToString & ".ObtenerDetalle")
            _excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerDetalle" + ex.Message)
        End Try


    End Function

    ''' <summary>
    ''' Loads the supplier discounts of an order from USP_CONORDENCOMPRADESC. IdProducto 0, the
    ''' default, sends DBNull instead of a product id. Each row becomes a DescuentoProveedor whose
    ''' Producto carries only its Id, which is the key ObtenerDetalle matches on. No rows gives an
    ''' empty list.
    ''' </summary>
    Public Function ObtenerDescuentosOrdenProducto(ByVal idOrden As Integer, Optional IdProducto As Integer = 0) As List(Of EntidadNegocio.MMS.DescuentoProveedor)
        Dim reader As IDataReader = Nothing
        Dim db As New AccesoDatos()

        Try
            db.AgregarParametro("@IORDENCOMPRA", idOrden, ParameterDirection.Input, DbType.AnsiString)
            db.AgregarParametro("@IPRODUCTO", IIf(IdProducto = 0, DBNull.Value, IdProducto), ParameterDirection.Input, DbType.AnsiString)

            reader = db.EjecutarProcedimiento("USP_CONORDENCOMPRADESC")

            Dim listadoDctos As List(Of EntidadNegocio.MMS.DescuentoProveedor) = New List(Of EntidadNegocio.MMS.DescuentoProveedor)
            Dim dcto As EntidadNegocio.MMS.DescuentoProveedor

            While reader.Read
                dcto = New EntidadNegocio.MMS.DescuentoProveedor
                dcto.Id = reader.GetInt32(reader.GetOrdinal("IDESCUENTO"))
                dcto.Descripcion = reader.GetString(reader.GetOrdinal("VDESCUENTO"))
                dcto.Valor = reader.GetDecimal(reader.GetOrdinal("NDESCUENTO"))
                dcto.UnidadEmpaque = reader.GetInt32(reader.GetOrdinal("IEMPAQUE"))
                ' BLINEAL and BGLOBAL are converted late-bound to the entity's properties.
                dcto.EsLineal = reader.GetValue(reader.GetOrdinal("BLINEAL"))
                dcto.EsGlobal = reader.GetValue(reader.GetOrdinal("BGLOBAL"))
                dcto.Proveedor = New EntidadNegocio.MMS.Proveedor
                dcto.Proveedor.Id = reader.GetInt32(reader.GetOrdinal("IPROVEEDOR"))
                dcto.Proveedor.Descripcion = reader.GetString(reader.GetOrdinal("PROVEEDOR"))
                dcto.Producto = New EntidadNegocio.MMS.Producto
                dcto.Producto.Id = reader.GetInt32(reader.GetOrdinal("IPRODUCTO"))

                listadoDctos.Add(dcto)
            End While

            Return listadoDctos
        Catch ex As Exception
            Dim _excepcion As New Excepcion(Me.ToString & ".ObtenerDescuentosOrdenProducto")
            _excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerDescuentosOrdenProducto" + ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Runs USP_CONINVENTARIOPROVEEDORDESC_XML with the serialized product XML and returns the
    ''' resulting table unchanged, named DESCUENTOS.
    ''' </summary>
    Public Function ObtenerDctoInventario(ByVal productos As XElement) As DataTable
        Dim dt As DataTable
        Dim db As New AccesoDatos()
        Dim table As DataTable

        Try
            dt = New DataTable

            db.AgregarParametro("@PRODUCTOS_XML", productos.ToString, ParameterDirection.Input, DbType.AnsiString)
            table = db.EjecutarProcedimientoInDataTable("USP_CONINVENTARIOPROVEEDORDESC_XML")
            ' The fixed TableName lets consumers tell this table apart from the EMPAQUES,
            ' INVENTARIO and PRODUCTOS tables returned by the sibling methods.
            table.TableName = "DESCUENTOS"

            Return table
        Catch ex As Exception
            Dim _excepcion As New Excepcion(Me.ToString & ".ObtenerDctoInventario")
            _excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerDctoInventario" + ex.Message)
        End Try

    End Function


    ''' <summary>
    ''' Same pattern as ObtenerDctoInventario, but for the packaging procedure, and the table it
    ''' returns is named EMPAQUES.
    ''' </summary>
    Public Function ObtenerEmpaques(ByVal productos As XElement) As DataTable
        Dim dt As DataTable
        Dim db As New AccesoDatos()
        Dim table As DataTable

        Try
            dt = New DataTable

            db.AgregarParametro("@PRODUCTOS_XML", productos.ToString, ParameterDirection.Input, DbType.AnsiString)
            table = db.EjecutarProcedimientoInDataTable("USP_CONINVENTARIOPROVEEDOREMP_XML")
            table.TableName = "EMPAQUES"

            Return table
        Catch ex As Exception
            Dim _excepcion As New Excepcion(Me.ToString & ".ObtenerEmpaques")
            _excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerEmpaques" + ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Same pattern for the supplier inventory procedure, and the table it returns is named
    ''' INVENTARIO.
    ''' </summary>
    Public Function ObtenerInventario(ByVal productos As XElement) As DataTable
        Dim dt As DataTable
        Dim db As New AccesoDatos()
        Dim table As DataTable

        Try
            dt = New DataTable

            db.AgregarParametro("@PRODUCTOS_XML", productos.ToString, ParameterDirection.Input, DbType.AnsiString)
            table = db.EjecutarProcedimientoInDataTable("USP_CONINVENTARIOPROVEEDOR_XML")
            table.TableName = "INVENTARIO"

            Return table
        Catch ex As Exception
            Dim _excepcion As New Excepcion(Me.ToString & ".ObtenerInventario")
            _excepcion.RegistrarExcepcion(ex)
            ' Unlike its siblings, this message carries only the method name. The original
            ' exception text is kept only in what RegistrarExcepcion records.
            Throw New ApplicationException("ERROR EN: ObtenerInventario")
        End Try

    End Function

    Public Function ObtenerSugerido_table(ByVal _tipo As EnumTipos.TipoOrden, ByVal diasSugerido As Integer, ByVal diasPromedioVentas As Integer, Optional ByVal idProducto As Integer = 0) As DataTable
        Dim dt As DataTable
        Dim db As New AccesoDatos()
        Dim table As DataTable

        Try
            dt = New DataTable

            ' GetHashCode of the enum value supplies the integer sent as @TIPO. For an
            ' Integer-based enum, that is the member's numeric value.
            db.AgregarParametro("@TIPO", _tipo.GetHashCode, ParameterDirection.Input, Data.DbType.Int32)
            db.AgregarParametro("@DIAS", diasSugerido, ParameterDirection.Input, Data.DbType.Int32)
            db.AgregarParametro("@DIASPROMEDIO", diasPromedioVentas, ParameterDirection.Input, Data.DbType.Int32)
            db.AgregarParametro("@IPRODUCTO", IIf(idProducto = 0, DBNull.Value, idProducto), ParameterDirection.Input, Data.DbType.Int32)

            table = db.EjecutarProcedimientoInDataTable("USP_CONPRODUCTOSUGERIDO")
            table.TableName = "PRODUCTOS"

            Return table
        Catch ex As Exception
            Dim _excepcion As New Excepcion(Me.ToString & ".ObtenerSugerido_table")
            _excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerSugerido_table" + ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Single-product form of the suggestion query on the same procedure. Here idProducto is always
    ''' sent as a number, even when it is 0. Only the first row is mapped, and a new OrdenCompraDet
    ''' is always returned. When no row comes back, its Producto is left unset.
    ''' </summary>
    Public Function ObtenerSugerido(ByVal _tipo As EnumTipos.TipoOrden, ByVal diasSugerido As Integer, ByVal diasPromedioVentas As Integer, ByVal idProducto As Integer) As EntidadNegocio.MMS.OrdenCompraDet
        Dim reader As IDataReader = Nothing
        Dim db As New AccesoDatos()

        Try
            Dim detalleOrdenCompra As New EntidadNegocio.MMS.OrdenCompraDet

            db.AgregarParametro("@TIPO", _tipo.GetHashCode, ParameterDirection.Input, Data.DbType.Int32)
            db.AgregarParametro("@DIAS", diasSugerido, ParameterDirection.Input, Data.DbType.Int32)
            db.AgregarParametro("@DIASPROMEDIO", diasPromedioVentas, ParameterDirection.Input, Data.DbType.Int32)
            db.AgregarParametro("@IPRODUCTO", idProducto, ParameterDirection.Input, Data.DbType.Int32)

            reader = db.EjecutarProcedimiento("USP_CONPRODUCTOSUGERIDO")

            If reader.Read Then
                Dim producto As EntidadNegocio.MMS.Producto

                producto = New EntidadNegocio.MMS.Producto

                producto.Id = reader.GetInt32(reader.GetOrdinal("IPRODUCTO"))
                producto.Codigo = reader.GetString(reader.GetOrdinal("VREFERENCIA"))
                producto.Descripcion = reader.GetString(reader.GetOrdinal("VDESCRIPCION"))
                producto.CodigoBarras = reader.GetString(reader.GetOrdinal("VCODBARRA"))
                producto.FechaModificacion = reader.GetDateTime(reader.GetOrdinal("DACTREG"))

                producto.Inventario = New EntidadNegocio.MMS.Inventario
                producto.Inventario.Cantidad = reader.GetInt32(reader.GetOrdinal("ICANTIDAD"))
                producto.Inventario.StockMinimo = reader.GetInt32(reader.GetOrdinal("ISTOCKMIN"))
                producto.Inventario.StockMaximo = reader.GetInt32(reader.GetOrdinal("ISTOCKMAX"))
                producto.Inventario.UnidadManejo = reader.GetInt32(reader.GetOrdinal("IUNIDADMANEJO"))
                producto.Inventario.TipoFalla = reader.GetValue(reader.GetOrdinal("TFALLA"))
                producto.Inventario.TipoReposicion = reader.GetValue(reader.GetOrdinal("TREPOSICION"))

                producto.Fabricante = New EntidadNegocio.MMS.Fabricante
                producto.Fabricante.Id = reader.GetInt32(reader.GetOrdinal("IFABRICANTE"))
                producto.Fabricante.Descripcion = reader.GetString(reader.GetOrdinal("FABRICANTE"))

                producto.Presentacion = New EntidadNegocio.MMS.Presentacion
                producto.Presentacion.IDPresentacion = reader.GetInt32(reader.GetOrdinal("IPRESENTACION"))
                producto.Presentacion.Descripcion = reader.GetString(reader.GetOrdinal("PRESENTACION"))

                producto.PrincipioActivo = New EntidadNegocio.MMS.PrincipioActivo
                producto.PrincipioActivo.IdPrincipio = reader.GetInt32(reader.GetOrdinal("IPRINCIPIOACTIVO"))
                producto.PrincipioActivo.Descripcion = reader.GetString(reader.GetOrdinal("PRINCIPIOACTIVO"))

                producto.Tipo = New EntidadNegocio.MMS.TipoProducto
                producto.Tipo.Id = reader.GetInt32(reader.GetOrdinal("ITIPO"))
                producto.Tipo.Descripcion = reader.GetString(reader.GetOrdinal("TIPO"))

                producto.Regulado = reader.GetValue(reader.GetOrdinal("BREGULADO"))
                producto.Gravado = reader.GetValue(reader.GetOrdinal("BGRAVADO"))
                producto.Descontinuado = reader.GetValue(reader.GetOrdinal("BDESCONTINUADO"))

                ' The late-bound comparison with True treats BACTIVO the way CBool does in
                ' ObtenerDetalle.
                If reader.GetValue(reader.GetOrdinal("BACTIVO")) = True Then
                    producto.Estatus = EnumEstatus.RegistroActivo
                Else
                    producto.Estatus = EnumEstatus.RegistroInactivo
                End If

                detalleOrdenCompra.Producto = producto
                ' The suggested quantity comes from ISUGERIDO. Dias is copied from the
                ' diasSugerido argument, not read from the data.
                detalleOrdenCompra.CantidadSugerida = reader.GetInt32(reader.GetOrdinal("ISUGERIDO"))
                detalleOrdenCompra.Dias = diasSugerido

            End If

            Return detalleOrdenCompra
        Catch ex As Exception
            Dim _excepcion As New Excepcion(Me.ToString & ".ObtenerSugerido")
            _excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerSugerido" + ex.Message)
        Finally
            reader = Nothing
        End Try
    End Function


    ''' <summary>
    ''' Creates orders by sending the detail and discount XML to USP_INCORDENCOMPRA. The procedure
    ''' returns one IORDENCOMPRA per created order. The reader is fully consumed first, and then
    ''' those ids are reloaded as complete headers through ObtenerXml_IdOrdenes and ObtenerMaestros.
    ''' </summary>
    Public Function GenerarOrdenes(ByVal _detalleOrden As XElement, ByVal _descuentos As XElement) As List(Of EntidadNegocio.MMS.OrdenCompraCab)
        Dim ordenesGeneradas As List(Of EntidadNegocio.MMS.OrdenCompraCab) = Nothing
        Dim reader As IDataReader = Nothing
        Dim db As New AccesoDatos()

        Try
            ordenesGeneradas = New List(Of EntidadNegocio.MMS.OrdenCompraCab)
            Dim idOrdenes As List(Of Integer) = New List(Of Integer)

            db.AgregarParametro("@DETALLEORDEN_XML", _detalleOrden.ToString, ParameterDirection.Input, DbType.AnsiString)
            db.AgregarParametro("@DESCUENTOS_XML", _descuentos.ToString, ParameterDirection.Input, DbType.AnsiString)

            reader = db.EjecutarProcedimiento("USP_INCORDENCOMPRA")

            While reader.Read
                idOrdenes.Add(reader.GetInt32(reader.GetOrdinal("IORDENCOMPRA")))
            End While

            ' When the procedure returns no ids, the reload is skipped and the empty list created
            ' above is returned.
            If idOrdenes.Count > 0 Then
                ordenesGeneradas = Me.ObtenerMaestros(Me.ObtenerXml_IdOrdenes(idOrdenes))
            End If

            Return ordenesGeneradas

        Catch ex As Exception
            Dim _excepcion As New Excepcion(Me.ToString & ".GenerarOrdenes")
            _excepcion.RegistrarExcepcion(ex)
            ' A failure inside ObtenerMaestros arrives here already wrapped, so the message
            ' becomes "ERROR EN: GenerarOrdenesERROR EN: ObtenerMaestros" followed by the original
            ' text.
            Throw New ApplicationException("ERROR EN: GenerarOrdenes" + ex.Message)
        Finally
            reader = Nothing
        End Try
    End Function


    ''' <summary>
    ''' Same flow as GenerarOrdenes, but through USP_MODORDENCOMPRA. The headers returned are those
    ''' of the order ids the procedure reports back.
    ''' </summary>
    Public Function ModificarOrden(ByVal _detalleOrden As XElement, ByVal _descuentos As XElement) As List(Of EntidadNegocio.MMS.OrdenCompraCab)
        Dim modificadas As List(Of EntidadNegocio.MMS.OrdenCompraCab) = Nothing
        Dim reader As IDataReader = Nothing
        Dim db As New AccesoDatos()

        Try
            modificadas = New List(Of EntidadNegocio.MMS.OrdenCompraCab)
            Dim idOrdenes As List(Of Integer) = New List(Of Integer)

            db.AgregarParametro("@DETALLEORDEN_XML", _detalleOrden.ToString, ParameterDirection.Input, DbType.AnsiString)
            db.AgregarParametro("@DESCUENTOS_XML", _descuentos.ToString, ParameterDirection.Input, DbType.AnsiString)

            reader = db.EjecutarProcedimiento("USP_MODORDENCOMPRA")

            While reader.Read
                idOrdenes.Add(reader.GetInt32(reader.GetOrdinal("IORDENCOMPRA")))
            End While

            ' An empty id list again skips the reload and returns the empty list.
            If idOrdenes.Count > 0 Then
                modificadas = Me.ObtenerMaestros(Me.ObtenerXml_IdOrdenes(idOrdenes))
            End If

            Return modificadas

        Catch ex As Exception
            Dim _excepcion As New Excepcion(Me.ToString & ".ModificarOrden")
            _excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ModificarOrden" + ex.Message)
        Finally
            reader = Nothing
        End Try
    End Function


    ''' <summary>
    ''' Sends the order id and the new status to USP_ACTORDENCOMPRACAB. Any rows the procedure
    ''' returns are not read, so the Sub reports success only by not throwing.
    ''' </summary>
    Public Sub ActualizarEstatusOrden(idOrden As Integer, ByVal _estatusOrden As EntidadNegocio.General.EnumEstatus.EstadoOrdenCompra)
        Dim db As New AccesoDatos()

        Try
            Dim ordenesGeneradas As List(Of EntidadNegocio.MMS.OrdenCompraCab) = New List(Of EntidadNegocio.MMS.OrdenCompraCab)
            Dim idOrdenes As List(Of Integer) = New List(Of Integer)

            db.AgregarParametro("@IORDENCOMPRA", idOrden, ParameterDirection.Input, Data.DbType.Int32)
            ' As in ObtenerSugerido_table, GetHashCode supplies the enum's integer, here sent as
            ' @TESTATUS.
            db.AgregarParametro("@TESTATUS", _estatusOrden.GetHashCode, ParameterDirection.Input, Data.DbType.Int32)
            db.EjecutarProcedimiento("USP_ACTORDENCOMPRACAB")

        Catch ex As Exception
            Dim _excepcion As New Excepcion(Me.ToString & ".ActualizarEstatusOrden")
            _excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ActualizarEstatusOrden" + ex.Message)
        End Try
    End Sub

End Class
