''' <summary>
''' Groups the values needed to build one mail message: sender name and address, a password string,
''' host, subject, body, and file path and name values. Every property is a plain string that starts
''' as Nothing and is stored exactly as given, with no trimming or format checks. Any code that
''' sends the message must therefore handle missing or malformed values itself.
''' </summary>
Public Class Correo
#Region "Atributos"
    ''' <summary>
    ''' Ruta and RutaRpt are separate fields; setting one leaves the other as it was.
    ''' </summary>
    Private _Ruta As String
    Private _NombreRemitente As String
    Private _CorreoRemitente As String
    ''' <summary>
    ''' Kept as ordinary text in memory and returned unchanged by ClaveCorreo.
    ''' </summary>
    Private _ClaveCorreo As String
    Private _Body As String
    Private _Host As String
    Private _Subject As String
    ''' <summary>
    ''' Not derived from either path; a caller sets it on its own.
    ''' </summary>
    Private _NombreDocumento As String
    Private _RutaRpt As String

#End Region

#Region "Propiedades"
    Public Property Ruta() As String
        Get
            Return _Ruta
        End Get
        Set(value As String)
            _Ruta = value
        End Set
    End Property

    Public Property NombreRemitente() As String
        Get
            Return _NombreRemitente
        End Get
        Set(value As String)
            _NombreRemitente = value
        End Set
    End Property


    Public Property CorreoRemitente() As String
        Get
            Return _CorreoRemitente
        End Get
        Set(value As String)
            _CorreoRemitente = value
        End Set
    End Property


    Public Property ClaveCorreo() As String
        Get
            Return _ClaveCorreo
        End Get
        Set(value As String)
            _ClaveCorreo = value
        End Set
    End Property


    Public Property Body() As String
        Get
            Return _Body
        End Get
        Set(value As String)
            _Body = value
        End Set
    End Property


    Public Property Host() As String
        Get
            Return _Host
        End Get
        Set(value As String)
            _Host = value
        End Set
    End Property


    Public Property Subject() As String
        Get
            Return _Subject
        End Get
        Set(value As String)
            _Subject = value
        End Set
    End Property


    Public Property NombreDocumento() As String
        Get
            Return _NombreDocumento
        End Get
        Set(value As String)
            _NombreDocumento = value
        End Set
    End Property

    Public Property RutaRpt() As String
        Get
            Return _RutaRpt
        End Get
        Set(value As String)
            _RutaRpt = value
        End Set
    End Property
#End Region

End Class
