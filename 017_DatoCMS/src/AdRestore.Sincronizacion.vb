' Each public method sends one record of a single kind (supplier, product, inventory line,
' invoice, customer return, purchase order, purchase or configuration entry) to a stored procedure
' with a matching name, and reports whether that procedure answered with a row. Every method
' repeats the same steps: read the connection string from AccesoDatos, open its own connection,
' bind every argument by parameter name, run the procedure, test for a first row, then close. No
' state is shared between calls, so the caller decides the order and pace of the records. The
' invoice, return, purchase order, purchase and configuration methods also send an XElement as
' text in @XML. Any failure is recorded through Excepcion and then surfaces to the caller as an
' ApplicationException.
Imports Dato.Conexion
Imports Utilidad.Excepcion
Imports System.Data.SqlClient
Imports EntidadNegocio.MMS
Imports EntidadNegocio.CMS
Imports EntidadNegocio.General
Imports System.Xml.Linq
Imports EntidadNegocio.RALBETO

Partial Public Class AdRestore
#Region "Sincronizacion"
    ''' <summary>
    ''' Writes one supplier record through USP_SINC_PROVEEDOR. Returns True only when the
    ''' procedure yields at least one row. If the procedure runs but returns no row, the result
    ''' is False, not an error. Any exception is logged with the sync date, id and reference,
    ''' then rethrown to the caller.
    ''' </summary>
    Public Function SincronizarProveedor(
            ByVal _id As Integer,
            ByVal _vReferencia As String,
            ByVal _vDescripcion As String,
            ByVal _nSaldo As Decimal,
            ByVal _iLocalidad As Integer,
            ByVal _vDireccion As String,
            ByVal _bSys As Boolean,
            ByVal _tContribuyente As Integer,
            ByVal _dUltSin As Date,
            ByVal _bActivo As Boolean) As Boolean
        Dim _Return As Boolean = False
        ' The connection string is read on every call and a new connection is opened for each
        ' record. Pooling reuses the physical connection, but each call is a separate round
        ' trip, and no transaction spans more than one call.
        Dim sqlCon As String = New AccesoDatos().CadenaConexion
        Try
            Using cn As New SqlConnection(sqlCon)
                ' Opening inside the Try means a bad connection string or an unreachable server is
                ' logged and wrapped the same way as an error raised by the procedure itself.
                cn.Open()
                Dim cmd As New SqlCommand("USP_SINC_PROVEEDOR", cn)
                cmd.CommandType = CommandType.StoredProcedure
                ' A stored-procedure command binds parameters by name, so their order here is
                ' free, but each name must match the procedure exactly. A string argument that
                ' is Nothing is treated as not supplied rather than as NULL. That works only
                ' if the procedure gives the parameter a default.
                cmd.Parameters.AddWithValue("@IPROVEEDOR", _id)
                cmd.Parameters.AddWithValue("@VREFERENCIA", _vReferencia)
                cmd.Parameters.AddWithValue("@VDESCRIPCION", _vDescripcion)
                cmd.Parameters.AddWithValue("@NSALDO", _nSaldo)
                cmd.Parameters.AddWithValue("@ILOCALIDAD", _iLocalidad)
                cmd.Parameters.AddWithValue("@VDIRECCION", _vDireccion)
                cmd.Parameters.AddWithValue("@BSYS", _bSys)
                ' A -1 here is sent as SQL NULL, so -1 is reserved to mean "no taxpayer type";
                ' every other value, 0 included, is sent as given. IIf evaluates both branches
                ' and returns Object, so the parameter type is inferred from whichever value
                ' comes back.
                cmd.Parameters.AddWithValue("@TCONTRIBUYENTE", IIf(_tContribuyente = "-1", DBNull.Value, _tContribuyente))
                ' AddWithValue infers SQL datetime from a Date, and that type starts at 1753. A
                ' default Date (01/01/0001) therefore fails when the command executes, and that
                ' failure goes through the Catch below.
                cmd.Parameters.AddWithValue("@DULTSIN", _dUltSin)
                cmd.Parameters.AddWithValue("@BACTIVO", _bActivo)
                ' Only the presence of a first row is tested and its columns are never read,
                ' so the procedure may select anything as long as it selects something on
                ' success.
                Using dr As SqlDataReader = cmd.ExecuteReader
                    If dr.Read Then
                        _Return = True
                    End If
                End Using
                cmd.Dispose()
                cn.Close()
                ' Returning inside Using still disposes the connection. The explicit Dispose
                ' and Close above only release the command and connection before the return.
                Return _Return
            End Using
        Catch ex As Exception
            ' The & operator turns a Nothing reference into empty text, so the log message still
            ' builds when _vReferencia is Nothing. _dUltSin.ToString follows the current culture,
            ' so the date format in the log depends on the machine.
            Dim _Excepcion As New Excepcion(Me.ToString & ".SincronizarProveedor --> USP_SINC_PROVEEDOR " & _dUltSin.ToString & "," & _id.ToString & "," & _vReferencia)
            _Excepcion.RegistrarExcepcion(ex)
            ' The new exception carries only the message text, appended with no separator and
            ' with no inner exception. The stack trace and SQL error details survive only in
            ' the record written by RegistrarExcepcion.
            Throw New ApplicationException("ERROR EN: SincronizarProveedor" & ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Writes one product record through USP_SINC_PRODUCTO using the same open, bind and read
    ''' steps. It returns True only when the procedure yields a row and False on an empty result,
    ''' and it logs and rethrows any exception. Unlike the supplier method, every integer here goes
    ''' to the procedure as given, -1 included, so none of these fields can be sent as NULL.
    ''' </summary>
    Public Function SincronizarProductos(
            ByVal _id As Integer,
            ByVal _iFabricante As Integer,
            ByVal _vReferencia As String,
            ByVal _vDescripcion As String,
            ByVal _vCodBarra As String,
            ByVal _iSubClase As Integer,
            ByVal _iTipo As Integer,
            ByVal _iPresentacion As Integer,
            ByVal _iPrincActivo As Integer,
            ByVal _iTransito As Integer,
            ByVal _iAlicuota As Integer,
            ByVal _iStockMin As Integer,
            ByVal _iStockMax As Integer,
            ByVal _tFalla As Integer,
            ByVal _tReposicion As Integer,
            ByVal _iUnidManejo As Integer,
            ByVal _bDetallado As Boolean,
            ByVal _tTipDet As Integer,
            ByVal _dUltSin As Date,
            ByVal _bActivo As Boolean) As Boolean
        Dim _Return As Boolean = False
        Dim sqlCon As String = New AccesoDatos().CadenaConexion
        Try
            Using cn As New SqlConnection(sqlCon)
                cn.Open()
                Dim cmd As New SqlCommand("USP_SINC_PRODUCTO", cn)
                cmd.CommandType = CommandType.StoredProcedure
                ' The product id goes to @IPRODUCTO. The inventory method sends its product
                ' argument to a parameter of the same name, which is how an inventory line points
                ' back to a product written here.
                cmd.Parameters.AddWithValue("@IPRODUCTO", _id)
                cmd.Parameters.AddWithValue("@IFABRICANTE", _iFabricante)
                cmd.Parameters.AddWithValue("@VREFERENCIA", _vReferencia)
                cmd.Parameters.AddWithValue("@VDESCRIPCION", _vDescripcion)
                cmd.Parameters.AddWithValue("@VCODBARRA", _vCodBarra)
                cmd.Parameters.AddWithValue("@ISUBCLASE", _iSubClase)
                cmd.Parameters.AddWithValue("@ITIPO", _iTipo)
                cmd.Parameters.AddWithValue("@IPRESENTACION", _iPresentacion)
                cmd.Parameters.AddWithValue("@IPRINCIPIOACTIVO", _iPrincActivo)
                cmd.Parameters.AddWithValue("@ITRANSITO", _iTransito)
                cmd.Parameters.AddWithValue("@IALICUOTA", _iAlicuota)
                cmd.Parameters.AddWithValue("@ISTOCKMIN", _iStockMin)
                ' Minimum and maximum stock are sent separately and never compared here. A call
                ' with 10 as the minimum and 5 as the maximum reaches the procedure unchanged.
                cmd.Parameters.AddWithValue("@ISTOCKMAX", _iStockMax)
                cmd.Parameters.AddWithValue("@TFALLA", _tFalla)
                cmd.Parameters.AddWithValue("@TREPOSICION", _tReposicion)
                cmd.Parameters.AddWithValue("@IUNIDADMANEJO", _iUnidManejo)
                ' The detailed flag and the detail type are always bound together, so a detail
                ' type still goes out when _bDetallado is False.
                cmd.Parameters.AddWithValue("@BDETALLADO", _bDetallado)
                cmd.Parameters.AddWithValue("@TTIPODETALLADO", _tTipDet)
                cmd.Parameters.AddWithValue("@DULTSIN", _dUltSin)
                cmd.Parameters.AddWithValue("@BACTIVO", _bActivo)
                ' As in the supplier method, only the existence of a first row matters. An empty
                ' result turns into False with no exception.
                Using dr As SqlDataReader = cmd.ExecuteReader
                    If dr.Read Then
                        _Return = True
                    End If
                End Using
                cmd.Dispose()
                cn.Close()
                Return _Return
            End Using
        Catch ex As Exception
            Dim _Excepcion As New Excepcion(Me.ToString & ".SincronizarProductos --> USP_SINC_CLIENTE" & _dUltSin.ToString & "," & _id.ToString & "," & _vReferencia)
            _Excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: SincronizarProductos" & ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Mind the argument order: the inventory id is the fifth argument, after the price, while
    ''' the other methods take their id first. A positional call must follow this exact order.
    ''' The reserved quantity is sent separately from the quantity, and neither is checked here.
    ''' </summary>
    Public Function SincronizarInventario(_iUbicacion As Integer, _iProducto As Integer, _iLote As Integer, _nPrecio As Decimal, _id As Integer, _iCantidad As Integer, _iReservado As Integer, _bTroquelado As Boolean, _dUltSin As Date, _bActivo As Boolean) As Boolean
        ' _Return starts as False, and only a returned row changes it. A procedure that finishes
        ' without selecting anything leaves the caller with False.
        Dim _Return As Boolean = False
        Dim sqlCon As String = New AccesoDatos().CadenaConexion
        Try
            Using cn As New SqlConnection(sqlCon)
                cn.Open()
                Dim cmd As New SqlCommand("USP_SINC_INVENTARIO", cn)
                cmd.CommandType = CommandType.StoredProcedure
                ' Location, product, lot and price are bound before the inventory id to mirror the
                ' argument order. With binding by name, that order has no effect on which value
                ' reaches which parameter.
                cmd.Parameters.AddWithValue("@IUBICACION", _iUbicacion)
                cmd.Parameters.AddWithValue("@IPRODUCTO", _iProducto)
                cmd.Parameters.AddWithValue("@ILOTE", _iLote)
                cmd.Parameters.AddWithValue("@NPRECIO", _nPrecio)
                cmd.Parameters.AddWithValue("@IINVENTARIO", _id)
                cmd.Parameters.AddWithValue("@ICANTIDAD", _iCantidad)
                cmd.Parameters.AddWithValue("@IRESERVADO", _iReservado)
                ' The troquelado flag is a plain Boolean and is sent as a SQL bit, so it can never
                ' arrive as NULL.
                cmd.Parameters.AddWithValue("@BTROQUELADO", _bTroquelado)
                cmd.Parameters.AddWithValue("@DULTSIN", _dUltSin)
                cmd.Parameters.AddWithValue("@BACTIVO", _bActivo)
                Using dr As SqlDataReader = cmd.ExecuteReader
                    If dr.Read Then
                        _Return = True
                    End If
                End Using
                cmd.Dispose()
                cn.Close()
                Return _Return
            End Using
        Catch ex As Exception
            ' The log line carries only the sync date and id, since this record has no
            ' reference text.
            Dim _Excepcion As New Excepcion(Me.ToString & ".SincronizarInventario --> USP_SINC_INVENTARIO " & _dUltSin.ToString & "," & _id.ToString)
            _Excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: SincronizarInventario" & ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Writes one invoice header and its XML payload through USP_SINC_FACTURA. The four amounts are
    ''' separate decimals and are never reconciled here, so a total of 100 with 80 taxed, 10 exempt
    ''' and 12 tax is sent exactly as given. Any exception, a Nothing _xml included, is logged and
    ''' rethrown as ApplicationException.
    ''' </summary>
    Public Function SincronizarFactura(ByVal _id As Integer,
            ByVal _vRefeFiscal As String,
            ByVal _iFatCli As Integer,
            ByVal _iOrdeDesp As Integer,
            ByVal _iCodCli As Integer,
            ByVal _vReferencia As String,
            ByVal _vDescripcion As String,
            ByVal _iLocalidad As Integer,
            ByVal _vDireccion As String,
            ByVal _dFecha As Date,
            ByVal _nMontoTotal As Decimal,
            ByVal _nMontoGravado As Decimal,
            ByVal _nMontoExento As Decimal,
            ByVal _nMontoAlicuota As Decimal,
            ByVal _iCajaBitacora As Integer,
            ByVal _bActivo As Boolean,
            ByVal _dUltSin As Date,
            ByVal _xml As XElement) As Boolean
        Dim _Return As Boolean = False
        Dim sqlCon As String = New AccesoDatos().CadenaConexion
        Try
            Using cn As New SqlConnection(sqlCon)
                cn.Open()
                Dim cmd As New SqlCommand("USP_SINC_FACTURA", cn)
                cmd.CommandType = CommandType.StoredProcedure
                cmd.Parameters.AddWithValue("@IFACTURA", _id)
                ' The argument _vRefeFiscal is bound to @VSERIEFISCAL. To trace this value into
                ' the procedure, search by the parameter name, not the argument name.
                cmd.Parameters.AddWithValue("@VSERIEFISCAL", _vRefeFiscal)
                cmd.Parameters.AddWithValue("@IFACTURACLI", _iFatCli)
                cmd.Parameters.AddWithValue("@IORDENDESPACHO", _iOrdeDesp)
                cmd.Parameters.AddWithValue("@ICODCLI", _iCodCli)
                cmd.Parameters.AddWithValue("@VREFERENCIA", _vReferencia)
                cmd.Parameters.AddWithValue("@VDESCRIPCION", _vDescripcion)
                cmd.Parameters.AddWithValue("@ILOCALIDAD", _iLocalidad)
                cmd.Parameters.AddWithValue("@VDIRECCION", _vDireccion)
                ' _dFecha holds the document date and _dUltSin holds the sync date. Both are bound
                ' as datetime, and each must fall inside the SQL datetime range or the execute
                ' fails.
                cmd.Parameters.AddWithValue("@DFECHA", _dFecha)
                cmd.Parameters.AddWithValue("@NMONTOTOTAL", _nMontoTotal)
                cmd.Parameters.AddWithValue("@NMONTOGRAVADO", _nMontoGravado)
                cmd.Parameters.AddWithValue("@NMONTOEXENTO", _nMontoExento)
                cmd.Parameters.AddWithValue("@NMONTOALICUOTA", _nMontoAlicuota)
                cmd.Parameters.AddWithValue("@ICAJABITACORA", _iCajaBitacora)
                ' This method binds @BACTIVO before @DULTSIN, the reverse of the supplier method.
                ' With binding by name the swap changes nothing.
                cmd.Parameters.AddWithValue("@BACTIVO", _bActivo)
                cmd.Parameters.AddWithValue("@DULTSIN", _dUltSin)
                ' The XElement is sent as its text form in a single parameter. If the element
                ' is Nothing, the call throws before the procedure runs, and that failure is
                ' logged and wrapped like any other.
                cmd.Parameters.AddWithValue("@XML", _xml.ToString)
                ' If the procedure raises an error, ExecuteReader throws before any row is tested,
                ' so the result is an exception rather than False.
                Using dr As SqlDataReader = cmd.ExecuteReader
                    If dr.Read Then
                        _Return = True
                    End If
                End Using
                cmd.Dispose()
                cn.Close()
                Return _Return
            End Using
        Catch ex As Exception
            ' The sync date, id and reference are joined with commas, so a reference that
            ' contains a comma makes the logged fields ambiguous.
            Dim _Excepcion As New Excepcion(Me.ToString & ".SincronizarFactura --> USP_SINC_FACTURA " & _dUltSin.ToString & "," & _id.ToString & "," & _vReferencia)
            _Excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: SincronizarFactura" & ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Writes one customer return through USP_SINC_DEVOLUCION. _iFactura carries an invoice id,
    ''' which is passed without checking that the invoice exists. Like the invoice method, it sends
    ''' four unreconciled amounts and calls ToString on _xml, so _xml must not be Nothing.
    ''' </summary>
    Public Function SincronizarDevolucion(ByVal _id As Integer,
            ByVal _iDevoCli As Integer,
            ByVal _iFactura As Integer,
            ByVal _iCodCli As Integer,
            ByVal _vReferencia As String,
            ByVal _vDescripcion As String,
            ByVal _iLocalidad As Integer,
            ByVal _vDireccion As String,
            ByVal _dFecha As Date,
            ByVal _nMontoTotal As Decimal,
            ByVal _nMontoGravado As Decimal,
            ByVal _nMontoExento As Decimal,
            ByVal _nMontoAlicuota As Decimal,
            ByVal _iCajaBitacora As Integer,
            ByVal _vObservacion As String,
            ByVal _bActivo As Boolean,
            ByVal _dUltSin As Date,
            ByVal _xml As XElement) As Boolean
        Dim _Return As Boolean = False
        Dim sqlCon As String = New AccesoDatos().CadenaConexion
        Try
            Using cn As New SqlConnection(sqlCon)
                cn.Open()
                Dim cmd As New SqlCommand("USP_SINC_DEVOLUCION", cn)
                cmd.CommandType = CommandType.StoredProcedure
                cmd.Parameters.AddWithValue("@IDEVOLUCION", _id)
                cmd.Parameters.AddWithValue("@IDEVOLUCIONCLI", _iDevoCli)
                ' The invoice id goes to @IFACTURA. Any link to a record sent by
                ' SincronizarFactura depends entirely on the procedure.
                cmd.Parameters.AddWithValue("@IFACTURA", _iFactura)
                cmd.Parameters.AddWithValue("@ICODCLI", _iCodCli)
                cmd.Parameters.AddWithValue("@VREFERENCIA", _vReferencia)
                cmd.Parameters.AddWithValue("@VDESCRIPCION", _vDescripcion)
                cmd.Parameters.AddWithValue("@ILOCALIDAD", _iLocalidad)
                cmd.Parameters.AddWithValue("@VDIRECCION", _vDireccion)
                cmd.Parameters.AddWithValue("@DFECHA", _dFecha)
                cmd.Parameters.AddWithValue("@NMONTOTOTAL", _nMontoTotal)
                cmd.Parameters.AddWithValue("@NMONTOGRAVADO", _nMontoGravado)
                cmd.Parameters.AddWithValue("@NMONTOEXENTO", _nMontoExento)
                cmd.Parameters.AddWithValue("@NMONTOALICUOTA", _nMontoAlicuota)
                cmd.Parameters.AddWithValue("@ICAJABITACORA", _iCajaBitacora)
                ' The observation text is the only free-text field that this record adds over the
                ' invoice fields. Its length is inferred from the value, so the procedure's column
                ' size sets the real limit.
                cmd.Parameters.AddWithValue("@VOBSERVACION", _vObservacion)
                cmd.Parameters.AddWithValue("@BACTIVO", _bActivo)
                cmd.Parameters.AddWithValue("@DULTSIN", _dUltSin)
                cmd.Parameters.AddWithValue("@XML", _xml.ToString)
                Using dr As SqlDataReader = cmd.ExecuteReader
                    If dr.Read Then
                        _Return = True
                    End If
                End Using
                cmd.Dispose()
                cn.Close()
                Return _Return
            End Using
        Catch ex As Exception
            ' The log line names USP_SINC_DEVOLUCION along with the sync date, id and reference,
            ' the same fields that the invoice method logs.
            Dim _Excepcion As New Excepcion(Me.ToString & ".SincronizarDevolucion --> USP_SINC_DEVOLUCION " & _dUltSin.ToString & "," & _id.ToString & "," & _vReferencia)
            _Excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: SincronizarDevolucion" & ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Writes one purchase order through USP_SINC_ORDENCOMPRA. _tEstatus is passed as an
    ''' integer with no range check here, and _xml must not be Nothing.
    ''' </summary>
    Public Function SincronizarOrdenCompra(_id As Integer, _iProveedor As Integer, _iEntidad As Integer, _tEstatus As Integer, _nMonto As Decimal, _dFecha As Date, _bActivo As Boolean, _dUltSin As Date, _xml As XElement) As Boolean
        Dim _Return As Boolean = False
        Dim sqlCon As String = New AccesoDatos().CadenaConexion
        Try
            Using cn As New SqlConnection(sqlCon)
                cn.Open()
                Dim cmd As New SqlCommand("USP_SINC_ORDENCOMPRA", cn)
                cmd.CommandType = CommandType.StoredProcedure
                cmd.Parameters.AddWithValue("@IORDENCOMPRA", _id)
                cmd.Parameters.AddWithValue("@IPROVEEDOR", _iProveedor)
                cmd.Parameters.AddWithValue("@IENTIDAD", _iEntidad)
                cmd.Parameters.AddWithValue("@TESTATUS", _tEstatus)
                ' A purchase order carries one amount, with no taxed, exempt or tax breakdown,
                ' unlike SincronizarCompra.
                cmd.Parameters.AddWithValue("@NMONTO", _nMonto)
                cmd.Parameters.AddWithValue("@DFECHA", _dFecha)
                cmd.Parameters.AddWithValue("@BACTIVO", _bActivo)
                cmd.Parameters.AddWithValue("@DULTSIN", _dUltSin)
                ' ToString emits the element with indented formatting, so the procedure receives
                ' whitespace between the nodes.
                cmd.Parameters.AddWithValue("@XML", _xml.ToString)
                Using dr As SqlDataReader = cmd.ExecuteReader
                    If dr.Read Then
                        _Return = True
                    End If
                End Using
                cmd.Dispose()
                cn.Close()
                Return _Return
            End Using
        Catch ex As Exception
            ' There is no reference argument here, so the log line carries only the sync date and
            ' the id.
            Dim _Excepcion As New Excepcion(Me.ToString & ".SincronizarOrdenCompra --> USP_SINC_ORDENCOMPRA " & _dUltSin.ToString & "," & _id.ToString)
            _Excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: SincronizarOrdenCompra" & ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Writes one purchase through USP_SINC_COMPRA. It sends the invoice number and the control
    ''' number as integers, the purchase status as a plain integer, and four amounts that are not
    ''' reconciled. The XML payload is required because _xml.ToString is called on it.
    ''' </summary>
    Public Function SincronizarCompra(_id As Integer, _iFactura As Integer, _iControl As Integer, _iProveedor As Integer, _iEntidad As Integer, _tEstatus As Integer, _nMontoTotal As Decimal, _nMontoGravado As Decimal, _nMontoExento As Decimal, _nMontoAlicuota As Decimal, _dFechaFac As Date, _dFechaIng As Date, _bActivo As Boolean, _dUltSin As Date, _xml As XElement) As Boolean
        Dim _Return As Boolean = False
        Dim sqlCon As String = New AccesoDatos().CadenaConexion
        Try
            Using cn As New SqlConnection(sqlCon)
                cn.Open()
                Dim cmd As New SqlCommand("USP_SINC_COMPRA", cn)
                cmd.CommandType = CommandType.StoredProcedure
                cmd.Parameters.AddWithValue("@ICOMPRA", _id)
                ' @IFACTURA here is the supplier's invoice number for the purchase, bound from
                ' _iFactura as an integer. Any leading zeros the printed number may have cannot
                ' survive that conversion.
                cmd.Parameters.AddWithValue("@IFACTURA", _iFactura)
                cmd.Parameters.AddWithValue("@ICONTROL", _iControl)
                cmd.Parameters.AddWithValue("@IPROVEEDOR", _iProveedor)
                cmd.Parameters.AddWithValue("@IENTIDAD", _iEntidad)
                cmd.Parameters.AddWithValue("@TESTATUS", _tEstatus)
                cmd.Parameters.AddWithValue("@NMONTOTOTAL", _nMontoTotal)
                cmd.Parameters.AddWithValue("@NMONTOGRAVADO", _nMontoGravado)
                cmd.Parameters.AddWithValue("@NMONTOEXENTO", _nMontoExento)
                cmd.Parameters.AddWithValue("@NMONTOALICUOTA", _nMontoAlicuota)
                ' The invoice date and the entry date are sent separately, and nothing here checks
                ' that entry comes on or after the invoice date.
                cmd.Parameters.AddWithValue("@DFECHAFAC", _dFechaFac)
                cmd.Parameters.AddWithValue("@DFECHAING", _dFechaIng)
                cmd.Parameters.AddWithValue("@BACTIVO", _bActivo)
                cmd.Parameters.AddWithValue("@DULTSIN", _dUltSin)
                cmd.Parameters.AddWithValue("@XML", _xml.ToString)
                Using dr As SqlDataReader = cmd.ExecuteReader
                    If dr.Read Then
                        _Return = True
                    End If
                End Using
                cmd.Dispose()
                cn.Close()
                Return _Return
            End Using
        Catch ex As Exception
            ' Like the purchase order method, the log line holds only the sync date and the id.
            Dim _Excepcion As New Excepcion(Me.ToString & ".SincronizarCompra --> USP_SINC_COMPRA " & _dUltSin.ToString & "," & _id.ToString)
            _Excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: SincronizarCompra" & ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Writes one configuration entry through USP_SINC_CONFIGURACION together with its XML payload.
    ''' _bMultiValor is sent next to the XML and is never checked against it here, so the procedure
    ''' alone decides how the two relate.
    ''' </summary>
    Public Function SincronizarConfiguracion(ByVal _id As Integer, _sDsist As Integer, _vReferencia As String, _vDescripcion As String, _bMultiValor As Boolean, _bActivo As Boolean, _dUltSin As Date, _xml As XElement) As Boolean
        Dim _Return As Boolean = False
        Dim sqlCon As String = New AccesoDatos().CadenaConexion
        Try
            Using cn As New SqlConnection(sqlCon)
                cn.Open()
                Dim cmd As New SqlCommand("USP_SINC_CONFIGURACION", cn)
                cmd.CommandType = CommandType.StoredProcedure
                ' The id is bound to @ICONFIGURACIONSISTEMA, the only method here whose id
                ' parameter name does not follow the record-name pattern.
                cmd.Parameters.AddWithValue("@ICONFIGURACIONSISTEMA", _id)
                cmd.Parameters.AddWithValue("@SDSIST", _sDsist)
                cmd.Parameters.AddWithValue("@VREFERENCIA", _vReferencia)
                cmd.Parameters.AddWithValue("@VDESCRIPCION", _vDescripcion)
                cmd.Parameters.AddWithValue("@BMULTIVALOR", _bMultiValor)
                cmd.Parameters.AddWithValue("@BACTIVO", _bActivo)
                cmd.Parameters.AddWithValue("@DULTSIN", _dUltSin)
                cmd.Parameters.AddWithValue("@XML", _xml.ToString)
                ' The result is read exactly as in the other methods, so the configuration
                ' procedure must also select a row on success.
                Using dr As SqlDataReader = cmd.ExecuteReader
                    If dr.Read Then
                        _Return = True
                    End If
                End Using
                cmd.Dispose()
                cn.Close()
                Return _Return
            End Using
        Catch ex As Exception
            ' The reference is included in this log line, so a failing configuration entry can be
            ' found by its reference text as well as by its id.
            Dim _Excepcion As New Excepcion(Me.ToString & ".SincronizarConfiguracion --> USP_SINC_CONFIGURACION " & _dUltSin.ToString & "," & _id.ToString & "," & _vReferencia)
            _Excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: SincronizarConfiguracion" & ex.Message)
        End Try
    End Function
#End Region
End Class
