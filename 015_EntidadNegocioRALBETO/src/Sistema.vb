Imports System

''' <summary>
''' Opciones starts as Nothing, while Configuracion is created in the constructor, so it is
''' non-null unless replaced.
''' </summary>
Public Class Sistema
    Private _IdSistema As Integer
    Private _codigo As String
    Private _Nombre As String
    Private _Descripcion As String
    ''' <summary>
    ''' Kept as a raw SByte rather than EstatusSistema, so any value in -128..127 is accepted
    ''' and zero means no status has been set.
    ''' </summary>
    Private _Estatus As SByte
    ''' <summary>
    ''' Independent of Estatus; nothing here keeps the two consistent.
    ''' </summary>
    Private _estado As Boolean
    Private _Opciones As List(Of Opcion)
    Private _configSubsistema As ConfiguracionSubsistema

    Public Sub New()
        ' Created eagerly so callers can read Configuracion without a null check. The setter
        ' can still assign Nothing.
        _configSubsistema = New ConfiguracionSubsistema()
    End Sub
    ''' <summary>
    ''' Mantiene en memoria el codigo unico que identifica el Sistema.
    ''' </summary>
    Public Property IdSistema() As Integer
        Get
            Return _IdSistema
        End Get
        Set(ByVal value As Integer)
            _IdSistema = value
        End Set
    End Property
    ''' <summary>
    ''' Mantiene en memoria el nombre del Sistema.
    ''' </summary>
    Public Property Nombre() As String
        Get
            Return _Nombre
        End Get
        Set(ByVal value As String)
            _Nombre = value
        End Set
    End Property
    ''' <summary>
    ''' Propiedad del Codigo de El Sistema
    ''' </summary>
    Public Property Codigo() As String
        Get
            Return _codigo
        End Get
        Set(ByVal value As String)
            _codigo = value
        End Set
    End Property
    ''' <summary>
    ''' Mantiene en memoria una descripcion del Sistema
    ''' </summary>
    Public Property Descripcion() As String
        Get
            Return _Descripcion
        End Get
        Set(ByVal value As String)
            _Descripcion = value
        End Set
    End Property
    ''' <summary>
    ''' Mantiene en memoria la lista de los permisos generales del Sistema
    ''' </summary>
    Public Property Opciones() As List(Of Opcion)
        Get
            Return _Opciones
        End Get
        Set(ByVal value As List(Of Opcion))
            _Opciones = value
        End Set
    End Property

    Public Property Estatus() As SByte
        Get
            Return _Estatus
        End Get
        Set(ByVal value As SByte)
            _Estatus = value
        End Set
    End Property

    Public Property Estado() As Boolean
        Get
            Return _estado
        End Get
        Set(ByVal value As Boolean)
            _estado = value
        End Set
    End Property

    Public Property Configuracion() As ConfiguracionSubsistema
        Get
            Return _configSubsistema
        End Get
        Set(ByVal value As ConfiguracionSubsistema)
            _configSubsistema = value
        End Set
    End Property

End Class
