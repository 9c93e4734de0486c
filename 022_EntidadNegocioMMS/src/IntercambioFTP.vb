''' <summary>
''' Same code, description and data-value string triple as IntercambioElectronico, held in its own
''' type; the properties store and return values unchanged, including Nothing.
''' </summary>
Public Class IntercambioFTP
    Private _Codigo As String
    Private _Descripcion As String
    ''' <summary>
    ''' No member converts between this type and IntercambioElectronico.
    ''' </summary>
    Private _ValordeDatos As String
    Public Property Codigo As String
        Get
            Return _Codigo
        End Get
        Set(value As String)
            _Codigo = value
        End Set
    End Property
    Public Property Descripcion As String
        Get
            Return _Descripcion
        End Get
        Set(value As String)
            _Descripcion = value
        End Set
    End Property
    Public Property ValordeDatos As String
        Get
            Return _ValordeDatos
        End Get
        Set(value As String)
            _ValordeDatos = value
        End Set
    End Property
End Class
