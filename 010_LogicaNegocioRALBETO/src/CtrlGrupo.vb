Imports EntidadNegocio.RALBETO
Imports Dato.RALBETO

''' <summary>
''' Roles (groups): their users and accesses. GrupoActivo is the role being edited; the
''' methods without an id work on it. Each call uses its own data-access object.
''' </summary>
Public Class CtrlGrupo

    Private _grupoActivo As Grupo

    ''' <summary>
    ''' Never returns Nothing: the first read creates an empty Grupo.
    ''' </summary>
    Public Property GrupoActivo() As Grupo
        Get
            If _grupoActivo Is Nothing Then
                _grupoActivo = New Grupo
            End If
            Return _grupoActivo
        End Get
        Set(ByVal value As Grupo)
            _grupoActivo = value
        End Set
    End Property

    Public Function ObtenerRolesPorUsuario(ByVal idUsuario As Integer) As List(Of Grupo)
        Dim ad As New AdGrupo
        Try
            Return ad.ObtenerRolesPorUsuario(idUsuario)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function ObtenerRolesPorClaseRol(ByVal codClaseRol As String, Optional ByVal idUsuario As Integer = 0) As List(Of Grupo)
        Dim ad As New AdGrupo
        Try
            Return ad.ObtenerRolesPorClaseRol(codClaseRol, idUsuario)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function ObtenerUsuariosGrupo() As List(Of Usuario)
        Dim ad As New AdGrupo
        Try
            Return ad.ObtenerUsuariosGrupo(Me.GrupoActivo.IdGrupo)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function ObtenerAccesosGrupo() As List(Of ObjetoControlado)
        Dim ad As New AdGrupo
        Try
            Return ad.ObtenerAccesosGrupo(Me.GrupoActivo.IdGrupo)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Adds the user to the role when pertenece is True, else takes the user out of it.
    ''' </summary>
    Public Function ActualizarGrupoUsuarios(ByVal idGrupo As Integer, ByVal idUsuario As Integer, ByVal pertenece As Boolean) As Boolean
        Dim ad As New AdGrupo
        Try
            Return ad.ActualizarGrupoUsuarios(idGrupo, idUsuario, pertenece)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Gives the access to the role when pertenece is True, else takes it away.
    ''' </summary>
    Public Function ActualizarGrupoAccesos(ByVal idGrupo As Integer, ByVal idAcceso As Integer, ByVal pertenece As Boolean) As Boolean
        Dim ad As New AdGrupo
        Try
            Return ad.ActualizarGrupoAccesos(idGrupo, idAcceso, pertenece)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

End Class
