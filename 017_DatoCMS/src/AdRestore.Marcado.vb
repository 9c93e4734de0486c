' Sends a client's record identifiers to a web service and turns the service's reply into a text
' result. There are eight functions, one per kind of record; they differ only in the attribute
' they read (ICOMPRA, ICORRELATIVO, IDEVOLUCION, IFACTURA, IINVENTARIO, IORDENCOMPRA, IPRODUCTO,
' IPROVEEDOR), the request wrapper type and the send function they call. Each one reads that
' attribute from every direct child of the given element into a list of MarcarRT entries. It wraps
' the list with the client code, serializes it with ConvertEntityToJSON and posts it to
' Configuracion.ServidorWebPrincipal. It cleans the reply with QuitarCaracteresExtraños and maps
' the codes 0 to 5 to fixed Spanish messages. No state is shared between calls, and exceptions
' raised while building, sending or reading are logged and returned as text.
Imports EntidadNegocio.CMS
Imports System.Data.SqlClient
Imports Dato.Conexion
Imports System.Collections.Generic

Partial Public Class AdRestore
    ''' <summary>
    ''' Expects Xml to be a parent whose direct children each carry an ICOMPRA attribute. It returns
    ''' an empty string for an empty or Nothing reply, a fixed message for codes 0 to 5, and
    ''' otherwise the cleaned reply. For example, children with ICOMPRA values 10 and 11 and client
    ''' C1 give a request whose COMPRAS.COMPRA list holds two entries, with NUMERO 10 and 11.
    ''' </summary>
    Public Function MarcarCompra(ByVal CodCLiente As String, ByVal Xml As XElement) As String
        Dim Resultado As String = ""
        Dim JSonCompra As String = ""
        Dim JSonResultado As String = ""
        ' Request root: it holds the client code and the COMPRAS wrapper, whose COMPRA list gets
        ' one entry per child element.
        Dim ObjetoMarcar As New MarcarCompraRT
        ' Slot for the entry being filled; it is replaced after every Add.
        Dim EntidadMasiva As New MarcarRT

        Try
            ' A Nothing client code makes ToString throw here, and the Catch turns that into the
            ' returned error text.
            ObjetoMarcar.CodCliente = CodCLiente.ToString
            ObjetoMarcar.COMPRAS = New MarcarRTListaCompra
            ' The list is created even when Xml has no children, so an empty list is serialized
            ' and still sent.
            ObjetoMarcar.COMPRAS.COMPRA = New List(Of MarcarRT)

            ' With zero children the range is 0 To -1, so the loop does not run. ElementAt walks
            ' Xml.Elements again on each pass, taking the children in document order.
            For iitem As Integer = 0 To Xml.Elements.Count - 1
                ' Attribute returns Nothing when a child lacks ICOMPRA, and reading Value then
                ' throws. One such child aborts the whole call before anything is sent.
                EntidadMasiva.NUMERO = Xml.Elements.ElementAt(iitem).Attribute("ICOMPRA").Value
                ObjetoMarcar.COMPRAS.COMPRA.Add(EntidadMasiva)
                ' A fresh instance keeps the next NUMERO assignment from overwriting the entry
                ' just added. With a reference type, reusing one instance would leave every list
                ' entry holding the last value.
                EntidadMasiva = New MarcarRT
            Next
            'JSON 
            JSonCompra = ConvertEntityToJSON(ObjetoMarcar)

            ' Only the principal server from Configuracion is used, and the reply comes back as a
            ' string.
            JSonResultado = JSONMarcarCompra(JSonCompra, Configuracion.ServidorWebPrincipal)
            ' The reply is cleaned before the exact comparisons below, so those comparisons see
            ' the text as QuitarCaracteresExtraños leaves it.
            JSonResultado = QuitarCaracteresExtraños(JSonResultado, "")
            'VALIDACION DE RESULTADOS
            If IsNothing(JSonResultado) = False And JSonResultado <> "" Then
                ' VB string comparison treats Nothing as equal to an empty string, so the outer
                ' test admits only non-empty replies; otherwise Resultado stays empty. Codes are
                ' matched as whole strings, so a reply of 10 does not match 1 and falls through to
                ' the last branch.
                If JSonResultado = "0" Then
                    Resultado = "El Xml tiene un esquema Erroneo!!!"
                ElseIf JSonResultado = "1" Then
                    Resultado = "La solicitud contiene sintaxis errónea y no debería repetirse!!!"
                ElseIf JSonResultado = "2" Then
                    Resultado = "No se pude conectar con el servicio web: Autenticacion Fallida"
                ElseIf JSonResultado = "3" Then
                    ' Code 3 is the only message that names the client; it appends the CodCLiente
                    ' that was received.
                    Resultado = "No hay Datos en la Nube de la tabla Cliente para el Cliente: " & CodCLiente
                ElseIf JSonResultado = "4" Then
                    Resultado = "El cliente proporcionado al servicio web, no esta registrado para OBVARIA"

                ElseIf JSonResultado = "5" Then
                    Resultado = "El Token no es valido: Autenticacion Fallida"
                ElseIf Left(JSonResultado, 5) = "ERROR" Then
                    ' Left returns the whole string when it is shorter than five characters, so
                    ' short replies are handled here without error. A reply starting with ERROR is
                    ' returned unchanged.
                    Resultado = JSonResultado.ToString
                Else
                    ' Any other reply, including a success payload, is returned as cleaned, the
                    ' same way as the ERROR branch.
                    Resultado = JSonResultado.ToString
                End If
            End If
        Catch ex As Exception
            ' Resultado is still empty whenever the Try fails, because it is assigned only in the
            ' final branch, after which nothing throws. The text is ERROR: MarcarCompra followed
            ' directly by the exception message, with no separator.
            Resultado = Resultado & "ERROR: MarcarCompra" & ex.Message
            ' The logging source label joins this instance's ToString with the method name.
            Dim objExcepcion As New Utilidad.Excepcion.Excepcion(Me.ToString & ".MarcarCompra")
            objExcepcion.RegistrarExcepcion(ex)
        End Try
        ' A single return point covers the service codes, pass-through replies and caught
        ' failures.
        Return Resultado

    End Function

    ''' <summary>
    ''' Same flow as MarcarCompra, but it reads ICORRELATIVO, fills CORRELATIVOS.CORRELATIVO in a
    ''' MarcarCorrelativoRT and sends through JSONMarcarCorrelativo.
    ''' </summary>
    Public Function MarcarCorrelativo(ByVal CodCLiente As String, ByVal Xml As XElement) As String
        Dim Resultado As String = ""
        Dim JSonCorrelativo As String = ""
        Dim JSonResultado As String = ""
        Dim ObjetoMarcar As New MarcarCorrelativoRT
        Dim EntidadMasiva As New MarcarRT

        Try
            ObjetoMarcar.CodCliente = CodCLiente.ToString
            ObjetoMarcar.CORRELATIVOS = New MarcarRTListaCorrelativo
            ' The empty list exists before the loop, so an element with no children still produces
            ' a request.
            ObjetoMarcar.CORRELATIVOS.CORRELATIVO = New List(Of MarcarRT)

            For iitem As Integer = 0 To Xml.Elements.Count - 1
                ' A child without ICORRELATIVO throws on Value and aborts the request before
                ' JSONMarcarCorrelativo is reached.
                EntidadMasiva.NUMERO = Xml.Elements.ElementAt(iitem).Attribute("ICORRELATIVO").Value
                ObjetoMarcar.CORRELATIVOS.CORRELATIVO.Add(EntidadMasiva)
                ' A new entry on each pass lets every list item keep its own NUMERO.
                EntidadMasiva = New MarcarRT
            Next
            'JSON 
            JSonCorrelativo = ConvertEntityToJSON(ObjetoMarcar)

            JSonResultado = JSONMarcarCorrelativo(JSonCorrelativo, Configuracion.ServidorWebPrincipal)
            ' Cleaning happens before the code table, just as in the other functions.
            JSonResultado = QuitarCaracteresExtraños(JSonResultado, "")
            'VALIDACION DE RESULTADOS
            If IsNothing(JSonResultado) = False And JSonResultado <> "" Then
                ' The code table matches MarcarCompra's exactly, so changing one message means
                ' changing it in all eight functions to keep replies consistent.
                If JSonResultado = "0" Then
                    Resultado = "El Xml tiene un esquema Erroneo!!!"
                ElseIf JSonResultado = "1" Then
                    Resultado = "La solicitud contiene sintaxis errónea y no debería repetirse!!!"
                ElseIf JSonResultado = "2" Then
                    Resultado = "No se pude conectar con el servicio web: Autenticacion Fallida"
                ElseIf JSonResultado = "3" Then
                    Resultado = "No hay Datos en la Nube de la tabla Cliente para el Cliente: " & CodCLiente
                ElseIf JSonResultado = "4" Then
                    Resultado = "El cliente proporcionado al servicio web, no esta registrado para OBVARIA"

                ElseIf JSonResultado = "5" Then
                    Resultado = "El Token no es valido: Autenticacion Fallida"
                ElseIf Left(JSonResultado, 5) = "ERROR" Then
                    Resultado = JSonResultado.ToString
                Else
                    Resultado = JSonResultado.ToString
                End If
            End If
        Catch ex As Exception
            ' The error text names MarcarCorrelativo, so callers and logs can tell which kind of
            ' record failed.
            Resultado = Resultado & "ERROR: MarcarCorrelativo" & ex.Message
            Dim objExcepcion As New Utilidad.Excepcion.Excepcion(Me.ToString & ".MarcarCorrelativo")
            objExcepcion.RegistrarExcepcion(ex)
        End Try
        Return Resultado

    End Function

    ''' <summary>
    ''' Same flow as MarcarCompra, but it reads IDEVOLUCION, fills DEVOLUCIONES.DEVOLUCION in a
    ''' MarcarDevolucionRT and sends through JSONMarcarDevolucion.
    ''' </summary>
    Public Function MarcarDevolucion(ByVal CodCLiente As String, ByVal Xml As XElement) As String
        Dim Resultado As String = ""
        Dim JSonDevolucion As String = ""
        Dim JSonResultado As String = ""
        Dim ObjetoMarcar As New MarcarDevolucionRT
        Dim EntidadMasiva As New MarcarRT

        Try
            ObjetoMarcar.CodCliente = CodCLiente.ToString
            ObjetoMarcar.DEVOLUCIONES = New MarcarRTListaDevolucion
            ObjetoMarcar.DEVOLUCIONES.DEVOLUCION = New List(Of MarcarRT)

            For iitem As Integer = 0 To Xml.Elements.Count - 1
                ' Each child must carry IDEVOLUCION; a missing attribute throws and ends in the
                ' Catch.
                EntidadMasiva.NUMERO = Xml.Elements.ElementAt(iitem).Attribute("IDEVOLUCION").Value
                ObjetoMarcar.DEVOLUCIONES.DEVOLUCION.Add(EntidadMasiva)
                ' The replacement instance keeps the entry just added separate from the next one.
                EntidadMasiva = New MarcarRT
            Next
            'JSON 
            JSonDevolucion = ConvertEntityToJSON(ObjetoMarcar)

            JSonResultado = JSONMarcarDevolucion(JSonDevolucion, Configuracion.ServidorWebPrincipal)
            ' The cleaned reply is what the caller receives in the pass-through branches.
            JSonResultado = QuitarCaracteresExtraños(JSonResultado, "")
            'VALIDACION DE RESULTADOS
            If IsNothing(JSonResultado) = False And JSonResultado <> "" Then
                If JSonResultado = "0" Then
                    Resultado = "El Xml tiene un esquema Erroneo!!!"
                ElseIf JSonResultado = "1" Then
                    Resultado = "La solicitud contiene sintaxis errónea y no debería repetirse!!!"
                ElseIf JSonResultado = "2" Then
                    Resultado = "No se pude conectar con el servicio web: Autenticacion Fallida"
                ElseIf JSonResultado = "3" Then
                    ' The client code is appended as received, so the message shows exactly what
                    ' was sent.
                    Resultado = "No hay Datos en la Nube de la tabla Cliente para el Cliente: " & CodCLiente
                ElseIf JSonResultado = "4" Then
                    Resultado = "El cliente proporcionado al servicio web, no esta registrado para OBVARIA"

                ElseIf JSonResultado = "5" Then
                    Resultado = "El Token no es valido: Autenticacion Fallida"
                ElseIf Left(JSonResultado, 5) = "ERROR" Then
                    Resultado = JSonResultado.ToString
                Else
                    Resultado = JSonResultado.ToString
                End If
            End If
        Catch ex As Exception
            ' The caught message is prefixed with ERROR: MarcarDevolucion and returned instead of
            ' being rethrown.
            Resultado = Resultado & "ERROR: MarcarDevolucion" & ex.Message
            Dim objExcepcion As New Utilidad.Excepcion.Excepcion(Me.ToString & ".MarcarDevolucion")
            objExcepcion.RegistrarExcepcion(ex)
        End Try
        Return Resultado

    End Function

    ''' <summary>
    ''' Same flow as MarcarCompra, but it reads IFACTURA, fills FACTURAS.FACTURA in a
    ''' MarcarFacturaRT and sends through JSONMarcarFactura.
    ''' </summary>
    Public Function MarcarFactura(ByVal CodCLiente As String, ByVal Xml As XElement) As String
        Dim Resultado As String = ""
        Dim JSonFactura As String = ""
        Dim JSonResultado As String = ""
        Dim ObjetoMarcar As New MarcarFacturaRT
        Dim EntidadMasiva As New MarcarRT

        Try
            ObjetoMarcar.CodCliente = CodCLiente.ToString
            ObjetoMarcar.FACTURAS = New MarcarRTListaFactura
            ObjetoMarcar.FACTURAS.FACTURA = New List(Of MarcarRT)

            For iitem As Integer = 0 To Xml.Elements.Count - 1
                ' Each child must carry IFACTURA; its value is copied into NUMERO as text, without
                ' conversion.
                EntidadMasiva.NUMERO = Xml.Elements.ElementAt(iitem).Attribute("IFACTURA").Value
                ObjetoMarcar.FACTURAS.FACTURA.Add(EntidadMasiva)
                EntidadMasiva = New MarcarRT
            Next
            'JSON 
            JSonFactura = ConvertEntityToJSON(ObjetoMarcar)

            ' The request goes to the same principal server as every other function here.
            JSonResultado = JSONMarcarFactura(JSonFactura, Configuracion.ServidorWebPrincipal)
            JSonResultado = QuitarCaracteresExtraños(JSonResultado, "")
            'VALIDACION DE RESULTADOS
            If IsNothing(JSonResultado) = False And JSonResultado <> "" Then
                If JSonResultado = "0" Then
                    Resultado = "El Xml tiene un esquema Erroneo!!!"
                ElseIf JSonResultado = "1" Then
                    Resultado = "La solicitud contiene sintaxis errónea y no debería repetirse!!!"
                ElseIf JSonResultado = "2" Then
                    Resultado = "No se pude conectar con el servicio web: Autenticacion Fallida"
                ElseIf JSonResultado = "3" Then
                    Resultado = "No hay Datos en la Nube de la tabla Cliente para el Cliente: " & CodCLiente
                ElseIf JSonResultado = "4" Then
                    Resultado = "El cliente proporcionado al servicio web, no esta registrado para OBVARIA"

                ElseIf JSonResultado = "5" Then
                    Resultado = "El Token no es valido: Autenticacion Fallida"
                ElseIf Left(JSonResultado, 5) = "ERROR" Then
                    ' A reply starting with ERROR passes through, so it also starts with ERROR for
                    ' the caller, like a caught failure does.
                    Resultado = JSonResultado.ToString
                Else
                    Resultado = JSonResultado.ToString
                End If
            End If
        Catch ex As Exception
            ' The caught message is prefixed with ERROR: MarcarFactura and then logged.
            Resultado = Resultado & "ERROR: MarcarFactura" & ex.Message
            Dim objExcepcion As New Utilidad.Excepcion.Excepcion(Me.ToString & ".MarcarFactura")
            objExcepcion.RegistrarExcepcion(ex)
        End Try
        Return Resultado

    End Function

    ''' <summary>
    ''' Same flow as MarcarCompra, but it reads IINVENTARIO, fills INVENTARIOS.INVENTARIO in a
    ''' MarcarInventarioRT and sends through JSONMarcarInventario.
    ''' </summary>
    Public Function MarcarInventario(ByVal CodCLiente As String, ByVal Xml As XElement) As String
        Dim Resultado As String = ""
        Dim JSonInventario As String = ""
        Dim JSonResultado As String = ""
        Dim ObjetoMarcar As New MarcarInventarioRT
        Dim EntidadMasiva As New MarcarRT

        Try
            ObjetoMarcar.CodCliente = CodCLiente.ToString
            ObjetoMarcar.INVENTARIOS = New MarcarRTListaInventario
            ObjetoMarcar.INVENTARIOS.INVENTARIO = New List(Of MarcarRT)

            For iitem As Integer = 0 To Xml.Elements.Count - 1
                ' Each child must carry IINVENTARIO; one missing attribute stops the whole batch.
                EntidadMasiva.NUMERO = Xml.Elements.ElementAt(iitem).Attribute("IINVENTARIO").Value
                ObjetoMarcar.INVENTARIOS.INVENTARIO.Add(EntidadMasiva)
                EntidadMasiva = New MarcarRT
            Next
            'JSON 
            JSonInventario = ConvertEntityToJSON(ObjetoMarcar)

            JSonResultado = JSONMarcarInventario(JSonInventario, Configuracion.ServidorWebPrincipal)
            ' Replies are cleaned before the comparisons, as in the other functions.
            JSonResultado = QuitarCaracteresExtraños(JSonResultado, "")
            'VALIDACION DE RESULTADOS
            If IsNothing(JSonResultado) = False And JSonResultado <> "" Then
                If JSonResultado = "0" Then
                    Resultado = "El Xml tiene un esquema Erroneo!!!"
                ElseIf JSonResultado = "1" Then
                    Resultado = "La solicitud contiene sintaxis errónea y no debería repetirse!!!"
                ElseIf JSonResultado = "2" Then
                    Resultado = "No se pude conectar con el servicio web: Autenticacion Fallida"
                ElseIf JSonResultado = "3" Then
                    Resultado = "No hay Datos en la Nube de la tabla Cliente para el Cliente: " & CodCLiente
                ElseIf JSonResultado = "4" Then
                    Resultado = "El cliente proporcionado al servicio web, no esta registrado para OBVARIA"

                ElseIf JSonResultado = "5" Then
                    Resultado = "El Token no es valido: Autenticacion Fallida"
                ElseIf Left(JSonResultado, 5) = "ERROR" Then
                    Resultado = JSonResultado.ToString
                Else
                    Resultado = JSonResultado.ToString
                End If
            End If
        Catch ex As Exception
            ' The caught message is prefixed with ERROR: MarcarInventario and logged under the
            ' MarcarInventario label.
            Resultado = Resultado & "ERROR: MarcarInventario" & ex.Message
            Dim objExcepcion As New Utilidad.Excepcion.Excepcion(Me.ToString & ".MarcarInventario")
            objExcepcion.RegistrarExcepcion(ex)
        End Try
        Return Resultado

    End Function

    ''' <summary>
    ''' Same flow as MarcarCompra, but it reads IORDENCOMPRA into the ORDENES.ORDEN list of a
    ''' MarcarOrdenCompraRT and sends through JSONMarcarOrdenCompra.
    ''' </summary>
    Public Function MarcarOrdenCompra(ByVal CodCLiente As String, ByVal Xml As XElement) As String
        Dim Resultado As String = ""
        Dim JSonOrden As String = ""
        Dim JSonResultado As String = ""
        Dim ObjetoMarcar As New MarcarOrdenCompraRT
        Dim EntidadMasiva As New MarcarRT

        Try
            ObjetoMarcar.CodCliente = CodCLiente.ToString
            ObjetoMarcar.ORDENES = New MarcarRTListaOrdenCompra
            ' Here the wrapper and list names (ORDENES, ORDEN) differ from the attribute name
            ' IORDENCOMPRA; the other functions use matching names.
            ObjetoMarcar.ORDENES.ORDEN = New List(Of MarcarRT)

            For iitem As Integer = 0 To Xml.Elements.Count - 1
                ' Each child must carry IORDENCOMPRA; a missing attribute throws before the
                ' request is built.
                EntidadMasiva.NUMERO = Xml.Elements.ElementAt(iitem).Attribute("IORDENCOMPRA").Value
                ObjetoMarcar.ORDENES.ORDEN.Add(EntidadMasiva)
                EntidadMasiva = New MarcarRT
            Next
            'JSON 
            JSonOrden = ConvertEntityToJSON(ObjetoMarcar)

            ' The JSON built from MarcarOrdenCompraRT is posted to the principal server.
            JSonResultado = JSONMarcarOrdenCompra(JSonOrden, Configuracion.ServidorWebPrincipal)
            JSonResultado = QuitarCaracteresExtraños(JSonResultado, "")
            'VALIDACION DE RESULTADOS
            If IsNothing(JSonResultado) = False And JSonResultado <> "" Then
                If JSonResultado = "0" Then
                    Resultado = "El Xml tiene un esquema Erroneo!!!"
                ElseIf JSonResultado = "1" Then
                    Resultado = "La solicitud contiene sintaxis errónea y no debería repetirse!!!"
                ElseIf JSonResultado = "2" Then
                    Resultado = "No se pude conectar con el servicio web: Autenticacion Fallida"
                ElseIf JSonResultado = "3" Then
                    Resultado = "No hay Datos en la Nube de la tabla Cliente para el Cliente: " & CodCLiente
                ElseIf JSonResultado = "4" Then
                    Resultado = "El cliente proporcionado al servicio web, no esta registrado para OBVARIA"

                ElseIf JSonResultado = "5" Then
                    Resultado = "El Token no es valido: Autenticacion Fallida"
                ElseIf Left(JSonResultado, 5) = "ERROR" Then
                    Resultado = JSonResultado.ToString
                Else
                    Resultado = JSonResultado.ToString
                End If
            End If
        Catch ex As Exception
            ' The caught message is prefixed with ERROR: MarcarOrdenCompra and then logged.
            Resultado = Resultado & "ERROR: MarcarOrdenCompra" & ex.Message
            Dim objExcepcion As New Utilidad.Excepcion.Excepcion(Me.ToString & ".MarcarOrdenCompra")
            objExcepcion.RegistrarExcepcion(ex)
        End Try
        Return Resultado

    End Function

    ''' <summary>
    ''' Same flow as MarcarCompra, but it reads IPRODUCTO, fills PRODUCTOS.PRODUCTO in a
    ''' MarcarProductoRT and sends through JSONMarcarProducto.
    ''' </summary>
    Public Function MarcarProducto(ByVal CodCLiente As String, ByVal Xml As XElement) As String
        Dim Resultado As String = ""
        Dim JSonProducto As String = ""
        Dim JSonResultado As String = ""
        Dim ObjetoMarcar As New MarcarProductoRT
        Dim EntidadMasiva As New MarcarRT

        Try
            ObjetoMarcar.CodCliente = CodCLiente.ToString
            ObjetoMarcar.PRODUCTOS = New MarcarRTListaProducto
            ObjetoMarcar.PRODUCTOS.PRODUCTO = New List(Of MarcarRT)

            For iitem As Integer = 0 To Xml.Elements.Count - 1
                ' Each child must carry IPRODUCTO; children are taken in document order.
                EntidadMasiva.NUMERO = Xml.Elements.ElementAt(iitem).Attribute("IPRODUCTO").Value
                ObjetoMarcar.PRODUCTOS.PRODUCTO.Add(EntidadMasiva)
                EntidadMasiva = New MarcarRT
            Next
            'JSON 
            JSonProducto = ConvertEntityToJSON(ObjetoMarcar)

            JSonResultado = JSONMarcarProducto(JSonProducto, Configuracion.ServidorWebPrincipal)
            ' Replies are cleaned before the code table is applied.
            JSonResultado = QuitarCaracteresExtraños(JSonResultado, "")
            'VALIDACION DE RESULTADOS
            If IsNothing(JSonResultado) = False And JSonResultado <> "" Then
                If JSonResultado = "0" Then
                    Resultado = "El Xml tiene un esquema Erroneo!!!"
                ElseIf JSonResultado = "1" Then
                    Resultado = "La solicitud contiene sintaxis errónea y no debería repetirse!!!"
                ElseIf JSonResultado = "2" Then
                    Resultado = "No se pude conectar con el servicio web: Autenticacion Fallida"
                ElseIf JSonResultado = "3" Then
                    Resultado = "No hay Datos en la Nube de la tabla Cliente para el Cliente: " & CodCLiente
                ElseIf JSonResultado = "4" Then
                    Resultado = "El cliente proporcionado al servicio web, no esta registrado para OBVARIA"

                ElseIf JSonResultado = "5" Then
                    Resultado = "El Token no es valido: Autenticacion Fallida"
                ElseIf Left(JSonResultado, 5) = "ERROR" Then
                    Resultado = JSonResultado.ToString
                Else
                    Resultado = JSonResultado.ToString
                End If
            End If
        Catch ex As Exception
            ' The caught message is prefixed with ERROR: MarcarProducto and then logged.
            Resultado = Resultado & "ERROR: MarcarProducto" & ex.Message
            Dim objExcepcion As New Utilidad.Excepcion.Excepcion(Me.ToString & ".MarcarProducto")
            objExcepcion.RegistrarExcepcion(ex)
        End Try
        Return Resultado

    End Function

    ''' <summary>
    ''' Same flow as MarcarCompra, but it reads IPROVEEDOR, fills PROVEEDORES.PROVEEDOR in a
    ''' MarcarProveedorRT and sends through JSONMarcarProveedor.
    ''' </summary>
    Public Function MarcarProveedor(ByVal CodCLiente As String, ByVal Xml As XElement) As String
        Dim Resultado As String = ""
        Dim JSonProveedor As String = ""
        Dim JSonResultado As String = ""
        Dim ObjetoMarcar As New MarcarProveedorRT
        Dim EntidadMasiva As New MarcarRT

        Try
            ObjetoMarcar.CodCliente = CodCLiente.ToString
            ObjetoMarcar.PROVEEDORES = New MarcarRTListaProveedor
            ObjetoMarcar.PROVEEDORES.PROVEEDOR = New List(Of MarcarRT)

            For iitem As Integer = 0 To Xml.Elements.Count - 1
                ' Each child must carry IPROVEEDOR; one missing attribute aborts the call into the
                ' Catch.
                EntidadMasiva.NUMERO = Xml.Elements.ElementAt(iitem).Attribute("IPROVEEDOR").Value
                ObjetoMarcar.PROVEEDORES.PROVEEDOR.Add(EntidadMasiva)
                EntidadMasiva = New MarcarRT
            Next
            'JSON 
            JSonProveedor = ConvertEntityToJSON(ObjetoMarcar)

            ' The request goes to the principal server, and the reply is cleaned on the next line.
            JSonResultado = JSONMarcarProveedor(JSonProveedor, Configuracion.ServidorWebPrincipal)
            JSonResultado = QuitarCaracteresExtraños(JSonResultado, "")
            'VALIDACION DE RESULTADOS
            If IsNothing(JSonResultado) = False And JSonResultado <> "" Then
                If JSonResultado = "0" Then
                    Resultado = "El Xml tiene un esquema Erroneo!!!"
                ElseIf JSonResultado = "1" Then
                    Resultado = "La solicitud contiene sintaxis errónea y no debería repetirse!!!"
                ElseIf JSonResultado = "2" Then
                    Resultado = "No se pude conectar con el servicio web: Autenticacion Fallida"
                ElseIf JSonResultado = "3" Then
                    Resultado = "No hay Datos en la Nube de la tabla Cliente para el Cliente: " & CodCLiente
                ElseIf JSonResultado = "4" Then
                    Resultado = "El cliente proporcionado al servicio web, no esta registrado para OBVARIA"
                ElseIf JSonResultado = "5" Then
                    Resultado = "El Token no es valido: Autenticacion Fallida"
                ElseIf Left(JSonResultado, 5) = "ERROR" Then
                    Resultado = JSonResultado.ToString
                Else
                    Resultado = JSonResultado.ToString
                End If
            End If
        Catch ex As Exception
            ' The caught message is prefixed with ERROR: MarcarProveedor and logged under the
            ' MarcarProveedor label.
            Resultado = Resultado & "ERROR: MarcarProveedor" & ex.Message
            Dim objExcepcion As New Utilidad.Excepcion.Excepcion(Me.ToString & ".MarcarProveedor")
            objExcepcion.RegistrarExcepcion(ex)
        End Try
        ' An empty string here means the service gave an empty reply and no exception occurred.
        Return Resultado

    End Function
End Class
