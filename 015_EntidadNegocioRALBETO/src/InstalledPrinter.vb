''' <summary>
''' Wraps a single printer name string, which is Nothing until set and stored exactly as given.
''' </summary>
Public Class InstalledPrinter
#Region "Atributos"
    Private _Nombre As String
#End Region
#Region "Propiedades"
    Public Property Nombre() As String
        Get
            Return _Nombre
        End Get
        Set(value As String)
            _Nombre = value
        End Set
    End Property
#End Region


End Class
