Imports EntidadNegocio.RALBETO
Imports EntidadNegocio.General
Imports Dato.RALBETO

''' <summary>
''' Checks a login and password against the stored user. Passwords are stored as the text
''' Encriptacion.Encrypt gives, so the typed password is encrypted the same way and compared.
''' The user's status is not checked here: the login forms read UsuarioAutenticado.Status.
''' </summary>
Public Class CtrlAutenticacion

    Private _usuarioAutenticado As Usuario

    ''' <summary>
    ''' The user of the last successful Autenticar; Nothing before one.
    ''' </summary>
    Public ReadOnly Property UsuarioAutenticado() As Usuario
        Get
            Return _usuarioAutenticado
        End Get
    End Property

    ''' <summary>
    ''' True when the login exists and the password matches the stored one.
    ''' </summary>
    Public Function Autenticar(ByVal login As String, ByVal password As String) As Boolean
        Dim ad As New adUsuario
        Try
            Dim usuario As Usuario = ad.ObtenerUsuarioPorLogin(login)
            ' An unknown login comes back as an empty Usuario with Codigo 0.
            If usuario.Codigo = 0 Then Return False
            If usuario.Password <> New Encriptacion().Encrypt(password) Then Return False
            _usuarioAutenticado = usuario
            Return True
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function GuardarEstacion(ByVal estacion As String) As Boolean
        Dim ad As New adUsuario
        Try
            Return ad.GuardarEstacion(estacion)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' True when the user belongs to the group (role) with that name.
    ''' </summary>
    Public Function ValidarGrupoUsuario(ByVal idUsuario As Integer, ByVal grupo As String) As Boolean
        Dim ad As New adUsuario
        Try
            Return ad.ValidarGrupoUsuario(idUsuario, grupo)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

End Class
