' Reads and writes invoice data through stored procedures. Each public method creates its own
' AccesoDatos, adds named parameters, runs one procedure and copies reader columns by name into
' FacturaCab, FacturaDet, FacturaPago or ColaImpresion objects. ObtenerItem and ObtenerItemEP
' build a full invoice by reading the header and then calling ObtenerItemsDet and the two-argument
' ObtenerPago for the lines and payments. Guardar turns the payment list into XML through
' CrearXmlDePagos before calling the insert procedure. No state is shared between calls, but error
' handling differs: some methods log and rethrow an ApplicationException, while others log and
' return empty or partial results, or False.
Imports System.Data
Imports Dato.Conexion
Imports EntidadNegocio.SDS
Imports Utilidad.Excepcion
Imports System.Xml
Imports System.Xml.Linq
Imports EntidadNegocio.FMS
Imports EntidadNegocio.MMS
Imports EntidadNegocio.RALBETO
Imports EntidadNegocio.CMS
Imports EntidadNegocio.General


''' <summary>
''' Has no fields, so an instance can be reused for any number of calls. Every query reads columns
''' with GetOrdinal by name, so column order in the procedures does not matter, but a renamed or
''' missing column throws IndexOutOfRangeException. A NULL in a column read with GetString, GetInt32
''' or GetDecimal throws too.
''' </summary>
Public Class AdFactura

#Region "Consultar Datos Atemporales"

#Region "General"

    ''' <summary>
    ''' Lists invoice headers for one search mode. Only the parameter that matches _buscarPor is
    ''' sent (invoice number, date or customer reference), and the other two are never added. An
    ''' empty texto sends DBNull for the chosen field. Any failure is logged and rethrown as
    ''' ApplicationException, with the original message appended right after the prefix and no
    ''' separator.
    ''' </summary>
    Public Function ObtenerItems(texto As String, _numeroCaja As Integer, _buscarPor As EnumBuscarPor.Factura) As List(Of FacturaCab)
        Dim drConsulta As IDataReader = Nothing

        Dim ad As New AccesoDatos

        Try
            If _buscarPor = EnumBuscarPor.Factura.NumeroFactura Then
                ad.AgregarParametro("@IFACTURACLI", IIf(texto = String.Empty, DBNull.Value, texto), ParameterDirection.Input)
            End If

            If _buscarPor = EnumBuscarPor.Factura.Fecha Then
                ' Uses the short-circuit If rather than IIf because IIf evaluates both branches,
                ' so CDate("") would throw even when texto is empty. texto is parsed with the
                ' current culture, and the "/" in the format is replaced by the culture's date
                ' separator.
                ad.AgregarParametro("@DFECHA", If(texto = String.Empty, DBNull.Value, CDate(texto).ToString("yyyy/MM/dd")), ParameterDirection.Input)
            End If

            If _buscarPor = EnumBuscarPor.Factura.Cliente Then
                ad.AgregarParametro("@VREFERENCIA", IIf(texto = String.Empty, DBNull.Value, texto), ParameterDirection.Input)
            End If

            ' A box number of 0 is sent as DBNull, so any other value such as 3 is passed through
            ' unchanged.
            ad.AgregarParametro("@ICAJA", IIf(_numeroCaja = 0, DBNull.Value, _numeroCaja), ParameterDirection.Input)
            ' The same procedure is also called by ObtenerItem and ObtenerItemEP with other
            ' parameters, so any column it returns must be usable by all three mappers.
            drConsulta = ad.EjecutarProcedimiento("USP_CONFACTURACABCAJA")

            Dim listfactura As New List(Of FacturaCab)
            While drConsulta.Read
                Dim _factura As New FacturaCab
                _factura.IdFactura = drConsulta.GetInt32(drConsulta.GetOrdinal("IFACTURA"))
                _factura.SerieFactura = drConsulta.GetString(drConsulta.GetOrdinal("VSERIEFISCAL"))
                _factura.NumeroFactura = drConsulta.GetInt32(drConsulta.GetOrdinal("IFACTURACLI"))
                _factura.Cliente = New Cliente
                _factura.Cliente.Codigo = drConsulta.GetInt32(drConsulta.GetOrdinal("ICODCLI"))
                _factura.Cliente.Rif = drConsulta.GetString(drConsulta.GetOrdinal("VREFERENCIA"))
                _factura.Cliente.Nombre = drConsulta.GetString(drConsulta.GetOrdinal("VDESCRIPCION"))
                _factura.Cliente.Ciudad = New EntidadNegocio.CMS.Localidad
                _factura.Cliente.Ciudad.Id = drConsulta.GetInt32(drConsulta.GetOrdinal("ILOCALIDAD"))
                _factura.Cliente.Direccion = drConsulta.GetString(drConsulta.GetOrdinal("VDIRECCION"))
                _factura.FechaFactura = drConsulta.GetDateTime(drConsulta.GetOrdinal("DFECHA"))
                _factura.MontoExento = drConsulta.GetDecimal(drConsulta.GetOrdinal("NMONTOEXENTO"))
                _factura.MontoGravado = drConsulta.GetDecimal(drConsulta.GetOrdinal("NMONTOGRAVADO"))
                _factura.MontoImpuesto = drConsulta.GetDecimal(drConsulta.GetOrdinal("NMONTOALICUOTA"))
                _factura.MontoTotal = drConsulta.GetDecimal(drConsulta.GetOrdinal("NMONTOTOTAL"))
                _factura.Caja = New Caja
                _factura.Caja.NumeroCaja = drConsulta.GetInt32(drConsulta.GetOrdinal("ICAJA"))
                listfactura.Add(_factura)
                _factura.Usuario = New Usuario
                _factura.Usuario.Nombre = drConsulta.GetString(drConsulta.GetOrdinal("USUARIO"))
            End While

            Return listfactura
        Catch ex As Exception
            Dim r As New Excepcion(Me.ToString & ".ObtenerItems")
            r.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerItems" + ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns the invoices waiting in the print queue as number and customer name pairs. The
    ''' procedure takes no parameters, and errors are logged and rethrown like in the other query
    ''' methods.
    ''' </summary>
    Public Function ObtenerItems() As List(Of ColaImpresion)
        Dim drConsulta As IDataReader = Nothing
        Dim ad As New AccesoDatos

        Try
            drConsulta = ad.EjecutarProcedimiento("USP_CONFACTURACOLAIMPRESION")
            Dim listfactura As New List(Of ColaImpresion)
            While drConsulta.Read
                Dim _factura As New ColaImpresion
                _factura.Numero = drConsulta.GetInt32(drConsulta.GetOrdinal("IFACTURA"))
                _factura.Cliente = drConsulta.GetString(drConsulta.GetOrdinal("VDESCRIPCION"))
                listfactura.Add(_factura)
            End While
            Return listfactura
        Catch ex As Exception
            Dim r As New Excepcion(Me.ToString & ".ObtenerItems")
            r.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerItems" + ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Reads the lines of one invoice by its internal id. Errors are only logged and not rethrown,
    ''' so the caller gets the lines read before the failure, or an empty list, and cannot tell this
    ''' from an invoice with no lines.
    ''' </summary>
    Public Function ObtenerItemsDet(ByVal idFactura As Integer) As List(Of FacturaDet)

        Dim drConsulta As IDataReader = Nothing
        Dim facturadet As New List(Of FacturaDet)

        Try
            Dim datos As New AccesoDatos

            datos.AgregarParametro("@IFACTURA", idFactura)

            drConsulta = datos.EjecutarProcedimiento("USP_CONFACTURADETDEVO")

            While drConsulta.Read()
                Dim factura As New FacturaDet

                factura.IdFactura = drConsulta.GetInt32(drConsulta.GetOrdinal("IFACTURA"))
                factura.Producto = New EntidadNegocio.MMS.Producto
                factura.Producto.Id = drConsulta.GetInt32(drConsulta.GetOrdinal("IPRODUCTO"))

                ' The product description is filled from the VREFERENCIA column of this procedure.
                factura.Producto.Descripcion = drConsulta.GetString(drConsulta.GetOrdinal("VREFERENCIA"))
                ' Inventario and Lote are created only to carry the lot id, and no other inventory
                ' data is read.
                factura.Producto.Inventario = New EntidadNegocio.MMS.Inventario
                factura.Producto.Inventario.Lote = New EntidadNegocio.MMS.Lote
                factura.Producto.Inventario.Lote.Id = drConsulta.GetInt32(drConsulta.GetOrdinal("ILOTE"))

                factura.Cantidad = drConsulta.GetInt32(drConsulta.GetOrdinal("ICANTIDAD"))

                factura.CantDevuelta = drConsulta.GetInt32(drConsulta.GetOrdinal("ICANTIDADDEV"))


                factura.PrecioBruto = drConsulta.GetDecimal(drConsulta.GetOrdinal("NPRECIOBRUTO"))
                factura.DescuentoFicha = drConsulta.GetDecimal(drConsulta.GetOrdinal("NDCTOFICHA"))
                factura.Costo = drConsulta.GetDecimal(drConsulta.GetOrdinal("NCOSTO"))
                factura.CostoBruto = drConsulta.GetDecimal(drConsulta.GetOrdinal("NCOSTOBRUTO"))
                factura.CostoNeto = drConsulta.GetDecimal(drConsulta.GetOrdinal("NCOSTONETO"))
                ' GetValue returns an Object that IIf converts to Boolean, so a bit value of true
                ' gives 1 and false gives 0. A DBNull here cannot be converted and ends the loop
                ' through the catch.
                factura.Gravado = IIf(drConsulta.GetValue(drConsulta.GetOrdinal("BGRAVADO")), 1, 0)
                factura.Alicuota = drConsulta.GetDecimal(drConsulta.GetOrdinal("NALICUOTA"))
                factura.IdConcepto = drConsulta.GetInt32(drConsulta.GetOrdinal("ITIPO"))
                facturadet.Add(factura)
            End While

            ' Closing and disposing happen only when the loop completes without error.
            drConsulta.Close()
            drConsulta.Dispose()
            datos.Dispose()
        Catch ex As Exception
            Dim r As New Excepcion(Me.ToString & ".ObtenerItemsDet")
            r.RegistrarExcepcion(ex)

        End Try

        Return facturadet
    End Function


    Public Function ObtenerItemDet(ByVal lngNumeroFactura As Long, ByVal intNumeroCaja As Integer, _
                                   ByVal intCodigoProd As Integer) As FacturaDet

        Dim drConsulta As IDataReader = Nothing
        Dim datos As New AccesoDatos
        Try
            Dim facturadet As New FacturaDet

            drConsulta.Read()

            Return facturadet
        Catch ex As Exception
            Dim r As New Excepcion(Me.ToString & ".ObtenerItemDet")
            r.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerItemDet" + ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Lists the payments of one invoice through USP_CONPAGO, keyed only by invoice id. Unlike the
    ''' two-argument version, a failure here is rethrown as ApplicationException.
    ''' </summary>
    Public Function ObtenerPago(ByVal idfactura As Integer) As List(Of FacturaPago)
        Dim drConsulta As IDataReader = Nothing
        Dim ad As New AccesoDatos
        Try

            ad.AgregarParametro("@IFACTURA", idfactura, ParameterDirection.Input)

            drConsulta = ad.EjecutarProcedimiento("USP_CONPAGO")

            Dim lista As New List(Of FacturaPago)
            Dim facpago As FacturaPago
            While drConsulta.Read
                facpago = New FacturaPago
                facpago.NumeroFactura = drConsulta.GetInt32(drConsulta.GetOrdinal("IFACTURA"))
                ' The IBANCOCLIENTE column is loaded into Banco, and ITIPOPAGO goes to the printer
                ' payment form id while IFORMAPAGO goes to IdTipoPago.
                facpago.Banco = drConsulta.GetInt32(drConsulta.GetOrdinal("IBANCOCLIENTE"))
                facpago.IdTipoPago = drConsulta.GetInt32(drConsulta.GetOrdinal("IFORMAPAGO"))
                facpago.Monto = drConsulta.GetDecimal(drConsulta.GetOrdinal("NMONTO"))
                facpago.IdFormaPagoImpresora = drConsulta.GetInt32(drConsulta.GetOrdinal("ITIPOPAGO"))
                lista.Add(facpago)
                ' Clearing the variable has no effect on the list, because the object was already
                ' added.
                facpago = Nothing
            End While

            Return lista

        Catch ex As Exception
            Dim r As New Excepcion(Me.ToString & ".ObtenerPago")
            r.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerPago" + ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Lists payments filtered by invoice and box through USP_CONPAGOFACTURACAJA. Errors are logged
    ''' and swallowed, so an empty or partly filled list comes back. ObtenerItem and ObtenerItemEP
    ''' depend on this when they fill Facturapago.
    ''' </summary>
    Public Function ObtenerPago(ByVal idfactura As Integer, ByVal _idcaja As Integer) As List(Of FacturaPago)

        Dim drConsulta As IDataReader = Nothing
        Dim facpagolst As New List(Of FacturaPago)

        Try
            Dim datos As New AccesoDatos
            datos.AgregarParametro("@IFACTURA", idfactura, ParameterDirection.Input)
            datos.AgregarParametro("@ICAJA", _idcaja, ParameterDirection.Input)
            drConsulta = datos.EjecutarProcedimiento("USP_CONPAGOFACTURACAJA")
            Dim facpago As FacturaPago
            While drConsulta.Read
                facpago = New FacturaPago
                facpago.NumeroFactura = drConsulta.GetInt32(drConsulta.GetOrdinal("IFACTURA"))
                facpago.Banco = drConsulta.GetInt32(drConsulta.GetOrdinal("IBANCOCLIENTE"))
                facpago.IdTipoPago = drConsulta.GetInt32(drConsulta.GetOrdinal("IFORMAPAGO"))
                facpago.Monto = drConsulta.GetDecimal(drConsulta.GetOrdinal("NMONTO"))
                facpago.IdFormaPagoImpresora = drConsulta.GetInt32(drConsulta.GetOrdinal("ITIPOPAGO"))
                facpagolst.Add(facpago)
                facpago = Nothing
            End While

            drConsulta.Close()
            drConsulta.Dispose()
            datos.Dispose()
        Catch ex As Exception
            Dim r As New Excepcion(Me.ToString & ".ObtenerPago")
            r.RegistrarExcepcion(ex)

        End Try

        Return facpagolst
    End Function

    Private Function CrearXmlDePagos(_listp As List(Of FacturaPago)) As XElement

        Try
            'CREAR XML
            Dim _xele As XElement = New XElement("PAGOS", From pag In _listp
                 Select New XElement("PAGO", New XElement("IFORMAPAGO", pag.IdTipoPago), New XElement("ICAJABITACORAPAGO", pag.NumeroCajaBitacora),
                 New XElement("ICANTIDAD", pag.Cantidad), New XElement("NFACTOR", pag.Factor),
                 New XElement("NMONTO", pag.Monto), New XElement("ICUENTAENTIDAD", pag.Banco),
                 New XElement("IBANCOCLIENTE", pag.PuntoVenta), New XElement("VNUMEROIDENTIFICADOR", pag.Documento),
                 New XElement("VNUMEROTRANSACCION", pag.AprobacionLote)))

            Return _xele
        Catch ex As Exception
            ' Rethrows with the original stack intact, so Guardar's catch logs and wraps it.
            Throw
        End Try
    End Function


    ''' <summary>
    ''' Inserts an invoice for a dispatch order in one procedure call, together with its payments
    ''' and the IGTF base and amount. It returns True on success and otherwise logs and throws
    ''' ApplicationException, so it never returns False.
    ''' </summary>
    Public Function Guardar(ByVal _numeroorden As Integer, _aperturacaja As Integer, _facturacliente As Integer, _
                            _listpagos As List(Of FacturaPago), _BaseIGTF As Decimal, _IGTF As Decimal) As Boolean

        Dim datos As New AccesoDatos()
        ' This starting value is replaced whenever a list exists and is never sent when the list
        ' is Nothing.
        Dim _xmlpagos As XElement = New XElement("PAGOS")

        Try
            If Not _listpagos Is Nothing Then
                _xmlpagos = CrearXmlDePagos(_listpagos)
            End If

            datos.AgregarParametro("@IORDENDESPACHO", _numeroorden, ParameterDirection.Input)
            datos.AgregarParametro("@ICAJABITACORA", _aperturacaja, ParameterDirection.Input)
            datos.AgregarParametro("@IFACTURACLI", _facturacliente, ParameterDirection.Input)

            ' A Nothing list sends DBNull, while an empty list sends the text of an empty <PAGOS
            ' /> element. The procedure may treat these two cases differently.
            If Not _listpagos Is Nothing Then
                ' XElement.ToString writes indented XML, and the parameter carries it as a string,
                ' not as a typed XML value.
                datos.AgregarParametro("@PAGOS", _xmlpagos.ToString, ParameterDirection.Input)
            Else
                datos.AgregarParametro("@PAGOS", DBNull.Value, ParameterDirection.Input)
            End If

            datos.AgregarParametro("@NBASEIGTF", _BaseIGTF, ParameterDirection.Input)
            datos.AgregarParametro("@NMONTOIGTF", _IGTF, ParameterDirection.Input)
            ' The reader returned by the call is not used, because the insert reports its result
            ' only by throwing or not throwing.
            datos.EjecutarProcedimiento("USP_INCFACTURA")

            Return True
        Catch ex As Exception
            Dim r As New Excepcion(Me.ToString & ".Guardar")
            r.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: Guardar" + ex.Message)
        End Try
    End Function

    Public Function GuardarNumeroFactura(ByVal _icola As Integer, ByVal _numeroorden As Integer, _
                    _facturacliente As Integer, ByVal _seriefiscal As String) As Boolean
        Try
            Dim datos As New AccesoDatos()

            datos.AgregarParametro("@ICOLA", _icola, ParameterDirection.Input)
            datos.AgregarParametro("@IFACTURA", _numeroorden, ParameterDirection.Input)
            datos.AgregarParametro("@IFACTURACLI", _facturacliente, ParameterDirection.Input)
            datos.AgregarParametro("@VSERIEFISCAL", _seriefiscal, ParameterDirection.Input)
            datos.EjecutarProcedimiento("USP_MODFACTURA")
            datos.Dispose()

            Return True
        Catch ex As Exception
            Dim r As New Excepcion(Me.ToString & ".GuardarNumeroFactura")
            r.RegistrarExcepcion(ex)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Undoes a sale whose invoicing did not finish, keyed by dispatch order number. It returns
    ''' True or throws ApplicationException after logging.
    ''' </summary>
    Public Function ReversarFacturaFallida(ByVal _numeroorden As Integer) As Boolean
        Dim datos As New AccesoDatos()

        Try
            datos.AgregarParametro("@IORDENDESPACHO", _numeroorden, ParameterDirection.Input)
            datos.EjecutarProcedimiento("USP_ACTREVERSARVENTA")

            Return True
        Catch ex As Exception
            Dim r As New Excepcion(Me.ToString & ".ReversarFacturaFallida")
            r.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ReversarFacturaFallida" + ex.Message)

        End Try
    End Function

    ''' <summary>
    ''' Loads one invoice by internal id, including its lines and payments, for reprinting or
    ''' display. Both lists start empty, so if no row matches, the caller gets an object with
    ''' IdFactura 0 and empty lists instead of Nothing. Errors are logged under the ObtenerItems
    ''' label and swallowed, so a partly filled header can be returned.
    ''' </summary>
    Public Function ObtenerItem(_idfactura As Integer) As FacturaCab
        Dim drConsulta As IDataReader = Nothing
        Dim _factura As New FacturaCab
        _factura.FacturaDet = New List(Of FacturaDet)
        _factura.Facturapago = New List(Of FacturaPago)
        Try
            Dim datos As New AccesoDatos

            ' Only @IFACTURA is sent here, while the list search above sends the number, date or
            ' reference together with the box.
            datos.AgregarParametro("@IFACTURA", _idfactura, ParameterDirection.Input)

            drConsulta = datos.EjecutarProcedimiento("USP_CONFACTURACABCAJA")

            ' Only the first row is read. Unlike the list version, the IGTF base and amount are
            ' also read from this row.
            If drConsulta.Read Then
                _factura.IdFactura = drConsulta.GetInt32(drConsulta.GetOrdinal("IFACTURA"))
                _factura.SerieFactura = drConsulta.GetString(drConsulta.GetOrdinal("VSERIEFISCAL"))
                _factura.NumeroFactura = drConsulta.GetInt32(drConsulta.GetOrdinal("IFACTURACLI"))
                _factura.Cliente = New Cliente
                _factura.Cliente.Codigo = drConsulta.GetInt32(drConsulta.GetOrdinal("ICODCLI"))
                _factura.Cliente.Rif = drConsulta.GetString(drConsulta.GetOrdinal("VREFERENCIA"))
                _factura.Cliente.Nombre = drConsulta.GetString(drConsulta.GetOrdinal("VDESCRIPCION"))
                _factura.Cliente.Ciudad = New EntidadNegocio.CMS.Localidad
                _factura.Cliente.Ciudad.Id = drConsulta.GetInt32(drConsulta.GetOrdinal("ILOCALIDAD"))
                _factura.Cliente.Direccion = drConsulta.GetString(drConsulta.GetOrdinal("VDIRECCION"))
                _factura.FechaFactura = drConsulta.GetDateTime(drConsulta.GetOrdinal("DFECHA"))
                _factura.MontoExento = drConsulta.GetDecimal(drConsulta.GetOrdinal("NMONTOEXENTO"))
                _factura.MontoGravado = drConsulta.GetDecimal(drConsulta.GetOrdinal("NMONTOGRAVADO"))
                _factura.MontoImpuesto = drConsulta.GetDecimal(drConsulta.GetOrdinal("NMONTOALICUOTA"))
                _factura.MontoTotal = drConsulta.GetDecimal(drConsulta.GetOrdinal("NMONTOTOTAL"))
                _factura.BaseIGTF = drConsulta.GetDecimal(drConsulta.GetOrdinal("NBASEIGTF"))
                _factura.MontoIGTF = drConsulta.GetDecimal(drConsulta.GetOrdinal("NMONTOIGTF"))
                _factura.Caja = New Caja
                _factura.Caja.NumeroCaja = drConsulta.GetInt32(drConsulta.GetOrdinal("ICAJA"))

                _factura.Usuario = New Usuario
                _factura.Usuario.Nombre = drConsulta.GetString(drConsulta.GetOrdinal("USUARIO"))

                _factura.FacturaDet = New List(Of FacturaDet)
                ' The lines and payments are read through separate AccesoDatos instances while
                ' this reader is still open. Both helpers swallow their own errors, so either list
                ' can come back empty without the header failing.
                _factura.FacturaDet = Me.ObtenerItemsDet(_factura.IdFactura)

                _factura.Facturapago = New List(Of FacturaPago)
                ' The box number read from the header is used to filter the payments through
                ' USP_CONPAGOFACTURACAJA.
                _factura.Facturapago = Me.ObtenerPago(_factura.IdFactura, _factura.Caja.NumeroCaja)

            End If
            drConsulta.Close()
            drConsulta.Dispose()
            datos.Dispose()
        Catch ex As Exception
            Dim r As New Excepcion(Me.ToString & ".ObtenerItems")
            r.RegistrarExcepcion(ex)

        End Try
        Return _factura
    End Function

    Public Function ObtenerItemEP(_idfactura As Integer) As FacturaCab
        Dim drConsulta As IDataReader = Nothing
        Dim datos As New AccesoDatos
        Try


            datos.AgregarParametro("@IFACTURACLI", _idfactura, ParameterDirection.Input)

            drConsulta = datos.EjecutarProcedimiento("USP_CONFACTURACABCAJA")

            Dim _factura As New FacturaCab

            If drConsulta.Read Then
                _factura.IdFactura = drConsulta.GetInt32(drConsulta.GetOrdinal("IFACTURA"))
                _factura.SerieFactura = drConsulta.GetString(drConsulta.GetOrdinal("VSERIEFISCAL"))
                _factura.NumeroFactura = drConsulta.GetInt32(drConsulta.GetOrdinal("IFACTURACLI"))
                _factura.Cliente = New Cliente
                _factura.Cliente.Codigo = drConsulta.GetInt32(drConsulta.GetOrdinal("ICODCLI"))
                _factura.Cliente.Rif = drConsulta.GetString(drConsulta.GetOrdinal("VREFERENCIA"))
                _factura.Cliente.Nombre = drConsulta.GetString(drConsulta.GetOrdinal("VDESCRIPCION"))
                _factura.Cliente.Ciudad = New EntidadNegocio.CMS.Localidad
                _factura.Cliente.Ciudad.Id = drConsulta.GetInt32(drConsulta.GetOrdinal("ILOCALIDAD"))
                _factura.Cliente.Direccion = drConsulta.GetString(drConsulta.GetOrdinal("VDIRECCION"))
                _factura.FechaFactura = drConsulta.GetDateTime(drConsulta.GetOrdinal("DFECHA"))
                _factura.MontoExento = drConsulta.GetDecimal(drConsulta.GetOrdinal("NMONTOEXENTO"))
                _factura.MontoGravado = drConsulta.GetDecimal(drConsulta.GetOrdinal("NMONTOGRAVADO"))
                _factura.MontoImpuesto = drConsulta.GetDecimal(drConsulta.GetOrdinal("NMONTOALICUOTA"))
                _factura.MontoTotal = drConsulta.GetDecimal(drConsulta.GetOrdinal("NMONTOTOTAL"))
                _factura.BaseIGTF = drConsulta.GetDecimal(drConsulta.GetOrdinal("NBASEIGTF"))
                _factura.MontoIGTF = drConsulta.GetDecimal(drConsulta.GetOrdinal("NMONTOIGTF"))
                _factura.Caja = New Caja
                _factura.Caja.NumeroCaja = drConsulta.GetInt32(drConsulta.GetOrdinal("ICAJA"))

                _factura.Usuario = New Usuario
                _factura.Usuario.Nombre = drConsulta.GetString(drConsulta.GetOrdinal("USUARIO"))

                _factura.FacturaDet = New List(Of FacturaDet)
                _factura.FacturaDet = Me.ObtenerItemsDet(_factura.IdFactura)

                _factura.Facturapago = New List(Of FacturaPago)
                _factura.Facturapago = Me.ObtenerPago(_factura.IdFactura, _factura.Caja.NumeroCaja)

            End If
            Return _factura

        Catch ex As Exception
            Dim r As New Excepcion(Me.ToString & ".ObtenerItems")
            r.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerItems" + ex.Message)
        Finally
            ' The Finally block closes the reader and connection on both the success path and the
            ' error path. The null check covers a failure that happens before the procedure
            ' returns a reader.
            If drConsulta IsNot Nothing Then
                drConsulta.Close()
                drConsulta.Dispose()
            End If
            datos.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Finds the internal invoice id created for a dispatch order, for example after Guardar. It
    ''' returns 0 when the order has no invoice yet, so 0 means not found and not an error. A failed
    ''' query is logged and rethrown.
    ''' </summary>
    Public Function ObtenerIDFactura(_numeroorden As Integer) As Integer
        Dim drConsulta As IDataReader = Nothing
        Dim _ifactura As Integer = 0
        Dim ad As New AccesoDatos

        Try


            ad.AgregarParametro("@IORDENDESPACHO", _numeroorden, ParameterDirection.Input)

            drConsulta = ad.EjecutarProcedimiento("USP_CONFACTURAID")

            If drConsulta.Read Then
                _ifactura = drConsulta.GetInt32(drConsulta.GetOrdinal("IFACTURA"))
            End If

            Return _ifactura

        Catch ex As Exception
            Dim r As New Excepcion(Me.ToString & ".ObtenerIDFactura")
            r.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerIDFactura" + ex.Message)
        End Try
    End Function

#End Region

#End Region

End Class
