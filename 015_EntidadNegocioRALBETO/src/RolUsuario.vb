''' <summary>
''' Carries a group id, a group name and an Acceso flag as plain values; a new instance holds zero,
''' Nothing and False until a caller assigns them.
''' </summary>
Public Class RolUsuario
    Private _IdGrupo As Integer
    Private _NomGrupo As String
    Private _Acceso As Boolean
    Public Property IdGrupo() As Integer
        Get
            Return _IdGrupo
        End Get
        Set(value As Integer)
            _IdGrupo = value
        End Set
    End Property
    Public Property NomGrupo() As String
        Get
            Return _NomGrupo
        End Get
        Set(value As String)
            _NomGrupo = value
        End Set
    End Property
    Public Property Acceso() As Boolean
        Get
            Return _Acceso
        End Get
        Set(value As Boolean)
            _Acceso = value
        End Set
    End Property
End Class
