' Reads and writes purchase orders, their detail lines and supplier catalog rows through stored
' procedures, and maps each result row into the MMS entity objects. Each method creates its own
' AccesoDatos, adds named parameters, runs one procedure and walks the returned IDataReader.
' Detail rows from several procedures are all mapped by the shared LlenarListaOrdenDetalle, so
' those procedures must return the same column set. Saving an order goes through ListaOrden_XML,
' which packs the header and its lines into one XML document sent as a single parameter. Several
' methods take the order ByRef and write returned totals or detail lists back into it. Each public
' method logs any failure through Excepcion and rethrows it as an ApplicationException with a
' fixed message.
Imports Dato.Conexion
Imports EntidadNegocio.MMS
Imports Utilidad.Excepcion
Imports EntidadNegocio.General


''' <summary>
''' No fields are kept between calls: each method builds and fills a fresh AccesoDatos, so
''' parameters added in one call never leak into another, and the methods can be called in any
''' order.
''' </summary>
Public Class AdOrdenCompra2

#Region "PROCESO DE SUGERIDO"

    ''' <summary>
    ''' Sends one detail line's editable values to USP_CONPRODUCTOSUGERIDO and copies the in-transit
    ''' quantity and net amount from the first returned row back onto the same object. If the
    ''' procedure returns no row, those two fields keep their old values and the method still
    ''' returns True. It only ever returns True; errors surface as an ApplicationException.
    ''' </summary>
    Public Function ActualizarDetalleOrden(ByRef _OrdenDetalle As OrdenCompraDet2) As Boolean
        Dim ReadDataRecord As IDataReader = Nothing
        Dim MAcceso As New AccesoDatos
        Try

            MAcceso.AgregarParametro("@IDETALLE", _OrdenDetalle.Id)
            MAcceso.AgregarParametro("@IPROVEEDOR", _OrdenDetalle.Proveedor.Id)
            MAcceso.AgregarParametro("@ICANTIDAD", _OrdenDetalle.Cantidad)
            MAcceso.AgregarParametro("@ICANTIDADRECIBIDA", _OrdenDetalle.CantidadRecibida)
            MAcceso.AgregarParametro("@NCOSTO", _OrdenDetalle.Costo)
            MAcceso.AgregarParametro("@NPRECIO", _OrdenDetalle.Precio)
            MAcceso.AgregarParametro("@NDCTO", _OrdenDetalle.Descuento)
            ' Manual and Estatus are turned into 1 or 0 with IIf; for Estatus, VB's conversion to
            ' Boolean makes any nonzero value 1 and zero 0.
            MAcceso.AgregarParametro("@BMANUAL", IIf(_OrdenDetalle.Manual, 1, 0))
            MAcceso.AgregarParametro("@TESTATUS", IIf(_OrdenDetalle.Estatus, 1, 0))

            ReadDataRecord = MAcceso.EjecutarProcedimiento("USP_CONPRODUCTOSUGERIDO")

            ' Only the first row is read; any further rows are ignored.
            If ReadDataRecord.Read() Then
                _OrdenDetalle.CantidadTransito = ReadDataRecord.GetInt32(ReadDataRecord.GetOrdinal("ITRANSITO"))
                _OrdenDetalle.MontoNeto = ReadDataRecord.GetDecimal(ReadDataRecord.GetOrdinal("NMONTONETO"))
            End If

            Return True
        Catch ex As Exception
            ' The original exception is only logged; the rethrown ApplicationException carries a
            ' fixed message and no inner exception, so callers cannot see the underlying cause.
            Dim NEx As New Excepcion(Me.ToString() & ".ActualizarDetalleOrden")
            NEx.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ActualizarDetalleOrden")
        End Try
    End Function

    ''' <summary>
    ''' Asks USP_ACTMONTOORDENCOMPRACAB2 for the order's total by its Id and writes NMONTO into
    ''' _Orden.Total. When no row comes back, Total is left untouched and the result is still True.
    ''' </summary>
    Public Function ActualizarTotalOrden(ByRef _Orden As OrdenCompraCab2) As Boolean
        Dim ReadDataRecord As IDataReader = Nothing
        Dim MAcceso As New AccesoDatos
        Try

            MAcceso.AgregarParametro("@IORDENCOMPRA", _Orden.Id)

            ReadDataRecord = MAcceso.EjecutarProcedimiento("USP_ACTMONTOORDENCOMPRACAB2")

            If ReadDataRecord.Read() Then
                _Orden.Total = ReadDataRecord.GetDecimal(ReadDataRecord.GetOrdinal("NMONTO"))
            End If

            Return True
        Catch ex As Exception
            Dim NEx As New Excepcion(Me.ToString() & ".ActualizarTotalOrden")
            NEx.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ActualizarTotalOrden")
        End Try
    End Function


    ''' <summary>
    ''' Saves a whole order, header plus lines, in one procedure call by serialising it with
    ''' ListaOrden_XML. Nothing is read back, so ids generated by the database are not copied onto
    ''' _Orden. Unlike most methods here, the rethrown message includes ex.Message.
    ''' </summary>
    Public Function GuardarOrden(_Orden As OrdenCompraCab2) As Boolean
        Dim MAcceso As New AccesoDatos
        Dim XMLOrden As XElement
        Try

            ' Building the XML also dereferences _Orden.Proveedor and each line's Producto and
            ' Proveedor, so an order without these objects fails here, inside the Try, and is
            ' reported as a save error.
            XMLOrden = ListaOrden_XML(_Orden)
            MAcceso.AgregarParametro("@ACTORDENCOMPRA_XML", XMLOrden.ToString)

            MAcceso.EjecutarProcedimiento("USP_ACTORDENCOMPRA2")

            Return True

        Catch ex As Exception
            Dim NEx As New Excepcion(Me.ToString() & ".Guardar")
            NEx.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: Guardar: " & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Builds the XML sent to USP_ACTORDENCOMPRA2. It has one CABECERA element followed by one
    ''' DETALLE element per line. Embedded values are converted to text by LINQ to XML's own rules
    ''' rather than the current culture. For example, Boolean values appear as true/false and
    ''' decimals use a dot.
    ''' </summary>
    Private Shared Function ListaOrden_XML(_Orden As OrdenCompraCab2) As XElement

        Dim xCabecera As XElement = <CABECERA>
                                        <IORDENCOMPRA><%= _Orden.Id %></IORDENCOMPRA>
                                        <DFECHA><%= _Orden.Fecha %></DFECHA>
                                        <IPROVEEDOR><%= _Orden.Proveedor.Id %></IPROVEEDOR>
                                        <BFALLA><%= _Orden.Falla %></BFALLA>
                                        <BEXISTENCIA><%= _Orden.Existencia %></BEXISTENCIA>
                                        <IPROMDIAS><%= _Orden.Diaspromedioventas %></IPROMDIAS>
                                        <IDIAS><%= _Orden.Dias %></IDIAS>
                                        <IORDENMADRE><%= _Orden.IdMadre %></IORDENMADRE>
                                        <TESTATUS><%= _Orden.Estatus %></TESTATUS>
                                        <NMONTO><%= _Orden.Total %></NMONTO>
                                    </CABECERA>

        Return <ACTORDENCOMPRA>
                   <%= xCabecera %>
                   <%= From o In _Orden.Detalle Where o.Cantidad > 0
                       Select <DETALLE>
                                  <IDETALLE><%= o.Id %></IDETALLE>
                                  <IORDENCOMPRA><%= o.IdOrden %></IORDENCOMPRA>
                                  <IPRODUCTO><%= o.Producto.Id %></IPRODUCTO>
                                  <IPROVEEDOR><%= o.Proveedor.Id %></IPROVEEDOR>
                                  <ICANTIDADSUGERIDA><%= o.CantidadSugerida %></ICANTIDADSUGERIDA>
                                  <ITRANSITO><%= o.CantidadTransito %></ITRANSITO>
                                  <ICANTIDAD><%= o.Cantidad %></ICANTIDAD>
                                  <ICANTIDADRECIBIDA><%= o.CantidadRecibida %></ICANTIDADRECIBIDA>
                                  <NCOSTO><%= o.Costo %></NCOSTO>
                                  <NPRECIO><%= o.Precio %></NPRECIO>
                                  <NDCTO><%= o.Descuento %></NDCTO>
                                  <BMANUAL><%= o.Manual %></BMANUAL>
                                  <TESTATUS><%= o.Estatus %></TESTATUS>
                              </DETALLE>
                   %>
               </ACTORDENCOMPRA>

    End Function


    ''' <summary>
    ''' Maps every remaining row of the reader into an OrdenCompraDet2 until Read returns False. An
    ''' empty result gives an empty list, never Nothing. The reader is not closed here.
    ''' </summary>
    Private Function LlenarListaOrdenDetalle(reader As IDataReader) As List(Of OrdenCompraDet2)
        Dim ListaOrdenDetalle As New List(Of OrdenCompraDet2)
        While reader.Read()
            ' Producto and Proveedor are filled without being created, so this relies on a new
            ' OrdenCompraDet2 already holding both objects.
            Dim detalle As New OrdenCompraDet2
            detalle.Id = reader.GetInt32(reader.GetOrdinal("IDETALLE"))
            detalle.IdOrden = reader.GetInt32(reader.GetOrdinal("IORDENCOMPRA"))
            detalle.Producto.Id = reader.GetInt32(reader.GetOrdinal("IPRODUCTO"))
            detalle.Producto.Descripcion = reader.GetValue(reader.GetOrdinal("PRODUCTO"))
            detalle.Proveedor.Id = reader.GetInt32(reader.GetOrdinal("IPROVEEDOR"))
            detalle.Proveedor.Descripcion = reader.GetValue(reader.GetOrdinal("PROVEEDOR"))
            detalle.EsNuevo = reader.GetValue(reader.GetOrdinal("EsNuevo"))
            ' Integer and decimal columns are read with typed getters, which throw on a database
            ' NULL. The procedures feeding this method must return values in these columns.
            detalle.CantidadSugerida = reader.GetInt32(reader.GetOrdinal("ICANTIDADSUGERIDA"))
            detalle.Existencia = reader.GetInt32(reader.GetOrdinal("IEXISTENCIA"))
            detalle.CantidadTransito = reader.GetInt32(reader.GetOrdinal("ITRANSITO"))
            detalle.Cantidad = reader.GetInt32(reader.GetOrdinal("ICANTIDAD"))
            detalle.CantidadRecibida = reader.GetInt32(reader.GetOrdinal("ICANTIDADRECIBIDA"))
            detalle.Costo = reader.GetDecimal(reader.GetOrdinal("NCOSTO"))
            detalle.Precio = reader.GetDecimal(reader.GetOrdinal("NPRECIO"))
            detalle.PrecioProveedor = reader.GetDecimal(reader.GetOrdinal("NPRECIOPROVEEDOR"))
            detalle.Descuento = reader.GetDecimal(reader.GetOrdinal("NDCTO"))
            detalle.MontoNeto = reader.GetDecimal(reader.GetOrdinal("NMONTONETO"))
            detalle.Manual = reader.GetValue(reader.GetOrdinal("BMANUAL"))
            ' Only a TESTATUS of exactly 1 maps to Activo; any other number, such as 0 or 2, maps
            ' to Inactivo.
            detalle.Estatus = IIf(reader.GetValue(reader.GetOrdinal("TESTATUS")) = 1, EnumEstatus.Registro.Activo, EnumEstatus.Registro.Inactivo)
            ListaOrdenDetalle.Add(detalle)
        End While
        Return ListaOrdenDetalle
    End Function


    ''' <summary>
    ''' Lists order headers, optionally filtered by order id and/or supplier id, and loads each
    ''' header's lines. Leaving either argument at 0 sends NULL for that parameter.
    ''' </summary>
    Public Function ObtenerOrdenCab(Optional IdOrden As Integer = 0, Optional IdProveedor As Integer = 0) As List(Of OrdenCompraCab2)
        Dim ReadDataRecord As IDataReader = Nothing
        Dim MAcceso As New AccesoDatos

        Try
            Dim cab As New List(Of OrdenCompraCab2)
            MAcceso.AgregarParametro("@IORDENCOMPRA", IIf(IdOrden = 0, DBNull.Value, IdOrden))
            MAcceso.AgregarParametro("@IPROVEEDOR", IIf(IdProveedor = 0, DBNull.Value, IdProveedor))
            ReadDataRecord = MAcceso.EjecutarProcedimiento("USP_ACTORDENCOMPRACAB2")

            While ReadDataRecord.Read()

                ' A fresh Proveedor is created for every header, so headers never share a supplier
                ' instance.
                Dim c As New OrdenCompraCab2
                c.Id = ReadDataRecord.GetInt32(ReadDataRecord.GetOrdinal("IORDENCOMPRA"))
                c.Proveedor = New Proveedor
                c.Proveedor.Id = ReadDataRecord.GetInt32(ReadDataRecord.GetOrdinal("IPROVEEDOR"))
                c.Proveedor.Descripcion = ReadDataRecord.GetValue(ReadDataRecord.GetOrdinal("PROVEEDOR"))
                c.Falla = ReadDataRecord.GetValue(ReadDataRecord.GetOrdinal("BFALLA"))
                c.Existencia = ReadDataRecord.GetValue(ReadDataRecord.GetOrdinal("BEXISTENCIA"))
                c.Diaspromedioventas = ReadDataRecord.GetInt32(ReadDataRecord.GetOrdinal("IPROMDIAS"))
                c.Dias = ReadDataRecord.GetInt32(ReadDataRecord.GetOrdinal("IDIAS"))
                c.IdMadre = ReadDataRecord.GetInt32(ReadDataRecord.GetOrdinal("IORDENMADRE"))
                c.Total = ReadDataRecord.GetDecimal(ReadDataRecord.GetOrdinal("NMONTO"))
                ' TESTATUS codes 0 to 5 map in order to TEMPORAL, ACTIVO, EMITIDA,
                ' RECIBIDA_PARCIAL, RECIBIDA and CERRADA. Any other code leaves Estatus at its
                ' initial value.
                Select Case CInt(ReadDataRecord.GetValue(ReadDataRecord.GetOrdinal("TESTATUS")))
                    Case 0
                        c.Estatus = EnumEstatus.EstadoOrdenCompra.TEMPORAL
                    Case 1
                        c.Estatus = EnumEstatus.EstadoOrdenCompra.ACTIVO
                    Case 2
                        c.Estatus = EnumEstatus.EstadoOrdenCompra.EMITIDA
                    Case 3
                        c.Estatus = EnumEstatus.EstadoOrdenCompra.RECIBIDA_PARCIAL
                    Case 4
                        c.Estatus = EnumEstatus.EstadoOrdenCompra.RECIBIDA
                    Case 5
                        c.Estatus = EnumEstatus.EstadoOrdenCompra.CERRADA
                End Select
                ' The empty list is replaced straight away by ObtenerDetalle, which runs a
                ' separate procedure for every header read. Loading N orders therefore costs N+1
                ' procedure calls.
                c.Detalle = New List(Of OrdenCompraDet2)
                ObtenerDetalle(c)
                cab.Add(c)
            End While

            Return cab
        Catch ex As Exception
            ' The log tag and message read ObtenerSugerido, so failures here are recorded under
            ' that name.
            Dim NEx As New Excepcion(Me.ToString() & ".ObtenerSugerido")
            NEx.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerSugerido")
        End Try
    End Function

    ''' <summary>
    ''' Lists the suppliers linked to an order together with a SELECCIONADO flag. The flag is read
    ''' with GetBoolean, so the column must be a bit and not NULL. Precio and Cantidad are set to 0
    ''' explicitly because this procedure supplies neither.
    ''' </summary>
    Public Function ObtenerProveedoresOrden(Iorden As Integer) As List(Of CatalogoProductosProveedor)
        Dim ReadDataRecord As IDataReader = Nothing
        Dim MAcceso As New AccesoDatos

        Try
            Dim prod As New List(Of CatalogoProductosProveedor)
            MAcceso.AgregarParametro("@IORDEN", Iorden)
            ReadDataRecord = MAcceso.EjecutarProcedimiento("USP_USP_CONORDENCOMPRAPROV")

            While ReadDataRecord.Read()

                Dim p As New CatalogoProductosProveedor
                p.Proveedor = New Proveedor
                p.Proveedor.Id = ReadDataRecord.GetInt32(ReadDataRecord.GetOrdinal("IPROVEEDOR"))
                p.Proveedor.Descripcion = ReadDataRecord.GetValue(ReadDataRecord.GetOrdinal("PROVEEDOR"))
                p.Precio = 0
                p.Cantidad = 0
                p.Seleccionado = ReadDataRecord.GetBoolean(ReadDataRecord.GetOrdinal("SELECCIONADO"))
                prod.Add(p)

            End While

            Return prod
        Catch ex As Exception
            Dim NEx As New Excepcion(Me.ToString() & ".ObtenerSugerido")
            NEx.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerSugerido")
        End Try
    End Function



    ''' <summary>
    ''' Queries the product-supplier catalog with up to three optional filters. Each argument left
    ''' at 0 is sent as NULL, so only a nonzero Provee value reaches the procedure as a value.
    ''' </summary>
    Public Function ObtenerCatalogoProveedor(Optional IdProveedor As Integer = 0, Optional IdProducto As Integer = 0, Optional Provee As Integer = 0) As List(Of CatalogoProductosProveedor)
        Dim ReadDataRecord As IDataReader = Nothing
        Dim MAcceso As New AccesoDatos

        Try
            Dim prod As New List(Of CatalogoProductosProveedor)
            MAcceso.AgregarParametro("@IPROVEEDOR", IIf(IdProveedor = 0, DBNull.Value, IdProveedor))
            MAcceso.AgregarParametro("@IPRODUCTO", IIf(IdProducto = 0, DBNull.Value, IdProducto))
            MAcceso.AgregarParametro("@BPROVEE", IIf(Provee = 0, DBNull.Value, Provee))
            ReadDataRecord = MAcceso.EjecutarProcedimiento("USP_CONCATALOGOPROVEEDOR")

            While ReadDataRecord.Read()

                Dim p As New CatalogoProductosProveedor

                p.Producto = New Producto
                p.Producto.Id = ReadDataRecord.GetInt32(ReadDataRecord.GetOrdinal("IPRODUCTO"))
                p.Producto.Descripcion = ReadDataRecord.GetValue(ReadDataRecord.GetOrdinal("PRODUCTO"))

                p.Proveedor = New Proveedor
                p.Proveedor.Id = ReadDataRecord.GetInt32(ReadDataRecord.GetOrdinal("IPROVEEDOR"))
                p.Proveedor.Descripcion = ReadDataRecord.GetValue(ReadDataRecord.GetOrdinal("PROVEEDOR"))

                ' VFECHA arrives as text and is parsed with CDate, which follows the current
                ' culture. The string format produced by the procedure must therefore match the
                ' culture the application runs under.
                p.Fecha = CDate(ReadDataRecord.GetString(ReadDataRecord.GetOrdinal("VFECHA")))
                p.Provee = ReadDataRecord.GetValue(ReadDataRecord.GetOrdinal("BPROVEE"))
                p.Precio = ReadDataRecord.GetDecimal(ReadDataRecord.GetOrdinal("NPRECIOBRUTO"))
                p.CostoBruto = ReadDataRecord.GetDecimal(ReadDataRecord.GetOrdinal("NCOSTOB"))
                p.Dcto = ReadDataRecord.GetDecimal(ReadDataRecord.GetOrdinal("DESCUENTO"))
                p.Cantidad = ReadDataRecord.GetInt32(ReadDataRecord.GetOrdinal("ICANTIDAD"))
                prod.Add(p)

            End While

            Return prod
        Catch ex As Exception
            Dim NEx As New Excepcion(Me.ToString() & ".ObtenerSugerido")
            NEx.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerSugerido")
        End Try
    End Function

    ''' <summary>
    ''' Builds suggested purchase lines for an order type and a pair of day windows, limited to the
    ''' suppliers listed in the XML argument. It returns the mapped rows without attaching them to
    ''' any order. An idProducto of 0 is sent as NULL.
    ''' </summary>
    Public Function ObtenerSugerido(_tipo As EnumTipos.TipoOrden, diasSugerido As Integer, diasPromedioVentas As Integer,
                                    _listaProveedores As XElement, Optional idProducto As Integer = 0) As List(Of OrdenCompraDet2)

        Dim ReadDataRecord As IDataReader = Nothing
        Dim MAcceso As New AccesoDatos
        Try
            Dim detalle As New OrdenCompraDet

            ' GetHashCode on an enum yields the hash of its underlying value; for an Int32-backed
            ' enum that is the numeric value itself, which is what the procedure receives.
            MAcceso.AgregarParametro("@TIPO", _tipo.GetHashCode)
            MAcceso.AgregarParametro("@DIAS", diasSugerido)
            MAcceso.AgregarParametro("@DIASPROMEDIO", diasPromedioVentas)
            MAcceso.AgregarParametro("@IPRODUCTO", IIf(idProducto = 0, DBNull.Value, idProducto))
            MAcceso.AgregarParametro("@XMLPROVEEDORES", _listaProveedores.ToString)
            ReadDataRecord = MAcceso.EjecutarProcedimiento("USP_CONPRODUCTOSUGERIDO2")
            Return LlenarListaOrdenDetalle(ReadDataRecord)

        Catch ex As Exception
            Dim NEx As New Excepcion(Me.ToString & ".ObtenerSugerido")
            NEx.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerSugerido")
        End Try
    End Function

    ''' <summary>
    ''' Fills an existing order with suggestions taken from its own settings (Falla, Existencia,
    ''' days, average-sales days). With _idProducto at 0, the whole Detalle list is replaced by the
    ''' returned rows. With a product id, only the first returned row is appended to the existing
    ''' Detalle, which must already be a list. If no row comes back, the method returns False and
    ''' the order is unchanged.
    ''' </summary>
    Public Function ObtenerSugerido(ByRef _orden As OrdenCompraCab2, _listaProveedores As XElement, Optional _idProducto As Integer = 0) As Boolean

        Dim ReadDataRecord As IDataReader = Nothing
        Dim MAcceso As New AccesoDatos
        Try
            MAcceso.AgregarParametro("@IORDENCOMPRA", _orden.Id)
            ' Unlike the other overload, a product id of 0 is sent as 0 rather than NULL.
            MAcceso.AgregarParametro("@IPRODUCTO", _idProducto)
            MAcceso.AgregarParametro("@XMLPROVEEDORES", _listaProveedores.ToString)
            MAcceso.AgregarParametro("@FALLAS", _orden.Falla)
            MAcceso.AgregarParametro("@EXISTENCIAS", _orden.Existencia)
            MAcceso.AgregarParametro("@DIASPROMEDIO", _orden.Diaspromedioventas)
            MAcceso.AgregarParametro("@DIAS", _orden.Dias)
            ReadDataRecord = MAcceso.EjecutarProcedimiento("USP_CONPRODUCTOSUGERIDO2")

            If _idProducto = 0 Then
                _orden.Detalle = LlenarListaOrdenDetalle(ReadDataRecord)
            Else
                Dim detalle As New OrdenCompraDet2
                detalle = LlenarListaOrdenDetalle(ReadDataRecord).FirstOrDefault
                If detalle IsNot Nothing Then
                    _orden.Detalle.Add(detalle)
                Else
                    Return False
                End If
            End If

            Return True
        Catch ex As Exception
            Dim NEx As New Excepcion(Me.ToString() & ".ObtenerOrdenDetalle")
            NEx.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerOrdenDetalle")
        End Try
    End Function

    ''' <summary>
    ''' Replaces _orden.Detalle with every line stored for the order. Lines already held in memory
    ''' are discarded, even when the procedure returns none.
    ''' </summary>
    Public Function ObtenerDetalle(ByRef _orden As OrdenCompraCab2) As Boolean
        Dim ReadDataRecord As IDataReader = Nothing
        Dim MAcceso As New AccesoDatos
        Try
            MAcceso.AgregarParametro("@IORDENCOMPRA", _orden.Id)
            MAcceso.AgregarParametro("@IPRODUCTO", DBNull.Value)
            ReadDataRecord = MAcceso.EjecutarProcedimiento("USP_CONORDENCOMPRADET2")

            _orden.Detalle = LlenarListaOrdenDetalle(ReadDataRecord)

            Return True
        Catch ex As Exception
            Dim NEx As New Excepcion(Me.ToString() & ".ObtenerOrdenDetalle")
            NEx.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerOrdenDetalle")
        End Try
    End Function

    ''' <summary>
    ''' Writes only the quantity, cost and status of one line. Every other updatable column is sent
    ''' as NULL. The caller's variable is then replaced by the first row the procedure returns, and
    ''' becomes Nothing when no row comes back, so callers should check it before use.
    ''' </summary>
    Public Function ActualizarDetalle(ByRef _detalle As OrdenCompraDet2) As Boolean
        Dim ReadDataRecord As IDataReader = Nothing
        Dim MAcceso As New AccesoDatos
        Try
            MAcceso.AgregarParametro("@IDETALLE", _detalle.Id)
            MAcceso.AgregarParametro("@IPROVEEDOR", DBNull.Value)
            MAcceso.AgregarParametro("@ICANTIDAD", _detalle.Cantidad)
            MAcceso.AgregarParametro("@ICANTIDADRECIBIDA", DBNull.Value)
            MAcceso.AgregarParametro("@NCOSTO", _detalle.Costo)
            MAcceso.AgregarParametro("@NPRECIO", DBNull.Value)
            MAcceso.AgregarParametro("@NDCTO", DBNull.Value)
            MAcceso.AgregarParametro("@BMANUAL", DBNull.Value)
            ' Only Activo is sent as 1; every other status value is sent as 0.
            MAcceso.AgregarParametro("@TESTATUS", IIf(_detalle.Estatus = EnumEstatus.Registro.Activo, 1, 0))

            ReadDataRecord = MAcceso.EjecutarProcedimiento("USP_ACTORDENCOMPRADET2")
            _detalle = LlenarListaOrdenDetalle(ReadDataRecord).FirstOrDefault
            Return True
        Catch ex As Exception
            Dim NEx As New Excepcion(Me.ToString() & ".ActualizarDetalle")
            NEx.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ActualizarDetalle")
        End Try
    End Function

    ''' <summary>
    ''' Changes only an order header's status. The enum's numeric value is taken through
    ''' GetHashCode, as in ObtenerSugerido. Nothing is read back.
    ''' </summary>
    Public Sub ActualizarEstatusOrden(idOrden As Integer, _estatusOrden As EnumEstatus.EstadoOrdenCompra)
        Dim MAcceso As New AccesoDatos
        Try
            MAcceso.AgregarParametro("@IORDENCOMPRA", idOrden)
            MAcceso.AgregarParametro("@TESTATUS", _estatusOrden.GetHashCode)
            MAcceso.EjecutarProcedimiento("USP_ACTORDENCOMPRACAB")
        Catch ex As Exception
            Dim NEx As New Excepcion(Me.ToString() & ".ActualizarEstatusOrden")
            NEx.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ActualizarEstatusOrden")
        End Try
    End Sub


    ''' <summary>
    ''' Applies a supplier change for one product of an order and merges the lines returned by
    ''' USP_ACTORDENPRODUCTOPROVEEDOR2 into _orden.Detalle. Existing lines are never removed or
    ''' updated here, only added to.
    ''' </summary>
    Public Function CambiarProveedor(ByRef _orden As OrdenCompraCab2, _listaProveedores As XElement, _idProducto As Integer) As Boolean

        Dim ReadDataRecord As IDataReader = Nothing
        Dim MAcceso As New AccesoDatos
        Try
            MAcceso.AgregarParametro("@IORDENCOMPRA", _orden.Id)
            MAcceso.AgregarParametro("@IPRODUCTO", _idProducto)
            MAcceso.AgregarParametro("@XMLPROVEEDORES", _listaProveedores.ToString)
            ReadDataRecord = MAcceso.EjecutarProcedimiento("USP_ACTORDENPRODUCTOPROVEEDOR2")

            Dim detalleList As New List(Of OrdenCompraDet2)
            detalleList = LlenarListaOrdenDetalle(ReadDataRecord)

            If detalleList IsNot Nothing Then
                For Each a As OrdenCompraDet2 In detalleList
                    ' A returned line is skipped when the order already has a line with the same
                    ' product and supplier. If the order holds product 10 with supplier 3 and the
                    ' procedure returns (10,3) and (10,7), only (10,7) is added.
                    If Not _orden.Detalle.Exists(Function(b As OrdenCompraDet2) b.Producto.Id = a.Producto.Id And b.Proveedor.Id = a.Proveedor.Id) Then
                        _orden.Detalle.Add(a)
                    End If
                Next
            Else
                Return False
            End If

            Return True
        Catch ex As Exception
            Dim NEx As New Excepcion(Me.ToString() & ".ObtenerOrdenDetalle")
            NEx.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerOrdenDetalle")
        End Try
    End Function

    ''' <summary>
    ''' Searches order headers by one criterion chosen by _buscarPor. Exactly one filter parameter
    ''' is added for a known criterion, and an empty texto sends NULL for it. Lines are not loaded;
    ''' Observacion is set to an empty string.
    ''' </summary>
    Public Function ObtenerMaestrosLight(texto As String, _buscarPor As EnumBuscarPor.OrdenCompraCab) As List(Of OrdenCompraCab2)
        Dim ReadDataRecord As IDataReader = Nothing
        Dim MAcceso As New AccesoDatos

        Try

            If _buscarPor = EnumBuscarPor.OrdenCompraCab.IdOrden Then
                ' The search text is passed as a string even for numeric criteria, so the
                ' procedure is left to convert it.
                MAcceso.AgregarParametro("@IORDENCOMPRA", IIf(texto = String.Empty, DBNull.Value, texto))
            End If
            If _buscarPor = EnumBuscarPor.OrdenCompraCab.IdProveedor Then
                MAcceso.AgregarParametro("@IPROVEEDOR", IIf(texto = String.Empty, DBNull.Value, texto))
            End If
            If _buscarPor = EnumBuscarPor.OrdenCompraCab.Proveedor Then
                MAcceso.AgregarParametro("@PROVEEDOR", IIf(texto = String.Empty, DBNull.Value, texto))
            End If
            If _buscarPor = EnumBuscarPor.OrdenCompraCab.Estatus Then
                MAcceso.AgregarParametro("@TESTATUS", IIf(texto = String.Empty, DBNull.Value, texto))
            End If
            If _buscarPor = EnumBuscarPor.OrdenCompraCab.Fecha Then
                ' If, unlike IIf, evaluates only the chosen branch, so CDate is never called on an
                ' empty string. CObj gives both branches the common type Object. A non-empty text
                ' that is not a valid date in the current culture makes CDate throw, and the error
                ' is reported through the Catch.
                MAcceso.AgregarParametro("@FECHA", If(texto = String.Empty, DBNull.Value, CObj(CDate(texto))))
            End If
            ReadDataRecord = MAcceso.EjecutarProcedimiento("USP_CONORDENCOMPRACAB")


            Dim cotizacion As New List(Of OrdenCompraCab2)

            While ReadDataRecord.Read()

                Dim o As New OrdenCompraCab2
                o.Id = ReadDataRecord.GetInt32(ReadDataRecord.GetOrdinal("IORDENCOMPRA"))
                o.Fecha = CDate(ReadDataRecord.GetString(ReadDataRecord.GetOrdinal("VFECHA")))
                o.Total = ReadDataRecord.GetDecimal(ReadDataRecord.GetOrdinal("NMONTO"))
                o.Proveedor = New Proveedor
                o.Proveedor.Id = ReadDataRecord.GetInt32(ReadDataRecord.GetOrdinal("IPROVEEDOR"))
                o.Proveedor.Descripcion = ReadDataRecord.GetString(ReadDataRecord.GetOrdinal("PROVEEDOR"))
                o.Observacion = String.Empty
                ' Only codes 1 to 5 are mapped here. A TEMPORAL (0) or unknown code leaves Estatus
                ' at its initial value.
                Select Case CInt(ReadDataRecord.GetValue(ReadDataRecord.GetOrdinal("TESTATUS")))
                    Case 1
                        o.Estatus = EnumEstatus.EstadoOrdenCompra.ACTIVO
                    Case 2
                        o.Estatus = EnumEstatus.EstadoOrdenCompra.EMITIDA
                    Case 3
                        o.Estatus = EnumEstatus.EstadoOrdenCompra.RECIBIDA_PARCIAL
                    Case 4
                        o.Estatus = EnumEstatus.EstadoOrdenCompra.RECIBIDA
                    Case 5
                        o.Estatus = EnumEstatus.EstadoOrdenCompra.CERRADA
                End Select
                cotizacion.Add(o)

            End While

            Return cotizacion

        Catch ex As Exception
            Dim NEx As New Excepcion(Me.ToString() & ".ObtenerMaestrosLight")
            NEx.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerMaestrosLight")
        Finally
            If ReadDataRecord IsNot Nothing AndAlso Not ReadDataRecord.IsClosed Then

            End If
        End Try
    End Function

    ''' <summary>
    ''' Same search as ObtenerMaestrosLight against USP_CONORDENCOMPRACABHIJAS, but always scoped to
    ''' _IdProveedor. The status criterion here is the Estado member of the search enum rather than
    ''' Estatus, and there is no date criterion.
    ''' </summary>
    Public Function ObtenerOrdenCompraProveedor(_IdProveedor As Integer, texto As String, _buscarPor As EnumBuscarPor.OrdenCompraCab) As List(Of OrdenCompraCab2)
        Dim ReadDataRecord As IDataReader = Nothing
        Dim MAcceso As New AccesoDatos

        Try

            If _buscarPor = EnumBuscarPor.OrdenCompraCab.IdOrden Then
                MAcceso.AgregarParametro("@IORDENCOMPRA", IIf(texto = String.Empty, DBNull.Value, texto))
            End If
            If _buscarPor = EnumBuscarPor.OrdenCompraCab.IdProveedor Then
                MAcceso.AgregarParametro("@IPROVEEDOR", IIf(texto = String.Empty, DBNull.Value, texto))
            End If
            If _buscarPor = EnumBuscarPor.OrdenCompraCab.Proveedor Then
                MAcceso.AgregarParametro("@PROVEEDOR", IIf(texto = String.Empty, DBNull.Value, texto))
            End If
            If _buscarPor = EnumBuscarPor.OrdenCompraCab.Estado Then
                MAcceso.AgregarParametro("@TESTATUS", IIf(texto = String.Empty, DBNull.Value, texto))
            End If
            ' The supplier id is added after the criterion parameter and is always sent, whatever
            ' _buscarPor is.
            MAcceso.AgregarParametro("@IPROVEEDOR", _IdProveedor)
            ReadDataRecord = MAcceso.EjecutarProcedimiento("USP_CONORDENCOMPRACABHIJAS")


            Dim cotizacion As New List(Of OrdenCompraCab2)

            While ReadDataRecord.Read()

                Dim o As New OrdenCompraCab2
                o.Id = ReadDataRecord.GetInt32(ReadDataRecord.GetOrdinal("IORDENCOMPRA"))
                o.Fecha = CDate(ReadDataRecord.GetString(ReadDataRecord.GetOrdinal("VFECHA")))
                o.Total = ReadDataRecord.GetDecimal(ReadDataRecord.GetOrdinal("NMONTO"))
                o.Proveedor = New Proveedor
                o.Proveedor.Id = ReadDataRecord.GetInt32(ReadDataRecord.GetOrdinal("IPROVEEDOR"))
                o.Proveedor.Descripcion = ReadDataRecord.GetString(ReadDataRecord.GetOrdinal("PROVEEDOR"))
                o.Observacion = String.Empty
                Select Case CInt(ReadDataRecord.GetValue(ReadDataRecord.GetOrdinal("TESTATUS")))
                    Case 1
                        o.Estatus = EnumEstatus.EstadoOrdenCompra.ACTIVO
                    Case 2
                        o.Estatus = EnumEstatus.EstadoOrdenCompra.EMITIDA
                    Case 3
                        o.Estatus = EnumEstatus.EstadoOrdenCompra.RECIBIDA_PARCIAL
                    Case 4
                        o.Estatus = EnumEstatus.EstadoOrdenCompra.RECIBIDA
                    Case 5
                        o.Estatus = EnumEstatus.EstadoOrdenCompra.CERRADA
                End Select
                cotizacion.Add(o)

            End While

            Return cotizacion

        Catch ex As Exception
            Dim NEx As New Excepcion(Me.ToString() & ".ObtenerMaestrosLight")
            NEx.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerMaestrosLight")
        Finally
            If ReadDataRecord IsNot Nothing AndAlso Not ReadDataRecord.IsClosed Then

            End If
        End Try
    End Function


    ''' <summary>
    ''' Loads the monitor list of orders without filters. DFECHA is read as a real date, while
    ''' DFECHAENVIO and VESTATUS are read as ready-made strings. VESTATUS gives a display name
    ''' alongside the mapped Estatus.
    ''' </summary>
    Public Function ObtenerMonitorOrdenCompra() As List(Of OrdenCompraCab2)
        Dim ReadDataRecord As IDataReader = Nothing
        Dim MAcceso As New AccesoDatos

        Try


            ReadDataRecord = MAcceso.EjecutarProcedimiento("USP_CONMONITORORDENCOMPRA")


            Dim cotizacion As New List(Of OrdenCompraCab2)

            While ReadDataRecord.Read()

                Dim o As New OrdenCompraCab2
                o.Id = ReadDataRecord.GetInt32(ReadDataRecord.GetOrdinal("IORDENCOMPRA"))
                o.Fecha = ReadDataRecord.GetDateTime(ReadDataRecord.GetOrdinal("DFECHA"))
                o.Proveedor = New Proveedor
                o.Proveedor.Id = ReadDataRecord.GetInt32(ReadDataRecord.GetOrdinal("IPROVEEDOR"))
                o.DescripcionProveedor = ReadDataRecord.GetString(ReadDataRecord.GetOrdinal("VDESCRIPCION"))
                Select Case CInt(ReadDataRecord.GetValue(ReadDataRecord.GetOrdinal("TESTATUS")))
                    Case 1
                        o.Estatus = EnumEstatus.EstadoOrdenCompra.ACTIVO
                    Case 2
                        o.Estatus = EnumEstatus.EstadoOrdenCompra.EMITIDA
                    Case 3
                        o.Estatus = EnumEstatus.EstadoOrdenCompra.RECIBIDA_PARCIAL
                    Case 4
                        o.Estatus = EnumEstatus.EstadoOrdenCompra.RECIBIDA
                    Case 5
                        o.Estatus = EnumEstatus.EstadoOrdenCompra.CERRADA
                End Select
                o.Fechaenvio = ReadDataRecord.GetString(ReadDataRecord.GetOrdinal("DFECHAENVIO"))
                o.EstatusNombre = ReadDataRecord.GetString(ReadDataRecord.GetOrdinal("VESTATUS"))
                ' The supplier's e-mail address is stored on the Proveedor object created for this
                ' row. Like the other string columns, it is read with GetString, which throws on
                ' NULL.
                o.Proveedor.CorreoElectronico = ReadDataRecord.GetString(ReadDataRecord.GetOrdinal("VCORREO"))
                cotizacion.Add(o)

            End While

            Return cotizacion

        Catch ex As Exception
            Dim NEx As New Excepcion(Me.ToString() & ".ObtenerMaestrosLight")
            NEx.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerMaestrosLight")
        Finally
            If ReadDataRecord IsNot Nothing AndAlso Not ReadDataRecord.IsClosed Then

            End If
        End Try
    End Function

    ''' <summary>
    ''' Passes the caller-built XML document unchanged to the monitor update procedure. The element
    ''' structure is defined by the caller and the procedure, not here. The result is True whenever
    ''' no exception occurs.
    ''' </summary>
    Public Function ActualizarMonitorOrdenCompra(xElement As XElement) As Boolean
        Dim MAcceso As New AccesoDatos
        Try
            MAcceso.AgregarParametro("@MONITOR", xElement.ToString())
            MAcceso.EjecutarProcedimiento("USP_ACT_MONITORORDENCOMPRAXML")
            Return True
        Catch ex As Exception
            Dim NEx As New Excepcion(Me.ToString() & ".ActualizarMonitorOrdenCompra")
            NEx.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ActualizarMonitorOrdenCompra")
        End Try
    End Function


    Public Function ActualizarMonitorOrdenCompraCancelar(xElement As XElement) As Boolean
        Dim MAcceso As New AccesoDatos
        Try
            MAcceso.AgregarParametro("@MONITORCANCELAR", xElement.ToString())
            MAcceso.EjecutarProcedimiento("USP_ACT_MONITORORDENCOMPRACANCELARXML")
            Return True
        Catch ex As Exception
            Dim NEx As New Excepcion(Me.ToString() & ".ActualizarMonitorOrdenCompraCancelar")
            NEx.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ActualizarMonitorOrdenCompraCancelar")
        End Try
    End Function
#End Region

    ''' <summary>
    ''' Loads audit rows for an order into OrdenCompraCab2 objects, one per row. Only the audit
    ''' properties are filled; all other header fields keep their defaults. The rethrown message
    ''' appends ex.Message directly after the method name.
    ''' </summary>
    Public Function ObtenerAuditoriaOrdenCompra(IdOrden As Integer) As List(Of OrdenCompraCab2)
        Dim ReadDataRecord As IDataReader = Nothing
        Dim MAcceso As New AccesoDatos

        Try
            Dim ListaAuditoria As New List(Of OrdenCompraCab2)
            MAcceso.AgregarParametro("@NROORDEN", IdOrden)
            ReadDataRecord = MAcceso.EjecutarProcedimiento("USP_CON_AUDITORIAORDENCOMPRA")

            While ReadDataRecord.Read()
                Dim oc As New OrdenCompraCab2
                oc.CodigoAuditoria = ReadDataRecord.GetString(ReadDataRecord.GetOrdinal("CODIGO"))
                ' The same ESTATUS column fills both the product and the order audit status, so
                ' the two properties always hold the same text.
                oc.EstatusProductoAuditoria = ReadDataRecord.GetString(ReadDataRecord.GetOrdinal("ESTATUS"))
                oc.ObservacionProductoAuditoria = ReadDataRecord.GetString(ReadDataRecord.GetOrdinal("OBSERVACION"))
                oc.EstatusOrdenAuditoria = ReadDataRecord.GetString(ReadDataRecord.GetOrdinal("ESTATUS"))
                oc.NroOrdenServicioAuditoria = ReadDataRecord.GetString(ReadDataRecord.GetOrdinal("NROORDEN"))
                oc.NroOrdenCompraAuditoria = ReadDataRecord.GetString(ReadDataRecord.GetOrdinal("NROPEDIDO"))
                oc.ObservacionServicioAuditoria = ReadDataRecord.GetString(ReadDataRecord.GetOrdinal("OBSERVACIONES"))

                ListaAuditoria.Add(oc)
            End While

            Return ListaAuditoria
        Catch ex As Exception
            Dim NEx As New Excepcion(Me.ToString() & ".ObtenerAuditoriaOrdenCompra")
            NEx.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: Obtener ObtenerAuditoriaOrdenCompra" & ex.Message)
        End Try
    End Function


End Class
