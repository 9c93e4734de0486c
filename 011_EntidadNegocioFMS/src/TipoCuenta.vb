''' <summary>
''' Pairs an integer Id with a description as a plain property bag; the empty constructor leaves Id
''' at 0 and Descripcion as Nothing.
''' </summary>
Public Class TipoCuenta

    Private _id As Integer
    Private _descripcion As String

    Public Sub New()

    End Sub

    Public Property Id() As Integer
        Get
            Return _id
        End Get
        Set(ByVal value As Integer)
            _id = value
        End Set
    End Property


    Public Property Descripcion As String
        Get
            Return _descripcion
        End Get
        Set(ByVal value As String)
            _descripcion = value
        End Set
    End Property
End Class
