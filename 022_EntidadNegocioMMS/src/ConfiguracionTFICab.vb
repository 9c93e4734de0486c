' Holds a configuration header: Referencia, Descripcion, FechaInicio, count settings,
' ValorUnidadTributaria with two unit quantities, current-count progress, a status, an edit state
' and a list of ConfiguracionTFIDet rows. Every member is a plain get/set over its own field, with
' no validation or derived values. Any consistency between NumeroConteos, ConteoActual and
' EstadoConteo is left to the code that fills the object.
Imports EntidadNegocio.RALBETO



Public Class ConfiguracionTFICab

    Private _itfi As Integer
    Private _referencia As String
    Private _descripcion As String
    ''' <summary>
    ''' Defaults to DateTime.MinValue until set.
    ''' </summary>
    Private _fechainicio As DateTime
    Private _numeroconteo As Integer
    Private _tipovaloracion As Integer

    ''' <summary>
    ''' Stored as Double, unlike the Integer quantities next to it.
    ''' </summary>
    Private _valorunidadtributaria As Double
    Private _cantidadunidades2 As Integer
    Private _cantidadunidades3 As Integer

    Private _conteoactual As Integer
    Private _estadoconteo As Integer


    ''' <summary>
    ''' Both status fields start at their enum's zero value, since nothing in this class assigns
    ''' them.
    ''' </summary>
    Private _estatus As General.EnumEstatus.EstadoTFI
    Private _estatusedicion As General.EnumEstatus.Edicion

    ''' <summary>
    ''' Never initialized here, so Detalle is Nothing until a caller assigns a list; code that loops
    ''' over it must assign or check it first.
    ''' </summary>
    Private _detalle As List(Of ConfiguracionTFIDet)

    Public Property ITFI As Integer
        Get
            Return _itfi
        End Get
        Set(ByVal value As Integer)
            _itfi = value
        End Set
    End Property
    Public Property Referencia As String
        Get
            Return _referencia
        End Get
        Set(ByVal value As String)
            _referencia = value
        End Set
    End Property
    Public Property Descripcion As String
        Get
            Return _descripcion
        End Get
        Set(ByVal value As String)
            _descripcion = value
        End Set
    End Property
    Public Property FechaInicio As DateTime
        Get
            Return _fechainicio
        End Get
        Set(ByVal value As DateTime)
            _fechainicio = value
        End Set
    End Property
    Public Property NumeroConteos As Integer
        Get
            Return _numeroconteo
        End Get
        Set(ByVal value As Integer)
            _numeroconteo = value
        End Set
    End Property
    Public Property TipoValoracion As Integer
        Get
            Return _tipovaloracion
        End Get
        Set(ByVal value As Integer)
            _tipovaloracion = value
        End Set
    End Property
    Public Property ValorUnidadTributaria As Double
        Get
            Return _valorunidadtributaria
        End Get
        Set(ByVal value As Double)
            _valorunidadtributaria = value
        End Set
    End Property
    Public Property CantidadUnidades2 As Integer
        Get
            Return _cantidadunidades2
        End Get
        Set(ByVal value As Integer)
            _cantidadunidades2 = value
        End Set
    End Property
    Public Property CantidadUnidades3 As Integer
        Get
            Return _cantidadunidades3
        End Get
        Set(ByVal value As Integer)
            _cantidadunidades3 = value
        End Set
    End Property
    Public Property ConteoActual As Integer
        Get
            Return _conteoactual
        End Get
        Set(ByVal value As Integer)
            _conteoactual = value
        End Set
    End Property
    Public Property EstadoConteo As Integer
        Get
            Return _estadoconteo
        End Get
        Set(ByVal value As Integer)
            _estadoconteo = value
        End Set
    End Property

    Public Property Estatus() As General.EnumEstatus.EstadoTFI
        Get
            Return _estatus
        End Get
        Set(ByVal value As General.EnumEstatus.EstadoTFI)

            _estatus = value
        End Set
    End Property

    Public Property Detalle() As List(Of ConfiguracionTFIDet)
        Get
            Return _detalle
        End Get
        Set(ByVal value As List(Of ConfiguracionTFIDet))
            _detalle = value
        End Set
    End Property

    Public Property EstatusEdicion() As General.EnumEstatus.Edicion
        Get
            Return _estatusedicion
        End Get

        Set(ByVal value As General.EnumEstatus.Edicion)
            _estatusedicion = value
        End Set
    End Property


End Class
