' Reads and saves purchase returns through stored procedures. It loads return headers, return
' lines and the per-lot, per-location inventory rows of each line, and it saves a return by
' sending XML built from the header and its lines. ObtenerProductosCompra builds new return lines
' from an existing purchase's detail. ObtenerProductosDevolucion reloads the lines of a saved
' return. Both fill each line's inventory through ObtenerUbicacionesProductosDevolucion, passing
' return id 0 or the real return id. Every public method logs failures through Excepcion and
' rethrows an ApplicationException prefixed with its own name, and closes its reader in Finally.
Imports System.Data.SqlClient
Imports Dato.Conexion
Imports EntidadNegocio.MMS
Imports Utilidad.Excepcion
Imports EntidadNegocio.General
Imports System.Xml.Linq
Imports System.Text
Imports EntidadNegocio.CMS

Public Class AdDevolucionCompra

#Region "Metodos Publicos"

    Public Function ObtenerItems(ByVal texto As String, ByVal _buscarPor As EnumBuscarPor.DevolucionCompra) As List(Of DevolucionCompraCab)
        Dim _dato As IDataReader = Nothing

        Dim _AccesoDatos As New AccesoDatos

        Try

            If _buscarPor = EnumBuscarPor.DevolucionCompra.Nota Then
                _AccesoDatos.AgregarParametro("@VNOTA", IIf(texto = String.Empty, DBNull.Value, texto), ParameterDirection.Input, 0)
            End If
            If _buscarPor = EnumBuscarPor.DevolucionCompra.Fecha_Nota Then
                ' This line uses the If operator rather than IIf because IIf evaluates both
                ' branches, so CDate("") would throw even for empty input. CObj gives both
                ' branches the Object type. Non-empty text is parsed by CDate in the current
                ' culture and sent as a yyyy-MM-dd string; unparseable text throws into the Catch
                ' below.
                _AccesoDatos.AgregarParametro("@DFECHANOTA", If(texto = String.Empty, CObj(DBNull.Value), CDate(texto).ToString("yyyy-MM-dd")), ParameterDirection.Input, 0)
            End If
            If _buscarPor = EnumBuscarPor.DevolucionCompra.Factura Then
                _AccesoDatos.AgregarParametro("@IFACTURA", IIf(texto = String.Empty, DBNull.Value, texto), ParameterDirection.Input, 0)
            End If
            If _buscarPor = EnumBuscarPor.DevolucionCompra.Fecha_Factura Then
                _AccesoDatos.AgregarParametro("@DFECHAFAC", If(texto = String.Empty, CObj(DBNull.Value), CDate(texto).ToString("yyyy-MM-dd")), ParameterDirection.Input, 0)
            End If
            If _buscarPor = EnumBuscarPor.DevolucionCompra.Proveedor Then
                _AccesoDatos.AgregarParametro("@IPROVEEDOR", IIf(texto = String.Empty, DBNull.Value, texto), ParameterDirection.Input, 0)
            End If
            If _buscarPor = EnumBuscarPor.DevolucionCompra.Devolucion Then
                _AccesoDatos.AgregarParametro("@IDEVOLUCION", IIf(texto = String.Empty, DBNull.Value, texto), ParameterDirection.Input, 0)
            End If
            If _buscarPor = EnumBuscarPor.DevolucionCompra.Fecha_Devolucion Then
                _AccesoDatos.AgregarParametro("@DFECHADEV", If(texto = String.Empty, CObj(DBNull.Value), CDate(texto).ToString("yyyy-MM-dd")), ParameterDirection.Input, 0)
            End If


            ' Columns are read by name with typed getters, which throw on DBNull. A null in any
            ' mapped column therefore fails the whole call, not just that row.
            _dato = _AccesoDatos.EjecutarProcedimiento("USP_CONDEVOLUCIONCOMPRACAB")

            Dim _ListadoCabeceraDevolucion As New List(Of DevolucionCompraCab)
            While _dato.Read()

                Dim _DevolucionCompraCab As New DevolucionCompraCab
                ' The header Id holds the purchase id (ICOMPRA), while NumeroDevolucion holds the
                ' return id. CrearXml_DevolucionCab and Guardar depend on this split: ICOMPRA
                ' comes from Id and IDEVOLUCION from NumeroDevolucion.
                _DevolucionCompraCab.Id = _dato.GetInt32(_dato.GetOrdinal("ICOMPRA"))
                _DevolucionCompraCab.NumeroFactura = _dato.GetInt32(_dato.GetOrdinal("IFACTURA"))
                _DevolucionCompraCab.FechaFactura = _dato.GetDateTime(_dato.GetOrdinal("DFECHAFAC"))
                _DevolucionCompraCab.Proveedor = New Proveedor
                _DevolucionCompraCab.Proveedor.Id = _dato.GetInt32(_dato.GetOrdinal("IPROVEEDOR"))
                _DevolucionCompraCab.Proveedor.Descripcion = _dato.GetString(_dato.GetOrdinal("PROVEEDOR"))
                _DevolucionCompraCab.NumeroDevolucion = _dato.GetInt32(_dato.GetOrdinal("IDEVOLUCIONCOMPRA"))
                _DevolucionCompraCab.FechaDevolucion = _dato.GetDateTime(_dato.GetOrdinal("DFECHA"))
                _DevolucionCompraCab.NumeroNota = _dato.GetString(_dato.GetOrdinal("VNOTA"))
                _DevolucionCompraCab.FechaNota = _dato.GetDateTime(_dato.GetOrdinal("DFECHANOTA"))
                ' GetValue returns Object, and it is converted implicitly into EstatusDev. Guardar
                ' later compares this value against EnumEstatus.EstadoDevolucion.
                _DevolucionCompraCab.EstatusDev = _dato.GetValue(_dato.GetOrdinal("TESTATUS"))
                _DevolucionCompraCab.Total = _dato.GetDecimal(_dato.GetOrdinal("NMONTOTOTAL"))
                _DevolucionCompraCab.SubtotalGravado = _dato.GetDecimal(_dato.GetOrdinal("NMONTOGRAVADO"))
                _DevolucionCompraCab.SubtotalExento = _dato.GetDecimal(_dato.GetOrdinal("NMONTOEXENTO"))
                _DevolucionCompraCab.MontoImpuesto = _dato.GetDecimal(_dato.GetOrdinal("NMONTOALICUOTA"))

                _ListadoCabeceraDevolucion.Add(_DevolucionCompraCab)

            End While

            Return _ListadoCabeceraDevolucion

        Catch ex As Exception

            Dim NewEx As New Excepcion(Me.ToString & ".ObtenerItems")
            NewEx.RegistrarExcepcion(ex)

            ' The original message is appended directly after the method name with no separator,
            ' and the inner exception is not attached; only Excepcion keeps the full exception.
            Throw New ApplicationException("ERROR EN: ObtenerItems" & ex.Message)

        Finally
            ' Runs both after a successful read and after the rethrow above, so the reader is
            ' closed on every path once it was opened.
            If _dato IsNot Nothing Then _dato.Close()
        End Try
    End Function

    ''' <summary>
    ''' Converts the detail lines of a purchase, as returned by AdCompra.ObtenerDetalleCompra, into
    ''' return lines. CantidadDevolucion, IdMotivo and Observacion keep their defaults, so a new
    ''' return starts with nothing marked to return. Each line triggers one more procedure call for
    ''' its inventory, so a purchase with N lines costs N extra queries.
    ''' </summary>
    Public Function ObtenerProductosCompra(ByVal _idCompra As Integer) As List(Of DevolucionCompraDet)
        Try

            Dim _AdCompra As New AdCompra

            Dim _ListadoProductosCompra As List(Of CompraDet) = _AdCompra.ObtenerDetalleCompra(_idCompra)

            Dim _NewDevolucionDet As DevolucionCompraDet
            Dim _ListadoProductosDevolucion As New List(Of DevolucionCompraDet)

            For Each NewDetCompra As CompraDet In _ListadoProductosCompra
                _NewDevolucionDet = New DevolucionCompraDet
                _NewDevolucionDet.Id = NewDetCompra.Id
                _NewDevolucionDet.Producto = New Producto
                _NewDevolucionDet.Producto.Id = NewDetCompra.Producto.Id
                _NewDevolucionDet.Producto.Codigo = NewDetCompra.Producto.Codigo
                _NewDevolucionDet.Producto.Descripcion = NewDetCompra.Producto.Descripcion
                _NewDevolucionDet.Producto.Gravado = NewDetCompra.Producto.Gravado
                ' The price comes from the purchase line, not from the product, so the return is
                ' priced as bought.
                _NewDevolucionDet.Producto.Precio = NewDetCompra.Precio
                ' Return id 0 asks for locations not tied to any saved return. The resulting list
                ' is stored on the purchase line and then shared by reference with the return
                ' line.
                NewDetCompra.Inventarios = ObtenerUbicacionesProductosDevolucion(0, NewDetCompra.Producto.Id)
                _NewDevolucionDet.Inventarios = NewDetCompra.Inventarios
                _NewDevolucionDet.CantidadRecibida = NewDetCompra.CantidadRecibida
                _NewDevolucionDet.CantidadDevuelta = NewDetCompra.CantidadDevuelta
                _NewDevolucionDet.CostoBruto = NewDetCompra.CostoBruto
                _NewDevolucionDet.CostoNeto = NewDetCompra.CostoNeto
                _NewDevolucionDet.Iva = New Iva
                ' The purchase line's VAT percentage becomes Iva.Valor. CrearXml_DevolucionDet
                ' later sends it as NALICUOTA.
                _NewDevolucionDet.Iva.Valor = NewDetCompra.porcentajeIVA
                _NewDevolucionDet.Descuentos = NewDetCompra.Descuentos

                _ListadoProductosDevolucion.Add(_NewDevolucionDet)
            Next

            Return _ListadoProductosDevolucion

        Catch ex As Exception

            Dim NewEx As New Excepcion(Me.ToString & ".ObtenerProductosCompra")
            NewEx.RegistrarExcepcion(ex)

            Throw New ApplicationException("ERROR EN: ObtenerProductosCompra" & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Reloads the lines of a saved return for display or editing. Discounts are not stored with
    ''' the return, so each line gets an empty Descuentos list.
    ''' </summary>
    Public Function ObtenerProductosDevolucion(ByVal _idDevolucion As Integer, ByVal _idCompra As Integer) As List(Of DevolucionCompraDet)
        Dim _dato As IDataReader = Nothing

        Dim _AccesoDatos As New AccesoDatos

        Dim AdCompra As New AdCompra

        Try
            _AccesoDatos.AgregarParametro("@IDEVOLUCIONCOMPRA", _idDevolucion, ParameterDirection.Input, 0)

            _dato = _AccesoDatos.EjecutarProcedimiento("USP_CONDEVOLUCIONCOMPRADET")

            Dim _ListadoDetDevolucion As New List(Of DevolucionCompraDet)
            While _dato.Read()

                Dim _DevolucionCompraDet As New DevolucionCompraDet
                _DevolucionCompraDet.Id = _dato.GetInt32(_dato.GetOrdinal("ICOMPRADET"))
                _DevolucionCompraDet.Producto = New Producto
                _DevolucionCompraDet.Producto.Id = _dato.GetInt32(_dato.GetOrdinal("IPRODUCTO"))
                _DevolucionCompraDet.Producto.Codigo = _dato.GetString(_dato.GetOrdinal("VREFERENCIA"))
                _DevolucionCompraDet.Producto.Descripcion = _dato.GetString(_dato.GetOrdinal("PRODUCTO"))
                _DevolucionCompraDet.Producto.Gravado = _dato.GetBoolean(_dato.GetOrdinal("BGRAVADO"))
                _DevolucionCompraDet.Producto.Precio = _dato.GetDecimal(_dato.GetOrdinal("NPRECIO"))
                _DevolucionCompraDet.CantidadRecibida = _dato.GetInt32(_dato.GetOrdinal("ICANTIDADREC"))
                _DevolucionCompraDet.CantidadDevuelta = _dato.GetInt32(_dato.GetOrdinal("ICANTIDADDEV"))
                ' ICANTIDAD fills both CantidadDevolucion and CantidadDevAnterior. The quantity
                ' saved earlier therefore stays available after the user edits the current one.
                _DevolucionCompraDet.CantidadDevolucion = _dato.GetInt32(_dato.GetOrdinal("ICANTIDAD"))
                _DevolucionCompraDet.CantidadDevAnterior = _dato.GetInt32(_dato.GetOrdinal("ICANTIDAD"))
                _DevolucionCompraDet.CostoBruto = _dato.GetDecimal(_dato.GetOrdinal("NCOSTOBRUTO"))
                _DevolucionCompraDet.CostoNeto = _dato.GetDecimal(_dato.GetOrdinal("NCOSTONETO"))
                _DevolucionCompraDet.IdMotivo = _dato.GetInt32(_dato.GetOrdinal("ITIPO"))
                _DevolucionCompraDet.Observacion = _dato.GetString(_dato.GetOrdinal("VOBSERVACION"))
                _DevolucionCompraDet.Iva = New Iva
                _DevolucionCompraDet.Iva.Valor = _dato.GetDecimal(_dato.GetOrdinal("NALICUOTA"))
                _DevolucionCompraDet.MontoImpuesto = _dato.GetDecimal(_dato.GetOrdinal("NMONTOALICUOTA"))
                _DevolucionCompraDet.TotalNeto = _dato.GetDecimal(_dato.GetOrdinal("NMONTONETO"))
                _DevolucionCompraDet.Inventarios = New List(Of Inventario)
                ' This replaces the empty list created on the previous line. The real return id
                ' makes CANTDEVUELTA reflect what this return already takes from each location.
                ' The nested call runs on a new AccesoDatos while this reader is still open.
                _DevolucionCompraDet.Inventarios = ObtenerUbicacionesProductosDevolucion(_idDevolucion, _DevolucionCompraDet.Producto.Id)
                _DevolucionCompraDet.Descuentos = New List(Of DescuentoProveedor)
                _ListadoDetDevolucion.Add(_DevolucionCompraDet)

            End While

            Return _ListadoDetDevolucion

        Catch ex As Exception

            Dim NewEx As New Excepcion(Me.ToString & ".ObtenerProductosDevolucion")
            NewEx.RegistrarExcepcion(ex)

            Throw New ApplicationException("ERROR EN: ObtenerProductosDevolucion" & ex.Message)
        Finally
            If _dato IsNot Nothing Then _dato.Close()
        End Try
    End Function

    ''' <summary>
    ''' Each row is one lot at one origin location of the product. It carries the origin's stock,
    ''' the quantity taken for the given return, and the destination warehouse and location ids.
    ''' These are the rows whose CantASacar decides what CrearXml_DevolucionDet sends.
    ''' </summary>
    Public Function ObtenerUbicacionesProductosDevolucion(ByVal _idDevolucion As Integer, ByVal _idProducto As Integer) As List(Of Inventario)
        Dim _dato As IDataReader = Nothing

        Dim _AccesoDatos As New AccesoDatos
        Try
            _AccesoDatos.AgregarParametro("@IDEVOLUCIONCOMPRA", _idDevolucion, ParameterDirection.Input, 0)
            _AccesoDatos.AgregarParametro("@IPRODUCTO", _idProducto, ParameterDirection.Input, 0)
            _dato = _AccesoDatos.EjecutarProcedimiento("USP_CONDEVOLUCIONCOMPRAUBICACION")

            Dim _ListadoInventarios As New List(Of Inventario)
            While _dato.Read()

                Dim _Inventario As New Inventario
                _Inventario.Lote = New Lote
                _Inventario.Lote.Id = _dato.GetInt32(_dato.GetOrdinal("ILOTE"))
                _Inventario.Lote.Codigo = _dato.GetString(_dato.GetOrdinal("LOTE"))
                _Inventario.Lote.FechaExpiracion = _dato.GetDateTime(_dato.GetOrdinal("DFECHAEXP"))

                _Inventario.Ubicacion = New Ubicacion
                _Inventario.Ubicacion.Id = _dato.GetInt32(_dato.GetOrdinal("IUBICACIONORIGEN"))
                _Inventario.Ubicacion.Descripcion = _dato.GetString(_dato.GetOrdinal("UBICACION"))
                _Inventario.Ubicacion.Almacen = New Almacen
                _Inventario.Ubicacion.Almacen.Id = _dato.GetInt32(_dato.GetOrdinal("IALMACENORIGEN"))
                _Inventario.Ubicacion.Almacen.Descripcion = _dato.GetString(_dato.GetOrdinal("ALMACEN"))
                ' Ubicacion.Cantidad holds the stock (EXISTENCIA) at the origin location, not the
                ' quantity being returned.
                _Inventario.Ubicacion.Cantidad = _dato.GetInt32(_dato.GetOrdinal("EXISTENCIA"))
                ' CantASacar is the quantity returned from this lot and location. Only rows where
                ' it is greater than zero reach the saved XML.
                _Inventario.CantASacar = _dato.GetInt32(_dato.GetOrdinal("CANTDEVUELTA"))

                _Inventario.AlmacenId = _dato.GetInt32(_dato.GetOrdinal("IALMACENDEST"))
                _Inventario.UbicacionDestinoId = _dato.GetInt32(_dato.GetOrdinal("IUBICACIONDEST"))

                _ListadoInventarios.Add(_Inventario)

            End While

            Return _ListadoInventarios

        Catch ex As Exception

            Dim NewEx As New Excepcion(Me.ToString & ".ObtenerUbicacionesProductosDevolucion")
            NewEx.RegistrarExcepcion(ex)

            Throw New ApplicationException("ERROR EN: ObtenerUbicacionesProductosDevolucion" & ex.Message)
        Finally
            If _dato IsNot Nothing Then _dato.Close()
        End Try
    End Function

    ''' <summary>
    ''' Returns True only when no exception occurs; every failure throws, so False is never
    ''' returned. A return marked ANULADA or PROCESADA only has its status changed, and its lines
    ''' are not resent. Any other status sends the full header and detail XML together with the
    ''' current user's code.
    ''' </summary>
    Public Function Guardar(ByVal _cabecera As DevolucionCompraCab) As Boolean

        Dim _AccesoDatos As New AccesoDatos
        Dim _dato As IDataReader = Nothing

        Try

            ' Or evaluates both comparisons. That is harmless here because neither has side
            ' effects.
            If _cabecera.EstatusDev = EnumEstatus.EstadoDevolucion.ANULADA Or _cabecera.EstatusDev = EnumEstatus.EstadoDevolucion.PROCESADA Then
                _AccesoDatos.AgregarParametro("@IDEVOLUCION", _cabecera.NumeroDevolucion, ParameterDirection.Input, 0)
                _AccesoDatos.AgregarParametro("@TESTATUS", _cabecera.EstatusDev, ParameterDirection.Input, 0)
                _dato = _AccesoDatos.EjecutarProcedimiento("USP_MODDEVOLUCIONCOMPRACAB")
            Else
                ' XElement.ToString produces the indented XML text that the procedure receives as
                ' a string parameter.
                _AccesoDatos.AgregarParametro("@CABECERA", CrearXml_DevolucionCab(_cabecera).ToString, ParameterDirection.Input, 0)
                _AccesoDatos.AgregarParametro("@DETALLE", CrearXml_DevolucionDet(_cabecera.DetalleDevolucion).ToString, ParameterDirection.Input, 0)
                _AccesoDatos.AgregarParametro("@IUSUARIO", Configuracion.Usuario.Codigo, ParameterDirection.Input, 0)

                ' Only MODIFICAR_ORDEN selects the modify procedure; every other Edicion value
                ' inserts a new return.
                If _cabecera.Edicion = EnumEstatus.Edicion.MODIFICAR_ORDEN Then
                    _dato = _AccesoDatos.EjecutarProcedimiento("USP_MODDEVOLUCIONCOMPRA")

                Else
                    _dato = _AccesoDatos.EjecutarProcedimiento("USP_INCDEVOLUCIONCOMPRA")
                End If

            End If

            Return True

        Catch ex As Exception

            Dim NewEx As New Excepcion(Me.ToString & ".Guardar")
            NewEx.RegistrarExcepcion(ex)

            Throw New ApplicationException("ERROR EN: Guardar" & ex.Message)

        Finally
            If _dato IsNot Nothing Then _dato.Close()
        End Try
    End Function

#End Region

#Region "Metodos Privados"

    ''' <summary>
    ''' Wraps the single header in a list so the LINQ query yields a DEVOLUCIONCAB root with exactly
    ''' one DEVOLUCION child. XElement writes DateTime values in ISO 8601 form and decimals in
    ''' invariant culture, so the output does not depend on the machine's regional settings.
    ''' </summary>
    Private Function CrearXml_DevolucionCab(ByVal _cabecera As DevolucionCompraCab) As XElement
        Try
            Dim _ListadoCabecera As New List(Of DevolucionCompraCab)
            _ListadoCabecera.Add(_cabecera)

            Dim LineasXml = New XElement("DEVOLUCIONCAB", From cab In _ListadoCabecera
                        Select New XElement("DEVOLUCION", New XElement("IDEVOLUCION", cab.NumeroDevolucion),
                                    New XElement("ICOMPRA", cab.Id),
                                    New XElement("VNOTA", cab.NumeroNota),
                                    New XElement("DFECHANOTA", cab.FechaNota),
                                    New XElement("TESTATUS", CInt(cab.EstatusDev)),
                                    New XElement("NMONTOTOTAL", cab.Total),
                                    New XElement("NMONTOGRAVADO", cab.SubtotalGravado),
                                    New XElement("NMONTOEXENTO", cab.SubtotalExento),
                                    New XElement("NMONTOALICUOTA", cab.MontoImpuesto),
                                    New XElement("IORIGENAJUSTE", cab.IdOrigenAjuste)
            ))

            Return LineasXml

        Catch ex As Exception
            ' The private builders do not log. Guardar's Catch logs and wraps this exception a
            ' second time.
            Throw New ApplicationException("ERROR EN: CrearXml_DevolucionCab" & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Emits one PRODUCTO per return line, each with a nested DEVOLUCIONINV. Only inventories whose
    ''' CantASacar is greater than zero become PRODUCTOINV. For example, locations with 0, 2 and 5
    ''' to take give two PRODUCTOINV elements, and a line with nothing to take gets an empty
    ''' DEVOLUCIONINV. A Nothing Producto, Iva or Inventarios throws when the query runs.
    ''' </summary>
    Private Function CrearXml_DevolucionDet(ByVal _listproductos As List(Of DevolucionCompraDet)) As XElement
        Try

            Dim LineasXml = New XElement("DEVOLUCIONDET", From p In _listproductos Select New XElement("PRODUCTO",
                                      New XElement("ICOMPRADET", p.Id),
                                    New XElement("IPRODUCTO", p.Producto.Id),
                                    New XElement("VREFERENCIA", p.Producto.Codigo),
                                    New XElement("ICANTIDAD", p.CantidadDevolucion),
                                    New XElement("NPRECIO", p.Producto.Precio),
                                    New XElement("NCOSTOBRUTO", p.CostoBruto),
                                    New XElement("NCOSTONETO", p.CostoNeto),
                                    New XElement("BGRAVADO", p.Producto.Gravado),
                                    New XElement("NALICUOTA", p.Iva.Valor),
                                    New XElement("NMONTOALICUOTA", p.MontoImpuesto),
                                    New XElement("NMONTONETO", p.TotalNeto),
                                    New XElement("ITIPO", p.IdMotivo),
                                    New XElement("VOBSERVACION", p.Observacion),
                                    New XElement("BTROQUELADO", p.Troquelado),
                                    New XElement("DEVOLUCIONINV", From i As Inventario In p.Inventarios Where i.CantASacar > 0
                                    Select New XElement("PRODUCTOINV",
                                                             New XElement("IALMACENORIGEN", i.Ubicacion.Almacen.Id),
                                                             New XElement("IUBICACIONORIGEN", i.Ubicacion.Id),
                                                             New XElement("ILOTE", i.LoteId),
                                                             New XElement("ICANTIDADSACAR", i.CantASacar),
                                                             New XElement("IALMACENDEST", i.AlmacenId),
                                                             New XElement("IUBICACIONDEST", i.UbicacionDestinoId)
                                                             ))
                                  ))

            Return LineasXml

        Catch ex As Exception

            Throw New ApplicationException("ERROR EN: CrearXml_DevolucionDet" & ex.Message)
        End Try
    End Function

#End Region


End Class
