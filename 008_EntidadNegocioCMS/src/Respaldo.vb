''' <summary>
''' Holds nine values as plain data, each behind a read/write property that stores and returns its
''' field unchanged; no member checks, combines or derives any of them.
''' </summary>
Public Class Respaldo


    ''' <summary>
    ''' String fields default to Nothing, and the getters return Nothing rather than an empty string
    ''' until a value is set.
    ''' </summary>
    Private _nombreUsuario As String
    Private _nombreBD As String
    ''' <summary>
    ''' Several property names differ from their fields: DireccionRespaldo, FechaRespaldo and
    ''' NombreRespaldo read and write _direccionBackup, _fechaBackup and _nombreBackup.
    ''' </summary>
    Private _direccionBackup As String
    ''' <summary>
    ''' A Date, so until assigned it holds Date's default value, DateTime.MinValue, rather than
    ''' Nothing.
    ''' </summary>
    Private _fechaBackup As Date
    Private _nombreServidor As String
    Private _nombreEstacion As String
    Private _nombreBackup As String
    ''' <summary>
    ''' RespaldoCompleto and CrearFichero are Strings, not Booleans, so any text is accepted and no
    ''' value is interpreted here.
    ''' </summary>
    Private _respaldoCompleto As String
    Private _crearFichero As String

    Public Property NombreUsuario As String
        Get
            Return _nombreUsuario
        End Get
        Set(ByVal value As String)
            _nombreUsuario = value
        End Set
    End Property


    Public Property NombreBD As String
        Get
            Return _nombreBD
        End Get
        Set(ByVal value As String)
            _nombreBD = value
        End Set
    End Property

    Public Property DireccionRespaldo As String
        Get
            Return _direccionBackup
        End Get
        Set(ByVal value As String)
            _direccionBackup = value
        End Set
    End Property

    Public Property FechaRespaldo As Date
        Get
            Return _fechaBackup
        End Get
        Set(ByVal value As Date)
            _fechaBackup = value
        End Set
    End Property

    Public Property NombreServidor As String
        Get
            Return _nombreServidor
        End Get
        Set(ByVal value As String)
            _nombreServidor = value
        End Set
    End Property

    Public Property NombreEstacion As String
        Get
            Return _nombreEstacion
        End Get
        Set(ByVal value As String)
            _nombreEstacion = value
        End Set
    End Property

    Public Property NombreRespaldo As String
        Get
            Return _nombreBackup
        End Get
        Set(ByVal value As String)
            _nombreBackup = value
        End Set
    End Property

    Public Property RespaldoCompleto As String
        Get
            Return _respaldoCompleto
        End Get
        Set(ByVal value As String)
            _respaldoCompleto = value
        End Set
    End Property

    Public Property CrearFichero As String
        Get
            Return _crearFichero
        End Get
        Set(ByVal value As String)
            _crearFichero = value
        End Set
    End Property


End Class
