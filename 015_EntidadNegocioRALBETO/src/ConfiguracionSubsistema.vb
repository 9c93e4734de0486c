''' <summary>
''' Holds a start and an end DateTime under InactivadoDesde and InactivadoHasta. Unset values stay
''' at DateTime.MinValue, and nothing here checks that the start precedes the end.
''' </summary>
Public Class ConfiguracionSubsistema
#Region "Atributos"

    Private _fechadesde As DateTime
    Private _fechahasta As DateTime
#End Region

#Region "Propiedades"
    Public Property InactivadoDesde() As DateTime
        Get
            Return _fechadesde
        End Get
        Set(value As DateTime)
            _fechadesde = value
        End Set
    End Property
    Public Property InactivadoHasta() As DateTime
        Get
            Return _fechahasta
        End Get
        Set(value As DateTime)
            _fechahasta = value
        End Set
    End Property
#End Region

End Class
