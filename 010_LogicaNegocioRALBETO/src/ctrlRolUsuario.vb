' Reads and updates a user's roles through a new AdRolUsuario created per call, returning its
' result; exceptions are rethrown, and Finally clears the local reference either way.
Imports Dato.RALBETO
Imports EntidadNegocio.RALBETO

Public Class ctrlRolUsuario
#Region "Metodos Publicos"
    Public Function ObtenerRoles(ByVal idUsuario As Integer) As List(Of RolUsuario)
        Dim dt As New AdRolUsuario
        Try
            Return dt.ObtenerRoles(idUsuario)
        Catch ex As Exception
            Throw ex
        Finally
            dt = Nothing
        End Try


    End Function
    Public Function ActualizarRolUsuarios(ByRef _listaRolUsuario As List(Of RolUsuario), ByVal IdUsuario As Integer) As Boolean
        Dim dt As New AdRolUsuario
        Try
            Return dt.ActualizarRolUsuarios(_listaRolUsuario, IdUsuario)
        Catch ex As Exception
            Throw ex
        Finally
            dt = Nothing
        End Try
    End Function
#End Region

End Class
