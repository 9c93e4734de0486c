' Reads and writes dispatch orders, their lines, stock locations and status catalogue through
' stored procedures, and turns result rows into FacturaCab, FacturaDet and FacturaDetUbicacion
' objects. The class keeps no fields, so its methods share only the database. Call order comes
' from the data: ActualizarItem hands back, through its ByRef argument, the order number that
' later ActualizarDetalle, ActualizarCab, CargarPresupuesto or ObtenerItemsDet calls take. Header
' searches all run USP_CONORDENDESPACHOCAB. An EnumBuscarPor.OrdenDespacho value decides which
' filter parameter carries the search value, and the other filters go as DBNull. Two methods call
' others: ConsolidarFacturas reloads the lines of the order it gets back through ObtenerItemsDet,
' and the payment overload of ActualizarCab builds its XML with CrearXmlDePagos.
Imports EntidadNegocio.SDS
Imports Dato
Imports Dato.Conexion
Imports EntidadNegocio
Imports System.Data
Imports EntidadNegocio.General
Imports Utilidad.Excepcion
Imports System.Xml.Linq
Imports System,System.Console
Imports System.Linq.Enumerable

''' <summary>
''' Data access for dispatch orders. Each method creates its own AccesoDatos, adds named input
''' parameters and runs a single stored procedure. Parameter names must match the procedure exactly,
''' so add and rename them in step with the database. Every Boolean method returns True or throws,
''' never False. Failures are passed to Excepcion.RegistrarExcepcion and rethrown as
''' ApplicationException, whose message is "ERROR EN: " plus the method name plus the original
''' message. The original is not attached as InnerException.
''' </summary>
Public Class AdOrdenDespacho

#Region "Métodos"
    ''' <summary>
    ''' Changes the quantity on an existing order line. The product is identified by
    ''' Producto.Codigo, so a Nothing product raises NullReferenceException, which is wrapped like
    ''' any other failure.
    ''' </summary>
    Public Function ActualizarDetalle(ByVal _ordendespacho As Integer, ByVal _ordendespachodet As Integer, ByVal _producto As EntidadNegocio.MMS.Producto, ByVal _cant As Integer) As Boolean

        Dim _resultado As Boolean
        Dim _accesoDatos As New AccesoDatos

        Try

            ' The line is addressed by both the order number and the line number, so a caller
            ' needs NumeroOrdenDet from ObtenerItemsDet, ObtenerItemDet or ActualizarItem before
            ' calling this.
            _accesoDatos.AgregarParametro("@IORDENDESPACHO", _ordendespacho, ParameterDirection.Input)
            _accesoDatos.AgregarParametro("@IORDENDESPACHODET", _ordendespachodet, ParameterDirection.Input)
            _accesoDatos.AgregarParametro("@IPRODUCTO", _producto.Codigo, ParameterDirection.Input)
            ' _cant goes unchanged as the new quantity. No range check is made here, so zero or
            ' negative values reach the procedure exactly as given.
            _accesoDatos.AgregarParametro("@ICANTIDAD", _cant, ParameterDirection.Input)
            ' The reader returned by EjecutarProcedimiento is not kept and anything the procedure
            ' selects is ignored, so success only means that no exception was raised.
            _accesoDatos.EjecutarProcedimiento("USP_ACTORDENDESPACHODETCANT")

            _resultado = True

        Catch ex As Exception
            ' Me.ToString yields the class's full type name, because the class does not override
            ' it, so the logged source is that name followed by ".ActualizarDetalle". The other
            ' methods' Catch blocks follow the same pattern, apart from CrearXmlDePagos.
            Dim objError As New Excepcion(Me.ToString + ".ActualizarDetalle")
            ' The thrown message joins the method name and the original text with no separator. An
            ' original message "Timeout expired" becomes "ERROR EN: ActualizarDetalleTimeout
            ' expired", and any code that parses these messages must expect that shape in every
            ' method.
            objError.RegistrarExcepcion(ex)
            ' Only the message text crosses into the new exception. The original type and stack
            ' trace are passed to RegistrarExcepcion.
            Throw New ApplicationException("ERROR EN: ActualizarDetalle" + ex.Message)
        Finally
        End Try

        Return _resultado
    End Function
    ''' <summary>
    ''' Writes one order line and, through the ByRef order number, can hand back the order the line
    ''' landed in. The product is sent by Producto.Id, while ActualizarDetalle sends
    ''' Producto.Codigo. Lines loaded by ObtenerItemsDet fill both from IPRODUCTO, so either works
    ''' for them. An object built elsewhere must have the matching field set.
    ''' </summary>
    Public Function ActualizarItem(ByRef _producto As FacturaDet, ByVal _aperturacaja As AperturaCaja, ByVal _presupuesto As Boolean, ByRef _ordendespacho As Integer, ByVal _ordendespachodet As Integer, ByVal _cliente As Integer) As Boolean
        Dim _resultado As Boolean
        Dim _lector As IDataReader = Nothing
        Dim _accesoDatos As New AccesoDatos

        Try

            _accesoDatos.AgregarParametro("@IORDENDESPACHO", _ordendespacho, ParameterDirection.Input)
            ' _ordendespachodet is ByVal, and the line number found in the result is written to
            ' _producto.NumeroOrdenDet instead. A caller therefore reads the new line number from
            ' the FacturaDet, not from this argument.
            _accesoDatos.AgregarParametro("@IORDENDESPACHODET", _ordendespachodet, ParameterDirection.Input)
            ' _aperturacaja is dereferenced before the procedure runs. A Nothing opening raises
            ' NullReferenceException on this line, which is logged and rethrown as
            ' ApplicationException like any other failure.
            _accesoDatos.AgregarParametro("@ICAJABITACORA", _aperturacaja.NumeroApertura, ParameterDirection.Input)
            _accesoDatos.AgregarParametro("@ICODCLI", _cliente, ParameterDirection.Input)
            ' The observation is always sent empty from here. Use ActualizarCab to set it.
            _accesoDatos.AgregarParametro("@VOBSERVACION", String.Empty, ParameterDirection.Input)
            ' _presupuesto goes as a raw Boolean. It is not turned into 1 or 0 the way the active
            ' flag is a few parameters below.
            _accesoDatos.AgregarParametro("@BPRESUPUESTO", _presupuesto, ParameterDirection.Input)
            ' _producto.Producto must be set. A FacturaDet without a Producto fails here with
            ' NullReferenceException before anything reaches the database.
            _accesoDatos.AgregarParametro("@IPRODUCTO", _producto.Producto.Id, ParameterDirection.Input)
            ' Price and discount are sent exactly as they sit on the FacturaDet. Nothing is
            ' computed here, so any rounding or discount arithmetic must happen before the call.
            _accesoDatos.AgregarParametro("@NPRECIO", _producto.PrecioBruto, ParameterDirection.Input)
            _accesoDatos.AgregarParametro("@NDCTO", _producto.DescuentoFicha, ParameterDirection.Input)
            ' Quantity goes along with price and discount on every call. ActualizarDetalle changes
            ' the quantity alone on an existing line without resending the other two.
            _accesoDatos.AgregarParametro("@ICANTIDAD", _producto.Cantidad, ParameterDirection.Input)
            ' Any status other than Activo is sent as 0, so every other registro status
            ' deactivates the line.
            _accesoDatos.AgregarParametro("@BACTIVO", IIf(_producto.Estatus = EnumEstatus.Registro.Activo, 1, 0), ParameterDirection.Input)


            ' Unlike ActualizarDetalle, this method keeps the reader, because
            ' USP_ACTORDENDESPACHOCAB2 reports back the order and line numbers it used.
            _lector = _accesoDatos.EjecutarProcedimiento("USP_ACTORDENDESPACHOCAB2")

            ' Only the first returned row is read. When a row comes back, the caller's order
            ' number (ByRef) and the line's NumeroOrdenDet are overwritten with the values the
            ' procedure assigned. This is how a caller learns the order and line numbers after
            ' adding an item. With no row, both keep their input values and the method still
            ' returns True.
            If _lector.Read Then
                ' GetInt32 does not convert database NULL, so a null IORDENDESPACHO throws here.
                ' If IORDENDESPACHODET on the next line is null instead, the order-number
                ' assignment has already run, and a caller passing a plain variable may already
                ' hold the new number when the exception arrives.
                _ordendespacho = _lector.GetInt32(_lector.GetOrdinal("IORDENDESPACHO"))
                _producto.NumeroOrdenDet = _lector.GetInt32(_lector.GetOrdinal("IORDENDESPACHODET"))

            End If
            _resultado = True

        Catch ex As Exception
            Dim objError As New Excepcion(Me.ToString + ".ActualizarItem")
            objError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ActualizarItem" + ex.Message)
        Finally
        End Try

        Return _resultado
    End Function
    Public Function Anular(ByVal _numeroordendespacho As Integer, ByVal _eliminarOrden As Boolean) As Boolean

        Dim _resultado As Boolean
        Dim _accesoDatos As New AccesoDatos

        Try

            _accesoDatos.AgregarParametro("@IORDENDESPACHO", _numeroordendespacho, ParameterDirection.Input)
            ' IIf returns Object, so the parameter carries a boxed Integer 1 or 0 rather than a
            ' Boolean. True maps to 1 and False to 0.
            _accesoDatos.AgregarParametro("@ELIMINARORDEN", IIf(_eliminarOrden, 1, 0), ParameterDirection.Input)
            _accesoDatos.EjecutarProcedimiento("USP_ELIORDENDESPACHO")

            _resultado = True

        Catch ex As Exception
            Dim objError As New Excepcion(Me.ToString + ".Anular")
            objError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: Anular" + ex.Message)
        Finally
        End Try

        Return _resultado
    End Function
    ''' <summary>
    ''' Updates exactly one header field, picked by _actualizarpor. The other two are sent as DBNull
    ''' so the procedure leaves them alone. Any _actualizarpor outside the three cases adds none of
    ''' the three parameters, and the procedure is called with the order number only.
    ''' </summary>
    Public Function ActualizarCab(ByVal _numeroorden As Integer, ByVal _valor As Object, ByVal _actualizarpor As EnumBuscarPor.OrdenDespacho) As Boolean
        Dim _resultado As Boolean
        Dim _accesoDatos As New AccesoDatos

        Try

            ' The header procedure names its key @INUMEROORDEN, while the line procedures use
            ' @IORDENDESPACHO. Keep each name exactly as its procedure declares it.
            _accesoDatos.AgregarParametro("@INUMEROORDEN", _numeroorden, ParameterDirection.Input)

            ' Example: ActualizarCab(15, "Entregar hoy", EnumBuscarPor.OrdenDespacho.Observacion)
            ' sends @INUMEROORDEN 15, @VOBSERVACION "Entregar hoy", and DBNull for @ICODCLI and
            ' @IESTATUS. Every listed case adds the same three parameters, so the procedure
            ' receives a complete set whichever field is chosen.
            Select Case _actualizarpor
                Case EnumBuscarPor.OrdenDespacho.CodigoCliente
                    ' _valor is passed as Object with no conversion, so whatever runtime type the
                    ' caller supplies is what AgregarParametro receives for the client code.
                    _accesoDatos.AgregarParametro("@ICODCLI", _valor, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@IESTATUS", System.DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@VOBSERVACION", System.DBNull.Value, ParameterDirection.Input)

                Case EnumBuscarPor.OrdenDespacho.Estatus
                    _accesoDatos.AgregarParametro("@ICODCLI", System.DBNull.Value, ParameterDirection.Input)
                    ' In a status update _valor is the new status. Passing 4 sends @IESTATUS 4
                    ' with the client and observation left as DBNull.
                    _accesoDatos.AgregarParametro("@IESTATUS", _valor, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@VOBSERVACION", System.DBNull.Value, ParameterDirection.Input)

                Case EnumBuscarPor.OrdenDespacho.Observacion
                    _accesoDatos.AgregarParametro("@ICODCLI", System.DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@IESTATUS", System.DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@VOBSERVACION", _valor, ParameterDirection.Input)

            End Select


            ' All three ActualizarCab overloads call USP_MODORDENDESPACHO, each with a different
            ' parameter set.
            _accesoDatos.EjecutarProcedimiento("USP_MODORDENDESPACHO")

            _resultado = True

        Catch ex As Exception
            Dim objError As New Excepcion(Me.ToString + ".ActualizarCab")
            objError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ActualizarCab" + ex.Message)
        Finally
        End Try

        Return _resultado


    End Function

    ''' <summary>
    ''' Updates any combination of client, status and observation. Pass Nothing for a field to send
    ''' DBNull for it. IIf evaluates both branches, which is harmless here because neither branch
    ''' has side effects.
    ''' </summary>
    Public Function ActualizarCab(ByVal _numeroorden As Integer, ByVal _cliente As Object, ByVal _estatus As Object, ByVal _observacion As Object) As Boolean
        Dim _resultado As Boolean
        Dim _accesoDatos As New AccesoDatos

        Try

            _accesoDatos.AgregarParametro("@INUMEROORDEN", _numeroorden, ParameterDirection.Input)
            ' Example: ActualizarCab(15, Nothing, 3, Nothing) sends 3 for status and DBNull for
            ' client and observation. An empty string is not Nothing, so passing "" as
            ' _observacion sends empty text rather than DBNull.
            _accesoDatos.AgregarParametro("@ICODCLI", IIf(_cliente IsNot Nothing, _cliente, DBNull.Value), ParameterDirection.Input)
            _accesoDatos.AgregarParametro("@IESTATUS", IIf(_estatus IsNot Nothing, _estatus, System.DBNull.Value), ParameterDirection.Input)
            _accesoDatos.AgregarParametro("@VOBSERVACION", IIf(_observacion IsNot Nothing, _observacion, System.DBNull.Value), ParameterDirection.Input)

            _accesoDatos.EjecutarProcedimiento("USP_MODORDENDESPACHO")

            _resultado = True

        Catch ex As Exception
            Dim objError As New Excepcion(Me.ToString + ".ActualizarCab")
            objError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ActualizarCab" + ex.Message)
        Finally
        End Try

        Return _resultado
    End Function

    ''' <summary>
    ''' Private helper, called only by the payment overload of ActualizarCab. It turns the payment
    ''' list into an XElement and leaves serialisation to the caller.
    ''' </summary>
    private function CrearXmlDePagos(_listp as List(Of FacturaPago)) As XElement
        Try
            Dim xml as XElement
            ' Builds the PAGOS document that USP_MODORDENDESPACHO receives as text, with one PAGO
            ' child per list entry, in list order. The element names are the contract with the
            ' procedure and do not always mirror the property names: ICUENTAENTIDAD carries Banco
            ' and IBANCOCLIENTE carries PuntoVenta. Renaming either side breaks the mapping
            ' without a compile error. Numeric content goes through XmlConvert, so decimals use a
            ' period on any culture; a Monto of 1234.5 is written as 1234.5. An empty list yields
            ' an empty PAGOS element. A Nothing list makes the query throw ArgumentNullException.
            xml = new XElement("PAGOS",
                               From pag in _listp
                               Select new XElement(
                               "PAGO",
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
                            )
            ' The element is returned unserialised. Its ToString in the caller indents the output,
            ' so the text the procedure receives has line breaks and spaces between the PAGO
            ' elements.
            return xml
        Catch ex As Exception
            ' A bare Throw keeps the original stack trace. Logging and wrapping happen once, in
            ' the calling ActualizarCab, instead of twice.
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Header update that also records the payments and the tax base and amount. Both figures are
    ''' taken as already calculated by the caller and are sent unchanged. An observation cannot be
    ''' set through this overload. The payment XML is built before any parameter is added, so a
    ''' Nothing payment list fails before the procedure is reached.
    ''' </summary>
    Public Function ActualizarCab(ByVal _numeroorden As Integer, ByVal _cliente As Object, ByVal _estatus As Object, ByVal _aperturacaja As Integer, _listpago as List(of FacturaPago),_BaseIGTF As Decimal, _IGTF As Decimal) As Boolean
        Dim _resultado As Boolean
        Dim _accesoDatos As New AccesoDatos
        ' Declared outside the Try but assigned inside it, so a failure while building the XML is
        ' caught by the Catch below and wrapped like any database error.
        Dim xmlPagos As XElement
        Try
            xmlPagos = CrearXmlDePagos(_listpago)
            _accesoDatos.AgregarParametro("@INUMEROORDEN", _numeroorden, ParameterDirection.Input)
            _accesoDatos.AgregarParametro("@ICODCLI", IIf(_cliente IsNot Nothing, _cliente, System.DBNull.Value), ParameterDirection.Input)
            _accesoDatos.AgregarParametro("@IESTATUS", IIf(_estatus IsNot Nothing, _estatus, System.DBNull.Value), ParameterDirection.Input)
            ' Here the opening is a plain Integer sent in @ICAJABITACORA. ActualizarItem instead
            ' takes an AperturaCaja object and reads NumeroApertura from it.
            _accesoDatos.AgregarParametro("@ICAJABITACORA", _aperturacaja, ParameterDirection.Input)
            ' The payments go as XML text produced by XElement.ToString. The procedure must parse
            ' the same element names CrearXmlDePagos writes.
            _accesoDatos.AgregarParametro("@PAGOS", xmlPagos.ToString(), ParameterDirection.Input)
            ' _BaseIGTF and _IGTF are Decimal and cannot be Nothing. An order without the tax
            ' still sends two values, such as 0 and 0, and they are never replaced by DBNull the
            ' way client and status are.
            _accesoDatos.AgregarParametro("@NBASEIGTF", _BaseIGTF, ParameterDirection.Input)
            _accesoDatos.AgregarParametro("@NMONTOIGTF", _IGTF, ParameterDirection.Input)
            
            ' This overload sends @ICAJABITACORA, @PAGOS, @NBASEIGTF and @NMONTOIGTF and no
            ' @VOBSERVACION. The other two overloads send @VOBSERVACION and none of those four.
            ' USP_MODORDENDESPACHO has to accept both shapes, so a change to its parameter list
            ' affects all three callers.
            _accesoDatos.EjecutarProcedimiento("USP_MODORDENDESPACHO")

            _resultado = True

        Catch ex As Exception
            Dim objError As New Excepcion(Me.ToString + ".ActualizarCab")
            objError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ActualizarCab" + ex.Message)
        End Try

        Return _resultado
    End Function

    ''' <summary>
    ''' Runs the budget procedure for an order under the given cash-register opening. No result is
    ''' read back.
    ''' </summary>
    Public Function CargarPresupuesto(ByVal _numeroorden As Integer, ByVal _numeroparetura As Integer) As Boolean
        Dim _resultado As Boolean
        Dim _accesoDatos As New AccesoDatos

        Try

            ' The order goes in @IORDENDESPACHO and _numeroparetura, the opening, in
            ' @ICAJABITACORA. Both are plain integers with no check for zero or negative values.
            _accesoDatos.AgregarParametro("@IORDENDESPACHO", _numeroorden, ParameterDirection.Input)
            _accesoDatos.AgregarParametro("@ICAJABITACORA", _numeroparetura, ParameterDirection.Input)
            _accesoDatos.EjecutarProcedimiento("USP_ACTORDENDESPACHOPRESUPUESTO")

            _resultado = True

        Catch ex As Exception
            Dim objError As New Excepcion(Me.ToString + ".CargarPresupuesto")
            objError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: CargarPresupuesto" + ex.Message)
        Finally
        End Try

        Return _resultado
    End Function
    Public Function ObtenerItemCab(ByVal _numerocaja As Integer, ByVal _valor As Object, ByVal _buscarpor As EnumBuscarPor.OrdenDespacho, ByVal _presupuesto As Boolean, ByVal _activo As Boolean) As FacturaCab
        ' Declared without an initial value. Every path that reaches the Return assigns it, either
        ' to the loaded header or to Nothing.
        Dim _resultado As FacturaCab
        Dim _orden As FacturaCab = Nothing
        Dim _lector As IDataReader = Nothing
        Dim _accesoDatos As New AccesoDatos

        Try

            ' @ICAJA is added before the Select and carries the register number, so every case
            ' here is confined to that register.
            _accesoDatos.AgregarParametro("@ICAJA", _numerocaja, ParameterDirection.Input)

            ' Each listed case adds the same six parameters, one of which carries the search
            ' value. A _buscarpor that is not listed, such as RIF or Nombre, adds none of them,
            ' and only @ICAJA and @BACTIVO reach the procedure.
            Select Case _buscarpor
                Case EnumBuscarPor.OrdenDespacho.Numero
                    ' Example: searching by Numero for order 120 with _presupuesto False sends
                    ' @IORDENDESPACHO 120 and @BPRESUPUESTO 0, with DBNull for client, opening,
                    ' status and observation.
                    _accesoDatos.AgregarParametro("@IORDENDESPACHO", _valor, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@ICODCLI", System.DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@ICAJABITACORA", System.DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@IESTATUS", System.DBNull.Value, ParameterDirection.Input)
                    ' The budget and active flags go as 1 or 0 here, while the overload without a
                    ' register sends raw Booleans. Both reach the same procedure.
                    _accesoDatos.AgregarParametro("@BPRESUPUESTO", IIf(_presupuesto, 1, 0), ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@VOBSERVACION", System.DBNull.Value, ParameterDirection.Input)

                Case EnumBuscarPor.OrdenDespacho.CodigoCliente

                    _accesoDatos.AgregarParametro("@IORDENDESPACHO", System.DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@ICODCLI", _valor, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@ICAJABITACORA", System.DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@IESTATUS", System.DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@BPRESUPUESTO", IIf(_presupuesto, 1, 0), ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@VOBSERVACION", System.DBNull.Value, ParameterDirection.Input)

                Case EnumBuscarPor.OrdenDespacho.Estatus

                    _accesoDatos.AgregarParametro("@IORDENDESPACHO", System.DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@ICODCLI", System.DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@ICAJABITACORA", System.DBNull.Value, ParameterDirection.Input)
                    ' In a status search _valor is the status number, and the register from @ICAJA
                    ' still narrows the match.
                    _accesoDatos.AgregarParametro("@IESTATUS", _valor, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@BPRESUPUESTO", IIf(_presupuesto, 1, 0), ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@VOBSERVACION", System.DBNull.Value, ParameterDirection.Input)

                ' NumeroApertura puts _valor in @ICAJABITACORA, so in this case _valor is a
                ' cash-register opening number, not an order number.
                Case EnumBuscarPor.OrdenDespacho.NumeroApertura

                    _accesoDatos.AgregarParametro("@IORDENDESPACHO", System.DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@ICODCLI", System.DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@ICAJABITACORA", _valor, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@IESTATUS", System.DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@BPRESUPUESTO", IIf(_presupuesto, 1, 0), ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@VOBSERVACION", System.DBNull.Value, ParameterDirection.Input)
                Case EnumBuscarPor.OrdenDespacho.Observacion

                    _accesoDatos.AgregarParametro("@IORDENDESPACHO", System.DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@ICODCLI", System.DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@ICAJABITACORA", System.DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@IESTATUS", System.DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@BPRESUPUESTO", IIf(_presupuesto, 1, 0), ParameterDirection.Input)
                    ' _valor is sent as the observation text unchanged. Whether it must match
                    ' exactly or only in part is decided inside the procedure.
                    _accesoDatos.AgregarParametro("@VOBSERVACION", _valor, ParameterDirection.Input)
                Case EnumBuscarPor.OrdenDespacho.ConsultaNotaEntrega

                    ' For a delivery-note lookup, _valor is the order number.
                    _accesoDatos.AgregarParametro("@IORDENDESPACHO", _valor, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@ICODCLI", System.DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@ICAJABITACORA", System.DBNull.Value, ParameterDirection.Input)
                    ' The status filter is fixed to 4 for this search and does not come from
                    ' _valor.
                    _accesoDatos.AgregarParametro("@IESTATUS", 4, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@BPRESUPUESTO", IIf(_presupuesto, 1, 0), ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@VOBSERVACION", System.DBNull.Value, ParameterDirection.Input)
            End Select

            ' Added after the Select, so every path, including an unlisted _buscarpor, sends
            ' @BACTIVO as 1 or 0.
            _accesoDatos.AgregarParametro("@BACTIVO", IIf(_activo, 1, 0), ParameterDirection.Input)

            _lector = _accesoDatos.EjecutarProcedimiento("USP_CONORDENDESPACHOCAB")
            _orden = Nothing

            ' Only the first row becomes the result. When nothing matches, Nothing is returned.
            If _lector.Read Then
                _orden = New FacturaCab
                _orden.Cliente = New EntidadNegocio.FMS.Cliente
                ' Only the client code is loaded. Cliente.Nombre and Cliente.Rif keep their
                ' defaults in both ObtenerItemCab overloads.
                _orden.Cliente.Codigo = _lector.GetInt32(_lector.GetOrdinal("ICODCLI"))
                ' GetString and GetInt32 do not convert database NULL. The procedure must return
                ' non-null ICODCLI, VOBSERVACION, IORDENDESPACHO and IESTATUS, or the read throws
                ' and is wrapped as ApplicationException.
                _orden.Observacion = _lector.GetString(_lector.GetOrdinal("VOBSERVACION"))
                _orden.NumeroOrdendespacho = _lector.GetInt32(_lector.GetOrdinal("IORDENDESPACHO"))
                _orden.EstadoOrdenDespacho = _lector.GetInt32(_lector.GetOrdinal("IESTATUS"))
                ' Only this overload loads EstadoOrdenDespacho and the tax base and amount. The
                ' overload without a register leaves them at their defaults.
                _orden.BaseIGTF = _lector.GetDecimal(_lector.GetOrdinal("NBASEIGTF"))
                ' NBASEIGTF and NMONTOIGTF are read with GetDecimal, so both columns must be
                ' non-null decimals. A null in either makes the whole lookup fail with the wrapped
                ' exception.
                _orden.MontoIGTF = _lector.GetDecimal(_lector.GetOrdinal("NMONTOIGTF"))

            End If

            

            _resultado = _orden

        Catch ex As Exception
            Dim objError As New Excepcion(Me.ToString + ".ObtenerItemCab")
            objError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerItemCab" + ex.Message)
        Finally
        End Try

        Return _resultado
    End Function


    ''' <summary>
    ''' Same header lookup without a register filter. Unlike the register overload it has no
    ''' ConsultaNotaEntrega case, so that value adds no search parameters here. It also loads fewer
    ''' fields from the row.
    ''' </summary>
    Public Function ObtenerItemCab(ByVal _valor As Object, ByVal _buscarpor As EnumBuscarPor.OrdenDespacho, ByVal _presupuesto As Boolean, ByVal _activo As Boolean) As FacturaCab
        Dim _resultado As FacturaCab
        Dim _orden As FacturaCab = Nothing
        Dim _lector As IDataReader = Nothing
        Dim _accesoDatos As New AccesoDatos

        Try
            ' DBNull for @ICAJA lets an order from any register match.
            _accesoDatos.AgregarParametro("@ICAJA", DBNull.Value, ParameterDirection.Input)
            ' Each case adds the same six parameters as the register overload. Only the encoding
            ' of @BPRESUPUESTO differs, as a Boolean instead of 1 or 0.
            Select Case _buscarpor
                Case EnumBuscarPor.OrdenDespacho.Numero
                    _accesoDatos.AgregarParametro("@IORDENDESPACHO", _valor, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@ICODCLI", System.DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@ICAJABITACORA", System.DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@IESTATUS", System.DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@BPRESUPUESTO", _presupuesto, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@VOBSERVACION", System.DBNull.Value, ParameterDirection.Input)

                Case EnumBuscarPor.OrdenDespacho.CodigoCliente

                    _accesoDatos.AgregarParametro("@IORDENDESPACHO", System.DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@ICODCLI", _valor, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@ICAJABITACORA", System.DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@IESTATUS", System.DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@BPRESUPUESTO", _presupuesto, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@VOBSERVACION", System.DBNull.Value, ParameterDirection.Input)

                Case EnumBuscarPor.OrdenDespacho.Estatus

                    _accesoDatos.AgregarParametro("@IORDENDESPACHO", System.DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@ICODCLI", System.DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@ICAJABITACORA", System.DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@IESTATUS", _valor, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@BPRESUPUESTO", _presupuesto, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@VOBSERVACION", System.DBNull.Value, ParameterDirection.Input)

                Case EnumBuscarPor.OrdenDespacho.NumeroApertura

                    _accesoDatos.AgregarParametro("@IORDENDESPACHO", System.DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@ICODCLI", System.DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@ICAJABITACORA", _valor, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@IESTATUS", System.DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@BPRESUPUESTO", _presupuesto, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@VOBSERVACION", System.DBNull.Value, ParameterDirection.Input)
                Case EnumBuscarPor.OrdenDespacho.Observacion

                    _accesoDatos.AgregarParametro("@IORDENDESPACHO", System.DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@ICODCLI", System.DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@ICAJABITACORA", System.DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@IESTATUS", System.DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@BPRESUPUESTO", _presupuesto, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@VOBSERVACION", _valor, ParameterDirection.Input)
            End Select

            ' @BACTIVO goes as a raw Boolean here, matching the @BPRESUPUESTO encoding of this
            ' overload.
            _accesoDatos.AgregarParametro("@BACTIVO", _activo, ParameterDirection.Input)

            _lector = _accesoDatos.EjecutarProcedimiento("USP_CONORDENDESPACHOCAB")
            _orden = Nothing

            ' Only the first row is used. If a CodigoCliente search matches several orders of one
            ' client, the later rows are ignored.
            If _lector.Read Then
                _orden = New FacturaCab
                _orden.Cliente = New EntidadNegocio.FMS.Cliente
                _orden.Cliente.Codigo = _lector.GetInt32(_lector.GetOrdinal("ICODCLI"))
                _orden.Observacion = _lector.GetString(_lector.GetOrdinal("VOBSERVACION"))
                _orden.NumeroOrdendespacho = _lector.GetInt32(_lector.GetOrdinal("IORDENDESPACHO"))

            End If


            _resultado = _orden

        Catch ex As Exception
            Dim objError As New Excepcion(Me.ToString + ".ObtenerItemCab")
            objError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerItemCab" + ex.Message)
        Finally
        End Try

        Return _resultado
    End Function
    ''' <summary>
    ''' Loads every line of an order. DBNull product and price mean no extra filtering by those two.
    ''' Producto.Id and Producto.Codigo are both set from IPRODUCTO, so either identifies the line's
    ''' product afterwards.
    ''' </summary>
    Public Function ObtenerItemsDet(ByVal _numeroorden As Integer, ByVal _activo As Boolean) As List(Of FacturaDet)
        Dim _resultado As List(Of FacturaDet)
        Dim _lector As IDataReader = Nothing
        Dim _accesoDatos As New AccesoDatos
        ' The list is created before the Try, so an order with no lines yields an empty list,
        ' never Nothing.
        Dim _listacatalogo As New List(Of FacturaDet)

        Try

            _accesoDatos.AgregarParametro("@IORDENDESPACHO", _numeroorden, ParameterDirection.Input)
            ' _activo is sent as a raw Boolean. ConsolidarFacturas always passes True, so
            ' consolidated orders come back with active lines only.
            _accesoDatos.AgregarParametro("@BACTIVO", _activo, ParameterDirection.Input)
            _accesoDatos.AgregarParametro("@IPRODUCTO", DBNull.Value, ParameterDirection.Input)
            _accesoDatos.AgregarParametro("@NPRECIO", DBNull.Value, ParameterDirection.Input)

            _lector = _accesoDatos.EjecutarProcedimiento("USP_CONORDENDESPACHODET")


            ' Rows are appended in the order the procedure returns them, and no sorting happens
            ' here.
            While _lector.Read
                Dim _orden As New FacturaDet
                _orden.Producto = New EntidadNegocio.MMS.Producto
                _orden.Producto.Id = _lector.GetInt32(_lector.GetOrdinal("IPRODUCTO"))
                _orden.Producto.Codigo = _lector.GetInt32(_lector.GetOrdinal("IPRODUCTO"))
                ' VDESCRIPCION and VCODBARRA are read with GetString. A product with a null
                ' description or barcode makes the whole call fail, not just that line.
                _orden.Producto.Descripcion = _lector.GetString(_lector.GetOrdinal("VDESCRIPCION"))
                _orden.Producto.CodigoBarras = _lector.GetString(_lector.GetOrdinal("VCODBARRA"))
                ' NPRECIO, NDCTO and NALICUOTA must be non-null decimals for the same reason. One
                ' null value aborts the entire list.
                _orden.PrecioBruto = _lector.GetDecimal(_lector.GetOrdinal("NPRECIO"))
                _orden.DescuentoFicha = _lector.GetDecimal(_lector.GetOrdinal("NDCTO"))
                _orden.Alicuota = _lector.GetDecimal(_lector.GetOrdinal("NALICUOTA"))
                ' The quantity comes from ICANTIDADSOLICITADA, the amount requested on the order.
                _orden.Cantidad = _lector.GetInt32(_lector.GetOrdinal("ICANTIDADSOLICITADA"))
                ' NumeroOrdenDet is the line key that ActualizarDetalle and ActualizarItem expect
                ' as _ordendespachodet.
                _orden.NumeroOrdenDet = _lector.GetInt32(_lector.GetOrdinal("IORDENDESPACHODET"))
                ' IdFactura holds the order number here, the same way ObtenerItemsDespacho uses it
                ' for queue entries.
                _orden.IdFactura = _lector.GetInt32(_lector.GetOrdinal("IORDENDESPACHO"))
                ' PrecioDolares divides the line's MontoTotal by the row's NTASA. A MontoTotal of
                ' 120 with an NTASA of 40 gives 3. Keep this assignment after price, discount,
                ' rate and quantity are loaded, so MontoTotal is read from a populated line rather
                ' than from defaults.
                _orden.PrecioDolares = _orden.MontoTotal / _lector.GetDecimal(_lector.GetOrdinal("NTASA"))
                ' After Add the list holds the only reference to the object, and each pass of the
                ' loop builds a new FacturaDet.
                _listacatalogo.Add(_orden)
                _orden = Nothing

            End While

            _resultado = _listacatalogo

        Catch ex As Exception
            Dim objError As New Excepcion(Me.ToString + ".ObtenerItemsDet")
            objError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerItemsDet" + ex.Message)
        Finally
        End Try

        Return _resultado
    End Function
    ''' <summary>
    ''' Reads the dispatch queue. It takes no parameters, so the procedure alone decides which
    ''' orders appear. Each entry carries the order number in IdFactura, plus the date, the invoice
    ''' number and the client name.
    ''' </summary>
    Public Function ObtenerItemsDespacho() As List(Of FacturaCab)
        Dim _resultado As List(Of FacturaCab)
        Dim _lector As IDataReader = Nothing
        Dim _accesoDatos As New AccesoDatos
        Dim _listacatalogo As New List(Of FacturaCab)

        Try

            _lector = _accesoDatos.EjecutarProcedimiento("USP_CONORDENDESPACHOCOLA")


            While _lector.Read
                Dim _orden As New FacturaCab

                ' The order number goes into IdFactura, while NumeroOrdendespacho keeps its
                ' default. Callers of this method must read IdFactura.
                _orden.IdFactura = _lector.GetInt32(_lector.GetOrdinal("IORDENDESPACHO"))

                ' DFECHA must be a non-null date column, because GetDateTime neither converts NULL
                ' nor parses text.
                _orden.FechaFactura = _lector.GetDateTime(_lector.GetOrdinal("DFECHA"))
                ' IFACTURACLI is read as Int32 into NumeroFactura, so an order in the queue
                ' without an invoice number, returned as NULL, fails the whole read.
                _orden.NumeroFactura = _lector.GetInt32(_lector.GetOrdinal("IFACTURACLI"))

                _orden.Cliente = New EntidadNegocio.FMS.Cliente

                ' In this result VDESCRIPCION is the client's name, while USP_CONORDENDESPACHODET
                ' uses the same column name for the product description.
                _orden.Cliente.Nombre = _lector.GetString(_lector.GetOrdinal("VDESCRIPCION"))

                _listacatalogo.Add(_orden)
                _orden = Nothing

            End While

            _resultado = _listacatalogo

        Catch ex As Exception
            Dim objError As New Excepcion(Me.ToString + ".ObtenerItemsDespacho")
            objError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerItemsDespacho" + ex.Message)
        Finally
        End Try

        Return _resultado
    End Function
    ''' <summary>
    ''' Compares a budget's lines with current data. The active flag is fixed to 1, so only active
    ''' lines are compared. Each row carries the stored price and quantity next to the current stock
    ''' and sale price.
    ''' </summary>
    Public Function ObtenerVariacionPresupuesto(ByVal _numeropresupuesto As Integer) As List(Of FacturaDet)
        Dim _resultado As List(Of FacturaDet)
        Dim _lector As IDataReader = Nothing
        Dim _accesoDatos As New AccesoDatos
        Dim _listacatalogo As New List(Of FacturaDet)

        Try

            ' The budget number travels as @INUMEROPRESUPUESTO, a different name from the
            ' @IORDENDESPACHO used by the other line queries.
            _accesoDatos.AgregarParametro("@INUMEROPRESUPUESTO", _numeropresupuesto, ParameterDirection.Input)
            _accesoDatos.AgregarParametro("@BACTIVO", 1, ParameterDirection.Input)
            
            _lector = _accesoDatos.EjecutarProcedimiento("USP_CONVARIACIONPRESUPUESTO")


            While _lector.Read
                Dim _orden As New FacturaDet

                _orden.Producto = New EntidadNegocio.MMS.Producto
                ' Only the product's description is loaded. Id and Codigo stay at their defaults,
                ' so these entries cannot identify a product for ActualizarDetalle or
                ' ActualizarItem.
                _orden.Producto.Descripcion = _lector.GetString(_lector.GetOrdinal("VDESCRIPCION"))

                ' Producto.Inventario is given a new, unfilled Inventario. The current stock is
                ' stored on the line itself in ExistenciaActual.
                _orden.Producto.Inventario = New EntidadNegocio.MMS.Inventario
                ' IEXISTENCIA is read with GetInt32, so stock arrives here as a whole number, and
                ' a null stock value fails the whole list.
                _orden.ExistenciaActual = _lector.GetInt32(_lector.GetOrdinal("IEXISTENCIA"))
                _orden.PrecioActual = _lector.GetDecimal(_lector.GetOrdinal("NPRECIOVENTA"))

                ' Example: a row with NPRECIO 10, NPRECIOVENTA 12, ICANTIDADSOLICITADA 5 and
                ' IEXISTENCIA 3 gives PrecioBruto 10, PrecioActual 12, Cantidad 5 and
                ' ExistenciaActual 3. Comparing the pairs is left to the caller.
                _orden.PrecioBruto = _lector.GetDecimal(_lector.GetOrdinal("NPRECIO"))
                _orden.Cantidad = _lector.GetInt32(_lector.GetOrdinal("ICANTIDADSOLICITADA"))

                _listacatalogo.Add(_orden)
                _orden = Nothing

            End While

            _resultado = _listacatalogo

        Catch ex As Exception
            Dim objError As New Excepcion(Me.ToString + ".ObtenerVariacionPresupuesto")
            objError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerVariacionPresupuesto" + ex.Message)
        Finally
        End Try

        Return _resultado
    End Function

    ''' <summary>
    ''' Looks up one line of an order by product. Only Producto.Codigo, the price, the quantity and
    ''' the line number are filled, not the description or barcode.
    ''' </summary>
    Public Function ObtenerItemDet(ByVal _numeroorden As Integer, ByVal _activo As Boolean, ByVal _idproducto As Integer, ByVal _pvp As Double) As FacturaDet
        Dim _resultado As FacturaDet
        Dim _lector As IDataReader = Nothing
        Dim _accesoDatos As New AccesoDatos
        Dim _orden As FacturaDet = Nothing

        Try

            _accesoDatos.AgregarParametro("@IORDENDESPACHO", _numeroorden, ParameterDirection.Input)
            _accesoDatos.AgregarParametro("@BACTIVO", _activo, ParameterDirection.Input)
            ' The product filter goes in @IPRODUCTO, and @NPRECIO is DBNull, so price does not
            ' narrow this lookup.
            _accesoDatos.AgregarParametro("@IPRODUCTO", _idproducto, ParameterDirection.Input)
            _accesoDatos.AgregarParametro("@NPRECIO", DBNull.Value, ParameterDirection.Input)

            _lector = _accesoDatos.EjecutarProcedimiento("USP_CONORDENDESPACHODET")


            ' Every returned row replaces the previous object, so the result is the last row the
            ' procedure returns. With no rows the method returns Nothing, and callers must test
            ' for it.
            While _lector.Read
                _orden = New FacturaDet
                _orden.Producto = New EntidadNegocio.MMS.Producto
                ' Codigo is set from IPRODUCTO but Id is not. This result therefore suits
                ' ActualizarDetalle, which reads Codigo, and not ActualizarItem, which reads Id.
                _orden.Producto.Codigo = _lector.GetInt32(_lector.GetOrdinal("IPRODUCTO"))
                _orden.PrecioBruto = _lector.GetDecimal(_lector.GetOrdinal("NPRECIO"))
                ' ICANTIDADSOLICITADA is the same requested-quantity column that ObtenerItemsDet
                ' loads into Cantidad.
                _orden.Cantidad = _lector.GetInt32(_lector.GetOrdinal("ICANTIDADSOLICITADA"))
                ' With NumeroOrdenDet set, the caller can follow up with ActualizarDetalle on
                ' exactly this line.
                _orden.NumeroOrdenDet = _lector.GetInt32(_lector.GetOrdinal("IORDENDESPACHODET"))

            End While

            _resultado = _orden

        Catch ex As Exception
            Dim objError As New Excepcion(Me.ToString + ".ObtenerItemDet")
            objError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerItemDet" + ex.Message)
        Finally
        End Try

        Return _resultado
    End Function

    Public Function ObtenerUbicaciones(ByVal _numeroorden As Integer, ByVal _idproducto As Integer, ByVal _pvp As Double) As List(Of FacturaDetUbicacion)
        Dim _resultado As List(Of FacturaDetUbicacion)
        Dim _lector As IDataReader = Nothing
        Dim _accesoDatos As New AccesoDatos
        ' As in ObtenerItemsDet, the list exists before the query, so no matching rows gives an
        ' empty list.
        Dim _listacatalogo As New List(Of FacturaDetUbicacion)


        Try

            _accesoDatos.AgregarParametro("@IORDENDESPACHO", _numeroorden, ParameterDirection.Input)
            _accesoDatos.AgregarParametro("@IPRODUCTO", _idproducto, ParameterDirection.Input)
            ' _pvp is a Double and is sent as that type, with no rounding to the decimal places of
            ' a price column.
            _accesoDatos.AgregarParametro("@NPRECIO", _pvp, ParameterDirection.Input)

            _lector = _accesoDatos.EjecutarProcedimiento("USP_CONORDENDESPACHOUBICACION")

            While _lector.Read

                Dim factDetUbi As New FacturaDetUbicacion
                factDetUbi.Almacen = New EntidadNegocio.MMS.Almacen
                ' NOMBREALMACEN, NOMBREUBICACION and LOTE are read with GetString and CANTIDAD
                ' with GetInt32, so each must be non-null in every row.
                factDetUbi.Almacen.Descripcion = _lector.GetString(_lector.GetOrdinal("NOMBREALMACEN"))

                factDetUbi.Ubicacion = New EntidadNegocio.MMS.Ubicacion
                factDetUbi.Ubicacion.Descripcion = _lector.GetString(_lector.GetOrdinal("NOMBREUBICACION"))

                factDetUbi.Cantidad = _lector.GetInt32(_lector.GetOrdinal("CANTIDAD"))

                factDetUbi.Lote = New EntidadNegocio.MMS.Lote
                ' The lot is kept as text in Lote.Codigo. LOTE must come back as a string column,
                ' because GetString does not convert numbers.
                factDetUbi.Lote.Codigo = _lector.GetString(_lector.GetOrdinal("LOTE"))
                _listacatalogo.Add(factDetUbi)

                factDetUbi = Nothing

            End While

            _resultado = _listacatalogo

        Catch ex As Exception
            Dim objError As New Excepcion(Me.ToString + ".ObtenerUbicaciones")
            objError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerUbicaciones" + ex.Message)
        Finally
        End Try

        Return _resultado
    End Function
    ''' <summary>
    ''' Searches paused orders, meaning non-budget orders, with the status fixed to EnProceso except
    ''' in a status search, where _valor replaces it. Client name and tax reference get their own
    ''' parameters, VDESCRIPCION and VREFERENCIA, which this procedure call needs in addition to
    ''' those of ObtenerItemCab.
    ''' </summary>
    Public Function ObtenerItemsCabPausada(ByVal _valor As Object, ByVal _buscarpor As EnumBuscarPor.OrdenDespacho, ByVal _activo As Boolean) As List(Of FacturaCab)
        Dim _resultado As List(Of FacturaCab)
        Dim _lector As IDataReader = Nothing
        Dim _accesoDatos As New AccesoDatos
        Dim _listacatalogo As New List(Of FacturaCab)

        Try

            ' This overload adds no @ICAJA, so the query carries no register filter. A _buscarpor
            ' outside the seven listed cases, such as ConsultaNotaEntrega, adds none of the search
            ' parameters, and only @BACTIVO is sent.
            Select Case _buscarpor
                ' In every case exactly one of the search parameters carries _valor and the rest
                ' are DBNull.
                Case EnumBuscarPor.OrdenDespacho.Numero
                    _accesoDatos.AgregarParametro("@IORDENDESPACHO", _valor, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@ICODCLI", DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@ICAJABITACORA", DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@IESTATUS", EnumEstatus.EstadoOrdenDespacho.EnProceso, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@BPRESUPUESTO", 0, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@VOBSERVACION", DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@VDESCRIPCION", DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@VREFERENCIA", DBNull.Value, ParameterDirection.Input)

                Case EnumBuscarPor.OrdenDespacho.CodigoCliente

                    _accesoDatos.AgregarParametro("@IORDENDESPACHO", DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@ICODCLI", _valor, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@ICAJABITACORA", DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@IESTATUS", EnumEstatus.EstadoOrdenDespacho.EnProceso, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@BPRESUPUESTO", 0, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@VOBSERVACION", DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@VDESCRIPCION", DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@VREFERENCIA", DBNull.Value, ParameterDirection.Input)


                Case EnumBuscarPor.OrdenDespacho.Estatus

                    _accesoDatos.AgregarParametro("@IORDENDESPACHO", DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@ICODCLI", DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@ICAJABITACORA", DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@IESTATUS", _valor, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@BPRESUPUESTO", 0, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@VOBSERVACION", DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@VDESCRIPCION", DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@VREFERENCIA", DBNull.Value, ParameterDirection.Input)

                Case EnumBuscarPor.OrdenDespacho.NumeroApertura

                    _accesoDatos.AgregarParametro("@IORDENDESPACHO", DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@ICODCLI", DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@ICAJABITACORA", _valor, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@IESTATUS", EnumEstatus.EstadoOrdenDespacho.EnProceso, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@BPRESUPUESTO", 0, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@VOBSERVACION", DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@VDESCRIPCION", DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@VREFERENCIA", DBNull.Value, ParameterDirection.Input)
                Case EnumBuscarPor.OrdenDespacho.Observacion

                    _accesoDatos.AgregarParametro("@IORDENDESPACHO", DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@ICODCLI", DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@ICAJABITACORA", DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@IESTATUS", EnumEstatus.EstadoOrdenDespacho.EnProceso, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@BPRESUPUESTO", 0, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@VOBSERVACION", _valor, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@VDESCRIPCION", DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@VREFERENCIA", DBNull.Value, ParameterDirection.Input)

                ' RIF puts _valor in @VREFERENCIA, the same column that is read back into
                ' Cliente.Rif below.
                Case EnumBuscarPor.OrdenDespacho.RIF

                    _accesoDatos.AgregarParametro("@IORDENDESPACHO", DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@ICODCLI", DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@ICAJABITACORA", DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@IESTATUS", EnumEstatus.EstadoOrdenDespacho.EnProceso, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@BPRESUPUESTO", 0, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@VOBSERVACION", DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@VDESCRIPCION", DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@VREFERENCIA", _valor, ParameterDirection.Input)



                ' Nombre puts _valor in @VDESCRIPCION, the column that is read back into
                ' Cliente.Nombre.
                Case EnumBuscarPor.OrdenDespacho.Nombre
                    _accesoDatos.AgregarParametro("@IORDENDESPACHO", DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@ICODCLI", DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@ICAJABITACORA", DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@IESTATUS", EnumEstatus.EstadoOrdenDespacho.EnProceso, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@BPRESUPUESTO", 0, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@VOBSERVACION", DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@VREFERENCIA", DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@VDESCRIPCION", _valor, ParameterDirection.Input)

            End Select

            _accesoDatos.AgregarParametro("@BACTIVO", _activo, ParameterDirection.Input)

            _lector = _accesoDatos.EjecutarProcedimiento("USP_CONORDENDESPACHOCAB")


            While _lector.Read
                ' The New on the declaration is replaced at once by the next line, so each row
                ' ends with one fresh FacturaCab and its own Cliente.
                Dim _orden As New FacturaCab
                _orden = New FacturaCab
                _orden.Cliente = New EntidadNegocio.FMS.Cliente
                ' ICODCLI must be non-null in every row, or the whole list fails rather than
                ' skipping that order.
                _orden.Cliente.Codigo = _lector.GetInt32(_lector.GetOrdinal("ICODCLI"))
                ' Each row also fills Cliente.Rif from VREFERENCIA and Cliente.Nombre from
                ' VDESCRIPCION, so both columns must be non-null.
                _orden.Cliente.Rif = _lector.GetString(_lector.GetOrdinal("VREFERENCIA"))
                _orden.Cliente.Nombre = _lector.GetString(_lector.GetOrdinal("VDESCRIPCION"))
                _orden.Observacion = _lector.GetString(_lector.GetOrdinal("VOBSERVACION"))
                ' Every match becomes an entry, unlike ObtenerItemCab, which keeps only the first
                ' row. EstadoOrdenDespacho and the tax figures are not read here.
                _orden.NumeroOrdendespacho = _lector.GetInt32(_lector.GetOrdinal("IORDENDESPACHO"))

                _listacatalogo.Add(_orden)
                _orden = Nothing

            End While

            _resultado = _listacatalogo

        Catch ex As Exception
            Dim objError As New Excepcion(Me.ToString + ".ObtenerItemsCabPausada")
            objError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerItemsCabPausada" + ex.Message)
        Finally
        End Try

        Return _resultado
    End Function

    ''' <summary>
    ''' Same search limited to one register and one cash-register opening. _cajabitacora filters
    ''' every case except NumeroApertura, where _valor takes its place as the opening.
    ''' </summary>
    Public Function ObtenerItemsCabPausada(ByVal _cajabitacora As Integer, ByVal _valor As Object, ByVal _buscarpor As EnumBuscarPor.OrdenDespacho, ByVal _activo As Boolean, ByVal _idCaja as Integer) As List(Of FacturaCab)
        Dim _resultado As List(Of FacturaCab)
        Dim _lector As IDataReader = Nothing
        Dim _accesoDatos As New AccesoDatos
        Dim _listacatalogo As New List(Of FacturaCab)

        Try

            ' Example: _cajabitacora 7, _valor 120, Numero and _idCaja 2 send @IORDENDESPACHO 120,
            ' @ICAJABITACORA 7, @ICAJA 2, @IESTATUS EnProceso and @BPRESUPUESTO 0. Client,
            ' observation, name and reference go as DBNull.
            Select Case _buscarpor
                Case EnumBuscarPor.OrdenDespacho.Numero
                    _accesoDatos.AgregarParametro("@IORDENDESPACHO", _valor, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@ICODCLI", DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@ICAJABITACORA", _cajabitacora, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@IESTATUS", EnumEstatus.EstadoOrdenDespacho.EnProceso, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@BPRESUPUESTO", 0, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@VOBSERVACION", DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@VDESCRIPCION", DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@VREFERENCIA", DBNull.Value, ParameterDirection.Input)
                    ' @ICAJA is added inside each case, so a _buscarpor outside the listed cases
                    ' sends no register filter.
                    _accesoDatos.AgregarParametro("@ICAJA", _idCaja, ParameterDirection.Input)

                Case EnumBuscarPor.OrdenDespacho.CodigoCliente

                    _accesoDatos.AgregarParametro("@IORDENDESPACHO", DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@ICODCLI", _valor, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@ICAJABITACORA", _cajabitacora, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@IESTATUS", EnumEstatus.EstadoOrdenDespacho.EnProceso, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@BPRESUPUESTO", 0, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@VOBSERVACION", DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@VDESCRIPCION", DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@VREFERENCIA", DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@ICAJA", _idCaja, ParameterDirection.Input)

                Case EnumBuscarPor.OrdenDespacho.Estatus

                    _accesoDatos.AgregarParametro("@IORDENDESPACHO", DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@ICODCLI", DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@ICAJABITACORA", _cajabitacora, ParameterDirection.Input)
                    ' In a status search _valor replaces EnProceso, while the opening from
                    ' _cajabitacora and the register from _idCaja still apply.
                    _accesoDatos.AgregarParametro("@IESTATUS", _valor, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@BPRESUPUESTO", 0, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@VOBSERVACION", DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@VDESCRIPCION", DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@VREFERENCIA", DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@ICAJA", _idCaja, ParameterDirection.Input)

                Case EnumBuscarPor.OrdenDespacho.NumeroApertura

                    _accesoDatos.AgregarParametro("@IORDENDESPACHO", DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@ICODCLI", DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@ICAJABITACORA", _valor, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@IESTATUS", EnumEstatus.EstadoOrdenDespacho.EnProceso, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@BPRESUPUESTO", 0, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@VOBSERVACION", DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@VDESCRIPCION", DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@VREFERENCIA", DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@ICAJA", _idCaja, ParameterDirection.Input)
                Case EnumBuscarPor.OrdenDespacho.Observacion

                    _accesoDatos.AgregarParametro("@IORDENDESPACHO", DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@ICODCLI", DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@ICAJABITACORA", _cajabitacora, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@IESTATUS", EnumEstatus.EstadoOrdenDespacho.EnProceso, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@BPRESUPUESTO", 0, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@VOBSERVACION", _valor, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@VDESCRIPCION", DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@VREFERENCIA", DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@ICAJA", _idCaja, ParameterDirection.Input)
                Case EnumBuscarPor.OrdenDespacho.RIF

                    _accesoDatos.AgregarParametro("@IORDENDESPACHO", DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@ICODCLI", DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@ICAJABITACORA", _cajabitacora, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@IESTATUS", EnumEstatus.EstadoOrdenDespacho.EnProceso, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@BPRESUPUESTO", 0, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@VOBSERVACION", DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@VDESCRIPCION", DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@VREFERENCIA", _valor, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@ICAJA", _idCaja, ParameterDirection.Input)


                Case EnumBuscarPor.OrdenDespacho.Nombre
                    _accesoDatos.AgregarParametro("@IORDENDESPACHO", DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@ICODCLI", DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@ICAJABITACORA", _cajabitacora, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@IESTATUS", EnumEstatus.EstadoOrdenDespacho.EnProceso, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@BPRESUPUESTO", 0, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@VOBSERVACION", DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@VREFERENCIA", DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@VDESCRIPCION", _valor, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@ICAJA", _idCaja, ParameterDirection.Input)

            End Select

            _accesoDatos.AgregarParametro("@BACTIVO", _activo, ParameterDirection.Input)

            _lector = _accesoDatos.EjecutarProcedimiento("USP_CONORDENDESPACHOCAB")


            ' Rows map to FacturaCab exactly as in the first ObtenerItemsCabPausada overload, so
            ' both return entries with the same fields filled.
            While _lector.Read
                Dim _orden As New FacturaCab
                _orden = New FacturaCab
                _orden.Cliente = New EntidadNegocio.FMS.Cliente
                _orden.Cliente.Codigo = _lector.GetInt32(_lector.GetOrdinal("ICODCLI"))
                _orden.Cliente.Rif = _lector.GetString(_lector.GetOrdinal("VREFERENCIA"))
                _orden.Cliente.Nombre = _lector.GetString(_lector.GetOrdinal("VDESCRIPCION"))
                _orden.Observacion = _lector.GetString(_lector.GetOrdinal("VOBSERVACION"))
                _orden.NumeroOrdendespacho = _lector.GetInt32(_lector.GetOrdinal("IORDENDESPACHO"))

                _listacatalogo.Add(_orden)
                _orden = Nothing

            End While

            _resultado = _listacatalogo

        Catch ex As Exception
            Dim objError As New Excepcion(Me.ToString + ".ObtenerItemsCabPausada")
            objError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerItemsCabPausada" + ex.Message)
        Finally
        End Try

        Return _resultado
    End Function
    
    ''' <summary>
    ''' Delivery catalogue filtered only by register, status and active flag. The order, client,
    ''' opening and text filters are always DBNull, whatever the search criteria.
    ''' </summary>
    Public Function ObtenerCatalogoFacturaDelivery(ByVal _estatus As Integer,ByVal _valor As Object, ByVal _buscarpor As EnumBuscarPor.OrdenDespacho, ByVal _activo As Boolean, ByVal _idCaja as Integer) As List(Of FacturaCab)
        Dim _resultado As List(Of FacturaCab)
        Dim _lector As IDataReader = Nothing
        Dim _accesoDatos As New AccesoDatos
        Dim _listacatalogo As New List(Of FacturaCab)

        Try
            ' Parameters are added as one fixed list with no Select, so the same ten parameters
            ' are sent on every call.
            _accesoDatos.AgregarParametro("@ICAJA", _idCaja, ParameterDirection.Input)
            _accesoDatos.AgregarParametro("@IORDENDESPACHO", DBNull.Value, ParameterDirection.Input)
            _accesoDatos.AgregarParametro("@ICODCLI", DBNull.Value, ParameterDirection.Input)
            _accesoDatos.AgregarParametro("@ICAJABITACORA", DBNull.Value, ParameterDirection.Input)
            ' The status comes from the caller as an Integer, unlike
            ' ObtenerItemsCabFacturaDelivery, which fixes it to DeliveryEntregaPunto itself.
            _accesoDatos.AgregarParametro("@IESTATUS", _estatus, ParameterDirection.Input)
            ' @BPRESUPUESTO is the literal 0, so budgets never appear in this catalogue.
            _accesoDatos.AgregarParametro("@BPRESUPUESTO", 0, ParameterDirection.Input)
            _accesoDatos.AgregarParametro("@VOBSERVACION", DBNull.Value, ParameterDirection.Input)
            _accesoDatos.AgregarParametro("@BACTIVO", _activo, ParameterDirection.Input)
            _accesoDatos.AgregarParametro("@VDESCRIPCION", DBNull.Value, ParameterDirection.Input)
            _accesoDatos.AgregarParametro("@VREFERENCIA", DBNull.Value, ParameterDirection.Input)

            _lector = _accesoDatos.EjecutarProcedimiento("USP_CONORDENDESPACHOCAB")


            While _lector.Read
                Dim _orden As New FacturaCab
                _orden = New FacturaCab
                _orden.Cliente = New EntidadNegocio.FMS.Cliente
                ' Each row fills the same five fields as the paused searches: client code,
                ' reference, name, observation and order number.
                _orden.Cliente.Codigo = _lector.GetInt32(_lector.GetOrdinal("ICODCLI"))
                _orden.Cliente.Rif = _lector.GetString(_lector.GetOrdinal("VREFERENCIA"))
                _orden.Cliente.Nombre = _lector.GetString(_lector.GetOrdinal("VDESCRIPCION"))
                _orden.Observacion = _lector.GetString(_lector.GetOrdinal("VOBSERVACION"))
                _orden.NumeroOrdendespacho = _lector.GetInt32(_lector.GetOrdinal("IORDENDESPACHO"))

                _listacatalogo.Add(_orden)
                _orden = Nothing

            End While

            _resultado = _listacatalogo

        Catch ex As Exception
            ' Errors here are logged and reported under the text ObtenerCatalogoFactuaDelivery, so
            ' search the log for that exact text.
            Dim objError As New Excepcion(Me.ToString + ".ObtenerCatalogoFactuaDelivery")
            objError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerCatalogoFactuaDelivery" + ex.Message)
        Finally
        End Try

        Return _resultado
    End Function
    
    ''' <summary>
    ''' Delivery orders waiting at the point. The status defaults to DeliveryEntregaPunto and is
    ''' replaced by _valor only in a status search. Unlike the paused search, the opening is
    ''' filtered only when searching by NumeroApertura.
    ''' </summary>
    Public Function ObtenerItemsCabFacturaDelivery(ByVal _valor As Object, ByVal _buscarpor As EnumBuscarPor.OrdenDespacho, ByVal _activo As Boolean, ByVal _idCaja as Integer) As List(Of FacturaCab)
        Dim _resultado As List(Of FacturaCab)
        Dim _lector As IDataReader = Nothing
        Dim _accesoDatos As New AccesoDatos
        Dim _listacatalogo As New List(Of FacturaCab)

        Try

            ' Each case adds nine parameters, @ICAJA among them. An unlisted _buscarpor sends only
            ' @BACTIVO, with no register or status filter.
            Select Case _buscarpor
                Case EnumBuscarPor.OrdenDespacho.Numero
                    ' Example: _valor 120, Numero and _idCaja 2 send @IORDENDESPACHO 120,
                    ' @IESTATUS DeliveryEntregaPunto, @ICAJA 2 and @ICAJABITACORA DBNull, so
                    ' orders from any opening on that register match.
                    _accesoDatos.AgregarParametro("@IORDENDESPACHO", _valor, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@ICODCLI", DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@ICAJABITACORA", DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@IESTATUS", EnumEstatus.EstadoOrdenDespacho.DeliveryEntregaPunto, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@BPRESUPUESTO", 0, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@VOBSERVACION", DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@VDESCRIPCION", DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@VREFERENCIA", DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@ICAJA", _idCaja, ParameterDirection.Input)
                Case EnumBuscarPor.OrdenDespacho.CodigoCliente

                    _accesoDatos.AgregarParametro("@IORDENDESPACHO", DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@ICODCLI", _valor, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@ICAJABITACORA", DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@IESTATUS", EnumEstatus.EstadoOrdenDespacho.DeliveryEntregaPunto, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@BPRESUPUESTO", 0, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@VOBSERVACION", DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@VDESCRIPCION", DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@VREFERENCIA", DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@ICAJA", _idCaja, ParameterDirection.Input)


                Case EnumBuscarPor.OrdenDespacho.Estatus

                    _accesoDatos.AgregarParametro("@IORDENDESPACHO", DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@ICODCLI", DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@ICAJABITACORA", DBNull.Value, ParameterDirection.Input)
                    ' This is the only case where the caller's value replaces
                    ' DeliveryEntregaPunto, so the same query can list delivery orders in another
                    ' status.
                    _accesoDatos.AgregarParametro("@IESTATUS", _valor, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@BPRESUPUESTO", 0, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@VOBSERVACION", DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@VDESCRIPCION", DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@VREFERENCIA", DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@ICAJA", _idCaja, ParameterDirection.Input)

                Case EnumBuscarPor.OrdenDespacho.NumeroApertura

                    _accesoDatos.AgregarParametro("@IORDENDESPACHO", DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@ICODCLI", DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@ICAJABITACORA", _valor, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@IESTATUS", EnumEstatus.EstadoOrdenDespacho.DeliveryEntregaPunto, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@BPRESUPUESTO", 0, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@VOBSERVACION", DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@VDESCRIPCION", DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@VREFERENCIA", DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@ICAJA", _idCaja, ParameterDirection.Input)
                Case EnumBuscarPor.OrdenDespacho.Observacion

                    _accesoDatos.AgregarParametro("@IORDENDESPACHO", DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@ICODCLI", DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@ICAJABITACORA", DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@IESTATUS", EnumEstatus.EstadoOrdenDespacho.DeliveryEntregaPunto, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@BPRESUPUESTO", 0, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@VOBSERVACION", _valor, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@VDESCRIPCION", DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@VREFERENCIA", DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@ICAJA", _idCaja, ParameterDirection.Input)
                Case EnumBuscarPor.OrdenDespacho.RIF

                    _accesoDatos.AgregarParametro("@IORDENDESPACHO", DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@ICODCLI", DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@ICAJABITACORA", DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@IESTATUS", EnumEstatus.EstadoOrdenDespacho.DeliveryEntregaPunto, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@BPRESUPUESTO", 0, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@VOBSERVACION", DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@VDESCRIPCION", DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@VREFERENCIA", _valor, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@ICAJA", _idCaja, ParameterDirection.Input)

                Case EnumBuscarPor.OrdenDespacho.Nombre
                    _accesoDatos.AgregarParametro("@IORDENDESPACHO", DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@ICODCLI", DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@ICAJABITACORA", DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@IESTATUS", EnumEstatus.EstadoOrdenDespacho.DeliveryEntregaPunto, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@BPRESUPUESTO", 0, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@VOBSERVACION", DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@VREFERENCIA", DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@VDESCRIPCION", _valor, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@ICAJA", _idCaja, ParameterDirection.Input)

            End Select

            _accesoDatos.AgregarParametro("@BACTIVO", _activo, ParameterDirection.Input)

            _lector = _accesoDatos.EjecutarProcedimiento("USP_CONORDENDESPACHOCAB")


            ' Rows are read into the same five fields as in the paused-order searches.
            While _lector.Read
                Dim _orden As New FacturaCab
                _orden = New FacturaCab
                _orden.Cliente = New EntidadNegocio.FMS.Cliente
                _orden.Cliente.Codigo = _lector.GetInt32(_lector.GetOrdinal("ICODCLI"))
                _orden.Cliente.Rif = _lector.GetString(_lector.GetOrdinal("VREFERENCIA"))
                _orden.Cliente.Nombre = _lector.GetString(_lector.GetOrdinal("VDESCRIPCION"))
                _orden.Observacion = _lector.GetString(_lector.GetOrdinal("VOBSERVACION"))
                _orden.NumeroOrdendespacho = _lector.GetInt32(_lector.GetOrdinal("IORDENDESPACHO"))

                _listacatalogo.Add(_orden)
                _orden = Nothing

            End While

            _resultado = _listacatalogo

        Catch ex As Exception
            Dim objError As New Excepcion(Me.ToString + ".ObtenerItemsCabFacturaDelivery")
            objError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerItemsCabFacturaDelivery" + ex.Message)
        Finally
        End Try

        Return _resultado
    End Function
    Public Function ObtenerItemsCabPresupuesto(ByVal _valor As Object, ByVal _buscarpor As EnumBuscarPor.OrdenDespacho, ByVal _activo As Boolean) As List(Of FacturaCab)
        Dim _resultado As List(Of FacturaCab)
        Dim _lector As IDataReader = Nothing
        Dim _accesoDatos As New AccesoDatos
        Dim _listacatalogo As New List(Of FacturaCab)

        Try

            Select Case _buscarpor
                Case EnumBuscarPor.OrdenDespacho.Numero
                    _accesoDatos.AgregarParametro("@IORDENDESPACHO", _valor, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@ICODCLI", DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@ICAJABITACORA", DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@IESTATUS", EnumEstatus.EstadoOrdenDespacho.EnProceso, ParameterDirection.Input)
                    ' 1 here against 0 in the paused and delivery searches is what separates
                    ' budgets from regular orders in the same procedure.
                    _accesoDatos.AgregarParametro("@BPRESUPUESTO", 1, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@VOBSERVACION", DBNull.Value, ParameterDirection.Input)
                Case EnumBuscarPor.OrdenDespacho.CodigoCliente

                    _accesoDatos.AgregarParametro("@IORDENDESPACHO", DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@ICODCLI", _valor, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@ICAJABITACORA", DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@IESTATUS", EnumEstatus.EstadoOrdenDespacho.EnProceso, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@BPRESUPUESTO", 1, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@VOBSERVACION", DBNull.Value, ParameterDirection.Input)

                Case EnumBuscarPor.OrdenDespacho.Estatus

                    _accesoDatos.AgregarParametro("@IORDENDESPACHO", DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@ICODCLI", DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@ICAJABITACORA", DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@IESTATUS", _valor, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@BPRESUPUESTO", 1, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@VOBSERVACION", DBNull.Value, ParameterDirection.Input)

                Case EnumBuscarPor.OrdenDespacho.NumeroApertura

                    _accesoDatos.AgregarParametro("@IORDENDESPACHO", DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@ICODCLI", DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@ICAJABITACORA", _valor, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@IESTATUS", EnumEstatus.EstadoOrdenDespacho.EnProceso, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@BPRESUPUESTO", 1, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@VOBSERVACION", DBNull.Value, ParameterDirection.Input)
                Case EnumBuscarPor.OrdenDespacho.Observacion

                    _accesoDatos.AgregarParametro("@IORDENDESPACHO", DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@ICODCLI", DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@ICAJABITACORA", DBNull.Value, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@IESTATUS", EnumEstatus.EstadoOrdenDespacho.EnProceso, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@BPRESUPUESTO", 1, ParameterDirection.Input)
                    _accesoDatos.AgregarParametro("@VOBSERVACION", _valor, ParameterDirection.Input)
            End Select

            _accesoDatos.AgregarParametro("@BACTIVO", _activo, ParameterDirection.Input)

            _lector = _accesoDatos.EjecutarProcedimiento("USP_CONORDENDESPACHOCAB")


            While _lector.Read
                Dim _orden As New FacturaCab
                _orden = New FacturaCab
                _orden.Cliente = New EntidadNegocio.FMS.Cliente
                _orden.Cliente.Codigo = _lector.GetInt32(_lector.GetOrdinal("ICODCLI"))
                ' Cliente.Rif is not filled for budgets, because VREFERENCIA is not read here.
                _orden.Cliente.Nombre = _lector.GetString(_lector.GetOrdinal("VDESCRIPCION"))
                _orden.Observacion = _lector.GetString(_lector.GetOrdinal("VOBSERVACION"))
                _orden.NumeroOrdendespacho = _lector.GetInt32(_lector.GetOrdinal("IORDENDESPACHO"))

                _listacatalogo.Add(_orden)
                _orden = Nothing

            End While

            _resultado = _listacatalogo

        Catch ex As Exception
            ' Errors here are logged and reported under ObtenerItemCabPausada rather than this
            ' method's name, so failed budget searches appear under that text.
            Dim objError As New Excepcion(Me.ToString + ".ObtenerItemCabPausada")
            objError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerItemCabPausada" + ex.Message)
        Finally
        End Try

        Return _resultado
    End Function
    ''' <summary>
    ''' Sends the invoice list as XML text and gets back the consolidated order created from it. The
    ''' header is returned with client code 0 and empty name and observation, so callers must set
    ''' those themselves. Its lines are reloaded from the database, active only. When the procedure
    ''' returns no row, the result is Nothing. A Nothing list throws before the procedure runs.
    ''' </summary>
    Public Function ConsolidarFacturas(ByVal _listaFacturas As XElement) As FacturaCab
        Dim _resultado As FacturaCab
        Dim _lector As IDataReader = Nothing
        Dim _accesoDatos As New AccesoDatos
        Dim _orden As FacturaCab = Nothing


        Try
            ' The text sent in @DATOS is the indented output of XElement.ToString. The element
            ' names inside must be the ones USP_INC_ORDENDESPACHOCONSOLIDADAXML reads.
            _accesoDatos.AgregarParametro("@DATOS", _listaFacturas.ToString, ParameterDirection.Input)
            ' Only IORDENDESPACHO from the first row is used. Any other columns or rows the
            ' procedure returns are ignored.
            _lector = _accesoDatos.EjecutarProcedimiento("USP_INC_ORDENDESPACHOCONSOLIDADAXML")

            If _lector.Read Then
                _orden = New FacturaCab
                _orden.Cliente = New EntidadNegocio.FMS.Cliente
                _orden.Cliente.Codigo = 0
                _orden.Cliente.Nombre = String.Empty
                _orden.Observacion = String.Empty
                ' IORDENDESPACHO must be non-null. It is also the key passed to ObtenerItemsDet
                ' just below.
                _orden.NumeroOrdendespacho = _lector.GetInt32(_lector.GetOrdinal("IORDENDESPACHO"))
                ' This empty list is replaced at once by the result of ObtenerItemsDet, so
                ' FacturaDet is never Nothing when a row came back.
                _orden.FacturaDet = New List(Of FacturaDet)
                ' The lines are fetched in a second, separate call after the new order number is
                ' known, so they reflect what the procedure stored rather than the input XML.
                _orden.FacturaDet = ObtenerItemsDet(_orden.NumeroOrdendespacho, True)
            End If

            _resultado = _orden


        Catch ex As Exception
            ' If the nested ObtenerItemsDet call fails, it logs and wraps first, then this Catch
            ' logs and wraps again. The message becomes "ERROR EN: ConsolidarFacturasERROR EN:
            ' ObtenerItemsDet" followed by the original text, and the order number the procedure
            ' returned is not handed to the caller.
            Dim objError As New Excepcion(Me.ToString + ".ConsolidarFacturas")
            objError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ConsolidarFacturas" + ex.Message)
        Finally
        End Try

        Return _resultado
    End Function
    Public Function ConsolidarFacturas(ByVal _listaFacturas As XElement, ByVal NumeroApertura As Integer) As FacturaCab
        Dim _resultado As FacturaCab
        Dim _lector As IDataReader = Nothing
        Dim _accesoDatos As New AccesoDatos
        Dim _orden As FacturaCab = Nothing


        Try
            _accesoDatos.AgregarParametro("@DATOS", _listaFacturas.ToString, ParameterDirection.Input)
            ' NumeroApertura is sent as given. The one-argument overload leaves this parameter out
            ' entirely, so the procedure must accept calls both with and without it.
            _accesoDatos.AgregarParametro("@ICAJABITACORAPARAMETRO", NumeroApertura, ParameterDirection.Input)
            _lector = _accesoDatos.EjecutarProcedimiento("USP_INC_ORDENDESPACHOCONSOLIDADAXML")

            If _lector.Read Then
                _orden = New FacturaCab
                _orden.Cliente = New EntidadNegocio.FMS.Cliente
                _orden.Cliente.Codigo = 0
                _orden.Cliente.Nombre = String.Empty
                _orden.Observacion = String.Empty
                _orden.NumeroOrdendespacho = _lector.GetInt32(_lector.GetOrdinal("IORDENDESPACHO"))
                _orden.FacturaDet = New List(Of FacturaDet)
                ' The lines are reloaded the same way, so a failure while reading them also
                ' surfaces wrapped twice.
                _orden.FacturaDet = ObtenerItemsDet(_orden.NumeroOrdendespacho, True)
            End If

            _resultado = _orden


        Catch ex As Exception
            Dim objError As New Excepcion(Me.ToString + ".ConsolidarFacturas")
            objError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ConsolidarFacturas" + ex.Message)
        Finally
        End Try

        Return _resultado
    End Function


    ''' <summary>
    ''' Loads the catalogue of order statuses, number and name, for use in pickers and filters. Each
    ''' entry is a FacturaCab carrying only those two fields.
    ''' </summary>
    Public Function ObtenerEstatusOrdenDespacho() As List(Of FacturaCab)
        Dim _resultado As List(Of FacturaCab)
        Dim _lector As IDataReader = Nothing
        Dim _accesoDatos As New AccesoDatos
        Dim _listacatalogo As New List(Of FacturaCab)

        Try

            ' No parameters are sent, so the procedure alone decides which statuses appear and in
            ' what order.
            _lector = _accesoDatos.EjecutarProcedimiento("USP_CONORDENESDESPACHOESTATUS")


            While _lector.Read
                Dim _orden As New FacturaCab

                ' The number goes into IdEstatusOrdenDespacho and the name into
                ' EstatusOrdenDespacho, not into the EstadoOrdenDespacho field that ObtenerItemCab
                ' fills.
                _orden.IdEstatusOrdenDespacho = _lector.GetInt32(_lector.GetOrdinal("IESTATUS"))
                _orden.EstatusOrdenDespacho = _lector.GetString(_lector.GetOrdinal("ESTATUS"))

                ' Here the local is not cleared after Add, but each iteration declares a new
                ' FacturaCab, so the entries remain distinct objects.
                _listacatalogo.Add(_orden)
            End While

            _resultado = _listacatalogo

        Catch ex As Exception
            Dim objError As New Excepcion(Me.ToString + ".ObtenerEstatusOrdenDespacho")
            objError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerEstatusOrdenDespacho" + ex.Message)
        Finally
        End Try

        Return _resultado
    End Function
    
    ''' <summary>
    ''' Reports whether the order is flagged for the foreign-currency tax. False covers both "not
    ''' flagged" and "no row returned".
    ''' </summary>
    Public Function VerificarMarcaIGTF(ByVal _orden As Integer) As Boolean
        Dim _resultado As Boolean
        Dim _lector As IDataReader = Nothing
        Dim _accesoDatos As New AccesoDatos
        Dim _valor As Boolean = False

        Try
            ' _orden here is an Integer order number, not a FacturaCab.
            _accesoDatos.AgregarParametro("@IORDENDESPACHO", _orden, ParameterDirection.Input)
            _lector = _accesoDatos.EjecutarProcedimiento("USP_VERIFICARMARCAIGTF")

            If _lector.Read Then
                ' CBool accepts a bit, integer or boolean text column. A DBNull in VALOR makes it
                ' throw InvalidCastException, which surfaces as the ApplicationException below.
                ' When the procedure returns no row, the result stays False.
                _valor = CBool(_lector.GetValue(_lector.GetOrdinal("VALOR")))
            End If
            _resultado = _valor

        Catch ex As Exception
            Dim objError As New Excepcion(Me.ToString + ".VerificarMarcaIGTF")
            objError.RegistrarExcepcion(ex)
            ' Unlike the other methods, the thrown message carries no text from the original
            ' exception. Only RegistrarExcepcion receives it.
            Throw New ApplicationException("ERROR EN: VerificarMarcaIGTF")
        Finally
            ' The Finally block runs on success and also after the Catch has thrown. Here the
            ' reader and AccesoDatos are closed and disposed explicitly, which the other methods
            ' leave undone.
            If _lector IsNot Nothing Then
                ' Close runs before Dispose. The Nothing test covers a failure that happened
                ' before EjecutarProcedimiento returned a reader.
                _lector.Close()
                _lector.Dispose()
            End If
            ' _accesoDatos is created at its declaration, outside the Try, so it is never Nothing
            ' here and is disposed on every path.
            _accesoDatos.Dispose()
        End Try

        ' Reached only when the Try completed, because the Catch always throws. The value is True
        ' only when VALOR converted to True.
        Return _resultado

    End Function

#End Region

End Class
