''' <summary>
''' Holds one contact entry as an integer IContacto, a Contacto label, its ValorContacto and a Nota,
''' each a plain unchecked field. Cliente keeps a list of these in its ClienteContacto property, and
''' nothing here refers back to the owning customer.
''' </summary>
Public Class ClienteContacto
    Private _IContacto As Integer
    Public Property IContacto() As Integer
        Get
            Return _IContacto
        End Get
        Set(ByVal value As Integer)
            _IContacto = value
        End Set
    End Property

    Private _Contacto As String
    Public Property Contacto() As String
        Get
            Return _Contacto
        End Get
        Set(ByVal value As String)
            _Contacto = value
        End Set
    End Property

    Private _ValorContacto As String
    Public Property ValorContacto() As String
        Get
            Return _ValorContacto
        End Get
        Set(ByVal value As String)
            _ValorContacto = value
        End Set
    End Property

    Private _Nota As String
    Public Property Nota() As String
        Get
            Return _Nota
        End Get
        Set(ByVal value As String)
            _Nota = value
        End Set
    End Property

End Class
