' Talks to the restore REST service and reshapes its answers into local XML. EnviarJSON posts a
' JSON body to one named service method, first against the server it is given and, when no HTTP
' answer arrives, once against Configuracion.ServidorWebAlterno. It folds HTTP outcomes into short
' string codes, and the JSONObtener and JSONMarcar wrappers only fix the method name. The
' ConvertirLista functions turn a list of records, each record an element whose children hold the
' fields, into elements whose fields are typed attributes. XmlDesdeNube is the shared request,
' code-mapping and conversion path; the Xml wrappers here pass it the table name, error root,
' fetch method and converter.
Imports System.Net
Imports EntidadNegocio.CMS
Imports Utilidad.Excepcion

Partial Public Class AdRestore

#Region "Servicio Restore"

    ''' <summary>
    ''' Posts JSON to the method Metodo of the restore service and returns its answer. The flow is
    ''' that of JSONObtenerCliente: the body of a 200 answer, "7" for 204, "0" to "5" for the HTTP
    ''' errors it names, one retry against Configuracion.ServidorWebAlterno when no HTTP answer
    ''' comes back, and "ERROR: " followed by the message for any other failure.
    ''' </summary>
    Private Function EnviarJSON(ByVal JSON As String, ByVal ServidorWeb As String, ByVal Metodo As String) As String
        ' Set once the alternate server has been tried, which limits the loop to at most two
        ' requests.
        Dim FallaServidorAlterno As Boolean = False
        Dim Url As String = String.Empty
        Dim Retorno As String
        ' The loop exists only for that single retry; every other path leaves through Exit While.
        While True
            ' When UrlEsLocalHost accepts ServidorWeb, the path omits the /REST/Restore prefix.
            ' For example, Metodo ObtenerFactura on a non-local server posts to ServidorWeb
            ' followed by /REST/Restore/Service.svc/Restore/ObtenerFactura. The test runs again
            ' for the alternate server on the retry.
            If (UrlEsLocalHost(ServidorWeb)) Then
                Url = ServidorWeb & "/Service.svc/Restore"
            Else
                Url = ServidorWeb & "/REST/Restore/Service.svc/Restore"
            End If

            ' Reset on each pass, so a retry starts from an empty result.
            Retorno = ""
            Dim newStream As IO.Stream = Nothing
            Dim request As HttpWebRequest = Nothing
            Dim myHttpWebResponse As HttpWebResponse = Nothing

            Try
                request = DirectCast(WebRequest.Create(Url & "/" & Metodo), HttpWebRequest)
                request.Method = "POST"
                ' The body is sent as UTF-8 bytes. ContentLength must be their byte count rather
                ' than JSON.Length, since any accented character takes more than one byte.
                Dim postBytes As Byte() = New Text.UTF8Encoding().GetBytes(JSON)
                request.ContentType = "application/json;charset=utf-8"
                request.ContentLength = postBytes.Length

                'Enviando
                newStream = request.GetRequestStream
                ' Writing and closing the request stream before GetResponse completes the upload.
                ' The Finally closes it again if an error struck earlier.
                newStream.Write(postBytes, 0, postBytes.Length)
                newStream.Close()

                'Obteniendo Respuesta
                myHttpWebResponse = request.GetResponse()
                ' Only 200 returns the body; 204 becomes "7", which XmlDesdeNube and the Xml
                ' methods read as a table already synchronised.
                If (myHttpWebResponse.StatusCode = HttpStatusCode.OK) Then
                    Retorno = ConvertResponseToString(myHttpWebResponse)
                ElseIf (myHttpWebResponse.StatusCode = HttpStatusCode.NoContent) Then
                    Retorno = "7"
                Else
                    ' Any other success status is turned into a parameterless WebException. It has
                    ' no ProtocolError status and no Response, so it lands in the branch that
                    ' retries on the alternate server.
                    Throw New WebException()
                End If
                myHttpWebResponse.Close()
                Exit While
            Catch ex As System.Net.WebException
                ' ProtocolError means the server answered with an HTTP error status. That status
                ' is mapped to a code and no retry happens; for example, a 406 answer sets Retorno
                ' to "3", which XmlDesdeNube reports as no data for the table.
                If ex.Status = WebExceptionStatus.ProtocolError Then
                    Dim statusCode As HttpWebResponse = TryCast(ex.Response, HttpWebResponse)
                    If statusCode IsNot Nothing AndAlso statusCode.StatusCode = HttpStatusCode.NotFound Then
                        ' The mapping is 404 to "0", 400 to "1", 401 to "2", 406 to "3", 203 to
                        ' "4" and 407 to "5". These match the branches of XmlDesdeNube and
                        ' MarcarCliente.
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
                        ' An unmapped HTTP status gives "ERROR: " plus the exception text, which
                        ' callers pass through as their message because it starts with ERROR.
                        Retorno = Retorno & "ERROR: " & ex.Message
                    End If
                Else
                    ' No HTTP answer at all, such as a timeout or a connection failure, triggers
                    ' one switch to the alternate server. Continue While rebuilds Url from it, and
                    ' the Finally still runs before the next pass.
                    If Not FallaServidorAlterno Then
                        FallaServidorAlterno = True
                        ServidorWeb = Configuracion.ServidorWebAlterno
                        Continue While
                    Else
                        ' A second failure without an HTTP answer ends the loop with "ERROR: "
                        ' plus the message from the alternate server.
                        Retorno = Retorno & "ERROR: " & ex.Message
                    End If
                End If
                Exit While
            Catch ex As Exception
                Retorno = Retorno & "ERROR: " & ex.Message
                Call New Excepcion(Me.ToString() & ".JSON" & Metodo).RegistrarExcepcion(ex)
                Exit While
            Finally
                ' Runs on every exit, including the retry; Abort releases the request whatever
                ' state it reached.
                If newStream IsNot Nothing Then newStream.Close()
                If request IsNot Nothing Then request.Abort()
            End Try
        End While
        Return Retorno
    End Function

    ''' <summary>
    ''' Each JSONObtener wrapper fixes the service method for one table. ServidorWeb is only the
    ''' first server tried, and the return values are those of EnviarJSON.
    ''' </summary>
    Public Function JSONObtenerCorrelativo(ByVal JSON As String, ByVal ServidorWeb As String) As String
        Return EnviarJSON(JSON, ServidorWeb, "ObtenerCorrelativo")
    End Function
    Public Function JSONObtenerDevolucion(ByVal JSON As String, ByVal ServidorWeb As String) As String
        Return EnviarJSON(JSON, ServidorWeb, "ObtenerDevolucion")
    End Function
    Public Function JSONObtenerFactura(ByVal JSON As String, ByVal ServidorWeb As String) As String
        Return EnviarJSON(JSON, ServidorWeb, "ObtenerFactura")
    End Function
    Public Function JSONObtenerInventario(ByVal JSON As String, ByVal ServidorWeb As String) As String
        Return EnviarJSON(JSON, ServidorWeb, "ObtenerInventario")
    End Function
    Public Function JSONObtenerOrdenCompra(ByVal JSON As String, ByVal ServidorWeb As String) As String
        Return EnviarJSON(JSON, ServidorWeb, "ObtenerOrdenCompra")
    End Function
    Public Function JSONObtenerProducto(ByVal JSON As String, ByVal ServidorWeb As String) As String
        Return EnviarJSON(JSON, ServidorWeb, "ObtenerProducto")
    End Function
    Public Function JSONObtenerProveedor(ByVal JSON As String, ByVal ServidorWeb As String) As String
        Return EnviarJSON(JSON, ServidorWeb, "ObtenerProveedor")
    End Function
    Public Function JSONObtenerConfiguracion(ByVal JSON As String, ByVal ServidorWeb As String) As String
        Return EnviarJSON(JSON, ServidorWeb, "ObtenerConfiguracion")
    End Function
    Public Function JSONObtenerTipoLista(ByVal JSON As String, ByVal ServidorWeb As String) As String
        Return EnviarJSON(JSON, ServidorWeb, "ObtenerTipoLista")
    End Function

    ''' <summary>
    ''' The JSONMarcar wrappers post to the service's Marcar methods, which report records back to
    ''' the service, as MarcarCliente does.
    ''' </summary>
    Public Function JSONMarcarCliente(ByVal JSON As String, ByVal ServidorWeb As String) As String
        Return EnviarJSON(JSON, ServidorWeb, "MarcarCliente")
    End Function
    Public Function JSONMarcarCompra(ByVal JSON As String, ByVal ServidorWeb As String) As String
        Return EnviarJSON(JSON, ServidorWeb, "MarcarCompra")
    End Function
    Public Function JSONMarcarCorrelativo(ByVal JSON As String, ByVal ServidorWeb As String) As String
        Return EnviarJSON(JSON, ServidorWeb, "MarcarCorrelativo")
    End Function
    Public Function JSONMarcarDevolucion(ByVal JSON As String, ByVal ServidorWeb As String) As String
        Return EnviarJSON(JSON, ServidorWeb, "MarcarDevolucion")
    End Function
    Public Function JSONMarcarFactura(ByVal JSON As String, ByVal ServidorWeb As String) As String
        Return EnviarJSON(JSON, ServidorWeb, "MarcarFactura")
    End Function
    Public Function JSONMarcarInventario(ByVal JSON As String, ByVal ServidorWeb As String) As String
        Return EnviarJSON(JSON, ServidorWeb, "MarcarInventario")
    End Function
    Public Function JSONMarcarOrdenCompra(ByVal JSON As String, ByVal ServidorWeb As String) As String
        Return EnviarJSON(JSON, ServidorWeb, "MarcarOrdenCompra")
    End Function
    Public Function JSONMarcarProducto(ByVal JSON As String, ByVal ServidorWeb As String) As String
        Return EnviarJSON(JSON, ServidorWeb, "MarcarProducto")
    End Function
    Public Function JSONMarcarProveedor(ByVal JSON As String, ByVal ServidorWeb As String) As String
        Return EnviarJSON(JSON, ServidorWeb, "MarcarProveedor")
    End Function
    Public Function JSONMarcarConfiguracion(ByVal JSON As String, ByVal ServidorWeb As String) As String
        Return EnviarJSON(JSON, ServidorWeb, "MarcarConfiguracion")
    End Function
    Public Function JSONMarcarTipoLista(ByVal JSON As String, ByVal ServidorWeb As String) As String
        Return EnviarJSON(JSON, ServidorWeb, "MarcarTipoLista")
    End Function

#End Region

#Region "Convertir Lista de Datos de los distintos modulos a Xml"

    ''' <summary>
    ''' Convertir Lista de facturas, con sus detalles, a XML
    ''' </summary>
    Public Function ConvertirListaFacturaToXML(ByVal xML As XElement) As XElement
        ' Input is one child per invoice, each with the field elements named below and a DETALLES
        ' child holding one element per line. Output is FACTURA elements whose fields are
        ' attributes, each with a DETALLES element of DETALLE lines.
        Try
            ' Text fields are copied as they are, and Integer and Date fields go through CType on
            ' the element text. Money fields use XElement's own Decimal conversion, which reads
            ' XML number format rather than the current culture. Because New XElement enumerates
            ' the query at once, a missing element or unparsable value raises inside this Try. The
            ' root is always named FACTURAS, whatever xML was called.
            Return New XElement("FACTURAS",
                From eLe In xML.Elements Select
                    (New XElement("FACTURA",
                        New XAttribute("IIDENTIFICADOR", CType(eLe.Element("IIDENTIFICADOR").Value, Integer)),
                        New XAttribute("IFACTURA", CType(eLe.Element("IFACTURA").Value, Integer)),
                        New XAttribute("VSERIEFISCAL", eLe.Element("VSERIEFISCAL").Value),
                        New XAttribute("IFACTURACLI", CType(eLe.Element("IFACTURACLI").Value, Integer)),
                        New XAttribute("IORDENDESPACHO", CType(eLe.Element("IORDENDESPACHO").Value, Integer)),
                        New XAttribute("ICODCLI", CType(eLe.Element("ICODCLI").Value, Integer)),
                        New XAttribute("VREFERENCIA", eLe.Element("VREFERENCIA").Value),
                        New XAttribute("VDESCRIPCION", eLe.Element("VDESCRIPCION").Value),
                        New XAttribute("ILOCALIDAD", CType(eLe.Element("ILOCALIDAD").Value, Integer)),
                        New XAttribute("VDIRECCION", eLe.Element("VDIRECCION").Value),
                        New XAttribute("DFECHA", CType(eLe.Element("DFECHA").Value, Date)),
                        New XAttribute("NMONTOTOTAL", CType(eLe.Element("NMONTOTOTAL"), Decimal)),
                        New XAttribute("NMONTOGRAVADO", CType(eLe.Element("NMONTOGRAVADO"), Decimal)),
                        New XAttribute("NMONTOEXENTO", CType(eLe.Element("NMONTOEXENTO"), Decimal)),
                        New XAttribute("NMONTOALICUOTA", CType(eLe.Element("NMONTOALICUOTA"), Decimal)),
                        New XAttribute("ICAJABITACORA", CType(eLe.Element("ICAJABITACORA").Value, Integer)),
                        New XAttribute("DACTREG", CType(eLe.Element("DACTREG").Value, Date)),
                        New XAttribute("BACTIVO", CType(eLe.Element("BACTIVO").Value, Integer)),
                        New XElement("DETALLES",
                            From eLeDet In eLe.Element("DETALLES").Elements Select
                                (New XElement("DETALLE",
                                    New XAttribute("IFACTURA", CType(eLeDet.Element("IFACTURA").Value, Integer)),
                                    New XAttribute("IPRODUCTO", CType(eLeDet.Element("IPRODUCTO").Value, Integer)),
                                    New XAttribute("VREFERENCIA", eLeDet.Element("VREFERENCIA").Value),
                                    New XAttribute("ICANTIDAD", CType(eLeDet.Element("ICANTIDAD").Value, Integer)),
                                    New XAttribute("NPRECIOBRUTO", CType(eLeDet.Element("NPRECIOBRUTO"), Decimal)),
                                    New XAttribute("NDCTOFICHA", CType(eLeDet.Element("NDCTOFICHA"), Decimal)),
                                    New XAttribute("NPRECIONETO", CType(eLeDet.Element("NPRECIONETO"), Decimal)),
                                    New XAttribute("NCOSTO", CType(eLeDet.Element("NCOSTO"), Decimal)),
                                    New XAttribute("BGRAVADO", CType(eLeDet.Element("BGRAVADO").Value, Integer)),
                                    New XAttribute("NALICUOTA", CType(eLeDet.Element("NALICUOTA"), Decimal)),
                                    New XAttribute("NMONTOALICUOTA", CType(eLeDet.Element("NMONTOALICUOTA"), Decimal)),
                                    New XAttribute("DACTREG", CType(eLeDet.Element("DACTREG").Value, Date)),
                                    New XAttribute("BACTIVO_DET", CType(eLeDet.Element("BACTIVO_DET").Value, Integer))
                                ))
                        )
                    ))
                )
        Catch ex As Exception
            ' Throw rethrows the original exception with its stack to the caller, which for
            ' XmlFactura lies outside that caller's Try.
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Convertir Lista de devoluciones, con sus detalles, a XML
    ''' </summary>
    Public Function ConvertirListaDevolucionToXML(ByVal xML As XElement) As XElement
        ' Same shape as the invoice converter, used by XmlDevolucion. Records are keyed by
        ' IDEVOLUCION, carry a VOBSERVACION text field, and each DETALLE line adds an ITIPO
        ' integer.
        Try
            ' The whole tree is built eagerly, so a single bad record fails the whole list instead
            ' of being skipped.
            Return New XElement("DEVOLUCIONES",
                From eLe In xML.Elements Select
                    (New XElement("DEVOLUCION",
                        New XAttribute("IIDENTIFICADOR", CType(eLe.Element("IIDENTIFICADOR").Value, Integer)),
                        New XAttribute("IDEVOLUCION", CType(eLe.Element("IDEVOLUCION").Value, Integer)),
                        New XAttribute("IDEVOLUCIONCLI", CType(eLe.Element("IDEVOLUCIONCLI").Value, Integer)),
                        New XAttribute("IFACTURA", CType(eLe.Element("IFACTURA").Value, Integer)),
                        New XAttribute("ICODCLI", CType(eLe.Element("ICODCLI").Value, Integer)),
                        New XAttribute("VREFERENCIA", eLe.Element("VREFERENCIA").Value),
                        New XAttribute("VDESCRIPCION", eLe.Element("VDESCRIPCION").Value),
                        New XAttribute("ILOCALIDAD", CType(eLe.Element("ILOCALIDAD").Value, Integer)),
                        New XAttribute("VDIRECCION", eLe.Element("VDIRECCION").Value),
                        New XAttribute("DFECHA", CType(eLe.Element("DFECHA").Value, Date)),
                        New XAttribute("NMONTOTOTAL", CType(eLe.Element("NMONTOTOTAL"), Decimal)),
                        New XAttribute("NMONTOGRAVADO", CType(eLe.Element("NMONTOGRAVADO"), Decimal)),
                        New XAttribute("NMONTOEXENTO", CType(eLe.Element("NMONTOEXENTO"), Decimal)),
                        New XAttribute("NMONTOALICUOTA", CType(eLe.Element("NMONTOALICUOTA"), Decimal)),
                        New XAttribute("ICAJABITACORA", CType(eLe.Element("ICAJABITACORA").Value, Integer)),
                        New XAttribute("VOBSERVACION", eLe.Element("VOBSERVACION").Value),
                        New XAttribute("DACTREG", CType(eLe.Element("DACTREG").Value, Date)),
                        New XAttribute("BACTIVO", CType(eLe.Element("BACTIVO").Value, Integer)),
                        New XElement("DETALLES",
                            From eLeDet In eLe.Element("DETALLES").Elements Select
                                (New XElement("DETALLE",
                                    New XAttribute("IDEVOLUCION", CType(eLeDet.Element("IDEVOLUCION").Value, Integer)),
                                    New XAttribute("IPRODUCTO", CType(eLeDet.Element("IPRODUCTO").Value, Integer)),
                                    New XAttribute("ITIPO", CType(eLeDet.Element("ITIPO").Value, Integer)),
                                    New XAttribute("VREFERENCIA", eLeDet.Element("VREFERENCIA").Value),
                                    New XAttribute("ICANTIDAD", CType(eLeDet.Element("ICANTIDAD").Value, Integer)),
                                    New XAttribute("NPRECIOBRUTO", CType(eLeDet.Element("NPRECIOBRUTO"), Decimal)),
                                    New XAttribute("NDCTOFICHA", CType(eLeDet.Element("NDCTOFICHA"), Decimal)),
                                    New XAttribute("NPRECIONETO", CType(eLeDet.Element("NPRECIONETO"), Decimal)),
                                    New XAttribute("NCOSTO", CType(eLeDet.Element("NCOSTO"), Decimal)),
                                    New XAttribute("BGRAVADO", CType(eLeDet.Element("BGRAVADO").Value, Integer)),
                                    New XAttribute("NALICUOTA", CType(eLeDet.Element("NALICUOTA"), Decimal)),
                                    New XAttribute("NMONTOALICUOTA", CType(eLeDet.Element("NMONTOALICUOTA"), Decimal)),
                                    New XAttribute("DACTREG", CType(eLeDet.Element("DACTREG").Value, Date)),
                                    New XAttribute("BACTIVO_DET", CType(eLeDet.Element("BACTIVO_DET").Value, Integer))
                                ))
                        )
                    ))
                )
        Catch ex As Exception
            ' Rethrown unchanged to the caller.
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Convertir Lista de inventarios a XML
    ''' </summary>
    Public Function ConvertirListaInventarioToXML(ByVal xML As XElement) As XElement
        ' Flat records: each INVENTARIO carries only attributes and has no DETALLES level. NPRECIO
        ' is the only field read through the Decimal conversion.
        Try
            ' DACTREG goes through CType to Date on the element text, so its parsing follows the
            ' current culture, unlike NPRECIO.
            Return New XElement("INVENTARIOS",
                From eLe In xML.Elements Select
                    (New XElement("INVENTARIO",
                        New XAttribute("IIDENTIFICADOR", CType(eLe.Element("IIDENTIFICADOR").Value, Integer)),
                        New XAttribute("IINVENTARIO", CType(eLe.Element("IINVENTARIO").Value, Integer)),
                        New XAttribute("IUBICACION", CType(eLe.Element("IUBICACION").Value, Integer)),
                        New XAttribute("IPRODUCTO", CType(eLe.Element("IPRODUCTO").Value, Integer)),
                        New XAttribute("ILOTE", CType(eLe.Element("ILOTE").Value, Integer)),
                        New XAttribute("NPRECIO", CType(eLe.Element("NPRECIO"), Decimal)),
                        New XAttribute("ICANTIDAD", CType(eLe.Element("ICANTIDAD").Value, Integer)),
                        New XAttribute("IRESERVADO", CType(eLe.Element("IRESERVADO").Value, Integer)),
                        New XAttribute("BTROQUELADO", CType(eLe.Element("BTROQUELADO").Value, Integer)),
                        New XAttribute("DACTREG", CType(eLe.Element("DACTREG").Value, Date)),
                        New XAttribute("BACTIVO", CType(eLe.Element("BACTIVO").Value, Integer))
                    ))
                )
        Catch ex As Exception
            ' Rethrown unchanged to the caller.
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Convertir Lista de ordenes de compra, con sus detalles y los descuentos de cada detalle, a XML
    ''' </summary>
    Public Function ConvertirListaOrdenCompraToXML(ByVal xML As XElement) As XElement
        ' Orders carry a DETALLES list, and each detail line may carry a DESCUENTOS child handed
        ' to ConvertirListaOrdenCompraConDescuentoToXML.
        Try
            ' When a line has no DESCUENTOS, the If yields Nothing, which XElement ignores as
            ' content, so that DETALLE simply has no discount element. TESTATUS is parsed as
            ' Integer like the other I-prefixed fields.
            Return New XElement("ORDENES",
                From eLe In xML.Elements Select
                    (New XElement("ORDEN",
                        New XAttribute("IIDENTIFICADOR", CType(eLe.Element("IIDENTIFICADOR").Value, Integer)),
                        New XAttribute("IORDENCOMPRA", CType(eLe.Element("IORDENCOMPRA").Value, Integer)),
                        New XAttribute("IPROVEEDOR", CType(eLe.Element("IPROVEEDOR").Value, Integer)),
                        New XAttribute("IENTIDAD", CType(eLe.Element("IENTIDAD").Value, Integer)),
                        New XAttribute("TESTATUS", CType(eLe.Element("TESTATUS").Value, Integer)),
                        New XAttribute("NMONTO", CType(eLe.Element("NMONTO"), Decimal)),
                        New XAttribute("DFECHA", CType(eLe.Element("DFECHA").Value, Date)),
                        New XAttribute("DACTREG", CType(eLe.Element("DACTREG").Value, Date)),
                        New XAttribute("BACTIVO", CType(eLe.Element("BACTIVO").Value, Integer)),
                        New XElement("DETALLES",
                            From eLeDet In eLe.Element("DETALLES").Elements Select
                                (New XElement("DETALLE",
                                    New XAttribute("IPRODUCTO", CType(eLeDet.Element("IPRODUCTO").Value, Integer)),
                                    New XAttribute("ICANTIDAD", CType(eLeDet.Element("ICANTIDAD").Value, Integer)),
                                    New XAttribute("IDIAS", CType(eLeDet.Element("IDIAS").Value, Integer)),
                                    New XAttribute("ICANTIDADSUGERIDA", CType(eLeDet.Element("ICANTIDADSUGERIDA").Value, Integer)),
                                    New XAttribute("ICANTIDADRECIBIDA", CType(eLeDet.Element("ICANTIDADRECIBIDA").Value, Integer)),
                                    New XAttribute("NPRECIOBRUTO", CType(eLeDet.Element("NPRECIOBRUTO"), Decimal)),
                                    New XAttribute("NPRECIONETO", CType(eLeDet.Element("NPRECIONETO"), Decimal)),
                                    New XAttribute("NMONTONETO", CType(eLeDet.Element("NMONTONETO"), Decimal)),
                                    New XAttribute("BACTIVO_DET", CType(eLeDet.Element("BACTIVO_DET").Value, Integer)),
                                    If(IsNothing(eLeDet.Element("DESCUENTOS")), Nothing, ConvertirListaOrdenCompraConDescuentoToXML(eLeDet.Element("DESCUENTOS")))
                                ))
                        )
                    ))
                )
        Catch ex As Exception
            ' Rethrown unchanged to the caller.
            Throw
        End Try
    End Function

#End Region

#Region "Nube_Local"

    ''' <summary>
    ''' Each wrapper only supplies the table name used in messages and logging, the root of the
    ''' error element, and the fetch and convert methods. For example, XmlCliente reports errors
    ''' under CLIENTES.
    ''' </summary>
    Function XmlCliente(ByVal Token As String, ByVal CodCLiente As String, ByVal Registros As String, ByVal Directorio As String) As Xml.Linq.XElement
        Return XmlDesdeNube(Token, CodCLiente, Registros, "Cliente", "CLIENTES", AddressOf JSONObtenerCliente, AddressOf ConvertirListaClienteToXML)
    End Function

    ''' <summary>
    ''' Compra table, with errors under COMPRAS, fetched by JSONObtenerCompra and converted by
    ''' ConvertirListaCompraToXML.
    ''' </summary>
    Function XmlCompra(ByVal Token As String, ByVal CodCLiente As String, ByVal Registros As String, ByVal Directorio As String) As Xml.Linq.XElement
        Return XmlDesdeNube(Token, CodCLiente, Registros, "Compra", "COMPRAS", AddressOf JSONObtenerCompra, AddressOf ConvertirListaCompraToXML)
    End Function

    ''' <summary>
    ''' Correlativo table, with errors under CORRELATIVOS, fetched from the ObtenerCorrelativo
    ''' method.
    ''' </summary>
    Function XmlCorrelativo(ByVal Token As String, ByVal CodCLiente As String, ByVal Registros As String, ByVal Directorio As String) As Xml.Linq.XElement
        Return XmlDesdeNube(Token, CodCLiente, Registros, "Correlativo", "CORRELATIVOS", AddressOf JSONObtenerCorrelativo, AddressOf ConvertirListaCorrelativoToXML)
    End Function

    ''' <summary>
    ''' Devolucion table, with errors under DEVOLUCIONES and records shaped by
    ''' ConvertirListaDevolucionToXML.
    ''' </summary>
    Function XmlDevolucion(ByVal Token As String, ByVal CodCLiente As String, ByVal Registros As String, ByVal Directorio As String) As Xml.Linq.XElement
        Return XmlDesdeNube(Token, CodCLiente, Registros, "Devolucion", "DEVOLUCIONES", AddressOf JSONObtenerDevolucion, AddressOf ConvertirListaDevolucionToXML)
    End Function

    ''' <summary>
    ''' The flow of XmlFactura for any table: asks the service for the records of CodCLiente and
    ''' returns them through Convertir, or a Raiz element holding Code ERR001 and the message in
    ''' ResultDatosNube (no data, or already synchronised) or in Result (any other answer).
    ''' </summary>
    Private Function XmlDesdeNube(ByVal Token As String, ByVal CodCLiente As String, ByVal Registros As String, ByVal Tabla As String, ByVal Raiz As String,
                                  ByVal Obtener As Func(Of String, String, String), ByVal Convertir As Func(Of XElement, XElement)) As XElement
        Dim stMensaje As String = ""
        Dim Json As String = ""
        Dim xml As String = ""
        Dim _SolicitudRT As SolicitudRT = New SolicitudRT
        Dim Lista As XElement = Nothing

        Try
            _SolicitudRT.Token = Token.ToString
            _SolicitudRT.CodCliente = CodCLiente.ToString
            _SolicitudRT.Registros = Registros.ToString

            Json = ConvertEntityToJSON(_SolicitudRT)

            ' Always called with the primary server; falling back to the alternate server is left
            ' to EnviarJSON.
            xml = Obtener(Json, Configuracion.ServidorWebPrincipal)
            ' Nothing compares equal to "" in VB, so a Nothing answer does not raise here and
            ' leaves stMensaje empty.
            If Not IsNothing(xml) And xml <> "" Then
                If IsJSON(xml) Then
                    Lista = ConvertJsonToXml(xml)
                Else
                    If xml = "0" Then
                        stMensaje = "El Xml tiene un esquema Erroneo!!!"
                    ElseIf xml = "1" Then
                        stMensaje = "La solicitud contiene sintaxis errónea y no debería repetirse!!!"
                    ElseIf xml = "2" Then
                        stMensaje = "No se pude conectar con el servicio web: Autenticacion Fallida"
                    ElseIf xml = "3" Then
                        ' With Tabla "Cliente" and CodCLiente "15", this gives "No hay Datos en la
                        ' Nube de la tabla Cliente para el Cliente: 15".
                        stMensaje = "No hay Datos en la Nube de la tabla " & Tabla & " para el Cliente: " & CodCLiente
                    ElseIf xml = "4" Then
                        stMensaje = "El cliente proporcionado al servicio web, no esta registrado para OBVARIA"
                    ElseIf xml = "5" Then
                        stMensaje = "El Token no es valido: Autenticacion Fallida"
                    ElseIf xml = "7" Then
                        ' With Tabla "Compra", this gives "La tabla Compra se encuentra
                        ' Sincronizada".
                        stMensaje = "La tabla " & Tabla & " se encuentra Sincronizada"
                    ElseIf xml.Substring(0, 5) = "ERROR" Then
                        stMensaje = xml.ToString
                    End If
                End If
            End If
        Catch ex As Exception
            stMensaje &= "ERROR: " & ex.Message
            ' The logged name is ".Xml" plus Tabla, for example ".XmlCliente", matching the names
            ' the per-table methods log under.
            Call New Excepcion(Me.ToString & ".Xml" & Tabla).RegistrarExcepcion(ex)
        End Try

        ' A JSON answer leaves stMensaje empty, so its element goes to Convertir. Convertir runs
        ' outside the Try, so its exceptions reach the caller.
        If stMensaje <> "" And Not IsJSON(stMensaje) Then
            ' For example, xml "7" with Tabla "Compra" and Raiz "COMPRAS" gives COMPRAS with Code
            ' ERR001 and ResultDatosNube "La tabla Compra se encuentra Sincronizada". An answer of
            ' "5" puts its message under Result instead.
            Lista = New XElement(Raiz,
                                 New XElement("Code", "ERR001"),
                                 New XElement(If(xml = "3" Or xml = "7", "ResultDatosNube", "Result"), stMensaje))
        Else
            Lista = Convertir(Lista)
        End If

        Return Lista

    End Function

#End Region

End Class
