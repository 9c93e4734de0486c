' Pushes client marks to a web service and loads or synchronizes local tables through SQL Server
' stored procedures. The marking functions read one attribute from each child of an XML element
' and collect the values into a request object. They serialize it to JSON, send it to the
' principal web server and turn the short reply code into a readable message. Each Inicializar
' function passes a whole XML document to one procedure, and each Sincronizar function passes one
' row's fields as separate parameters. Every database function opens and closes its own
' connection, so they can be called in any order without shared connection state.
Imports Utilidad.Excepcion
Imports Dato.Conexion
Imports System.Data
Imports System.Data.SqlClient
Imports EntidadNegocio.CMS
Imports EntidadNegocio.MMS
Imports EntidadNegocio.General
Imports EntidadNegocio.RALBETO

Partial Public Class AdRestore

    ''' <summary>
    ''' Builds a configuration-marking request for the client, posts it as JSON and returns a
    ''' message describing the service's reply. Errors are never thrown to the caller; they come
    ''' back as text beginning with "ERROR: MarcarConfiguracion". An empty string is returned when
    ''' the service answers with nothing.
    ''' </summary>
    Public Function MarcarConfiguracion(ByVal CodCLiente As String, ByVal Xml As XElement) As String
        Dim msg As String = ""
        Dim strJson As String = ""
        Dim sRespuesta As String = ""
        ' MarcarPre is the element being filled for the current loop pass, and MarcarListaPre is
        ' the request that owns the finished elements.
        Dim MarcarListaPre As New MarcarConfiguracionRT
        Dim MarcarPre As New MarcarRT

        Try
            MarcarListaPre.CodCliente = CodCLiente.ToString()
            ' The wrapper and its list are created before the loop, so an XML element with no
            ' children still serializes as a request with an empty configuration list.
            MarcarListaPre.CONFIGURACIONES = New MarcarRTListaConfiguracion
            MarcarListaPre.CONFIGURACIONES.CONFIGURACION = New List(Of MarcarRT)
            ' Every direct child of Xml must carry an ICONFIGURACIONSISTEMA attribute. If one
            ' lacks it, .Value throws and the catch block turns that into the returned error text.
            ' For example, children with values 10, 20 and 30 give a list of three entries with
            ' NUMERO 10, 20 and 30.
            For i As Integer = 0 To Xml.Elements.Count - 1
                MarcarPre.NUMERO = Xml.Elements.ElementAt(i).Attribute("ICONFIGURACIONSISTEMA").Value
                MarcarListaPre.CONFIGURACIONES.CONFIGURACION.Add(MarcarPre)
                ' A fresh MarcarRT is needed after each Add because the list holds references.
                ' Reusing one object would leave every entry showing the last NUMERO read.
                MarcarPre = New MarcarRT
            Next

            ' The request's shape (CodCliente plus the nested CONFIGURACIONES.CONFIGURACION list)
            ' determines the JSON the service receives, so renaming these properties changes the
            ' wire format.
            strJson = ConvertEntityToJSON(MarcarListaPre)
            ' Sent to the address held in Configuration's principal web server setting. The raw
            ' reply is either a single status digit or free text.
            sRespuesta = JSONMarcarConfiguracion(strJson, Configuracion.ServidorWebPrincipal)
            ' Stray characters are stripped before the comparisons below, so that a reply such as
            ' a quoted "3" still matches the plain code.
            sRespuesta = QuitarCaracteresExtraños(sRespuesta, "")
            ' A reply that is empty after cleaning skips every branch and leaves msg as "", which
            ' the caller receives as the result.
            If Not IsNothing(sRespuesta) And sRespuesta <> "" Then
                If sRespuesta = "0" Then
                    msg = "El Xml tiene un esquema Erroneo!!!"
                ElseIf sRespuesta = "1" Then
                    msg = "La solicitud contiene sintaxis errónea y no debería repetirse!!!"
                ElseIf sRespuesta = "2" Then
                    msg = "No se pude conectar con el servicio web: Autenticacion Fallida"
                ElseIf sRespuesta = "3" Then
                    ' Code "3" is the only code whose message includes the client code, so the
                    ' caller can see which client lacked cloud data.
                    msg = "No hay Datos en la Nube de la tabla Cliente para el Cliente: " & CodCLiente
                ElseIf sRespuesta = "4" Then
                    msg = "El cliente proporcionado al servicio web, no esta registrado para OBVARIA"
                ElseIf sRespuesta = "5" Then
                    msg = "El Token no es valido: Autenticacion Fallida"
                ElseIf sRespuesta.StartsWith("ERROR", StringComparison.Ordinal) Then
                    msg = sRespuesta.ToString
                Else
                    msg = sRespuesta.ToString
                End If
            End If
        Catch ex As Exception
            ' The exception text follows the method name with no separator, for example "ERROR:
            ' MarcarConfiguracion" plus the message. The failure is also recorded through
            ' Excepcion under this instance's ToString() plus the method name.
            msg += "ERROR: MarcarConfiguracion" & ex.Message
            Call New Excepcion(ToString() & ".MarcarConfiguracion").RegistrarExcepcion(ex)
        End Try
        Return msg
    End Function
    ''' <summary>
    ''' Same flow as MarcarConfiguracion, but for list types. It reads ITIPO from each child and
    ''' fills TIPOSLISTAS.TIPOLISTA, then sends the request to the list-type marking endpoint. The
    ''' reply codes map to the same messages.
    ''' </summary>
    Public Function MarcarTipoLista(ByVal CodCLiente As String, ByVal Xml As XElement) As String
        Dim msg As String = ""
        Dim strJson As String = ""
        Dim sRespuesta As String = ""
        Dim MarcarListaPre As New MarcarTipoListaRT
        Dim MarcarPre As New MarcarRT

        Try
            MarcarListaPre.CodCliente = CodCLiente.ToString()
            MarcarListaPre.TIPOSLISTAS = New MarcarRTListaTipoLista
            MarcarListaPre.TIPOSLISTAS.TIPOLISTA = New List(Of MarcarRT)
            For i As Integer = 0 To Xml.Elements.Count - 1
                ' Each child needs an ITIPO attribute. A missing one throws and ends up as the
                ' "ERROR: MarcarTipoLista" text rather than a partial request.
                MarcarPre.NUMERO = Xml.Elements.ElementAt(i).Attribute("ITIPO").Value
                MarcarListaPre.TIPOSLISTAS.TIPOLISTA.Add(MarcarPre)
                MarcarPre = New MarcarRT
            Next

            strJson = ConvertEntityToJSON(MarcarListaPre)
            sRespuesta = JSONMarcarTipoLista(strJson, Configuracion.ServidorWebPrincipal)
            sRespuesta = QuitarCaracteresExtraños(sRespuesta, "")
            ' Status codes "0" to "5" get fixed messages, and every other non-empty reply is
            ' passed through as is.
            If Not IsNothing(sRespuesta) And sRespuesta <> "" Then
                If sRespuesta = "0" Then
                    msg = "El Xml tiene un esquema Erroneo!!!"
                ElseIf sRespuesta = "1" Then
                    msg = "La solicitud contiene sintaxis errónea y no debería repetirse!!!"
                ElseIf sRespuesta = "2" Then
                    msg = "No se pude conectar con el servicio web: Autenticacion Fallida"
                ElseIf sRespuesta = "3" Then
                    msg = "No hay Datos en la Nube de la tabla Cliente para el Cliente: " & CodCLiente
                ElseIf sRespuesta = "4" Then
                    msg = "El cliente proporcionado al servicio web, no esta registrado para OBVARIA"
                ElseIf sRespuesta = "5" Then
                    msg = "El Token no es valido: Autenticacion Fallida"
                ElseIf sRespuesta.StartsWith("ERROR", StringComparison.Ordinal) Then
                    msg = sRespuesta.ToString
                Else
                    msg = sRespuesta.ToString
                End If
            End If
        Catch ex As Exception
            ' The same error format and logging as the configuration variant, labelled with this
            ' method's name.
            msg += "ERROR: MarcarTipoLista" & ex.Message
            Call New Excepcion(ToString() & ".MarcarTipoLista").RegistrarExcepcion(ex)
        End Try
        Return msg
    End Function


#Region "Inicializar"
    ''' <summary>
    ''' Runs the given text as a dynamic batch through SQL Server's system procedure SP_EXECUTESQL.
    ''' Unlike the functions below, it returns True when the batch produces no result row. It
    ''' returns False when a row comes back or the batch itself fails.
    ''' </summary>
    Public Function Sp_ExecuteSQL(ByVal _vTexto As String) As Boolean
        Dim pResultado As Boolean = False
        Dim CadenaConexion As String = New AccesoDatos().CadenaConexion

        Try
            Using cn As New SqlConnection(CadenaConexion)
                cn.Open()
                ' SP_EXECUTESQL takes the statement through its @statement parameter. The text is
                ' sent as a single batch, not split into statements.
                Dim cmd As New SqlCommand("SP_EXECUTESQL", cn)
                cmd.CommandType = CommandType.StoredProcedure
                cmd.Parameters.AddWithValue("@statement", _vTexto)
                ' A timeout of 0 lets long batches run without ADO.NET cancelling them.
                cmd.CommandTimeout = 0

                Try
                    Using drd As SqlDataReader = cmd.ExecuteReader
                        ' Success here means an empty first result set. A batch that ends with a
                        ' SELECT returning rows is therefore reported as False even though it ran.
                        If Not drd.Read Then
                            pResultado = True
                        End If
                    End Using
                Catch ex As Exception
                    ' Errors raised by the batch itself are not rethrown. They leave False as the
                    ' result and store the message in _MensajeSp_ExecuteSQL for the caller to read
                    ' afterwards.
                    pResultado = False
                    _MensajeSp_ExecuteSQL = ex.Message
                End Try
                cmd.Dispose()
                cn.Close()
                ' Returning inside Using still disposes the connection. The explicit Dispose and
                ' Close before it are harmless repeats.
                Return pResultado
            End Using
        Catch ex As Exception
            ' Only failures outside the batch, such as opening the connection, reach this block.
            ' They are logged together with the full statement text, then rethrown as
            ' ApplicationException.
            Call New Excepcion(ToString() & ".SP_EXECUTESQL --> SP_EXECUTESQL " + _vTexto.ToString).RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: Capa de datos " & ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Sends the whole XML to USP_INI_CORRELATIVO. It returns True when the procedure yields at
    ''' least one row and False when it yields none. Any failure is logged and rethrown as
    ''' ApplicationException, so the caller must handle exceptions as well as the False case.
    ''' </summary>
    Public Function InicializarCorrelativos(ByVal _xml As XElement) As Boolean
        Dim pResultado As Boolean = False
        Dim CadenaConexion As String = New AccesoDatos().CadenaConexion

        Try
            Using cn As New SqlConnection(CadenaConexion)
                cn.Open()
                Dim cmd As New SqlCommand("USP_INI_CORRELATIVO", cn)
                cmd.CommandType = CommandType.StoredProcedure
                ' The element goes in as its ToString() text, which includes the element itself
                ' and all descendants, so the procedure receives one XML string parameter.
                cmd.Parameters.AddWithValue("@XML", _xml.ToString)
                Using drd As SqlDataReader = cmd.ExecuteReader
                    ' Only the presence of a first row matters. Its column values are never read.
                    If drd.Read Then
                        pResultado = True
                    End If
                End Using
                ' The command is disposed and the connection closed before returning, and the
                ' enclosing Using disposes the connection again on exit.
                cmd.Dispose()
                cn.Close()
                Return pResultado
            End Using
        Catch ex As Exception
            Call New Excepcion(ToString() & ".InicializarCorrelativos --> USP_INI_CORRELATIVO ").RegistrarExcepcion(ex)
            ' The wrapped message joins the method name and the original message with no
            ' separator. The original exception is not attached as InnerException.
            Throw New ApplicationException("ERROR EN: InicializarCorrelativos" & ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Loads list types from XML through USP_INI_TIPOLISTA. It returns True only when the procedure
    ''' answers with a row.
    ''' </summary>
    Public Function InicializarTipoLista(ByVal _xml As XElement) As Boolean
        Dim pResultado As Boolean = False
        Dim CadenaConexion As String = New AccesoDatos().CadenaConexion

        Try
            Using cn As New SqlConnection(CadenaConexion)
                cn.Open()
                Dim cmd As New SqlCommand("USP_INI_TIPOLISTA", cn)
                cmd.CommandType = CommandType.StoredProcedure
                cmd.Parameters.AddWithValue("@XML", _xml.ToString)
                Using drd As SqlDataReader = cmd.ExecuteReader
                    If drd.Read Then
                        pResultado = True
                    End If
                End Using
                cmd.Dispose()
                cn.Close()
                Return pResultado
            End Using
        Catch ex As Exception
            Call New Excepcion(ToString() & ".InicializarTipoLista --> USP_INI_TIPOLISTA ").RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: InicializarTipoLista" & ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Loads customers from XML through USP_INI_CLIENTE. It uses the same row-means-success rule
    ''' and the same log-then-throw error path.
    ''' </summary>
    Public Function InicializarClientes(ByVal _xml As XElement) As Boolean
        Dim pResultado As Boolean = False
        Dim CadenaConexion As String = New AccesoDatos().CadenaConexion

        Try
            Using cn As New SqlConnection(CadenaConexion)
                cn.Open()
                Dim cmd As New SqlCommand("USP_INI_CLIENTE", cn)
                cmd.CommandType = CommandType.StoredProcedure
                cmd.Parameters.AddWithValue("@XML", _xml.ToString)
                Using drd As SqlDataReader = cmd.ExecuteReader
                    If drd.Read Then
                        pResultado = True
                    End If
                End Using
                cmd.Dispose()
                cn.Close()
                Return pResultado
            End Using
        Catch ex As Exception
            Call New Excepcion(ToString() & ".InicializarClientes --> USP_INI_CLIENTE ").RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: InicializarClientes" & ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Loads suppliers from XML through USP_INI_PROVEEDOR. False means the procedure ran but
    ''' returned no row, while a failure raises ApplicationException.
    ''' </summary>
    Public Function InicializarProveedor(ByVal _xml As XElement) As Boolean
        Dim pResultado As Boolean = False
        Dim CadenaConexion As String = New AccesoDatos().CadenaConexion

        Try
            Using cn As New SqlConnection(CadenaConexion)
                cn.Open()
                Dim cmd As New SqlCommand("USP_INI_PROVEEDOR", cn)
                cmd.CommandType = CommandType.StoredProcedure
                cmd.Parameters.AddWithValue("@XML", _xml.ToString)
                Using drd As SqlDataReader = cmd.ExecuteReader
                    If drd.Read Then
                        pResultado = True
                    End If
                End Using
                cmd.Dispose()
                cn.Close()
                Return pResultado
            End Using
        Catch ex As Exception
            Call New Excepcion(ToString() & ".InicializarProveedor --> USP_INI_PROVEEDOR ").RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: InicializarProveedor" & ex.Message)
        End Try
    End Function
    Public Function InicializarProductos(ByVal _xml As XElement) As Boolean
        Dim pResultado As Boolean = False
        Dim CadenaConexion As String = New AccesoDatos().CadenaConexion

        Try
            Using cn As New SqlConnection(CadenaConexion)
                cn.Open()
                Dim cmd As New SqlCommand("USP_INI_PRODUCTO", cn)
                cmd.CommandType = CommandType.StoredProcedure
                cmd.Parameters.AddWithValue("@XML", _xml.ToString)
                Using drd As SqlDataReader = cmd.ExecuteReader
                    If drd.Read Then
                        pResultado = True
                    End If
                End Using
                cmd.Dispose()
                cn.Close()
                Return pResultado
            End Using
        Catch ex As Exception
            Call New Excepcion(ToString() & ".InicializarProductos --> USP_INI_PRODUCTO ").RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: InicializarProductos" & ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Loads inventory from XML through USP_INI_INVENTARIO. The result depends only on whether a
    ''' first row is returned.
    ''' </summary>
    Public Function InicializarInventario(ByVal _xml As XElement) As Boolean
        Dim pResultado As Boolean = False
        Dim CadenaConexion As String = New AccesoDatos().CadenaConexion

        Try
            Using cn As New SqlConnection(CadenaConexion)
                cn.Open()
                Dim cmd As New SqlCommand("USP_INI_INVENTARIO", cn)
                cmd.CommandType = CommandType.StoredProcedure
                cmd.Parameters.AddWithValue("@XML", _xml.ToString)
                Using drd As SqlDataReader = cmd.ExecuteReader
                    If drd.Read Then
                        pResultado = True
                    End If
                End Using
                cmd.Dispose()
                cn.Close()
                Return pResultado
            End Using
        Catch ex As Exception
            Call New Excepcion(ToString() & ".InicializarInventario --> USP_INI_INVENTARIO ").RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: InicializarInventario" & ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Loads invoices from XML through USP_INI_FACTURA. Errors are recorded with the procedure name
    ''' before being rethrown.
    ''' </summary>
    Public Function InicializarFactura(ByVal _xml As XElement) As Boolean
        Dim pResultado As Boolean = False
        Dim CadenaConexion As String = New AccesoDatos().CadenaConexion

        Try
            Using cn As New SqlConnection(CadenaConexion)
                cn.Open()
                Dim cmd As New SqlCommand("USP_INI_FACTURA", cn)
                cmd.CommandType = CommandType.StoredProcedure
                cmd.Parameters.AddWithValue("@XML", _xml.ToString)
                Using drd As SqlDataReader = cmd.ExecuteReader
                    If drd.Read Then
                        pResultado = True
                    End If
                End Using
                cmd.Dispose()
                cn.Close()
                Return pResultado
            End Using
        Catch ex As Exception
            Call New Excepcion(ToString() & ".InicializarFactura --> USP_INI_FACTURA ").RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: InicializarFactura" & ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Loads returns from XML through USP_INI_DEVOLUCION, following the same open, execute,
    ''' check-row and close sequence as the other initializers.
    ''' </summary>
    Public Function InicializarDevolucion(ByVal _xml As XElement) As Boolean
        Dim pResultado As Boolean = False
        Dim CadenaConexion As String = New AccesoDatos().CadenaConexion

        Try
            Using cn As New SqlConnection(CadenaConexion)
                cn.Open()
                Dim cmd As New SqlCommand("USP_INI_DEVOLUCION", cn)
                cmd.CommandType = CommandType.StoredProcedure
                cmd.Parameters.AddWithValue("@XML", _xml.ToString)
                Using drd As SqlDataReader = cmd.ExecuteReader
                    If drd.Read Then
                        pResultado = True
                    End If
                End Using
                cmd.Dispose()
                cn.Close()
                Return pResultado
            End Using
        Catch ex As Exception
            Call New Excepcion(ToString() & ".InicializarDevolucion --> USP_INI_DEVOLUCION ").RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: InicializarDevolucion" & ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Loads purchase orders from XML through USP_INI_ORDENCOMPRA. It returns True when at least
    ''' one row comes back.
    ''' </summary>
    Public Function InicializarOrdenCompra(ByVal _xml As XElement) As Boolean
        Dim pResultado As Boolean = False
        Dim CadenaConexion As String = New AccesoDatos().CadenaConexion

        Try
            Using cn As New SqlConnection(CadenaConexion)
                cn.Open()
                Dim cmd As New SqlCommand("USP_INI_ORDENCOMPRA", cn)
                cmd.CommandType = CommandType.StoredProcedure
                cmd.Parameters.AddWithValue("@XML", _xml.ToString)
                Using drd As SqlDataReader = cmd.ExecuteReader
                    If drd.Read Then
                        pResultado = True
                    End If
                End Using
                cmd.Dispose()
                cn.Close()
                Return pResultado
            End Using
        Catch ex As Exception
            Call New Excepcion(ToString() & ".InicializarOrdenCompra --> USP_INI_ORDENCOMPRA ").RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: InicializarOrdenCompra" & ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Loads purchases from XML through USP_INI_COMPRA. Any failure is logged and surfaces as
    ''' ApplicationException.
    ''' </summary>
    Public Function InicializarCompra(ByVal _xml As XElement) As Boolean
        Dim pResultado As Boolean = False
        Dim CadenaConexion As String = New AccesoDatos().CadenaConexion

        Try
            Using cn As New SqlConnection(CadenaConexion)
                cn.Open()
                Dim cmd As New SqlCommand("USP_INI_COMPRA", cn)
                cmd.CommandType = CommandType.StoredProcedure
                cmd.Parameters.AddWithValue("@XML", _xml.ToString)
                Using drd As SqlDataReader = cmd.ExecuteReader
                    If drd.Read Then
                        pResultado = True
                    End If
                End Using
                cmd.Dispose()
                cn.Close()
                Return pResultado
            End Using
        Catch ex As Exception
            Call New Excepcion(ToString() & ".InicializarCompra --> USP_INI_COMPRA ").RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: InicializarCompra" & ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Loads configuration entries from XML through USP_INI_CONFIGURACION, following the same
    ''' success and error rules as the other initializers.
    ''' </summary>
    Public Function InicializarConfiguracion(ByVal _xml As XElement) As Boolean
        Dim pResultado As Boolean = False
        Dim CadenaConexion As String = New AccesoDatos().CadenaConexion

        Try
            Using cn As New SqlConnection(CadenaConexion)
                cn.Open()
                Dim cmd As New SqlCommand("USP_INI_CONFIGURACION", cn)
                cmd.CommandType = CommandType.StoredProcedure
                cmd.Parameters.AddWithValue("@XML", _xml.ToString)
                Using drd As SqlDataReader = cmd.ExecuteReader
                    If drd.Read Then
                        pResultado = True
                    End If
                End Using
                cmd.Dispose()
                cn.Close()
                Return pResultado
            End Using
        Catch ex As Exception
            Call New Excepcion(ToString() & ".InicializarConfiguracion --> USP_INI_CONFIGURACION ").RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: InicializarConfiguracion" & ex.Message)
        End Try
    End Function
#End Region

#Region "Sincronizar"
    ''' <summary>
    ''' Sends one counter row to USP_SINC_CORRELATIVO. The row is made of the id, reference, current
    ''' number, minimum, maximum, last-sync date and active flag, each passed as its own parameter.
    ''' It returns True when the procedure returns a row.
    ''' </summary>
    Public Function SincronizarCorrelativos(ByVal _id As Integer, _
                                      ByVal _vReferencia As String, _
                                      ByVal _iNumero As Integer, _
                                      ByVal _iMin As Integer, _
                                      ByVal _iMax As Integer, _
                                      ByVal _dUltSin As Date, _
                                      ByVal _bActivo As Boolean) As Boolean
        Dim pResultado As Boolean = False
        Dim CadenaConexion As String = New AccesoDatos().CadenaConexion

        Try
            Using cn As New SqlConnection(CadenaConexion)
                cn.Open()
                Dim cmd As New SqlCommand("USP_SINC_CORRELATIVO", cn)
                cmd.CommandType = CommandType.StoredProcedure
                cmd.Parameters.AddWithValue("@ICORRELATIVO", _id)
                cmd.Parameters.AddWithValue("@VREFERENCIA", _vReferencia)
                cmd.Parameters.AddWithValue("@INUMERO", _iNumero)
                cmd.Parameters.AddWithValue("@IMINIMO", _iMin)
                cmd.Parameters.AddWithValue("@IMAXIMO", _iMax)
                ' AddWithValue infers the parameter's SQL type from the .NET value, so the Date
                ' arrives as a date-time parameter.
                cmd.Parameters.AddWithValue("@DULTSIN", _dUltSin)
                cmd.Parameters.AddWithValue("@BACTIVO", _bActivo)
                Using drd As SqlDataReader = cmd.ExecuteReader
                    ' As with the initializers, success is judged only by whether a first row
                    ' exists.
                    If drd.Read Then
                        pResultado = True
                    End If
                End Using
                cmd.Dispose()
                cn.Close()
                Return pResultado
            End Using
        Catch ex As Exception
            ' The log entry carries the last-sync date, id and reference, which identify the row
            ' that failed.
            Call New Excepcion(ToString() & ".SincronizarCorrelativos --> USP_ETL_CORRELATIVO " + _dUltSin.ToString + "," + _id.ToString + "," + _vReferencia).RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: SincronizarCorrelativos" & ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Sends one list-type row to USP_SINC_TIPOLISTA. The parent type and data type are optional
    ''' and use -1 (or "-1") to mean "no value".
    ''' </summary>
    Public Function SincronizarTipoLista(ByVal _id As Integer, _
                                      ByVal _vReferencia As String, _
                                      ByVal _vDescripcion As String, _
                                      ByVal _iTipoF As Integer, _
                                      ByVal _vTipoDato As String, _
                                      ByVal _dUltSin As Date, _
                                      ByVal _bActivo As Boolean) As Boolean
        Dim pResultado As Boolean = False
        Dim CadenaConexion As String = New AccesoDatos().CadenaConexion

        Try
            Using cn As New SqlConnection(CadenaConexion)
                cn.Open()
                Dim cmd As New SqlCommand("USP_SINC_TIPOLISTA", cn)
                cmd.CommandType = CommandType.StoredProcedure
                cmd.Parameters.AddWithValue("@ITIPO", _id)
                cmd.Parameters.AddWithValue("@VREFERENCIA", _vReferencia)
                cmd.Parameters.AddWithValue("@VDESCRIPCION", _vDescripcion)
                ' -1 becomes a database NULL and any other number is passed as is. For example,
                ' _iTipoF = -1 sends NULL, and _iTipoF = 7 sends 7.
                cmd.Parameters.AddWithValue("@ITIPO_F", IIf(_iTipoF = -1, DBNull.Value, _iTipoF))
                ' The string "-1" maps to NULL in the same way. Any other text, including an empty
                ' string, is sent unchanged.
                cmd.Parameters.AddWithValue("@VTIPODATO", IIf(_vTipoDato = "-1", DBNull.Value, _vTipoDato))
                cmd.Parameters.AddWithValue("@DULTSIN", _dUltSin)
                cmd.Parameters.AddWithValue("@BACTIVO", _bActivo)
                Using drd As SqlDataReader = cmd.ExecuteReader
                    If drd.Read Then
                        pResultado = True
                    End If
                End Using
                cmd.Dispose()
                cn.Close()
                Return pResultado
            End Using
        Catch ex As Exception
            ' The id and reference are included in the logged context so the failing list type can
            ' be found.
            Call New Excepcion(ToString() & ".SincronizarTipoLista --> USP_ETL_TIPOLISTA " + _id.ToString + "," + _vReferencia).RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: SincronizarTipoLista" & ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Sends one customer row to USP_SINC_CLIENTE, covering its balance, group, locality, address,
    ''' taxpayer type, last-sync date and active flag. It returns True when a row comes back.
    ''' </summary>
    Public Function SincronizarClientes(ByVal _id As Integer,
                                        ByVal _vReferencia As String,
                                        ByVal _vDescripcion As String,
                                        ByVal _nSaldo As Decimal,
                                        ByVal _iGrupo As Integer,
                                        ByVal _iLocalidad As Integer,
                                        ByVal _vDireccion As String,
                                        ByVal _tContribuyente As Integer,
                                        ByVal _dUltSin As Date,
                                        ByVal _bActivo As Boolean) As Boolean
        Dim pResultado As Boolean = False
        Dim CadenaConexion As String = New AccesoDatos().CadenaConexion

        Try
            Using cn As New SqlConnection(CadenaConexion)
                cn.Open()
                Dim cmd As New SqlCommand("USP_SINC_CLIENTE", cn)
                cmd.CommandType = CommandType.StoredProcedure
                cmd.Parameters.AddWithValue("@ICLIENTE", _id)
                cmd.Parameters.AddWithValue("@VREFERENCIA", _vReferencia)
                cmd.Parameters.AddWithValue("@VDESCRIPCION", _vDescripcion)
                ' The balance is a Decimal, so AddWithValue sends it as a decimal parameter
                ' without floating-point rounding.
                cmd.Parameters.AddWithValue("@NSALDO", _nSaldo)
                cmd.Parameters.AddWithValue("@IGRUPO", _iGrupo)
                cmd.Parameters.AddWithValue("@ILOCALIDAD", _iLocalidad)
                cmd.Parameters.AddWithValue("@VDIRECCION", _vDireccion)
                cmd.Parameters.AddWithValue("@TCONTRIBUYENTE", _tContribuyente)
                cmd.Parameters.AddWithValue("@DULTSIN", _dUltSin)
                cmd.Parameters.AddWithValue("@BACTIVO", _bActivo)
                Using drd As SqlDataReader = cmd.ExecuteReader
                    If drd.Read Then
                        pResultado = True
                    End If
                End Using
                cmd.Dispose()
                cn.Close()
                Return pResultado
            End Using
        Catch ex As Exception
            ' The logged context names the procedure along with the last-sync date, id and
            ' reference of the customer that failed, before the error is rethrown.
            Call New Excepcion(ToString() & ".SincronizarClientes --> USP_SINC_CLIENTE " + _dUltSin.ToString + "," + _id.ToString + "," + _vReferencia).RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: SincronizarClientes" & ex.Message)
        End Try
    End Function
#End Region

End Class
