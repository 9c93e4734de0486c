' Detail row held in ConfiguracionTFICab.Detalle, linking an ITFI value with a Ubicacion and a
' Usuario.
Imports EntidadNegocio.RALBETO
Public Class ConfiguracionTFIDet
    Private _itfi As Integer
    ''' <summary>
    ''' Both references start as Nothing until assigned.
    ''' </summary>
    Private _ubicacion As Ubicacion
    Private _usuario As Usuario

    Public Property ITFI As Integer
        Get
            Return _itfi
        End Get
        Set(ByVal value As Integer)
            _itfi = value
        End Set
    End Property
    Public Property Ubicacion As Ubicacion
        Get
            Return _ubicacion
        End Get
        Set(ByVal value As Ubicacion)
            _ubicacion = value
        End Set
    End Property

    Public Property Usuario As Usuario
        Get
            Return _usuario
        End Get
        Set(ByVal value As Usuario)
            _usuario = value
        End Set
    End Property

End Class
