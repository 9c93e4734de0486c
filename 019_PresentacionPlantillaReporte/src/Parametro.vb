''' <summary>
''' Pairs a name with a value of any type, stored and returned unchanged with no checks, so either
''' may be Nothing.
''' </summary>
Public Class Parametro
    Dim _nomParametro As String
    Dim _valor As Object

    Public Property NomParametro() As String
        Get
            Return _nomParametro
        End Get
        Set(ByVal Value As String)
            _nomParametro = Value
        End Set
    End Property

    ''' <summary>
    ''' Being Object, value types are boxed here and readers must cast back to the expected type.
    ''' </summary>
    Public Property Valor() As Object
        Get
            Return _valor
        End Get
        Set(ByVal Value As Object)
            _valor = Value
        End Set
    End Property
End Class
