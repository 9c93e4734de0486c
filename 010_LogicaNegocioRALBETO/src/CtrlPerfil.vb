' Passes user-class and group list requests straight to AdPerfil, returning its lists and
' rethrowing any exception.
Imports EntidadNegocio.RALBETO
Imports Dato.RALBETO
Public Class CtrlPerfil
    Private _AdDato As New AdPerfil
    ''' <summary>
    ''' An omitted idUsuario arrives as 0, since Nothing is the Integer default.
    ''' </summary>
    Public Function ObtenerListaClaseUsuario(Optional ByVal idUsuario As Integer = Nothing) As List(Of ClaseUsuario)
        Try
            Return _AdDato.ObtenerListaClaseUsuario(idUsuario)
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Function ObtenerListaClaseGrupo(ByVal delDominio As Boolean, Optional ByVal idUsuario As Integer = Nothing) As List(Of ClaseGrupo)
        Try
            Return _AdDato.ObtenerListaClaseGrupo(delDominio, idUsuario)
        Catch ex As Exception
            Throw ex
        End Try
    End Function
End Class
