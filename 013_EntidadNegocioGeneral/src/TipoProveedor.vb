''' <summary>
''' Pairs an integer supplier-type code with its description, both plain read-write properties with
''' no checks.
''' </summary>
Public Class TipoProveedor

    Private _ITipoProveedor As Int32
    Public Property ITipoProveedor() As Int32
        Get
            ' Me. is optional here and does not change behaviour.
            Return Me._ITipoProveedor
        End Get
        Set(ByVal Value As Int32)
            Me._ITipoProveedor = Value
        End Set
    End Property

    Private _Descripcion As String
    ''' <summary>
    ''' With no modifier this is Public, like ITipoProveedor.
    ''' </summary>
    Property Descripcion() As String
        Get
            Return _Descripcion
        End Get
        Set(ByVal value As String)
            _Descripcion = value
        End Set
    End Property
End Class
