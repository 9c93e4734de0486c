' Checks database and internet access and looks up a taxpayer name by RIF on the SENIAT portal.
' ConsultaRifSeniat first calls HayConexionInternet, then downloads and parses the XML reply. It
' reports to the caller through events: Iniciar first, then ErrorAlValidar on failure, then
' Finalizar.
Option Compare Text

#Region "Importaciones"

Imports Dato.Conexion
Imports System.Xml
Imports System.Net
Imports System.Windows.Forms

#End Region

Public Class ctrlValidacion

#Region "Delegados"

    Delegate Sub ErrorAlValidarEventHandler(Mensaje As String)
    Delegate Sub FinalizarEventHandler()
    Delegate Sub IniciarEventHandler(Titulo As String, Mensaje As String)

#End Region

#Region "Eventos"

    Public Event Iniciar As IniciarEventHandler
    Public Event Finalizar As FinalizarEventHandler
    Public Event ErrorAlValidar As ErrorAlValidarEventHandler

#End Region

#Region "Metodos"

    Public Function HayConexionBD() As Boolean
        Dim _accesoDatos As New AccesoDatos
        Try
            'Probamos abrir la conexión.
            HayConexionBD = _accesoDatos.ProbarConexion
        Catch ex As Exception
            ' Only the message is carried over into the new exception.
            Throw New Exception(ex.Message)
        End Try
    End Function

    Public Function HayConexionInternet() As Boolean

        ' Any failure to reach this fixed address, of whatever kind, makes the method return
        ' False.
        Dim _WebReq As WebRequest = WebRequest.Create(New Uri("http://www.microsoft.com/"))
        Dim WebResp As WebResponse

        Try
            ' intentamos abrir el objeto con una respuesta 
            ' si no existe internet se produce una excepcion
            WebResp = _WebReq.GetResponse()
            WebResp.Close()

            _WebReq = Nothing
            Return True
        Catch ex As Exception
            ' la excepcion que se produce la atrapamos aqui
            _WebReq = Nothing
            Return False
        End Try


    End Function

    Public Function ConsultaRifSeniat(Rif As String) As String

        Try
            RaiseEvent Iniciar("Consultar", "Consultando RIF en el Portal del SENIAT.")
            If HayConexionInternet() Then

                Dim _consultor As New WebClient
                Dim _informacion As String = _consultor.DownloadString("http://contribuyente.seniat.gob.ve/getContribuyente/getrif?rif=" + Rif)
                Dim _doc As New XmlDocument
                ' With no resolver, LoadXml does not fetch external DTDs or entities that the
                ' reply refers to.
                _doc.XmlResolver = Nothing
                _doc.LoadXml(_informacion)

                ' If the reply has no such element, Item(0) is Nothing and reading InnerText
                ' throws, which the bare Catch reports as a missing RIF.
                Dim DatosTitle As XmlNodeList = _doc.GetElementsByTagName("rif:Nombre")
                Dim descripcionTexto As String
                Dim descripcionPos As Integer

                'Razon Social
                descripcionPos = InStr(DatosTitle.Item(0).InnerText, "(")
                ' InStr is 1-based: for "ABC (XYZ)" it gives 5, and Mid(text, 1, 4) keeps "ABC "
                ' with its trailing space; with no "(" the whole text is kept.
                If descripcionPos > 0 Then
                    descripcionTexto = Mid(DatosTitle.Item(0).InnerText, 1, descripcionPos - 1)
                Else
                    descripcionTexto = DatosTitle.Item(0).InnerText
                End If

                RaiseEvent Finalizar()
                ' Sends an Enter keystroke to whichever window has focus, after the Finalizar
                ' handlers have run.
                SendKeys.Send("{ENTER}")
                Return descripcionTexto
            Else

                RaiseEvent ErrorAlValidar("No Hay Conexión a Internet.")
                RaiseEvent Finalizar()
                SendKeys.Send("{ENTER}")
                Return String.Empty

            End If

        Catch ex As WebException When ex.Status <> WebExceptionStatus.ProtocolError
            RaiseEvent ErrorAlValidar("Error al consultar el RIF en el Portal del SENIAT: " & ex.Message)
            RaiseEvent Finalizar()
            SendKeys.SendWait("{ENTER}")
            Return String.Empty
        Catch
            RaiseEvent ErrorAlValidar("No Existe el RIF Solicitado.")
            RaiseEvent Finalizar()
            SendKeys.SendWait("{ENTER}")
            Return String.Empty
        End Try

    End Function

#End Region

End Class
