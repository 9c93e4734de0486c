' Holds a commission header with its date range, an integer type code, a status and an edit state.
' It also owns the list of ComisionDet lines, and AsignarComision pairs a header with a user.
' Properties are plain fields with no checks, so nothing here enforces that FechaDesde comes
' before FechaHasta.
Imports EntidadNegocio.General

Public Class ComisionCab

#Region "Campos"

    Private _id As Integer
    Private _descripcion As String
    ''' <summary>
    ''' A Date field left unset holds the default Date value, midnight on January 1 of year 1. An
    ''' unassigned FechaInactivo therefore cannot be told apart from that actual date.
    ''' </summary>
    Private _fechaDesde As Date
    Private _fechaHasta As Date
    Private _fechaInactivo As Date
    Private _estatus As EnumEstatus.Registro
    Private _edicion As EnumEstatus.Edicion
    ''' <summary>
    ''' Starts as Nothing. Each line's IdComision must be set by the caller to match Id, since
    ''' assigning Detalle does not touch the lines.
    ''' </summary>
    Private _detalle As List(Of ComisionDet)
    Private _tipoComision As Integer

#End Region

#Region "Propiedades"

    Public Property Id() As Integer
        Get
            Return _id
        End Get
        Set(ByVal value As Integer)
            _id = value
        End Set
    End Property

    Public Property Descripcion() As String
        Get
            Return _descripcion
        End Get
        Set(ByVal value As String)
            _descripcion = value
        End Set
    End Property

    Public Property FechaDesde() As Date
        Get
            Return _fechaDesde
        End Get
        Set(ByVal value As Date)
            _fechaDesde = value
        End Set
    End Property

    Public Property FechaHasta() As Date
        Get
            Return _fechaHasta
        End Get
        Set(ByVal value As Date)
            _fechaHasta = value
        End Set
    End Property

    Public Property FechaInactivo() As Date
        Get
            Return _fechaInactivo
        End Get
        Set(ByVal value As Date)
            _fechaInactivo = value
        End Set
    End Property

    Public Property Estatus() As EnumEstatus.Registro
        Get
            Return _estatus
        End Get
        Set(ByVal value As EnumEstatus.Registro)
            _estatus = value
        End Set
    End Property
    Public Property Edicion() As EnumEstatus.Edicion
        Get
            Return _edicion
        End Get
        Set(ByVal value As EnumEstatus.Edicion)
            _edicion = value
        End Set
    End Property

    Public Property Detalle() As List(Of ComisionDet)
        Get
            Return _detalle
        End Get
        Set(ByVal value As List(Of ComisionDet))
            _detalle = value
        End Set
    End Property
    Public Property TipoComision() As Integer
        Get
            Return _tipoComision
        End Get
        Set(ByVal value As Integer)
            _tipoComision = value
        End Set
    End Property

#End Region

End Class
