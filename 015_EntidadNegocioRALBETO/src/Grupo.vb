''' <summary>
''' Describes a group with an id, a name, an active flag, a membership flag, a change flag and a
''' ClaseGrupo, and supports copying through the prototype base. A shared default instance is
''' created on the first read of Instancia. ClonarObjeto returns a shallow copy.
''' </summary>
Public Class Grupo : Inherits PatronPrototipo
#Region "Atributos"
    Private _IdGrupo As Integer = 0
    Private _NomGrupo As String = ""
    ''' <summary>
    ''' Each Grupo starts with its own ClaseGrupo, so CodigoClaseGrupo works until a caller assigns
    ''' Nothing here.
    ''' </summary>
    Private _Clase As ClaseGrupo = New ClaseGrupo
    Private _Activo As Boolean = False
    Shared _Instancia As Grupo
    Private _pertenece As Boolean
    Private _actualizado As Boolean
#End Region

#Region "Constructor"
    Sub New()

    End Sub
    Sub New(idGrupo As Integer)
        _IdGrupo = idGrupo
    End Sub
#End Region

#Region "Propiedades"
    ''' <summary>
    ''' Returns the same object on every read after the first; that object is separate from any
    ''' Grupo built with New, and clones never replace it.
    ''' </summary>
    Public Shared ReadOnly Property Instancia() As Grupo
        Get
            If _Instancia Is Nothing Then
                _Instancia = New Grupo
            End If
            Return _Instancia
        End Get
    End Property
    Public Property IdGrupo() As Integer
        Get
            Return _IdGrupo
        End Get
        Set(ByVal value As Integer)
            _IdGrupo = value
        End Set
    End Property

    Public Property NombreGrupo() As String
        Get
            Return _NomGrupo
        End Get
        Set(ByVal value As String)
            _NomGrupo = value
        End Set
    End Property

    Public Property Activo() As Boolean
        Get
            Return _Activo
        End Get
        Set(ByVal value As Boolean)
            _Activo = value
        End Set
    End Property

    Public Property ClaseGrupo() As ClaseGrupo
        Get
            Return _Clase
        End Get
        Set(value As ClaseGrupo)
            _Clase = value
        End Set
    End Property

    Public Property Pertenece() As Boolean
        Get
            Return _pertenece
        End Get
        Set(value As Boolean)
            _pertenece = value
        End Set
    End Property

    Public ReadOnly Property CodigoClaseGrupo() As String
        Get
            Return _Clase.Codigo
        End Get
    End Property

    ''' <summary>
    ''' A plain flag set by callers; it does not read ClaseGrupo.Actualizado.
    ''' </summary>
    Public Property Actualizado() As Boolean
        Get
            Return _actualizado
        End Get
        Set(value As Boolean)
            _actualizado = value
        End Set
    End Property
#End Region

#Region "Metodos"
    Public Overrides Function ClonarObjeto() As Object
        ' Copies fields only, so the clone and the original share one ClaseGrupo object, and
        ' changes made through either are seen by both.
        Return Me.MemberwiseClone
    End Function

#End Region

End Class
