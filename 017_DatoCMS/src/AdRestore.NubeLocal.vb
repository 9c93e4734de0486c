' Pulls one table at a time from the cloud restore service into the local terminal and returns it
' as XML. Each Xml method copies Token, CodCLiente and Registros into a SolicitudRT, serialises it
' to JSON and posts it through the matching JSONObtener method against
' Configuracion.ServidorWebPrincipal. A JSON answer is turned into XML by ConvertJsonToXml and
' then reshaped by that table's ConvertirLista converter. A short status code is instead turned
' into a Spanish message wrapped in an error element named like the list root. MarcarCliente works
' in the other direction: it sends the ICLIENTE numbers of an XML list back to the service and
' returns the answer as a message string.
Imports EntidadNegocio.CMS
Imports Dato.Conexion
Imports EntidadNegocio.General
Imports Utilidad.Excepcion
Imports System.Data.SqlClient
Imports EntidadNegocio.MMS
Imports EntidadNegocio.RALBETO
Imports System.Xml

Partial Public Class AdRestore

#Region "Metodos"

#Region "Nube_Local"

    ''' <summary>
    ''' Returns either the FACTURAS list built by ConvertirListaFacturaToXML or a FACTURAS element
    ''' holding Code ERR001 and a message. Failures of the request are reported inside the element
    ''' rather than thrown. A failure inside the converter does reach the caller, because that call
    ''' sits after the Try.
    ''' </summary>
    Function XmlFactura(ByVal Token As String, ByVal CodCLiente As String, ByVal Registros As String, ByVal Directorio As String) As Xml.Linq.XElement
        '************************************************************************
        ' Proposito : Retorna una lista de Facturas
        '             Desde la nube al terminal local 
        '************************************************************************
        Dim stMensaje As String = ""
        Dim Json As String = ""
        Dim xml As String = ""
        ' Request body. Its three fields receive the arguments as strings, and the same shape is
        ' used by every table fetch in this class.
        Dim _SolicitudRT As SolicitudRT = New SolicitudRT
        Dim Lista As Xml.Linq.XElement = Nothing

        Try
            ' Calling ToString on an argument that is Nothing raises NullReferenceException, which
            ' the Catch below turns into an "ERROR: " message in the returned element.
            _SolicitudRT.Token = Token.ToString
            _SolicitudRT.CodCliente = CodCLiente.ToString
            _SolicitudRT.Registros = Registros.ToString

            Json = ConvertEntityToJSON(_SolicitudRT)

            ' The answer is either a JSON document with the records or one of the short strings
            ' EnviarJSON produces: "0" to "5" for HTTP 404, 400, 401, 406, 203 and 407; "7" for
            ' 204 No Content; or text starting with "ERROR: ".
            xml = JSONObtenerFactura(Json, Configuracion.ServidorWebPrincipal)
            ' VB compares Nothing as equal to an empty string, so xml <> "" raises nothing even
            ' though And evaluates both sides. An empty or Nothing answer simply leaves stMensaje
            ' empty.
            If Not IsNothing(xml) And xml <> "" Then
                ' Only the JSON-to-XML step happens here. The reshaping into FACTURA elements with
                ' typed attributes is done after the Try, in ConvertirListaFacturaToXML.
                If IsJSON(xml) Then
                    Lista = ConvertJsonToXml(xml)
                Else
                    ' Each code is mapped to a fixed message; the two that name the table (3 and
                    ' 7) are also the two that later select the ResultDatosNube element.
                    If xml = "0" Then
                        stMensaje = "El Xml tiene un esquema Erroneo!!!"
                    ElseIf xml = "1" Then
                        stMensaje = "La solicitud contiene sintaxis errónea y no debería repetirse!!!"
                    ElseIf xml = "2" Then
                        stMensaje = "No se pude conectar con el servicio web: Autenticacion Fallida"
                    ElseIf xml = "3" Then
                        ' Code 3 comes from an HTTP 406 answer. For example, CodCLiente "15"
                        ' yields "No hay Datos en la Nube de la tabla Factura para el Cliente:
                        ' 15".
                        stMensaje = "No hay Datos en la Nube de la tabla Factura para el Cliente: " & CodCLiente
                    ElseIf xml = "4" Then
                        stMensaje = "El cliente proporcionado al servicio web, no esta registrado para OBVARIA"
                    ElseIf xml = "5" Then
                        stMensaje = "El Token no es valido: Autenticacion Fallida"
                    ElseIf xml = "7" Then
                        ' Code 7 is EnviarJSON's translation of 204 No Content, reported as the
                        ' table being already synchronised.
                        stMensaje = "La tabla Factura se encuentra Sincronizada"
                    ElseIf xml.Substring(0, 5) = "ERROR" Then
                        ' Transport errors from EnviarJSON already begin with "ERROR: " and are
                        ' passed on unchanged as the message.
                        stMensaje = xml.ToString
                    End If
                End If
            End If
        Catch ex As Exception
            ' Any exception in the request steps becomes a message carrying the same "ERROR: "
            ' prefix as EnviarJSON's failures, so callers read both kinds the same way.
            stMensaje &= "ERROR: " & ex.Message
            ' The exception is also logged through Excepcion under Me.ToString followed by
            ' ".XmlFactura".
            Call New Excepcion(Me.ToString & ".XmlFactura").RegistrarExcepcion(ex)
        End Try

        ' A non-empty message selects the error element; with no message, the element built from
        ' the JSON answer goes to the converter instead.
        If stMensaje <> "" And Not IsJSON(stMensaje) Then
            ' Codes 3 (no data) and 7 (already synchronised) put the message in ResultDatosNube,
            ' and every other message goes in Result. A caller can therefore tell an empty or
            ' up-to-date table from a failure by the child's name.
            If xml = "3" Or xml = "7" Then
                ' For answer "7" the result is FACTURAS with Code ERR001 and ResultDatosNube "La
                ' tabla Factura se encuentra Sincronizada".
                Lista = <FACTURAS>
                            <Code><%= "ERR001" %></Code>
                            <ResultDatosNube><%= stMensaje %></ResultDatosNube>
                        </FACTURAS>
            Else
                ' For answer "5" the result is FACTURAS with Code ERR001 and Result "El Token no
                ' es valido: Autenticacion Fallida".
                Lista = <FACTURAS>
                            <Code><%= "ERR001" %></Code>
                            <Result><%= stMensaje %></Result>
                        </FACTURAS>
            End If
        Else
            ' Reshapes each invoice into a FACTURA element with typed attributes and a nested
            ' DETALLES list. Exceptions raised here propagate to the caller.
            Lista = ConvertirListaFacturaToXML(Lista)
        End If

        Return Lista

    End Function

    ''' <summary>
    ''' Same request, code mapping and error element as XmlFactura, for the Inventario table.
    ''' INVENTARIOS is the root of both the error element and the converted list.
    ''' </summary>
    Function XmlInventario(ByVal Token As String, ByVal CodCLiente As String, ByVal Registros As String, ByVal Directorio As String) As Xml.Linq.XElement
        '************************************************************************
        ' Proposito : Retorna una lista de Inventarios
        '             Desde la nube al terminal local 
        '************************************************************************
        Dim stMensaje As String = ""
        Dim Json As String = ""
        Dim xml As String = ""
        Dim _SolicitudRT As SolicitudRT = New SolicitudRT
        Dim Lista As Xml.Linq.XElement = Nothing

        Try
            _SolicitudRT.Token = Token.ToString
            _SolicitudRT.CodCliente = CodCLiente.ToString
            _SolicitudRT.Registros = Registros.ToString

            Json = ConvertEntityToJSON(_SolicitudRT)

            ' Posts to the ObtenerInventario method of the restore service through EnviarJSON,
            ' with the fallback to the alternate server handled there.
            xml = JSONObtenerInventario(Json, Configuracion.ServidorWebPrincipal)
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
                        ' With CodCLiente "15" this reads "No hay Datos en la Nube de la tabla
                        ' Inventario para el Cliente: 15" and later lands in ResultDatosNube.
                        stMensaje = "No hay Datos en la Nube de la tabla Inventario para el Cliente: " & CodCLiente
                    ElseIf xml = "4" Then
                        stMensaje = "El cliente proporcionado al servicio web, no esta registrado para OBVARIA"
                    ElseIf xml = "5" Then
                        stMensaje = "El Token no es valido: Autenticacion Fallida"
                    ElseIf xml = "7" Then
                        stMensaje = "La tabla Inventario se encuentra Sincronizada"
                    ElseIf xml.Substring(0, 5) = "ERROR" Then
                        stMensaje = xml.ToString
                    End If
                End If
            End If
        Catch ex As Exception
            stMensaje &= "ERROR: " & ex.Message
            Call New Excepcion(Me.ToString & ".XmlInventario").RegistrarExcepcion(ex)
        End Try

        If stMensaje <> "" And Not IsJSON(stMensaje) Then
            If xml = "3" Or xml = "7" Then
                ' Answers "3" and "7" build INVENTARIOS with Code ERR001 and the message under
                ' ResultDatosNube.
                Lista = <INVENTARIOS>
                            <Code><%= "ERR001" %></Code>
                            <ResultDatosNube><%= stMensaje %></ResultDatosNube>
                        </INVENTARIOS>
            Else
                Lista = <INVENTARIOS>
                            <Code><%= "ERR001" %></Code>
                            <Result><%= stMensaje %></Result>
                        </INVENTARIOS>
            End If
        Else
            ' ConvertirListaInventarioToXML produces flat INVENTARIO elements with no DETALLES
            ' level. Its exceptions reach the caller.
            Lista = ConvertirListaInventarioToXML(Lista)
        End If

        Return Lista

    End Function

    ''' <summary>
    ''' Same flow as XmlFactura for the OrdenCompra table. ORDENES is the root of the error element
    ''' and also the root produced by the converter.
    ''' </summary>
    Function XmlOrdenCompra(ByVal Token As String, ByVal CodCLiente As String, ByVal Registros As String, ByVal Directorio As String) As Xml.Linq.XElement
        '************************************************************************
        ' Proposito : Retorna una lista de Ordenes de Compra
        '             Desde la nube al terminal local 
        '************************************************************************
        Dim stMensaje As String = ""
        Dim Json As String = ""
        Dim xml As String = ""
        Dim _SolicitudRT As SolicitudRT = New SolicitudRT
        Dim Lista As Xml.Linq.XElement = Nothing

        Try
            _SolicitudRT.Token = Token.ToString
            _SolicitudRT.CodCliente = CodCLiente.ToString
            _SolicitudRT.Registros = Registros.ToString

            Json = ConvertEntityToJSON(_SolicitudRT)

            ' Posts to ObtenerOrdenCompra; the codes it can return are those listed at XmlFactura.
            xml = JSONObtenerOrdenCompra(Json, Configuracion.ServidorWebPrincipal)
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
                        stMensaje = "No hay Datos en la Nube de la tabla OrdenCompra para el Cliente: " & CodCLiente
                    ElseIf xml = "4" Then
                        stMensaje = "El cliente proporcionado al servicio web, no esta registrado para OBVARIA"
                    ElseIf xml = "5" Then
                        stMensaje = "El Token no es valido: Autenticacion Fallida"
                    ElseIf xml = "7" Then
                        ' Code 7 here means the OrdenCompra table is reported as synchronised, and
                        ' the message goes to ResultDatosNube.
                        stMensaje = "La tabla OrdenCompra se encuentra Sincronizada"
                    ElseIf xml.Substring(0, 5) = "ERROR" Then
                        stMensaje = xml.ToString
                    End If
                End If
            End If
        Catch ex As Exception
            stMensaje &= "ERROR: " & ex.Message
            Call New Excepcion(Me.ToString & ".XmlOrdenCompra").RegistrarExcepcion(ex)
        End Try

        If stMensaje <> "" And Not IsJSON(stMensaje) Then
            If xml = "3" Or xml = "7" Then
                Lista = <ORDENES>
                            <Code><%= "ERR001" %></Code>
                            <ResultDatosNube><%= stMensaje %></ResultDatosNube>
                        </ORDENES>
            Else
                Lista = <ORDENES>
                            <Code><%= "ERR001" %></Code>
                            <Result><%= stMensaje %></Result>
                        </ORDENES>
            End If
        Else
            ' ConvertirListaOrdenCompraToXML nests a DETALLES list per order and, where a line has
            ' one, its DESCUENTOS list.
            Lista = ConvertirListaOrdenCompraToXML(Lista)
        End If

        Return Lista

    End Function

    ''' <summary>
    ''' Same flow as XmlFactura for the Producto table, with PRODUCTOS as the root of the error
    ''' element.
    ''' </summary>
    Function XmlProducto(ByVal Token As String, ByVal CodCLiente As String, ByVal Registros As String, ByVal Directorio As String) As Xml.Linq.XElement
        '************************************************************************
        '' Proposito : Retorna una lista de Productos
        '                Desde la nube al terminal local 
        '************************************************************************
        Dim xml As String = ""
        Dim Json As String = ""
        Dim stMensaje As String = ""
        Dim _SolicitudRT As SolicitudRT = New SolicitudRT
        Dim Lista As Xml.Linq.XElement = Nothing

        Try
            _SolicitudRT.Token = Token.ToString
            _SolicitudRT.CodCliente = CodCLiente.ToString
            _SolicitudRT.Registros = Registros.ToString

            Json = ConvertEntityToJSON(_SolicitudRT)

            ' Posts to ObtenerProducto through EnviarJSON with the primary server from
            ' Configuracion.
            xml = JSONObtenerProducto(Json, Configuracion.ServidorWebPrincipal)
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
                        ' With CodCLiente "15" the message is "No hay Datos en la Nube de la tabla
                        ' Producto para el Cliente: 15".
                        stMensaje = "No hay Datos en la Nube de la tabla Producto para el Cliente: " & CodCLiente
                    ElseIf xml = "4" Then
                        stMensaje = "El cliente proporcionado al servicio web, no esta registrado para OBVARIA"
                    ElseIf xml = "5" Then
                        stMensaje = "El Token no es valido: Autenticacion Fallida"
                    ElseIf xml = "7" Then
                        stMensaje = "La tabla Producto se encuentra Sincronizada"
                    ElseIf xml.Substring(0, 5) = "ERROR" Then
                        stMensaje = xml.ToString
                    End If
                End If
            End If
        Catch ex As Exception
            stMensaje &= "ERROR: " & ex.Message
            Call New Excepcion(Me.ToString & ".XmlProducto").RegistrarExcepcion(ex)
        End Try

        If stMensaje <> "" And Not IsJSON(stMensaje) Then
            If xml = "3" Or xml = "7" Then
                Lista = <PRODUCTOS>
                            <Code><%= "ERR001" %></Code>
                            <ResultDatosNube><%= stMensaje %></ResultDatosNube>
                        </PRODUCTOS>
            Else
                Lista = <PRODUCTOS>
                            <Code><%= "ERR001" %></Code>
                            <Result><%= stMensaje %></Result>
                        </PRODUCTOS>
            End If

        Else
            ' The JSON-derived element is passed to ConvertirListaProductoToXML, outside the Try,
            ' so its exceptions reach the caller.
            Lista = ConvertirListaProductoToXML(Lista)
        End If

        Return Lista

    End Function

    ''' <summary>
    ''' Same flow as XmlFactura for the Proveedor table, with PROVEEDORES as the root of the error
    ''' element.
    ''' </summary>
    Function XmlProveedor(ByVal Token As String, ByVal CodCLiente As String, ByVal Registros As String, ByVal Directorio As String) As Xml.Linq.XElement
        '************************************************************************
        ' Proposito : Retorna una lista de Proveedores
        '             Desde la nube al terminal local 
        '************************************************************************
        Dim stMensaje As String = ""
        Dim Json As String = ""
        Dim xml As String = ""
        Dim _SolicitudRT As SolicitudRT = New SolicitudRT
        Dim Lista As Xml.Linq.XElement = Nothing

        Try

            _SolicitudRT.Token = Token.ToString
            _SolicitudRT.CodCliente = CodCLiente.ToString
            _SolicitudRT.Registros = Registros.ToString

            Json = ConvertEntityToJSON(_SolicitudRT)

            ' Posts to ObtenerProveedor; a 204 answer arrives as "7" and a 406 as "3".
            xml = JSONObtenerProveedor(Json, Configuracion.ServidorWebPrincipal)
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
                        stMensaje = "No hay Datos en la Nube de la tabla Proveedor para el Cliente: " & CodCLiente
                    ElseIf xml = "4" Then
                        stMensaje = "El cliente proporcionado al servicio web, no esta registrado para OBVARIA"
                    ElseIf xml = "5" Then
                        stMensaje = "El Token no es valido: Autenticacion Fallida"
                    ElseIf xml = "7" Then
                        stMensaje = "La tabla Proveedor se encuentra Sincronizada"
                    ElseIf xml.Substring(0, 5) = "ERROR" Then
                        stMensaje = xml.ToString
                    End If
                End If
            End If
        Catch ex As Exception
            stMensaje &= "ERROR: " & ex.Message
            Call New Excepcion(Me.ToString & ".XmlProveedor").RegistrarExcepcion(ex)
        End Try

        If stMensaje <> "" And Not IsJSON(stMensaje) Then
            If xml = "3" Or xml = "7" Then
                Lista = <PROVEEDORES>
                            <Code><%= "ERR001" %></Code>
                            <ResultDatosNube><%= stMensaje %></ResultDatosNube>
                        </PROVEEDORES>
            Else
                Lista = <PROVEEDORES>
                            <Code><%= "ERR001" %></Code>
                            <Result><%= stMensaje %></Result>
                        </PROVEEDORES>
            End If
        Else
            ' The JSON-derived element is reshaped by ConvertirListaProveedorToXML; exceptions
            ' there are not caught here.
            Lista = ConvertirListaProveedorToXML(Lista)
        End If

        Return Lista

    End Function

    ''' <summary>
    ''' Same flow as XmlFactura for the Configuracion table, with CONFIGURACIONES as the root of the
    ''' error element.
    ''' </summary>
    Function XmlConfiguracion(ByVal Token As String, ByVal CodCLiente As String, ByVal Registros As String, ByVal Directorio As String) As Xml.Linq.XElement
        '************************************************************************
        ' Proposito : Retorna una lista de las Configuraciones
        '             Desde la nube al terminal local 
        '************************************************************************
        Dim stMensaje As String = ""
        Dim Json As String = ""
        Dim xml As String = ""
        Dim _SolicitudRT As SolicitudRT = New SolicitudRT
        Dim Lista As Xml.Linq.XElement = Nothing

        Try
            _SolicitudRT.Token = Token.ToString
            _SolicitudRT.CodCliente = CodCLiente.ToString
            _SolicitudRT.Registros = Registros.ToString

            Json = ConvertEntityToJSON(_SolicitudRT)

            ' Posts to ObtenerConfiguracion. Configuracion.ServidorWebPrincipal is the settings
            ' object, not the table being fetched.
            xml = JSONObtenerConfiguracion(Json, Configuracion.ServidorWebPrincipal)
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
                        stMensaje = "No hay Datos en la Nube de la tabla Configuracion para el Cliente: " & CodCLiente
                    ElseIf xml = "4" Then
                        stMensaje = "El cliente proporcionado al servicio web, no esta registrado para OBVARIA"
                    ElseIf xml = "5" Then
                        stMensaje = "El Token no es valido: Autenticacion Fallida"
                    ElseIf xml = "7" Then
                        stMensaje = "La tabla Configuracion se encuentra Sincronizada"
                    ElseIf xml.Substring(0, 5) = "ERROR" Then
                        stMensaje = xml.ToString
                    End If
                End If
            End If
        Catch ex As Exception
            stMensaje &= "ERROR: " & ex.Message
            Call New Excepcion(Me.ToString & ".XmlConfiguracion").RegistrarExcepcion(ex)
        End Try

        If stMensaje <> "" And Not IsJSON(stMensaje) Then
            If xml = "3" Or xml = "7" Then
                Lista = <CONFIGURACIONES>
                            <Code><%= "ERR001" %></Code>
                            <ResultDatosNube><%= stMensaje %></ResultDatosNube>
                        </CONFIGURACIONES>
            Else
                Lista = <CONFIGURACIONES>
                            <Code><%= "ERR001" %></Code>
                            <Result><%= stMensaje %></Result>
                        </CONFIGURACIONES>
            End If
        Else
            ' The JSON-derived element is reshaped by ConvertirListaConfiguracionToXML; exceptions
            ' there are not caught here.
            Lista = ConvertirListaConfiguracionToXML(Lista)
        End If

        Return Lista

    End Function

    ''' <summary>
    ''' Same flow as XmlFactura for the TipoLista table, with TIPOSLISTAS as the root of the error
    ''' element.
    ''' </summary>
    Function XmlTipoLista(ByVal Token As String, ByVal CodCLiente As String, ByVal Registros As String, ByVal Directorio As String) As Xml.Linq.XElement
        '************************************************************************
        ' Proposito : Retorna una lista de los Tipos de Lista
        '             Desde la nube al terminal local 
        '************************************************************************
        Dim stMensaje As String = ""
        Dim Json As String = ""
        Dim xml As String = ""
        Dim _SolicitudRT As SolicitudRT = New SolicitudRT
        Dim Lista As Xml.Linq.XElement = Nothing

        Try
            _SolicitudRT.Token = Token.ToString
            _SolicitudRT.CodCliente = CodCLiente.ToString
            _SolicitudRT.Registros = Registros.ToString

            Json = ConvertEntityToJSON(_SolicitudRT)

            ' Posts to ObtenerTipoLista through EnviarJSON.
            xml = JSONObtenerTipoLista(Json, Configuracion.ServidorWebPrincipal)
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
                        stMensaje = "No hay Datos en la Nube de la tabla TipoLista para el Cliente: " & CodCLiente
                    ElseIf xml = "4" Then
                        stMensaje = "El cliente proporcionado al servicio web, no esta registrado para OBVARIA"
                    ElseIf xml = "5" Then
                        stMensaje = "El Token no es valido: Autenticacion Fallida"
                    ElseIf xml = "7" Then
                        stMensaje = "La tabla TipoLista se encuentra Sincronizada"
                    ElseIf xml.Substring(0, 5) = "ERROR" Then
                        stMensaje = xml.ToString
                    End If
                End If
            End If
        Catch ex As Exception
            stMensaje &= "ERROR: " & ex.Message
            Call New Excepcion(Me.ToString & ".XmlTipoLista").RegistrarExcepcion(ex)
        End Try

        If stMensaje <> "" And Not IsJSON(stMensaje) Then
            If xml = "3" Or xml = "7" Then
                Lista = <TIPOSLISTAS>
                            <Code><%= "ERR001" %></Code>
                            <ResultDatosNube><%= stMensaje %></ResultDatosNube>
                        </TIPOSLISTAS>
            Else
                Lista = <TIPOSLISTAS>
                            <Code><%= "ERR001" %></Code>
                            <Result><%= stMensaje %></Result>
                        </TIPOSLISTAS>
            End If
        Else
            ' The JSON-derived element is reshaped by ConvertirListaTipoListaToXML; exceptions
            ' there are not caught here.
            Lista = ConvertirListaTipoListaToXML(Lista)
        End If

        Return Lista

    End Function

    ''' <summary>
    ''' Sends the client numbers found in Xml back to the service for CodCLiente and returns a
    ''' message. Codes 0 to 5 become Spanish texts; any other non-empty answer is returned as it
    ''' came; an empty answer returns an empty string. Exceptions inside the Try come back as a
    ''' message rather than being thrown.
    ''' </summary>
    Public Function MarcarCliente(ByVal CodCLiente As String, ByVal Xml As Xml.Linq.XElement) As String
        '****************************************************************
        ' Proposito : Retorna una Lista de numeros de clientes marcados
        '       
        '****************************************************************
        Dim stMensaje As String = ""
        Dim Json As String = ""
        Dim Respuesta As String = ""
        ' _MarcarClienteRT is the request body, and _MarcarRT is the entry currently being filled
        ' for its CLIENTE list.
        Dim _MarcarClienteRT As MarcarClienteRT = New MarcarClienteRT
        Dim _MarcarRT As MarcarRT = New MarcarRT
        Try

            _MarcarClienteRT.CodCliente = CodCLiente.ToString
            ' The container and list are created before the loop, so the CLIENTE list exists,
            ' empty, even when Xml has no children.
            _MarcarClienteRT.CLIENTES = New MarcarRTListaCliente
            _MarcarClienteRT.CLIENTES.CLIENTE = New List(Of EntidadNegocio.CMS.MarcarRT)
            ' Each direct child of Xml must carry an ICLIENTE attribute. A child without one makes
            ' .Value raise NullReferenceException, which ends in the Catch, as does an Xml that is
            ' Nothing.
            For i As Integer = 0 To Xml.Elements.Count - 1

                ' For children with ICLIENTE "10" and ICLIENTE "12", the list receives two
                ' MarcarRT entries with NUMERO "10" and "12".
                _MarcarRT.NUMERO = Xml.Elements.ElementAt(i).Attribute("ICLIENTE").Value
                _MarcarClienteRT.CLIENTES.CLIENTE.Add(_MarcarRT)

                ' A fresh MarcarRT after each Add keeps the entries distinct; reusing one object
                ' would leave every entry holding the last number.
                _MarcarRT = New MarcarRT
            Next

            Json = ConvertEntityToJSON(_MarcarClienteRT)

            ' Goes through EnviarJSON, so the primary-then-alternate server logic and the status
            ' codes are the same as for the Obtener calls.
            Respuesta = JSONMarcarCliente(Json, Configuracion.ServidorWebPrincipal)
            ' The answer passes through QuitarCaracteresExtraños before the code comparisons
            ' below, so those comparisons see the cleaned text.
            Respuesta = QuitarCaracteresExtraños(Respuesta, "")
            If Not IsNothing(Respuesta) And Respuesta <> "" Then
                ' Code 7 (204 No Content) and code 3 behave differently here than in the Xml
                ' methods: 7 has no branch, so it reaches the final Else and is returned as "7".
                If Respuesta = "0" Then
                    stMensaje = "El Xml tiene un esquema Erroneo!!!"
                ElseIf Respuesta = "1" Then
                    stMensaje = "La solicitud contiene sintaxis errónea y no debería repetirse!!!"
                ElseIf Respuesta = "2" Then
                    stMensaje = "No se pude conectar con el servicio web: Autenticacion Fallida"
                ElseIf Respuesta = "3" Then
                    stMensaje = "No hay Datos en la Nube de la tabla Cliente para el Cliente: " & CodCLiente
                ElseIf Respuesta = "4" Then
                    stMensaje = "El cliente proporcionado al servicio web, no esta registrado para OBVARIA"
                ElseIf Respuesta = "5" Then
                    stMensaje = "El Token no es valido: Autenticacion Fallida"
                ElseIf Left(Respuesta, 5) = "ERROR" Then
                    stMensaje = Respuesta.ToString
                Else
                    stMensaje = Respuesta.ToString
                End If
            End If

        Catch ex As Exception
            ' The result is "ERROR: MarcarCliente" followed directly by the exception message,
            ' appended to any message already set.
            stMensaje &= "ERROR: MarcarCliente" & ex.Message
            Call New Excepcion(Me.ToString & ".MarcarCliente").RegistrarExcepcion(ex)
        End Try

        ' The caller receives a message string, never the XML or the list that was sent.
        Return stMensaje

    End Function

#End Region

#End Region

End Class
