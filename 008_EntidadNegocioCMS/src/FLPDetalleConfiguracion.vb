' Holds one configuration detail entry as plain data: every property stores and returns its field
' unchanged, and new instances start in the Nuevo edit state. FLPConfiguracion's shared getters
' pick entries from a list of these by Id and convert Valor.
Imports EntidadNegocio.General
Public Class FLPDetalleConfiguracion
    Private _id As Integer
    Private _idConf As Integer
    Private _descripcion As String
    Private _tipodato As String
    ''' <summary>
    ''' TipoDato and Longitud are stored alongside Valor, but nothing here checks Valor's type or
    ''' length against them, so a Longitud of 10 still accepts longer text.
    ''' </summary>
    Private _longitud As Integer
    Private _valor As String
    Private _estatus As EnumEstatus.Registro
    Private _edicion As EnumEstatus.Edicion = EnumEstatus.Edicion.Nuevo
    Private _seleccionado As Boolean

    ''' <summary>
    ''' Lookups in FLPConfiguracion take the first entry with a matching Id, so they never return an
    ''' entry whose Id repeats one earlier in the list.
    ''' </summary>
    Public Property Id As Integer
        Get
            Return _id
        End Get
        Set(ByVal value As Integer)
            _id = value
        End Set
    End Property
    Public Property IdConf As Integer
        Get
            Return _idConf
        End Get
        Set(ByVal value As Integer)
            _idConf = value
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
    Public Property TipoDato As String
        Get
            Return _tipodato
        End Get
        Set(ByVal value As String)
            _tipodato = value
        End Set
    End Property
    Public Property Longitud As Integer
        Get
            Return _longitud
        End Get
        Set(ByVal value As Integer)
            _longitud = value
        End Set
    End Property
    Public Property Valor As String
        Get
            Return _valor
        End Get
        Set(ByVal value As String)
            _valor = value
        End Set
    End Property
    Public Property Estatus As EnumEstatus.Registro
        Get
            Return _estatus
        End Get
        Set(ByVal value As EnumEstatus.Registro)
            _estatus = value
        End Set
    End Property
    Public Property Edicion As EnumEstatus.Edicion
        Get
            Return _edicion
        End Get
        Set(ByVal value As EnumEstatus.Edicion)
            _edicion = value
        End Set
    End Property
    Public Property Seleccionado As Boolean
        Get
            Return _seleccionado
        End Get
        Set(ByVal value As Boolean)
            _seleccionado = value
        End Set
    End Property
End Class
