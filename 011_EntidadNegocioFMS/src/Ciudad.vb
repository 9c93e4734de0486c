Public Class Ciudad
    Private _Ciudad As String
    ''' <summary>
    ''' Gets and sets the single stored string, which is the class's only state; Ciudad reads and
    ''' writes the same string.
    ''' </summary>
    Public Property a() As String
        Get
            Return _Ciudad
        End Get
        Set(ByVal value As String)
            _Ciudad = value
        End Set
    End Property

    Public Property Ciudad() As String
        Get
            Return _Ciudad
        End Get
        Set(ByVal value As String)
            _Ciudad = value
        End Set
    End Property

End Class
