''' <summary>
''' Holds one payment-type record as a numeric Id and its Descripcion text; both are plain
''' read-write values with no checks.
''' </summary>
Public Class ConfigurarTipoPago

    Private _Id As Integer
    Private _Descripcion As String

    Public Sub New()

    End Sub
    Public Property Id() As Integer
        Get
            Return _Id
        End Get
        Set(ByVal value As Integer)
            _Id = value
        End Set
    End Property
    Public Property Descripcion() As String
        Get
            Return _Descripcion
        End Get
        Set(ByVal value As String)
            _Descripcion = value
        End Set
    End Property
End Class
