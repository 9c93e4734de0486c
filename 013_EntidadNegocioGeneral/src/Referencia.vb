''' <summary>
''' Pairs an integer Id with a description whose getter never returns Nothing.
''' </summary>
Public Class Referencia

    Private _id As Int32
    Public Property Id() As Int32
        Get
            Return _id
        End Get
        Set(ByVal value As Int32)
            _id = value
        End Set
    End Property

    Private _descripcion As String
    Public Property Descripcion() As String
        Get
            ' IIf evaluates both arguments and returns Object, which is converted back to String;
            ' an unset description reads as String.Empty.
            Return IIf(_descripcion Is Nothing, String.Empty, _descripcion)
        End Get
        Set(ByVal value As String)
            _descripcion = value
        End Set
    End Property
End Class
