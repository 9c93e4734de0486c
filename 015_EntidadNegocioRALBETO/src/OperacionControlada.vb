''' <summary>
''' Holds one named operation with two flags: Permitir says whether it is allowed, and Activa says
''' whether it is checked at all. ObjetoControlado matches Nombre case-insensitively, reading Activa
''' in OperacionActivada and Permitir in ObtenerPermiso. A new instance has an empty name and both
''' flags False.
''' </summary>
Public Class OperacionControlada
    Private _Nombre As String = ""
    Private _Permitir As Boolean = False
    Private _Activa As Boolean = False

    Sub New()

    End Sub

    Sub New(ByVal nombre As String, ByVal permitir As Boolean, ByVal activa As Boolean)
        _Nombre = nombre
        _Permitir = permitir
        _Activa = activa
    End Sub

    Public Property Nombre() As String
        Get
            Return _Nombre
        End Get
        Set(ByVal value As String)
            _Nombre = value
        End Set
    End Property
    Public Property Permitir() As Boolean
        Get
            Return _Permitir
        End Get
        Set(ByVal value As Boolean)
            _Permitir = value
        End Set
    End Property
    ''' <summary>
    ''' Propiedad que indica si la Operación esta activada 
    ''' </summary>
    Public Property Activa() As Boolean
        Get
            Return _Activa
        End Get
        Set(ByVal value As Boolean)
            _Activa = value
        End Set
    End Property

End Class
