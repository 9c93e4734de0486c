' Holds one company record as plain get/set properties with no validation; the only logic is the
' defaults applied to Rif and Edicion.
Imports EntidadNegocio.General
''' <summary>
''' Clase que representa la Empresa
''' </summary>
Public Class Empresa
    Private _id As Integer
    Public Property Id() As Integer
        Get
            Return _id
        End Get
        Set(ByVal value As Integer)
            _id = value
        End Set
    End Property
    Private _rif As String
    Public Property Rif() As String
        Get
            ' Returns String.Empty when Rif was never set or was set to Nothing, so callers need
            ' not check for Nothing. IIf evaluates both arguments, but both are plain reads here.
            Return IIf(IsNothing(_rif), String.Empty, _rif)
        End Get
        Set(ByVal value As String)
            _rif = value
        End Set
    End Property
    Private _nombre As String
    Public Property Nombre() As String
        Get
            Return _nombre
        End Get
        Set(ByVal value As String)
            _nombre = value
        End Set
    End Property
    Private _logo As String
    Public Property Logo() As String
        Get
            Return _logo
        End Get
        Set(ByVal value As String)
            _logo = value
        End Set
    End Property
    Private _codregenciasanidad As Integer
    Public Property CodRegenciaSanidad() As Integer
        Get
            Return _codregenciasanidad
        End Get
        Set(ByVal value As Integer)
            _codregenciasanidad = value
        End Set
    End Property
    ''' <summary>
    ''' Uses the same EnumEstatus.Registro as the configuration classes but is named Status rather
    ''' than Estatus.
    ''' </summary>
    Private _status As EnumEstatus.Registro
    Public Property Status() As EnumEstatus.Registro
        Get
            Return _status
        End Get
        Set(ByVal value As EnumEstatus.Registro)
            _status = value
        End Set
    End Property
    ''' <summary>
    ''' Starts at Ninguno, so a newly created company stays unmarked until a caller sets another
    ''' edit state.
    ''' </summary>
    Private _edicion As EnumEstatus.Edicion = EnumEstatus.Edicion.Ninguno
    Public Property Edicion() As EnumEstatus.Edicion
        Get
            Return _edicion
        End Get
        Set(ByVal value As EnumEstatus.Edicion)
            _edicion = value
        End Set
    End Property
End Class
