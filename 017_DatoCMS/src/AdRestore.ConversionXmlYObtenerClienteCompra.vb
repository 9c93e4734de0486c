' Reshapes element-based XML lists of purchase-order discounts, products, suppliers, system
' configurations and list types into attribute-based XML. It also posts JSON requests to the
' Restore REST service to fetch a client or a purchase. Each converter walks the children of the
' given root, reads named child elements, converts them to Integer, Decimal or Date, and emits one
' attribute-bearing element per child under a new plural root. The two JSON methods share one
' pattern: build the service URL from ServidorWeb, POST the UTF-8 body, and turn the HTTP outcome
' into a string. That string is either the response body, a numeric status code or an error
' message, and a connection-level failure switches once to Configuracion.ServidorWebAlterno before
' giving up.
Imports System.Xml.Linq
Imports System.Net
Imports Dato.Conexion
Imports Dato.Conexion.Conexion
Imports EntidadNegocio.CMS.MyTypeSql

Imports EntidadNegocio
Imports EntidadNegocio.CMS
Imports EntidadNegocio.RALBETO
Imports EntidadNegocio.MMS
Imports EntidadNegocio.GeneralEntidad
Imports Dato.CMS.TablaCMS
Imports Dato.CMS.ParametroCMS
Imports Dato.CMS.RecursoCMS
Imports Utilidad.Excepcion
Imports System.Text

Partial Public Class AdRestore

    ''' <summary>
    ''' Convierte Lista a formato xml descuentos de orden de compra
    ''' </summary>
    ''' <param name="xML">XElement</param>
    ''' <returns>XElement</returns>
    Public Function ConvertirListaOrdenCompraConDescuentoToXML(ByVal xML As XElement) As XElement
        ' Stays Nothing only when the ArgumentNullException handler runs; otherwise it holds the
        ' built DESCUENTOS element.
        Dim xResultado As XElement
        Try
            ' The XElement constructor enumerates the query at once, so every conversion failure
            ' surfaces inside this Try. VB's CType from String parses numeric text and rounds, so
            ' an IDESCUENTO of "1.6" becomes 2.
            xResultado = New XElement("DESCUENTOS",
                    From eLeDes In xML.Elements Select
                        (New XElement("DESCUENTO",
                                New XAttribute("IDESCUENTO", CType(eLeDes.Element("IDESCUENTO").Value, Integer)),
                                New XAttribute("NDESCUENTO", CType(eLeDes.Element("NDESCUENTO"), Decimal)),
                                New XAttribute("BACTIVO_DES", CType(eLeDes.Element("BACTIVO_DES").Value, Integer))
                        )))
        Catch ErrorUso As ArgumentNullException
            ' NDESCUENTO goes through the explicit XElement-to-Decimal operator, which raises
            ' ArgumentNullException when that element is missing, so that case returns Nothing
            ' instead of failing. A missing IDESCUENTO or BACTIVO_DES instead reads .Value on
            ' Nothing and takes the rethrow branch.
            xResultado = Nothing
        Catch ex As Exception
            ' Every other failure propagates to the caller with its stack trace intact.
            Throw
        End Try
        Return xResultado
    End Function

    ''' <summary>
    ''' Convertir Lista de productos a XML
    ''' </summary>
    Public Function ConvertirListaProductoToXML(ByVal xML As XElement) As XElement
        Try
            ' Builds one PRODUCTO per input child, and every listed child element is required,
            ' because .Value on a missing one throws. IALICUOTA uses -1 as a "no value" marker. It
            ' is compared as Double, so "-1" or "-1.0" omit the attribute (the XElement
            ' constructor skips Nothing content), while "21" yields IALICUOTA="21". IIf evaluates
            ' both branches, so the Integer conversion runs even for -1. DACTREG is parsed as Date
            ' by VB conversion rules, which follow the current culture.
            Return New XElement("PRODUCTOS",
                From eLe In xML.Elements Select _
                    (
                        New XElement("PRODUCTO",
                                    New XAttribute("IIDENTIFICADOR", CType(eLe.Element("IIDENTIFICADOR").Value, Integer)),
                                    New XAttribute("IPRODUCTO", CType(eLe.Element("IPRODUCTO").Value, Integer)),
                                    New XAttribute("IFABRICANTE", CType(eLe.Element("IFABRICANTE").Value, Integer)),
                                    New XAttribute("VREFERENCIA", eLe.Element("VREFERENCIA").Value),
                                    New XAttribute("VDESCRIPCION", eLe.Element("VDESCRIPCION").Value),
                                    New XAttribute("VCODBARRA", eLe.Element("VCODBARRA").Value),
                                    New XAttribute("ISUBCLASE", CType(eLe.Element("ISUBCLASE").Value, Integer)),
                                    New XAttribute("ITIPO", CType(eLe.Element("ITIPO").Value, Integer)),
                                    New XAttribute("IPRESENTACION", CType(eLe.Element("IPRESENTACION").Value, Integer)),
                                    New XAttribute("IPRINCIPIOACTIVO", CType(eLe.Element("IPRINCIPIOACTIVO").Value, Integer)),
                                    New XAttribute("ITRANSITO", CType(eLe.Element("ITRANSITO").Value, Integer)),
                                    IIf(CType(eLe.Element("IALICUOTA").Value, Double) <> -1,
                                        New XAttribute("IALICUOTA", CType(eLe.Element("IALICUOTA").Value, Integer)), Nothing),
                                    New XAttribute("ISTOCKMIN", CType(eLe.Element("ISTOCKMIN").Value, Integer)),
                                    New XAttribute("ISTOCKMAX", CType(eLe.Element("ISTOCKMAX").Value, Integer)),
                                    New XAttribute("TFALLA", CType(eLe.Element("TFALLA").Value, Integer)),
                                    New XAttribute("TREPOSICION", CType(eLe.Element("TREPOSICION").Value, Integer)),
                                    New XAttribute("IUNIDADMANEJO", CType(eLe.Element("IUNIDADMANEJO").Value, Integer)),
                                    New XAttribute("BDETALLADO", CType(eLe.Element("BDETALLADO").Value, Integer)),
                                    New XAttribute("TTIPODETALLADO", CType(eLe.Element("TTIPODETALLADO").Value, Integer)),
                                    New XAttribute("BACTIVO", CType(eLe.Element("BACTIVO").Value, Integer)),
                                    New XAttribute("DACTREG", CType(eLe.Element("DACTREG").Value, Date))
                               )
                      )
                )
        Catch ex As Exception
            ' Failures are rethrown unchanged; nothing is handled locally.
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Convertir Lista de proveedores a XML
    ''' </summary>
    Public Function ConvertirListaProveedorToXML(ByVal xML As XElement) As XElement
        Try
            ' Same per-child projection for suppliers. NSALDO goes through the XElement-to-Decimal
            ' operator, which parses XML number text such as "1250.50", whereas the Integer and
            ' Date fields use VB string conversion. A missing NSALDO raises ArgumentNullException,
            ' and any other missing element raises NullReferenceException through .Value; both
            ' reach the caller.
            Return New XElement("PROVEEDORES",
                From eLe In xML.Elements Select
                    (New XElement("PROVEEDOR",
                                    New XAttribute("IIDENTIFICADOR", CType(eLe.Element("IIDENTIFICADOR").Value, Integer)),
                                    New XAttribute("IPROVEEDOR", CType(eLe.Element("IPROVEEDOR").Value, Integer)),
                                    New XAttribute("VREFERENCIA", eLe.Element("VREFERENCIA").Value),
                                    New XAttribute("VDESCRIPCION", eLe.Element("VDESCRIPCION").Value),
                                    New XAttribute("NSALDO", CType(eLe.Element("NSALDO"), Decimal)),
                                    New XAttribute("ILOCALIDAD", CType(eLe.Element("ILOCALIDAD").Value, Integer)),
                                    New XAttribute("VDIRECCION", eLe.Element("VDIRECCION").Value),
                                    New XAttribute("BSYS", CType(eLe.Element("BSYS").Value, Integer)),
                                    New XAttribute("TCONTRIBUYENTE", CType(eLe.Element("TCONTRIBUYENTE").Value, Integer)),
                                    New XAttribute("DACTREG", CType(eLe.Element("DACTREG").Value, Date)),
                                    New XAttribute("BACTIVO", CType(eLe.Element("BACTIVO").Value, Integer))
                                  )
                       )
                )
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Convierte Lista a formato xml configuraciones
    ''' </summary>
    ''' <param name="xML">XElement</param>
    Public Function ConvertirListaConfiguracionToXML(ByVal xML As XElement) As XElement
        Try
            ' Produces a two-level result: one CONFIGURACION per child, each holding a DETALLES
            ' element with one DETALLE per entry in the input's own DETALLES child. Each
            ' configuration must carry that DETALLES child; if it is absent, ele.Element returns
            ' Nothing and calling Elements on it throws. An empty input DETALLES yields an empty
            ' DETALLES element.
            Return New XElement("CONFIGURACIONES",
                    From ele In xML.Elements Select
                            (New XElement("CONFIGURACION",
                                            New XAttribute("IIDENTIFICADOR", CType(ele.Element("IIDENTIFICADOR").Value, Integer)),
                                            New XAttribute("ICONFIGURACIONSISTEMA", CType(ele.Element("ICONFIGURACIONSISTEMA").Value, Integer)),
                                            New XAttribute("SDSIST", CType(ele.Element("SDSIST").Value, Integer)),
                                            New XAttribute("VREFERENCIA", ele.Element("VREFERENCIA").Value),
                                            New XAttribute("VDESCRIPCION", ele.Element("VDESCRIPCION").Value),
                                            New XAttribute("BMULTIVALOR", CType(ele.Element("BMULTIVALOR").Value, Integer)),
                                            New XAttribute("DACTREG", CType(ele.Element("DACTREG").Value, Date)),
                                            New XAttribute("BACTIVO", CType(ele.Element("BACTIVO").Value, Integer)),
                                            New XElement("DETALLES",
                                                From eLeDet In ele.Element("DETALLES").Elements Select
                                                    (New XElement("DETALLE",
                                                        New XAttribute("ICONFIGURACIONSISTEMADET", CType(eLeDet.Element("ICONFIGURACIONSISTEMADET").Value, Integer)),
                                                        New XAttribute("ICONFIGURACIONSISTEMA", CType(eLeDet.Element("ICONFIGURACIONSISTEMA").Value, Integer)),
                                                        New XAttribute("VVALOR", eLeDet.Element("VVALOR").Value),
                                                        New XAttribute("BACTIVO_DET", CType(eLeDet.Element("BACTIVO_DET").Value, Integer))
                                                        ))
                                              ))
                             )
                )
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Convertir Lista de tipo lista de detalle sistema to XML
    ''' </summary>
    Public Function ConvertirListaTipoListaToXML(ByVal xML As XElement) As XElement
        Try
            ' Two optional attributes use -1 as the "not set" marker but are tested differently.
            ' VTIPODATO is compared as exact text, so only "-1" is dropped and "-1.0" is kept.
            ' ITIPO_F is parsed to Double first, so both "-1" and "-1.0" are dropped. Dropped
            ' attributes become Nothing content, which XElement ignores.
            Return New XElement("TIPOSLISTAS",
                From eLe In xML.Elements Select
                    (New XElement("TIPOLISTA",
                                    New XAttribute("IIDENTIFICADOR", CType(eLe.Element("IIDENTIFICADOR").Value, Integer)),
                                    New XAttribute("ITIPO", CType(eLe.Element("ITIPO").Value, Integer)),
                                    New XAttribute("VREFERENCIA", eLe.Element("VREFERENCIA").Value),
                                    New XAttribute("VDESCRIPCION", eLe.Element("VDESCRIPCION").Value),
                                    IIf(eLe.Element("VTIPODATO").Value <> "-1", New XAttribute("VTIPODATO", eLe.Element("VTIPODATO").Value), Nothing),
                                    IIf(CType(eLe.Element("ITIPO_F").Value, Double) <> -1, New XAttribute("ITIPO_F", CType(eLe.Element("ITIPO_F").Value, Integer)), Nothing),
                                    New XAttribute("DACTREG", CType(eLe.Element("DACTREG").Value, Date)),
                                    New XAttribute("BACTIVO", CType(eLe.Element("BACTIVO").Value, Integer))
                                  )
                       )
                )
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Metodo que obtiene un cliente por medio del servicio
    ''' </summary>
    ''' <param name="JSON">Codigo JSON</param>
    ''' <param name="ServidorWeb">Servidor web de la peticion</param>
    ''' <returns>String</returns>
    Public Function JSONObtenerCliente(ByVal JSON As String, ByVal ServidorWeb As String) As String
        ' Set after the first connection-level failure, so the alternate server is tried only once
        ' per call.
        Dim FallaServidorAlterno As Boolean = False
        Dim Url As String = String.Empty
        Dim Retorno As String
        ' The loop runs at most twice, once against ServidorWeb and once more against the
        ' alternate server; every other path leaves through Exit While.
        While True
            ' The URL is rebuilt on each pass, so the alternate server gets its own UrlEsLocalHost
            ' check. For a non-local server S the final endpoint is
            ' S/REST/Restore/Service.svc/Restore/ObtenerCliente.
            If (UrlEsLocalHost(ServidorWeb)) Then
                Url = ServidorWeb & "/Service.svc/Restore"
            Else
                Url = ServidorWeb & "/REST/Restore/Service.svc/Restore"
            End If

            ' Reset on each pass so an attempt never carries text from the previous one.
            Retorno = ""
            Dim method As String = "POST"
            Dim Content_type As String = "application/json;charset=utf-8"
            Dim Body As String = ""
            Dim newStream As IO.Stream = Nothing
            Dim request As HttpWebRequest = Nothing
            Dim myHttpWebResponse As HttpWebResponse = Nothing

            Try
                request = DirectCast(WebRequest.Create(Url & "/ObtenerCliente"), HttpWebRequest)
                request.Method = method
                ' The JSON is encoded as UTF-8 to match the charset in the content type.
                ' ContentLength is therefore the byte count, not the character count: "ñ" is one
                ' character but two bytes.
                Dim postBytes As Byte() = New Text.UTF8Encoding().GetBytes(JSON)
                request.ContentType = Content_type
                request.ContentLength = postBytes.Length

                'Enviando
                newStream = request.GetRequestStream
                newStream.Write(postBytes, 0, postBytes.Length)
                ' Closing the request stream completes the body before the response is requested.
                newStream.Close()

                'Cuerpo del mensaj
                SetBody(request, Body.ToString)
                'Obteniendo Respuesta
                myHttpWebResponse = request.GetResponse()
                'http status 200
                If (myHttpWebResponse.StatusCode = HttpStatusCode.OK) Then
                    ' HTTP 200 returns the response body as converted by ConvertResponseToString.
                    Retorno = ConvertResponseToString(myHttpWebResponse)
                ElseIf (myHttpWebResponse.StatusCode = HttpStatusCode.NoContent) Then
                    ' HTTP 204 maps to "7", letting callers distinguish an empty success from a
                    ' body.
                    Retorno = "7"
                Else
                    ' Any other non-error status is thrown as a WebException whose status is not
                    ' ProtocolError, so it takes the alternate-server branch below.
                    Throw New WebException()
                End If
                ' Closing the response releases the connection before leaving the loop.
                myHttpWebResponse.Close()
                Exit While
            Catch ex As System.Net.WebException
                ' ProtocolError means the server answered with an error status, and no failover
                ' happens because the server was reached. Recognised statuses become single-digit
                ' codes: 404 "0", 400 "1", 401 "2", 406 "3", 203 "4", 407 "5". Any other status
                ' becomes "ERROR: " plus the message.
                If ex.Status = WebExceptionStatus.ProtocolError Then
                    ' ex.Response may be Nothing or not an HttpWebResponse, hence TryCast and the
                    ' IsNot Nothing check on every branch.
                    Dim statusCode As HttpWebResponse = TryCast(ex.Response, HttpWebResponse)
                    If statusCode IsNot Nothing AndAlso statusCode.StatusCode = System.Net.HttpStatusCode.NotFound Then
                        Retorno = "0"
                    ElseIf statusCode IsNot Nothing AndAlso statusCode.StatusCode = HttpStatusCode.BadRequest Then
                        Retorno = "1"
                    ElseIf statusCode IsNot Nothing AndAlso statusCode.StatusCode = HttpStatusCode.Unauthorized Then
                        Retorno = "2"
                    ElseIf statusCode IsNot Nothing AndAlso statusCode.StatusCode = HttpStatusCode.NotAcceptable Then
                        Retorno = "3"
                    ElseIf statusCode IsNot Nothing AndAlso statusCode.StatusCode = HttpStatusCode.NonAuthoritativeInformation Then
                        Retorno = "4"
                    ElseIf statusCode IsNot Nothing AndAlso statusCode.StatusCode = HttpStatusCode.ProxyAuthenticationRequired Then
                        Retorno = "5"
                    Else
                        Retorno = Retorno & "ERROR: " & ex.Message
                    End If
                Else
                    ' Non-protocol failures include connection errors, timeouts and the non-OK
                    ' status thrown above. The first one switches to
                    ' Configuracion.ServidorWebAlterno and retries. Finally still runs before
                    ' Continue While, aborting the failed request.
                    If Not FallaServidorAlterno Then
                        FallaServidorAlterno = True
                        ServidorWeb = Configuracion.ServidorWebAlterno
                        Continue While
                    Else
                        ' A second such failure ends the loop with an error message.
                        FallaServidorAlterno = False
                        Retorno = Retorno & "ERROR: " & ex.Message
                    End If
                End If
                Exit While
            Catch ex As Exception
                ' Non-web failures are returned as "ERROR: " text and logged through Excepcion;
                ' the web failures handled above are not logged.
                Retorno = Retorno & "ERROR: " & ex.Message
                Call New Excepcion(Me.ToString() & ".JSONObtenerCliente").RegistrarExcepcion(ex)
                Exit While
            Finally
                ' Runs on every exit from the Try, including Continue While. Closing an already
                ' closed stream has no effect, and Abort releases the request whether or not it
                ' succeeded.
                If newStream IsNot Nothing Then newStream.Close()
                If request IsNot Nothing Then request.Abort()
            End Try
        End While
        ' Callers must tell apart a response body, the codes "0" to "5" and "7", and text
        ' beginning with "ERROR: ".
        Return Retorno
    End Function

    ''' <summary>
    ''' Metodo que obtiene una compra por medio del servicio
    ''' </summary>
    ''' <param name="JSON">Codigo JSON</param>
    ''' <param name="ServidorWeb">Servidor web de la peticion</param>
    ''' <returns>String</returns>
    Public Function JSONObtenerCompra(ByVal JSON As String, ByVal ServidorWeb As String) As String
        ' Mirrors JSONObtenerCliente step for step, differing only in the /ObtenerCompra endpoint
        ' and the name used when logging. A change to the status codes or failover in one method
        ' must be made in both to keep their results consistent.
        Dim FallaServidorAlterno As Boolean = False
        Dim Url As String = String.Empty
        Dim Retorno As String
        ' At most two passes, as in JSONObtenerCliente: the given server, then the alternate one.
        While True
            If (UrlEsLocalHost(ServidorWeb)) Then
                Url = ServidorWeb & "/Service.svc/Restore"
            Else
                Url = ServidorWeb & "/REST/Restore/Service.svc/Restore"
            End If

            Retorno = ""
            Dim method As String = "POST"
            Dim Content_type As String = "application/json;charset=utf-8"
            Dim Body As String = ""
            Dim newStream As IO.Stream = Nothing
            Dim request As HttpWebRequest = Nothing
            Dim myHttpWebResponse As HttpWebResponse = Nothing

            Try
                ' For a non-local server S the endpoint is
                ' S/REST/Restore/Service.svc/Restore/ObtenerCompra.
                request = DirectCast(WebRequest.Create(Url & "/ObtenerCompra"), HttpWebRequest)
                request.Method = method
                Dim postBytes As Byte() = New Text.UTF8Encoding().GetBytes(JSON)
                request.ContentType = Content_type
                request.ContentLength = postBytes.Length

                'Enviando
                newStream = request.GetRequestStream
                newStream.Write(postBytes, 0, postBytes.Length)
                newStream.Close()

                'Cuerpo del mensaj
                SetBody(request, Body.ToString)
                'Obteniendo Respuesta
                myHttpWebResponse = request.GetResponse()
                'http status 200
                If (myHttpWebResponse.StatusCode = HttpStatusCode.OK) Then
                    Retorno = ConvertResponseToString(myHttpWebResponse)
                ElseIf (myHttpWebResponse.StatusCode = HttpStatusCode.NoContent) Then
                    ' HTTP 204 yields "7", as in JSONObtenerCliente.
                    Retorno = "7"
                Else
                    Throw New WebException()
                End If
                myHttpWebResponse.Close()
                Exit While
            Catch ex As System.Net.WebException
                ' Error statuses map to the same single-digit codes as the client lookup, so
                ' callers can share one decoder.
                If ex.Status = WebExceptionStatus.ProtocolError Then
                    Dim statusCode As HttpWebResponse = TryCast(ex.Response, HttpWebResponse)
                    If statusCode IsNot Nothing AndAlso statusCode.StatusCode = System.Net.HttpStatusCode.NotFound Then
                        Retorno = "0"
                    ElseIf statusCode IsNot Nothing AndAlso statusCode.StatusCode = HttpStatusCode.BadRequest Then
                        Retorno = "1"
                    ElseIf statusCode IsNot Nothing AndAlso statusCode.StatusCode = HttpStatusCode.Unauthorized Then
                        Retorno = "2"
                    ElseIf statusCode IsNot Nothing AndAlso statusCode.StatusCode = HttpStatusCode.NotAcceptable Then
                        Retorno = "3"
                    ElseIf statusCode IsNot Nothing AndAlso statusCode.StatusCode = HttpStatusCode.NonAuthoritativeInformation Then
                        Retorno = "4"
                    ElseIf statusCode IsNot Nothing AndAlso statusCode.StatusCode = HttpStatusCode.ProxyAuthenticationRequired Then
                        Retorno = "5"
                    Else
                        Retorno = Retorno & "ERROR: " & ex.Message
                    End If
                Else
                    ' One retry against Configuracion.ServidorWebAlterno on a connection-level
                    ' failure; the second failure returns the error text.
                    If Not FallaServidorAlterno Then
                        FallaServidorAlterno = True
                        ServidorWeb = Configuracion.ServidorWebAlterno
                        Continue While
                    Else
                        FallaServidorAlterno = False
                        Retorno = Retorno & "ERROR: " & ex.Message
                    End If
                End If
                Exit While
            Catch ex As Exception
                Retorno = Retorno & "ERROR: " & ex.Message
                ' Logged under the JSONObtenerCompra name, so entries can be told apart from the
                ' client lookup.
                Call New Excepcion(Me.ToString() & ".JSONObtenerCompra").RegistrarExcepcion(ex)
                Exit While
            Finally
                If newStream IsNot Nothing Then newStream.Close()
                If request IsNot Nothing Then request.Abort()
            End Try
        End While
        ' Same result encoding as JSONObtenerCliente: body, numeric code or "ERROR: " text.
        Return Retorno
    End Function
End Class
