' Reshapes lists of client, purchase and sequence-number records, given as XElement trees with one
' child element per field, into XML where each record's fields become typed attributes; the
' purchase conversion nests detail lines and hands each line's discount and lot lists to two more
' converters. A set of private helpers handles related jobs: deleting and writing files, reading a
' file into bytes, writing an HTTP request body and reading a response, JSON/XML conversion
' through Utilidad.JSON.JSON, Base64 encoding and stripping punctuation. The helpers keep no state
' between calls apart from the directorio field, which GuardarStreamEnArchivo overwrites.
Imports System.IO
Imports System.Xml
Imports System.Net
Imports Utilidad.Excepcion
Imports System.Xml.Linq
Imports System.Text
Imports Utilidad.JSON

Partial Public Class AdRestore

#Region "Variables"
    Private InteracionServ As Integer = 4
    ''' <summary>
    ''' Holds the DirectoryInfo returned by the last GuardarStreamEnArchivo call.
    ''' </summary>
    Private directorio As DirectoryInfo
    Public _MensajeSp_ExecuteSQL As String = ""
#End Region

#Region "Funciones Privadas"
    ''' <summary>
    ''' Deletes every file in path matching the search pattern given in extencion (for example
    ''' "*.tmp"); GetFiles throws if path does not exist.
    ''' </summary>
    Private Sub EliminarArchivos(path As String, extencion As String)
        Dim archivos As String() = System.IO.Directory.GetFiles(path, extencion)
        Dim archivo As String
        For Each archivo In archivos
            ' The Exists check skips a file that disappeared between listing and deleting.
            If File.Exists(archivo) Then
                File.Delete(archivo)
            End If
        Next
    End Sub
    Private Sub GuardarStreamEnArchivo(ByVal _directorio As String, ByVal nombreArchivo As String, ByVal datos() As Byte)
        ' CreateDirectory does nothing if the folder already exists, so the call is safe to repeat
        ' before each write.
        directorio = Directory.CreateDirectory(_directorio)
        ' FileMode.Create overwrites an existing file of the same name; the path is joined with a
        ' backslash, so _directorio should not end in one.
        Dim escritor As New BinaryWriter(File.Open((_directorio & "\") + nombreArchivo, FileMode.Create))
        Dim i As Byte
        For Each i In datos
            escritor.Write(i)
        Next
        escritor.Flush()
        escritor.Close()
    End Sub
    ''' <summary>
    ''' Must run before the request's response is requested, because the body goes to the request
    ''' stream; an empty body skips GetRequestStream altogether, which a GET needs.
    ''' </summary>
    Private Sub SetBody(ByVal request As HttpWebRequest, ByVal requestBody As String)
        If requestBody.Length > 0 Then
            Using requestStream As Stream = request.GetRequestStream()
                ' The StreamWriter uses its default UTF-8 encoding, and disposing it also closes
                ' the request stream, which completes the body.
                Using escritor As StreamWriter = New StreamWriter(requestStream)
                    escritor.Write(requestBody)
                End Using
            End Using
        End If
    End Sub
    Private Function UrlEsLocalHost(ByVal Url As String) As Boolean
        ' Contains is case-sensitive, so a URL holding "LOCALHOST" in capitals does not count as
        ' local.
        If Url.Contains("localhost").ToString.ToLower Or Url.Contains("127.0.0.1") Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' InStr is 1-based and returns 0 when no match is found, so any positive result means found;
    ''' the binary comparison is case-sensitive, and an empty Busqueda gives 1, so it returns True.
    ''' </summary>
    Private Function BuscarTexto(ByVal Texto As String, ByVal Busqueda As String) As Boolean
        If InStr(1, Texto, Busqueda, CompareMethod.Binary) > 0 Then
            Return True
        Else
            Return False
        End If
    End Function
    Private Function GenerarBinario(ByVal archivo As String) As Byte()
        Dim archivoStream As FileStream = New FileStream(archivo, FileMode.Open)
        Dim myArray As Byte()
        ' The Long file length is narrowed to Int32; ReDim with Size - 1 gives an array of exactly
        ' Size bytes, and an empty file gives an empty array.
        Dim Size As System.Int32 = archivoStream.Length
        ReDim myArray(Size - 1)
        archivoStream.Read(myArray, 0, Size)
        archivoStream.Close()
        Return myArray
    End Function
    ''' <summary>
    ''' The three conversion helpers each create a fresh Utilidad.JSON.JSON converter and return its
    ''' result unchanged.
    ''' </summary>
    Private Function ConvertXmlToJson(ByVal Datos As XElement) As String
        Dim conversor As New Utilidad.JSON.JSON
        Return conversor.XMLToJSON(Datos)
    End Function
    Private Function ConvertJsonToXml(ByVal strjson As String) As XElement
        Dim conversor As New Utilidad.JSON.JSON
        Return conversor.JSONToXML(strjson)
    End Function
    Private Function ConvertEntityToJSON(ByVal _obj As Object) As String
        Dim conversor As New Utilidad.JSON.JSON
        Return conversor.EntityToJSON(_obj)
    End Function
    ''' <summary>
    ''' A string counts as JSON when JSONToXML parses it without throwing; the XML it builds is
    ''' thrown away.
    ''' </summary>
    Private Function IsJSON(ByVal _jsonString As String) As Boolean
        Try
            Dim Objeto As XElement
            Dim conversor As New Utilidad.JSON.JSON
            Objeto = conversor.JSONToXML(_jsonString)
            Return True
        Catch
            Return False
        End Try
    End Function
    Private Function ConvertirTo64Bits(ByVal Str As String) As String
        ' Encodes the string's UTF-8 bytes, not its characters: "Añ" becomes bytes 41 C3 B1 and
        ' then "QcOx".
        Return Convert.ToBase64String(New System.Text.UTF8Encoding().GetBytes(Str))
    End Function
    ''' <summary>
    ''' Reads the whole response body to the end as text; the reader detects the encoding and
    ''' defaults to UTF-8.
    ''' </summary>
    Private Function ConvertResponseToString(response As HttpWebResponse) As String
        Dim JsonResponse As String = ""
        Return JsonResponse & New StreamReader(response.GetResponseStream()).ReadToEnd
    End Function
    ''' <summary>
    ''' Removes every occurrence of each character in chars, one at a time, case-sensitively;
    ''' letters such as ñ and accented vowels are deleted rather than replaced, so "Peña-1" becomes
    ''' "Pea1". On Error Resume Next makes a failing step fall through to the next one.
    ''' </summary>
    Private Function QuitarCaracteresExtraños(cadena As String, Optional chars As String = ".:<>{}[]^+,;_-/*?¿!$%&/¨Ññ()='áéíóúÁÉÍÓÚ¡""") As String
        On Error Resume Next
        Dim l As Integer
        Dim i As Integer
        l = Strings.Len(chars)
        For i = 1 To l
            cadena = Strings.Replace(cadena, Strings.Mid(chars, i, 1), "", 1, , CompareMethod.Binary)
        Next
        Return cadena
    End Function
#End Region

#Region "Convertir Lista de Datos de los distintos modulos a Xml"

    ' Convertir Lista Clientes a XML
    Public Function ConvertirListaClienteToXML(ByVal xML As XElement) As XElement
        ' Each child of xML becomes one CLIENTE element whose attributes come from child elements
        ' of the same name; a missing field element makes .Value fail, and the Catch rethrows the
        ' error unchanged.
        Try
            ' Integer fields go through VB CType on the text, which follows the current culture,
            ' while NSALDO uses XElement's explicit Decimal conversion, which parses XML decimal
            ' format with a "." separator.
            Dim xL = New XElement(
                "CLIENTES",
                From eLe In xML.Elements
                Select
                    New XElement(
                         "CLIENTE",
                          New XAttribute("IIDENTIFICADOR", CType(eLe.Element("IIDENTIFICADOR").Value, Integer)),
                            New XAttribute("ICLIENTE", CType(eLe.Element("ICLIENTE").Value, Integer)),
                            New XAttribute("VREFERENCIA", eLe.Element("VREFERENCIA").Value),
                            New XAttribute("VDESCRIPCION", eLe.Element("VDESCRIPCION").Value),
                          New XAttribute("NSALDO", CType(eLe.Element("NSALDO"), Decimal)),
                          New XAttribute("IGRUPO", CType(eLe.Element("IGRUPO").Value, Integer)),
                          New XAttribute("ILOCALIDAD", CType(eLe.Element("ILOCALIDAD").Value, Integer)),
                          New XAttribute("VDIRECCION", eLe.Element("VDIRECCION").Value),
                          New XAttribute("TCONTRIBUYENTE", CType(eLe.Element("TCONTRIBUYENTE").Value, Integer)),
                          New XAttribute("BACTIVO", CType(eLe.Element("BACTIVO").Value, Integer))
                    )
            )
            Return xL
        Catch ex As Exception
            Throw
        End Try
    End Function

    ' Convertir Lista Compras a XML
    Public Function ConvertirListaCompraToXML(ByVal xML As XElement) As XElement
        ' Builds one COMPRA per child of xML with its header attributes, then a nested DETALLES
        ' holding one DETALLE per child of the source DETALLES element; a record without DETALLES
        ' fails on .Elements and is rethrown.
        Try
            ' Dates are parsed with CType from the element text, so their format must match the
            ' current culture.
            Dim xL = New XElement(
                "COMPRAS",
                From eLe In xML.Elements
                Select
                        New XElement(
                        "COMPRA",
                        New XAttribute("IIDENTIFICADOR", CType(eLe.Element("IIDENTIFICADOR").Value, Integer)),
                        New XAttribute("ICOMPRA", CType(eLe.Element("ICOMPRA").Value, Integer)),
                        New XAttribute("IFACTURA", CType(eLe.Element("IFACTURA").Value, Integer)),
                        New XAttribute("ICONTROL", CType(eLe.Element("ICONTROL").Value, Integer)),
                        New XAttribute("IPROVEEDOR", CType(eLe.Element("IPROVEEDOR").Value, Integer)),
                        New XAttribute("IENTIDAD", CType(eLe.Element("IENTIDAD").Value, Integer)),
                        New XAttribute("TESTATUS", CType(eLe.Element("TESTATUS").Value, Integer)),
                        New XAttribute("NMONTOTOTAL", CType(eLe.Element("NMONTOTOTAL"), Decimal)),
                        New XAttribute("NMONTOGRAVADO", CType(eLe.Element("NMONTOGRAVADO"), Decimal)),
                        New XAttribute("NMONTOEXENTO", CType(eLe.Element("NMONTOEXENTO"), Decimal)),
                        New XAttribute("NMONTOALICUOTA", CType(eLe.Element("NMONTOALICUOTA"), Decimal)),
                        New XAttribute("DFECHAFAC", CType(eLe.Element("DFECHAFAC").Value, Date)),
                        New XAttribute("DFECHAING", CType(eLe.Element("DFECHAING").Value, Date)),
                        New XAttribute("BACTIVO", CType(eLe.Element("BACTIVO").Value, Integer)),
                        New XAttribute("DACTREG", CType(eLe.Element("DACTREG").Value, Date)),
                            New XElement(
                              "DETALLES",
                               From eLeDet In eLe.Element("DETALLES").Elements
                               Select
                                        New XElement(
                                        "DETALLE",
                                            New XAttribute("ICOMPRADET", CType(eLeDet.Element("ICOMPRADET").Value, Integer)),
                                            New XAttribute("ICOMPRA", CType(eLeDet.Element("ICOMPRA").Value, Integer)),
                                            IIf(CType(eLeDet.Element("IORDENCOMPRA").Value, Double) <> -1, New XAttribute("IORDENCOMPRA", CType(eLeDet.Element("IORDENCOMPRA").Value, Integer)), Nothing),
                                            New XAttribute("IPRODUCTO", CType(eLeDet.Element("IPRODUCTO").Value, Integer)),
                                            New XAttribute("ICANTIDADFAC", CType(eLeDet.Element("ICANTIDADFAC").Value, Integer)),
                                            New XAttribute("ICANTIDADREC", CType(eLeDet.Element("ICANTIDADREC").Value, Integer)),
                                            New XAttribute("ICANTIDADDEV", CType(eLeDet.Element("ICANTIDADDEV").Value, Integer)),
                                            New XAttribute("NCOSTOBRUTO", CType(eLeDet.Element("NCOSTOBRUTO"), Decimal)),
                                            New XAttribute("NCOSTONETO", CType(eLeDet.Element("NCOSTONETO"), Decimal)),
                                            New XAttribute("BGRAVADO", CType(eLeDet.Element("BGRAVADO").Value, Integer)),
                                            New XAttribute("NALICUOTA", CType(eLeDet.Element("NALICUOTA"), Decimal)),
                                            New XAttribute("NMONTOALICUOTA", CType(eLeDet.Element("NMONTOALICUOTA"), Decimal)),
                                            New XAttribute("NMONTONETO", CType(eLeDet.Element("NMONTONETO"), Decimal)),
                                            New XAttribute("BTROQUELADO", CType(eLeDet.Element("BTROQUELADO").Value, Integer)),
                                            New XAttribute("BACTIVO_DET", CType(eLeDet.Element("BACTIVO_DET").Value, Integer)),
                                            If(IsNothing(eLeDet.Element("DESCUENTOS")), Nothing, ConvertirListaCompraConDescuentoToXML(eLeDet.Element("DESCUENTOS"))),
                                            If(IsNothing(eLeDet.Element("LOTES")), Nothing, ConvertirListaCompraConLoteToXML(eLeDet.Element("LOTES")))
                                        )
                                    )
                        )
                )
            ' Each detail line also gets DESCUENTOS and LOTES children, but only when the source
            ' has them: the If returns Nothing for a missing element, and XElement ignores Nothing
            ' content. The IIf drops IORDENCOMPRA when its value is -1 (text "-1" gives no
            ' attribute, "15" gives IORDENCOMPRA="15"); IIf evaluates both branches, so the
            ' Integer conversion still runs on -1.
            Return xL
        Catch ex As Exception
            Throw
        End Try
    End Function

    ' Convertir Lista Descuento de Compra a XML
    Public Function ConvertirListaCompraConDescuentoToXML(ByVal xML As XElement) As XElement
        ' Called for each detail line that has a DESCUENTOS element; returns one DESCUENTO per
        ' child, with NDESCUENTO read through XElement's Decimal conversion.
        Dim xLElement As XElement
        Try
            xLElement = New XElement(
                        "DESCUENTOS",
                        From eLeDes In xML.Elements
                        Select
                            New XElement(
                            "DESCUENTO",
                             New XAttribute("ICOMPRADET", CType(eLeDes.Element("ICOMPRADET").Value, Integer)),
                             New XAttribute("IDESCUENTO", CType(eLeDes.Element("IDESCUENTO").Value, Integer)),
                             New XAttribute("NDESCUENTO", CType(eLeDes.Element("NDESCUENTO"), Decimal)),
                             New XAttribute("IEMPAQUE", CType(eLeDes.Element("IEMPAQUE").Value, Integer)),
                             New XAttribute("BLINEAL", CType(eLeDes.Element("BLINEAL").Value, Integer)),
                             New XAttribute("BGLOBAL", CType(eLeDes.Element("BGLOBAL").Value, Integer)),
                             New XAttribute("BACTIVO_DES", CType(eLeDes.Element("BACTIVO_DES").Value, Integer))
                            )
                        )
        Catch argExc As ArgumentNullException
            ' An ArgumentNullException during the build yields Nothing, which the caller's
            ' XElement skips, leaving that line without discounts; any other exception is
            ' rethrown.
            xLElement = Nothing
        Catch ex As Exception
            Throw
        End Try
        Return xLElement
    End Function

    ' Convertir Lista Lote de Compra a XML
    Public Function ConvertirListaCompraConLoteToXML(ByVal xML As XElement) As XElement
        ' Called for each detail line that has a LOTES element; returns one LOTE per child with
        ' four Integer attributes.
        Dim xLElement As XElement
        Try
            xLElement = New XElement(
                        "LOTES",
                        From eLeLot In xML.Elements
                         Select
                               New XElement(
                                    "LOTE",
                                      New XAttribute("ICOMPRADET", CType(eLeLot.Element("ICOMPRADET").Value, Integer)),
                                      New XAttribute("ILOTE", CType(eLeLot.Element("ILOTE").Value, Integer)),
                                      New XAttribute("ICANTIDAD", CType(eLeLot.Element("ICANTIDAD").Value, Integer)),
                                      New XAttribute("BACTIVO_LOT", CType(eLeLot.Element("BACTIVO_LOT").Value, Integer))
                                    )
                        )
        Catch argExc As ArgumentNullException
            ' As with discounts, an ArgumentNullException turns into a Nothing result that the
            ' parent element ignores, while other errors propagate.
            xLElement = Nothing
        Catch ex As Exception
            Throw
        End Try
        Return xLElement
    End Function

    ' Convertir Lista Correlativos a XML
    Public Function ConvertirListaCorrelativoToXML(ByVal xML As XElement) As XElement
        ' Same flat pattern as the client list: one CORRELATIVO per child of xML, Integer fields
        ' converted through CType, DACTREG parsed as a Date in the current culture, and any
        ' failure rethrown.
        Try
            Dim xL = New XElement(
                "CORRELATIVOS",
                From eLe In xML.Elements
                Select
                    New XElement(
                         "CORRELATIVO",
                          New XAttribute("IIDENTIFICADOR", CType(eLe.Element("IIDENTIFICADOR").Value, Integer)),
                            New XAttribute("ICORRELATIVO", CType(eLe.Element("ICORRELATIVO").Value, Integer)),
                            New XAttribute("VREFERENCIA", eLe.Element("VREFERENCIA").Value),
                            New XAttribute("INUMERO", CType(eLe.Element("INUMERO").Value, Integer)),
                          New XAttribute("IMINIMO", CType(eLe.Element("IMINIMO").Value, Integer)),
                          New XAttribute("IMAXIMO", CType(eLe.Element("IMAXIMO").Value, Integer)),
                          New XAttribute("DACTREG", CType(eLe.Element("DACTREG").Value, Date)),
                          New XAttribute("BACTIVO", CType(eLe.Element("BACTIVO").Value, Integer))
                    )
            )
            Return xL
        Catch ex As Exception
            Throw
        End Try
    End Function

#End Region

End Class
