' Holds one locality as plain data that can link to a parent Localidad, so instances form a chain
' through LocalidadPadre. LocalidadPadre and LocalidadPadre2 both read and write the same field.
' idPadre is stored separately from that link.
Imports EntidadNegocio.General
Public Class Localidad

    Private _idlocalidad As Integer
    Private _descripcion As String
    Private _tipoLocalidad As EnumTipos.TipoLocalidad
    Private _status As EnumEstatus.Registro
    ''' <summary>
    ''' Backing field for both LocalidadPadre and LocalidadPadre2; it stays Nothing for an instance
    ''' with no parent assigned, so code that walks the chain must stop on Nothing.
    ''' </summary>
    Private _localidadPadre As Localidad
    Private _DescripcionMunicipio As String
    Private _DescripcionEstado As String
    Private _idPadre As Integer


    ''' <summary>
    ''' DescripcionMunicipio and DescripcionEstado are independent Strings, not read from the parent
    ''' chain.
    ''' </summary>
    Public Property DescripcionMunicipio As String
        Get
            Return _DescripcionMunicipio
        End Get
        Set(ByVal value As String)
            _DescripcionMunicipio = value
        End Set
    End Property
    Public Property DescripcionEstado As String
        Get
            Return _DescripcionEstado
        End Get
        Set(ByVal value As String)
            _DescripcionEstado = value
        End Set
    End Property
    ''' <summary>
    ''' Not kept in step with LocalidadPadre: setting a parent object leaves idPadre unchanged, and
    ''' setting idPadre loads no parent.
    ''' </summary>
    Public Property idPadre As Integer
        Get
            Return _idPadre
        End Get
        Set(ByVal value As Integer)
            _idPadre = value
        End Set
    End Property

    Public Property Id As Integer
        Get
            Return _idlocalidad
        End Get
        Set(ByVal value As Integer)
            _idlocalidad = value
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

    Public Property TipoLocalidad As EnumTipos.TipoLocalidad
        Get
            Return _tipoLocalidad
        End Get
        Set(ByVal value As EnumTipos.TipoLocalidad)
            _tipoLocalidad = value
        End Set
    End Property

    Public Property Status As EnumEstatus.Registro
        Get
            Return _status
        End Get
        Set(ByVal value As EnumEstatus.Registro)
            _status = value
        End Set
    End Property

    Public Property LocalidadPadre As Localidad
        Get
            Return _localidadPadre
        End Get
        Set(ByVal value As Localidad)
            _localidadPadre = value
        End Set
    End Property
    ''' <summary>
    ''' Alias of LocalidadPadre: assigning either one replaces the value both return.
    ''' </summary>
    Public Property LocalidadPadre2 As Localidad
        Get
            Return _localidadPadre
        End Get
        Set(ByVal value As Localidad)
            _localidadPadre = value
        End Set
    End Property
End Class
