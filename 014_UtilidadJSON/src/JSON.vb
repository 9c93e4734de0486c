Imports System.Xml
Imports Newtonsoft.Json
Imports System.Xml.Linq
Imports EntidadNegocio.SDS


Public Class JSON
    ''' <summary>
    ''' Convierte un XElement a formato JSON
    ''' </summary>
    ''' <returns>String de tipo JSON</returns>
    ''' <remarks>En caso de error lanza una Exception con el mensaje original</remarks>
    Public Function XMLToJSON(ByVal _xelemnt As XElement) As String

        Try

            ' SerializeXmlNode takes an XmlNode, so the XElement is reloaded from its text
            ' into an XmlDocument.
            Dim doc As New XmlDocument()
            doc.LoadXml(_xelemnt.ToString)

            ' Passing True omits the root element from the JSON, so the root name is lost and
            ' JSONToXML wraps the result under CABECERA instead.
            Return JsonConvert.SerializeXmlNode(doc, Newtonsoft.Json.Formatting.None, True)
        Catch ex As Exception
            ' Only the message is kept. Callers receive a plain Exception without the original
            ' type, inner exception or stack trace.
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Convierte un json  valido en un XElement.
    ''' </summary>
    ''' <returns>Un XElement</returns>
    ''' <remarks>En caso de error lanza una Exception con el mensaje original</remarks>
    Public Function JSONToXML(ByVal _json As String) As XElement

        Try
            ' XML needs exactly one root, so JSON with several top-level properties is wrapped
            ' under CABECERA. A document that went through XMLToJSON comes back with its
            ' original root only if that root was CABECERA.
            Dim doc As XmlDocument = JsonConvert.DeserializeXmlNode(_json, "CABECERA")

            Return XElement.Parse(doc.InnerXml)

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Convierte una Entidad a formato JSON
    ''' </summary>
    ''' <returns>JSON STRING</returns>
    ''' <remarks>En caso de error lanza una Exception con el mensaje original</remarks>
    Public Function EntityToJSON(ByVal _entidad As Object) As String

        Try

            Return JsonConvert.SerializeObject(_entidad)

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Convierte un string JSON a una entidad
    ''' </summary>
    ''' <returns>La entidad que se ha convertido del JSON</returns>
    ''' <remarks>En caso de error lanza una Exception con el mensaje original</remarks>
    Public Function JSONToEntity(ByVal _json As String, ByVal obj As Object) As Object

        Try
            obj = JsonConvert.DeserializeObject(_json, obj.GetType())
            Return obj

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    Public Function JSONToEntityColaImpresion(ByVal _json As String) As Object

        Try
            Return JsonConvert.DeserializeObject(Of ColaImpresion)(_json)

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
End Class
