''' <summary>
''' Carries a user class's code, description, status and two flags as plain values, with none of the
''' change tracking that ClaseGrupo has. ExpiraPasswd and Editable start True, so a new instance
''' reports both until a caller clears them. Estatus starts False and both strings start as Nothing.
''' </summary>
Public Class ClaseUsuario

#Region "Atributos"
    Private _codigo As String
    Private _descripcion As String
    Private _expPasswd As Boolean = True
    Private _editable As Boolean = True
    Private _estatus As Boolean
#End Region

#Region "Propiedades"

    Public Property Codigo() As String
        Get
            Return _codigo
        End Get
        Set(value As String)
            _codigo = value
        End Set
    End Property

    Public Property Descripcion() As String
        Get
            Return _descripcion
        End Get
        Set(value As String)
            _descripcion = value
        End Set
    End Property

    Public Property ExpiraPasswd() As Boolean
        Get
            Return _expPasswd
        End Get
        Set(value As Boolean)
            _expPasswd = value
        End Set
    End Property

    Public Property Editable() As Boolean
        Get
            Return _editable
        End Get
        Set(value As Boolean)
            _editable = value
        End Set
    End Property

    Public Property Estatus() As Boolean
        Get
            Return _estatus
        End Get
        Set(value As Boolean)
            _estatus = value
        End Set
    End Property
#End Region
End Class
