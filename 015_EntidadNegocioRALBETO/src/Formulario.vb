''' <summary>
''' Inactivity window for a form. Unset dates are DateTime.MinValue, and nothing here checks that
''' InactivadoDesde comes before InactivadoHasta.
''' </summary>
Public Class Formulario : Inherits ObjetoControlado
#Region "Atributos"
    Private _fechadesde As DateTime
    Private _fechahasta As DateTime
    ''' <summary>
    ''' Variable a usar en el futuro para indicar la cantidad de veces que se puede ejecutar el formulario
    ''' </summary>
    Private _maxEjecuciones As Int16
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
    ''' <summary>
    ''' Backed by _maxEjecuciones, an Int16, so values are limited to -32768..32767.
    ''' </summary>
    Public Property MaxAplicaciones() As Int16
        Get
            Return _maxEjecuciones
        End Get
        Set(value As Int16)
            _maxEjecuciones = value
        End Set
    End Property
#End Region

End Class
