' Holds one parameter record as plain data: each property stores and returns its field unchanged.
' Valores holds a list of ValoresParametros, and Sistema holds a reference of that imported type.
Imports EntidadNegocio.RALBETO
Imports EntidadNegocio.General
Public Class ParametrosGenerales

    Private _idParametro As Integer
    Private _nombre As String
    Private _descripcion As String
    ''' <summary>
    ''' No setter compares this flag with the number of items in Valores.
    ''' </summary>
    Private _multivalor As Boolean
    Private _sistema As Sistema
    ''' <summary>
    ''' Nothing until assigned; the setter keeps the caller's list object rather than a copy.
    ''' </summary>
    Private _valores As List(Of ValoresParametros)
    ''' <summary>
    ''' Typed as EnumEstatus.Edicion but given no initializer, so a new instance holds the enum's
    ''' underlying value 0, unlike FLPConfiguracion, whose Edicion starts at Nuevo.
    ''' </summary>
    Private _statusReg As EnumEstatus.Edicion

    Public Property IdParametro As Integer
        Get
            Return _idParametro
        End Get
        Set(ByVal value As Integer)
            _idParametro = value
        End Set
    End Property

    Public Property Nombre As String
        Get
            Return _nombre
        End Get
        Set(ByVal value As String)
            _nombre = value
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

    Public Property Multivalor As Boolean
        Get
            Return _multivalor
        End Get
        Set(ByVal value As Boolean)
            _multivalor = value
        End Set
    End Property

    Public Property Sistema As Sistema
        Get
            Return _sistema
        End Get
        Set(ByVal value As Sistema)
            _sistema = value
        End Set
    End Property

    Public Property Valores As List(Of ValoresParametros)
        Get
            Return _valores
        End Get
        Set(ByVal value As List(Of ValoresParametros))
            _valores = value
        End Set
    End Property

    Public Property StatusReg As EnumEstatus.Edicion
        Get
            Return _statusReg
        End Get
        Set(ByVal value As EnumEstatus.Edicion)
            _statusReg = value
        End Set
    End Property


End Class
