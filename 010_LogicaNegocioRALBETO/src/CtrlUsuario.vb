' Business-layer wrapper that forwards user queries and updates to the adUsuario data-access class
' and returns its results unchanged. Two access patterns coexist. ObtenerItems, ObtenerItem and
' Guardar each build a throwaway adUsuario per call. Every other method goes through the adUsuario
' property, which shares one instance for the controller's lifetime. UsuarioActivo holds the user
' that Actualizar saves, so it must be filled before that call. Every method catches exceptions
' only to rethrow them, so none swallows an error or returns a fallback value.
Imports EntidadNegocio.RALBETO
Imports Dato.RALBETO
Public Class CtrlUsuario
    ''' <summary>
    ''' Lazily creates an empty Usuario on first read, so the getter never returns Nothing, even
    ''' after Nothing was assigned.
    ''' </summary>
    Public Property UsuarioActivo As Usuario
        Get
            If _UsuarioActivo Is Nothing Then
                _UsuarioActivo = New Usuario
            End If
            Return _UsuarioActivo
        End Get
        Set(value As Usuario)
            _UsuarioActivo = value
        End Set
    End Property
    Private WithEvents _UsuarioActivo As Usuario
    Dim _adUsuario As New adUsuario
    ''' <summary>
    ''' The getter rebuilds the data-access object if a caller assigned Nothing, so methods reading
    ''' this property never dereference a null instance.
    ''' </summary>
    Public Property adUsuario As adUsuario
        Get
            If _adUsuario Is Nothing Then
                _adUsuario = New adUsuario
            End If
            Return _adUsuario
        End Get
        Set(value As adUsuario)
            _adUsuario = value
        End Set
    End Property


    ''' <summary>
    ''' Uses a local adUsuario instead of the shared property, so a replacement assigned through the
    ''' adUsuario property has no effect here. The reference is cleared in Finally whether the call
    ''' succeeds or throws.
    ''' </summary>
    Public Function ObtenerItems() As List(Of Usuario)
        Dim ad As New adUsuario
        Try
            Return ad.ObtenerItems
        Catch ex As Exception
            Throw ex
        Finally
            ad = Nothing
        End Try
    End Function
    Public Function ObtenerItem(intCodigo As Integer) As Usuario
        Dim ad As New adUsuario
        Try
            Return ad.ObtenerItem(intCodigo)
        Catch ex As Exception
            Throw ex
        Finally
            ad = Nothing
        End Try
    End Function
    Public Function Guardar(_usuario As Usuario) As Boolean
        Dim ad As New adUsuario
        Try
            Return ad.Guardar(_usuario)
        Catch ex As Exception
            Throw ex
        Finally
            ad = Nothing
        End Try
    End Function
    ''' <summary>
    ''' Parameterless form passes the fixed search value "0" and field name "IDUSUARIO" to the data
    ''' layer.
    ''' </summary>
    Public Function ObtenerListaUsuario() As List(Of Usuario)
        Try
            Return adUsuario.ObtenerListaUsuarios("0", "IDUSUARIO")
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Function ObtenerListaUsuario(valorBuscar As String, campo As String, Optional idUsuario As Integer = 0) As List(Of Usuario)
        Try
            Return adUsuario.ObtenerListaUsuarios(valorBuscar, campo, idUsuario)
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Function ObtenerSegUsuario(idusuario As Integer) As Usuario
        Try
            Return adUsuario.ObtenerSegUsuario(idusuario)
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Function ValidarDatosUsuario(IdUsuario As Integer, CedulaRif As String) As String
        Try
            Return adUsuario.ValidarDatosUsuario(IdUsuario, CedulaRif)
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Function EliminarUsuario(IdUsuario As Integer) As Boolean
        Try
            Return adUsuario.EliminarUsuario(IdUsuario)
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Reads the backing field, not the property, so no lazy creation happens. If UsuarioActivo was
    ''' never read or set, Nothing is passed to the data layer.
    ''' </summary>
    Public Function Actualizar() As Boolean
        Try
            Return adUsuario.Actualizar(_UsuarioActivo)
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Function PerteneceAlSistema(_login As String) As Integer
        Try
            Return adUsuario.ValidarUsuario(_login)
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Function ObtenerIdUsuarioPorLogin(login As String) As Integer
        Try
            Return adUsuario.ObtenerIdUsuarioPorLogin(login)
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Receptor comes first and donor second, passed through in that same order, so swapping
    ''' arguments reverses the clone.
    ''' </summary>
    Public Function ClonarRolDeUsuario(idUsuarioReceptor As Integer, idUsuarioDonador As Integer) As Boolean
        Try
            Return adUsuario.ClonarRolDeUsuario(idUsuarioReceptor, idUsuarioDonador)
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Function EsUsuarioAdministrador(ByRef idUsuario As Integer) As Boolean
        Try
            Return adUsuario.EsUsuarioAdministrador(idUsuario)
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Function ObtenerUsuariosPorClaseUsuario(codClaseUsuario As String, Optional idUsuario As Integer = 0) As List(Of Usuario)
        Try
            Return adUsuario.ObtenerUsuariosPorClaseUsuario(codClaseUsuario, idUsuario)
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Only Login and Password are sent. A Nothing argument fails on property access before the
    ''' data layer is reached.
    ''' </summary>
    Public Function SetNuevoPasswordEncriptado(_usuario As Usuario) As Boolean
        Try
            Return adUsuario.SetNuevoPasswordEncriptado(_usuario.Login, _usuario.Password)
        Catch ex As Exception
            Throw ex
        End Try
    End Function
End Class
