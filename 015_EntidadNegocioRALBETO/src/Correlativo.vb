''' <summary>
''' Carries one counter record as plain values: an Id, NombreCorrlativo, the two integers
''' NumeroCorrlativo and NuevoNumeroCorrlativo, and an Editable flag.
''' </summary>
Public Class Correlativo

#Region "Atributos"

    ''' <summary>
    ''' Zero until assigned, like both number fields; nothing here rejects negative or duplicate
    ''' values.
    ''' </summary>
    Private _Id As Integer

    Private _NombreCorrlativo As String

    ''' <summary>
    ''' Independent of _NumeroCorrlativo: setting one never updates the other, so a caller that
    ''' needs both must assign each.
    ''' </summary>
    Private _NuevoNumeroCorrlativo As Integer

    Private _NumeroCorrlativo As Integer

    Private _Editable As Boolean
#End Region

#Region "Propiedades"

    Public Property Id() As Integer
        Get
            Return _Id
        End Get
        Set(value As Integer)
            _Id = value
        End Set
    End Property

    Public Property NombreCorrlativo() As String
        Get
            Return _NombreCorrlativo
        End Get
        Set(value As String)
            _NombreCorrlativo = value
        End Set
    End Property

    Public Property NuevoNumeroCorrlativo() As Integer
        Get
            Return _NuevoNumeroCorrlativo
        End Get
        Set(value As Integer)
            _NuevoNumeroCorrlativo = value
        End Set
    End Property

    Public Property NumeroCorrlativo() As Integer
        Get
            Return _NumeroCorrlativo
        End Get
        Set(value As Integer)
            _NumeroCorrlativo = value
        End Set
    End Property

    Public Property Editable() As Boolean
        Get
            Return _Editable
        End Get
        Set(value As Boolean)
            _Editable = value
        End Set
    End Property

#End Region

End Class
