''' <summary>
''' Holds one string and one Boolean: ObjetoAcceo starts as an empty string and Permitir starts
''' False, and neither setter checks its value.
''' </summary>
Public Class Acceso
    Private _ObjetoAcceso As String = ""
    Private _Permitir As Boolean = False

    Public Property ObjetoAcceo() As String
        Get
            Return _ObjetoAcceso
        End Get
        Set(value As String)
            _ObjetoAcceso = value
        End Set
    End Property

    Public Property Permitir() As Boolean
        Get
            Return _Permitir
        End Get
        Set(value As Boolean)
            _Permitir = value
        End Set
    End Property
End Class
