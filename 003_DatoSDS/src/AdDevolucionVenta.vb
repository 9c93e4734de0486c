' Saves and reads sales returns through stored procedures. Guardar turns the header, the returned
' lines and the payments into three XML strings and passes them, with the user code and IGTF
' amounts, to a single procedure call. Each read method makes its own AccesoDatos, adds
' parameters, runs a named procedure and walks the IDataReader row by row, mapping columns by name
' into FacturaCab, FacturaDet, FacturaPago or ColaImpresion objects. ObtenerItem builds a complete
' return by reading the header and then calling ObtenerItems(Integer) and ObtenerPago with the
' same id. Failures are handled three ways: most methods log and rethrow as ApplicationException,
' GuardarNumeroNotaCredito logs and returns False, and ObtenerItem, ObtenerPago and
' ObtenerItems(Integer) log and return whatever they had built so far.
Imports System.Data.SqlClient
Imports EntidadNegocio.SDS
Imports Dato.Conexion
Imports EntidadNegocio.General
Imports EntidadNegocio.FMS
Imports EntidadNegocio.MMS
Imports Utilidad.Excepcion
Imports System.Xml.Linq

Public Class AdDevolucionVenta
    ''' <summary>
    ''' Builds the header XML for Guardar. The single FacturaCab goes into a one-item list so the
    ''' same LINQ-to-XML query form as the detail and payment builders can be used, and the result
    ''' always has exactly one DEVOLUCION child. Cliente, Cliente.Ciudad and IdCajaBitacora must not
    ''' be Nothing, or the projection throws a NullReferenceException. The Catch block only rethrows
    ''' with Throw, which keeps the original stack, so the error reaches Guardar unchanged.
    ''' </summary>
    Private Function CrearXml_DevolucionCab(ByVal _facturacab As FacturaCab) As XElement
        Try
            Dim ListBandera As New List(Of FacturaCab)
            Dim xmlItems As XElement
            ListBandera.Add(_facturacab)

            ' Each embedded XElement becomes a child element. A property that is Nothing produces
            ' an empty element instead of failing. Decimals and Booleans are written through
            ' XmlConvert, so 12.5 becomes "12.5" and True becomes "true" under any thread culture.
            ' IDEVOLUCIONCLI takes NumeroNota, and ICAJABITACORA takes the NumeroApertura of
            ' IdCajaBitacora.
            xmlItems = <DEVOLUCIONCAB>
                           <%= From cab In ListBandera
                              Select New XElement("DEVOLUCION",
                                                  New XElement("IFACTURA", cab.IdFactura),
                                                  New XElement("IDEVOLUCIONCLI", cab.NumeroNota),
                                                  New XElement("ICODCLI", cab.Cliente.Codigo),
                                                  New XElement("VREFERENCIA", cab.Cliente.Rif),
                                                  New XElement("VDESCRIPCION", cab.Cliente.Nombre),
                                                  New XElement("ILOCALIDAD", cab.Cliente.Ciudad.Id),
                                                  New XElement("VDIRECCION", cab.Cliente.Direccion),
                                                  New XElement("NMONTOTOTAL", cab.MontoTotal),
                                                  New XElement("NMONTOGRAVADO", cab.MontoGravado),
                                                  New XElement("NMONTOEXENTO", cab.MontoExento),
                                                  New XElement("NMONTOALICUOTA", cab.MontoImpuesto),
                                                  New XElement("ICAJABITACORA", cab.IdCajaBitacora.NumeroApertura),
                                                  New XElement("VOBSERVACION", cab.Observacion),
                                                  New XElement("IORIGENAJUSTE", cab.OrigenAjuste))
                           %>
                              </DEVOLUCIONCAB>

            Return xmlItems
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Only lines with CantDevolver greater than zero are written. For lines with CantDevolver 0
    ''' and 3, one PRODUCTO with ICANTIDAD 3 is produced. If no line qualifies, the result is an
    ''' empty DEVOLUCIONDET element. Producto.Inventario.Lote and Concepto are dereferenced only for
    ''' lines that pass the filter, so they must be set on those lines.
    ''' </summary>
    Private Function CrearXml_DevolucionDet(ByVal _listfacturadet As List(Of FacturaDet)) As XElement
        Try
            Dim xmlItemsDet As XElement

            xmlItemsDet = <DEVOLUCIONDET>
                               <%= From p In _listfacturadet
                                   Where p.CantDevolver > 0
                                   Select New XElement("PRODUCTO",
                                                   New XElement("IPRODUCTO", p.Producto.Id),
                                                   New XElement("ILOTE", p.Producto.Inventario.Lote.Id),
                                                   New XElement("ITIPO", p.Concepto.Id),
                                                   New XElement("VREFERENCIA", p.Producto.Codigo),
                                                   New XElement("ICANTIDAD", p.CantDevolver),
                                                   New XElement("NPRECIO", p.PrecioBruto),
                                                   New XElement("NCOSTOBRUTO", p.CostoBruto),
                                                   New XElement("NCOSTONETO", p.CostoNeto),
                                                   New XElement("NDCTOFICHA", p.DescuentoFicha),
                                                   New XElement("NCOSTO", p.Costo),
                                                   New XElement("BGRAVADO", p.Gravado),
                                                   New XElement("NALICUOTA", p.Alicuota),
                                                   New XElement("BTROQUELADO", p.Troquelado))
                               %>
                               </DEVOLUCIONDET>

            Return xmlItemsDet
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Writes one PAGO per payment, with no filter. An empty list gives an empty PAGOS element,
    ''' while a Nothing list makes the query throw. The element names do not follow the property
    ''' names: Banco is written as ICUENTAENTIDAD, PuntoVenta as IBANCOCLIENTE, Documento as
    ''' VNUMEROIDENTIFICADOR and AprobacionLote as VNUMEROTRANSACCION.
    ''' </summary>
    Private Function CrearXmlDePagos(ByVal _listp As List(Of FacturaPago)) As XElement
        Try
            Dim xmlItemsPagos As XElement

            xmlItemsPagos = <PAGOS>
                                <%= From pag In _listp
                                Select New XElement("PAGO",
                                            New XElement("IFORMAPAGO", pag.IdTipoPago),
                                            New XElement("ICAJABITACORAPAGO", pag.NumeroCajaBitacora),
                                            New XElement("ICANTIDAD", pag.Cantidad),
                                            New XElement("NFACTOR", pag.Factor),
                                            New XElement("NMONTO", pag.Monto),
                                            New XElement("ICUENTAENTIDAD", pag.Banco),
                                            New XElement("IBANCOCLIENTE", pag.PuntoVenta),
                                            New XElement("VNUMEROIDENTIFICADOR", pag.Documento),
                                            New XElement("VNUMEROTRANSACCION", pag.AprobacionLote)
                                            )
                                %>
                            </PAGOS>

            Return xmlItemsPagos
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Returns True only when every step completes. Any failure, whether in the XML builders or in
    ''' the procedure, is logged and rethrown as an ApplicationException whose message is "ERROR EN:
    ''' Guardar" joined directly to the inner message with no separator. So the method never returns
    ''' False, and callers must catch to detect failure.
    ''' </summary>
    Public Function Guardar(ByVal _facturacab As FacturaCab, ByVal _listfacturadet As List(Of FacturaDet), ByVal listapagos As List(Of FacturaPago)) As Boolean

        Dim _resultado As Boolean

        Dim accesoDatos As New AccesoDatos

        Try

            ' All three XML builders run before EjecutarProcedimiento. A missing nested object in
            ' the entities therefore throws before anything is sent to the database.
            accesoDatos.AgregarParametro("@CABECERA", CrearXml_DevolucionCab(_facturacab).ToString(), ParameterDirection.Input)
            accesoDatos.AgregarParametro("@DETALLE", CrearXml_DevolucionDet(_listfacturadet).ToString(), ParameterDirection.Input)
            ' The user code comes from the shared static Configuracion.Usuario, not from a
            ' parameter, so that user must be set before Guardar is called.
            accesoDatos.AgregarParametro("@IUSUARIO", EntidadNegocio.CMS.Configuracion.Usuario.Codigo, ParameterDirection.Input)
            accesoDatos.AgregarParametro("@PAGOS", CrearXmlDePagos(listapagos).ToString(), ParameterDirection.Input)
            accesoDatos.AgregarParametro("@NBASEIGTF", _facturacab.BaseIGTF, ParameterDirection.Input)
            accesoDatos.AgregarParametro("@NMONTOIGTF", _facturacab.MontoIGTF, ParameterDirection.Input)


            ' Whatever the procedure returns is ignored. Success here only means no exception was
            ' raised.
            accesoDatos.EjecutarProcedimiento("USP_INCDEVOLUCIONVENTA")

            _resultado = True

        Catch ex As Exception
            Dim _excepcion As New Utilidad.Excepcion.Excepcion(Me.ToString() & ".Guardar")
            _excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: Guardar" & ex.Message)
        End Try

        Return _resultado
    End Function
    ''' <summary>
    ''' Reads the print queue of returns with no filter. Each row gives Numero from IDEVOLUCION and
    ''' Cliente from VDESCRIPCION. No rows give an empty list. A DBNull in either column makes the
    ''' typed getter throw, and that surfaces as an ApplicationException.
    ''' </summary>
    Public Function ObtenerItems() As List(Of ColaImpresion)
        Dim _resultado As List(Of ColaImpresion)

        Dim _dataReader As IDataReader = Nothing
        Dim accesoDatos As New AccesoDatos

        Try
            _dataReader = accesoDatos.EjecutarProcedimiento("USP_CONDEVOLUCIONCOLAIMPRESION")

            Dim listDevolucion As New List(Of ColaImpresion)

            While _dataReader.Read()
                Dim devolucionColaImpresion As New ColaImpresion

                devolucionColaImpresion.Numero = _dataReader.GetInt32(_dataReader.GetOrdinal("IDEVOLUCION"))
                devolucionColaImpresion.Cliente = _dataReader.GetString(_dataReader.GetOrdinal("VDESCRIPCION"))

                listDevolucion.Add(devolucionColaImpresion)
            End While

            _resultado = listDevolucion

        Catch ex As Exception
            Dim _excepcion As New Utilidad.Excepcion.Excepcion(Me.ToString() & ".ObtenerItems")
            _excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerItems" & ex.Message)
        End Try
        Return _resultado
    End Function
    ''' <summary>
    ''' Searches return headers by one criterion plus an optional register number. In the result,
    ''' IdFactura holds the return id (IDEVOLUCION) and NumeroFactura holds IFACTURA, so IdFactura
    ''' is the value that ObtenerItemsDet and ObtenerItem expect.
    ''' </summary>
    Public Function ObtenerItems(ByVal texto As String, ByVal _numeroCaja As Integer, ByVal _buscarPor As EnumBuscarPor.DevolucionVenta) As List(Of FacturaCab)
        Dim _resultado As List(Of FacturaCab)

        Dim _dataReader As IDataReader = Nothing
        Dim accesoDatos As New AccesoDatos

        Try

            ' A NumeroFactura search fills @IFACTURA and a FechaDevolucion search fills @DFECHA,
            ' whose value comes from CDate(texto) formatted year/month/day. Text that CDate
            ' cannot parse throws here and reaches the caller as an ApplicationException. Empty
            ' text sends DBNull to every parameter the search type adds.
            If _buscarPor = EnumBuscarPor.DevolucionVenta.NumeroFactura Then accesoDatos.AgregarParametro("@IFACTURA", IIf(texto = String.Empty, DBNull.Value, texto))
            If _buscarPor = EnumBuscarPor.DevolucionVenta.Numero Then accesoDatos.AgregarParametro("@IDEVOLUCION", IIf(texto = String.Empty, DBNull.Value, texto))
            ' This line uses the short-circuit If, not IIf. IIf evaluates both branches, so
            ' CDate("") would run and throw even for empty text.
            If _buscarPor = EnumBuscarPor.DevolucionVenta.FechaDevolucion Then accesoDatos.AgregarParametro("@DFECHA", If(texto = String.Empty, DBNull.Value, CDate(texto).ToString("yyyy/MM/dd")))
            ' A register number of 0 is sent as DBNull rather than as the value 0.
            accesoDatos.AgregarParametro("@ICAJA", IIf(_numeroCaja = 0, DBNull.Value, _numeroCaja))

            _dataReader = accesoDatos.EjecutarProcedimiento("USP_CONDEVOLVENTACABCAJA")

            Dim listDevolucion As New List(Of FacturaCab)

            While _dataReader.Read()
                Dim devolucion As New FacturaCab

                devolucion.NumeroNota = _dataReader.GetInt32(_dataReader.GetOrdinal("IDEVOLUCIONCLI"))
                devolucion.IdFactura = _dataReader.GetInt32(_dataReader.GetOrdinal("IDEVOLUCION"))
                devolucion.NumeroFactura = _dataReader.GetInt32(_dataReader.GetOrdinal("IFACTURA"))
                devolucion.Cliente = New Cliente
                devolucion.Cliente.Codigo = _dataReader.GetInt32(_dataReader.GetOrdinal("ICODCLI"))
                devolucion.Cliente.Rif = _dataReader.GetString(_dataReader.GetOrdinal("VREFERENCIA"))
                devolucion.Cliente.Nombre = _dataReader.GetString(_dataReader.GetOrdinal("VDESCRIPCION"))
                devolucion.Cliente.Ciudad = New EntidadNegocio.CMS.Localidad
                devolucion.Cliente.Ciudad.Id = _dataReader.GetInt32(_dataReader.GetOrdinal("ILOCALIDAD"))
                devolucion.Cliente.Direccion = _dataReader.GetString(_dataReader.GetOrdinal("VDIRECCION"))
                ' DFECHA goes to FechaDevolucion here, while ObtenerItem puts the same column name
                ' into FechaFactura.
                devolucion.FechaDevolucion = _dataReader.GetDateTime(_dataReader.GetOrdinal("DFECHA"))
                devolucion.MontoExento = _dataReader.GetDecimal(_dataReader.GetOrdinal("NMONTOEXENTO"))
                devolucion.MontoGravado = _dataReader.GetDecimal(_dataReader.GetOrdinal("NMONTOGRAVADO"))
                devolucion.MontoImpuesto = _dataReader.GetDecimal(_dataReader.GetOrdinal("NMONTOALICUOTA"))
                devolucion.MontoTotal = _dataReader.GetDecimal(_dataReader.GetOrdinal("NMONTOTOTAL"))
                ' Only the user's Nombre is filled, from the USUARIO column. The other Usuario
                ' fields keep their defaults.
                devolucion.Usuario = New EntidadNegocio.RALBETO.Usuario
                devolucion.Usuario.Nombre = _dataReader.GetString(_dataReader.GetOrdinal("USUARIO"))
                listDevolucion.Add(devolucion)
            End While

            _resultado = listDevolucion

        Catch ex As Exception
            Dim _excepcion As New Utilidad.Excepcion.Excepcion(Me.ToString() & ".ObtenerItems")
            _excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerItems" & ex.Message)
        End Try
        Return _resultado
    End Function
    ''' <summary>
    ''' Reads the lines of one return through USP_CONDEVOLVENTADET and rethrows failures as
    ''' ApplicationException. ObtenerItems(Integer) calls the same procedure, but this method
    ''' differs: it fills CantDevuelta instead of CantDevolver, leaves Producto.Descripcion unset,
    ''' and does not swallow errors.
    ''' </summary>
    Public Function ObtenerItemsDet(ByVal idFactura As Integer) As List(Of FacturaDet)
        Dim _resultado As List(Of FacturaDet)

        Dim _dataReader As IDataReader = Nothing
        Dim accesoDatos As New AccesoDatos

        Try
            accesoDatos.AgregarParametro("@IDEVOLUCION", idFactura)

            _dataReader = accesoDatos.EjecutarProcedimiento("USP_CONDEVOLVENTADET")

            Dim listFactura As New List(Of FacturaDet)

            While _dataReader.Read()
                Dim facturaDet As New FacturaDet

                facturaDet.IdFactura = _dataReader.GetInt32(_dataReader.GetOrdinal("IDEVOLUCION"))
                facturaDet.Producto = New Producto
                facturaDet.Producto.Id = _dataReader.GetInt32(_dataReader.GetOrdinal("IPRODUCTO"))
                facturaDet.Producto.Codigo = _dataReader.GetString(_dataReader.GetOrdinal("VREFERENCIA"))
                facturaDet.CantDevuelta = _dataReader.GetInt32(_dataReader.GetOrdinal("ICANTIDAD"))
                facturaDet.PrecioBruto = _dataReader.GetDecimal(_dataReader.GetOrdinal("NPRECIOBRUTO"))
                facturaDet.DescuentoFicha = _dataReader.GetDecimal(_dataReader.GetOrdinal("NDCTOFICHA"))
                facturaDet.Costo = _dataReader.GetDecimal(_dataReader.GetOrdinal("NCOSTO"))
                ' The BGRAVADO value is converted to a Boolean by IIf's Object condition, so true
                ' maps to 1 and false to 0. A DBNull in that column fails the conversion and
                ' surfaces as an ApplicationException.
                facturaDet.Gravado = IIf(_dataReader.GetValue(_dataReader.GetOrdinal("BGRAVADO")), 1, 0)
                facturaDet.Alicuota = _dataReader.GetDecimal(_dataReader.GetOrdinal("NALICUOTA"))
                facturaDet.Concepto = New Atributo
                facturaDet.Concepto.Descripcion = _dataReader.GetString(_dataReader.GetOrdinal("CONCEPTO"))
                ' CANTFACT goes to Cantidad while ICANTIDAD goes to CantDevuelta, so each line
                ' carries both counts separately.
                facturaDet.Cantidad = _dataReader.GetInt32(_dataReader.GetOrdinal("CANTFACT"))
                listFactura.Add(facturaDet)

            End While

            _resultado = listFactura

        Catch ex As Exception
            Dim _excepcion As New Utilidad.Excepcion.Excepcion(Me.ToString() & ".ObtenerItemsDet")
            _excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerItemsDet" & ex.Message)
        End Try
        Return _resultado
    End Function

    ''' <summary>
    ''' Stores the queue id, the return id, the note number and the fiscal series through
    ''' USP_MODDEVOLUCION. It returns True on success. Any failure is logged and returns False
    ''' without throwing, so callers must check the result.
    ''' </summary>
    Public Function GuardarNumeroNotaCredito(ByVal _icola As Integer, ByVal _idDevolucion As Integer, ByVal _numeroNota As Integer, ByVal _seriefiscal As String) As Boolean
        Try
            Dim accesoDatos As New AccesoDatos()
            accesoDatos.AgregarParametro("@ICOLA", _icola)
            accesoDatos.AgregarParametro("@IDEVOLUCION", _idDevolucion)
            accesoDatos.AgregarParametro("@IDEVOLUCIONCLI", _numeroNota)
            accesoDatos.AgregarParametro("@VSERIEFISCAL", _seriefiscal)

            accesoDatos.EjecutarProcedimiento("USP_MODDEVOLUCION")
            accesoDatos.Dispose()

            Return True
        Catch ex As Exception
            Dim _excepcion As New Utilidad.Excepcion.Excepcion(Me.ToString() & ".GuardarNumeroNotaCredito")
            _excepcion.RegistrarExcepcion(ex)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Finds the return id for an invoice number and client code. Only the first row is read, and
    ''' when no row comes back the method returns 0. Errors are logged and rethrown as
    ''' ApplicationException.
    ''' </summary>
    Public Function ObtenerIDNotaCredito(ByVal _numeroFactura As Integer, ByVal _cliente As Integer) As Integer
        Dim _resultado As Integer
        Dim _dataReader As IDataReader = Nothing
        Dim _id As Integer = 0
        Dim accesoDatos As New AccesoDatos()

        Try
            accesoDatos.AgregarParametro("@IFACTURA", _numeroFactura)
            accesoDatos.AgregarParametro("@ICODCLI", _cliente)

            _dataReader = accesoDatos.EjecutarProcedimiento("USP_CONDEVOLUCIONID")

            If _dataReader.Read Then

                _id = _dataReader.GetInt32(_dataReader.GetOrdinal("IDEVOLUCION"))

            End If

            _resultado = _id
        Catch ex As Exception
            Dim _excepcion As New Utilidad.Excepcion.Excepcion(Me.ToString() & ".ObtenerIDNotaCredito")
            _excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerIDNotaCredito" & ex.Message)
        End Try
        Return _resultado
    End Function
    ''' <summary>
    ''' Never returns Nothing. The detail and payment lists are created before the query, so a
    ''' missing id or a failure yields a FacturaCab with default fields and empty lists. Because
    ''' exceptions are logged and not rethrown, an id that does not exist and a failed read give the
    ''' same kind of result.
    ''' </summary>
    Public Function ObtenerItem(ByVal _idNotaCredito As Integer) As FacturaCab

        Dim dr As IDataReader = Nothing
        Dim _facturacab As New FacturaCab()
        _facturacab.FacturaDet = New List(Of FacturaDet)
        _facturacab.Facturapago = New List(Of FacturaPago)

        Try
            Dim accesoDatos As New AccesoDatos()
            accesoDatos.AgregarParametro("@IDEVOLUCION", _idNotaCredito)
            dr = accesoDatos.EjecutarProcedimiento("USP_CONDEVOLUCIONVENTACAB")

            ' Only the first header row is used. NumeroFactura comes from IFACTURACLI here, unlike
            ' the search overload, which reads IFACTURA into it.
            If dr.Read Then

                _facturacab.IdFactura = dr.GetInt32(dr.GetOrdinal("IFACTURA"))
                _facturacab.IdDevolucion = dr.GetInt32(dr.GetOrdinal("IDEVOLUCION"))
                _facturacab.IdDevolucioncli = dr.GetInt32(dr.GetOrdinal("IDEVOLUCIONCLI"))
                _facturacab.SerieFactura = dr.GetString(dr.GetOrdinal("VSERIEFISCAL"))
                _facturacab.NumeroFactura = dr.GetInt32(dr.GetOrdinal("IFACTURACLI"))
                _facturacab.Cliente = New Cliente
                _facturacab.Cliente.Codigo = dr.GetInt32(dr.GetOrdinal("ICODCLI"))
                _facturacab.Cliente.Rif = dr.GetString(dr.GetOrdinal("VREFERENCIA"))
                _facturacab.Cliente.Nombre = dr.GetString(dr.GetOrdinal("VDESCRIPCION"))
                _facturacab.Cliente.Ciudad = New EntidadNegocio.CMS.Localidad
                _facturacab.Cliente.Ciudad.Id = dr.GetInt32(dr.GetOrdinal("ILOCALIDAD"))
                _facturacab.Cliente.Direccion = dr.GetString(dr.GetOrdinal("VDIRECCION"))
                _facturacab.FechaFactura = dr.GetDateTime(dr.GetOrdinal("DFECHA"))
                _facturacab.MontoExento = dr.GetDecimal(dr.GetOrdinal("NMONTOEXENTO"))
                _facturacab.MontoGravado = dr.GetDecimal(dr.GetOrdinal("NMONTOGRAVADO"))
                _facturacab.MontoImpuesto = dr.GetDecimal(dr.GetOrdinal("NMONTOALICUOTA"))
                _facturacab.MontoTotal = dr.GetDecimal(dr.GetOrdinal("NMONTOTOTAL"))
                _facturacab.BaseIGTF = dr.GetDecimal(dr.GetOrdinal("NBASEIGTF"))
                _facturacab.MontoIGTF = dr.GetDecimal(dr.GetOrdinal("NMONTOIGTF"))
                _facturacab.FacturaDet = New List(Of FacturaDet)
                ' These nested calls each open their own AccesoDatos while dr is still open. Both
                ' helpers swallow their own errors, so a failure there leaves an empty or partial
                ' list but keeps the header already filled.
                _facturacab.FacturaDet = ObtenerItems(_idNotaCredito)
                _facturacab.Facturapago = New List(Of FacturaPago)
                _facturacab.Facturapago = ObtenerPago(_idNotaCredito)



            End If

            dr.Close()
            dr.Dispose()
            accesoDatos.Dispose()
        Catch ex As Exception
            Dim _excepcion As New Utilidad.Excepcion.Excepcion(Me.ToString() & ".ObtenerItem")
            _excepcion.RegistrarExcepcion(ex)
        End Try

        Return _facturacab

    End Function
    ''' <summary>
    ''' Reads the payments of a return. Banco is filled from IBANCOCLIENTE and IdFormaPagoImpresora
    ''' from ITIPOPAGO. On failure the error is logged and the rows read so far are returned. For
    ''' example, an error on the third row returns the first two payments.
    ''' </summary>
    Public Function ObtenerPago(ByVal idNotaCredito As Integer) As List(Of FacturaPago)

        Dim dr As IDataReader = Nothing
        Dim _listPago As New List(Of FacturaPago)
        Try
            Dim accesoDatos As New AccesoDatos
            accesoDatos.AgregarParametro("@IDEVOLUCION", idNotaCredito)
            dr = accesoDatos.EjecutarProcedimiento("USP_CONPAGODEVOLUCION")
            Do While dr.Read()
                Dim fp As New FacturaPago()
                fp.NumeroFactura = dr.GetInt32(dr.GetOrdinal("IFACTURA"))
                fp.Banco = dr.GetInt32(dr.GetOrdinal("IBANCOCLIENTE"))
                fp.IdTipoPago = dr.GetInt32(dr.GetOrdinal("IFORMAPAGO"))
                fp.Monto = dr.GetDecimal(dr.GetOrdinal("NMONTO"))
                fp.IdFormaPagoImpresora = dr.GetInt32(dr.GetOrdinal("ITIPOPAGO"))
                _listPago.Add(fp)
                fp = Nothing
            Loop
            dr.Close()
            dr.Dispose()
            accesoDatos.Dispose()
        Catch ex As Exception
            Dim _excepcion As New Utilidad.Excepcion.Excepcion(Me.ToString() & ".ObtenerPago")
            _excepcion.RegistrarExcepcion(ex)
        End Try

        Return _listPago
    End Function
    ''' <summary>
    ''' Differs from the search overload by parameter count, so calls resolve without ambiguity. It
    ''' reads the same procedure as ObtenerItemsDet, but fills Producto.Descripcion and
    ''' CantDevolver, logs errors instead of rethrowing, and returns the rows gathered before any
    ''' failure.
    ''' </summary>
    Public Function ObtenerItems(ByVal idNotaCredito As Integer) As List(Of FacturaDet)

        Dim dr As IDataReader = Nothing
        Dim _listFacturaDet As New List(Of FacturaDet)
        Try
            Dim accesoDatos As New AccesoDatos
            accesoDatos.AgregarParametro("@IDEVOLUCION", idNotaCredito)
            dr = accesoDatos.EjecutarProcedimiento("USP_CONDEVOLVENTADET")
            Do While dr.Read()
                Dim facturaDet As New FacturaDet()
                facturaDet.IdFactura = dr.GetInt32(dr.GetOrdinal("IDEVOLUCION"))
                facturaDet.Producto = New Producto
                facturaDet.Producto.Id = dr.GetInt32(dr.GetOrdinal("IPRODUCTO"))
                facturaDet.Producto.Codigo = dr.GetString(dr.GetOrdinal("VREFERENCIA"))
                facturaDet.Producto.Descripcion = dr.GetString(dr.GetOrdinal("VDESCRIPCION"))
                ' ICANTIDAD goes to CantDevolver here, which is the property
                ' CrearXml_DevolucionDet filters on and writes as ICANTIDAD.
                facturaDet.CantDevolver = dr.GetInt32(dr.GetOrdinal("ICANTIDAD"))
                facturaDet.PrecioBruto = dr.GetDecimal(dr.GetOrdinal("NPRECIOBRUTO"))
                facturaDet.DescuentoFicha = dr.GetDecimal(dr.GetOrdinal("NDCTOFICHA"))
                facturaDet.Costo = dr.GetDecimal(dr.GetOrdinal("NCOSTO"))
                ' As in ObtenerItemsDet, a true BGRAVADO becomes 1 and false becomes 0. A DBNull
                ' there ends the loop through the Catch, and the lines already read are still
                ' returned.
                facturaDet.Gravado = IIf(dr.GetValue(dr.GetOrdinal("BGRAVADO")), 1, 0)
                facturaDet.Alicuota = dr.GetDecimal(dr.GetOrdinal("NALICUOTA"))
                facturaDet.Concepto = New Atributo
                facturaDet.Concepto.Descripcion = dr.GetString(dr.GetOrdinal("CONCEPTO"))
                facturaDet.Cantidad = dr.GetInt32(dr.GetOrdinal("CANTFACT"))
                _listFacturaDet.Add(facturaDet)
            Loop
            dr.Close()
            dr.Dispose()
            accesoDatos.Dispose()
        Catch ex As Exception
            Dim _excepcion As New Utilidad.Excepcion.Excepcion(Me.ToString() & ".ObtenerItems")
            _excepcion.RegistrarExcepcion(ex)
        End Try

        Return _listFacturaDet
    End Function
End Class
