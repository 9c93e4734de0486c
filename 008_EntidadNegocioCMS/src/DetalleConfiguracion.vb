' Holds one configuration detail: a text value filed under a group number, IdConfSist, and its own
' Id, with record and edit status.
Imports EntidadNegocio.General
Public Class DetalleConfiguracion
#Region "Propiedades Instancia"
    Private _id As Integer
    Public Property Id() As Integer
        Get
            Return _id
        End Get
        Set(ByVal value As Integer)
            _id = value
        End Set
    End Property
    ''' <summary>
    ''' The Configuracion readers match on this group number, and some also on Id; Find takes the
    ''' first match, so with duplicate pairs the later entries are never read.
    ''' </summary>
    Private _idConfSist As Integer
    Public Property IdConfSist() As Integer
        Get
            Return _idConfSist
        End Get
        Set(ByVal value As Integer)
            _idConfSist = value
        End Set
    End Property
    ''' <summary>
    ''' Kept as text; the Configuracion readers convert it to Boolean, Double or Integer on each
    ''' read.
    ''' </summary>
    Private _valor As String
    Public Property Valor() As String
        Get
            Return _valor
        End Get
        Set(ByVal value As String)
            _valor = value
        End Set
    End Property
    Private _estatus As EnumEstatus.Registro
    Public Property Estatus() As EnumEstatus.Registro
        Get
            Return _estatus
        End Get
        Set(ByVal value As EnumEstatus.Registro)
            _estatus = value
        End Set
    End Property
    Private _edicion As EnumEstatus.Edicion = EnumEstatus.Edicion.Ninguno
    Public Property Edicion() As EnumEstatus.Edicion
        Get
            Return _edicion
        End Get
        Set(ByVal value As EnumEstatus.Edicion)
            _edicion = value
        End Set
    End Property
#End Region
End Class
