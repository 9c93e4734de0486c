' Holds a key, a description, a free-text Tipo, a registration status and an edit state, each a
' plain field read and written unchanged with no validation.
Imports EntidadNegocio.General

Public Class TipoGasto

    Private _idTipoGasto As Integer
    Private _descripcion As String
    ''' <summary>
    ''' Plain String, so any text or Nothing is accepted; this class enforces no set of allowed
    ''' values.
    ''' </summary>
    Private _tipo As String
    Private _status As EnumEstatus.Registro
    ''' <summary>
    ''' No initializer, so Edicion starts at the enum's zero value, whereas DetalleDeposito sets its
    ''' Edicion to None explicitly.
    ''' </summary>
    Private _edicion As EnumEstatus.Edicion


    Public Sub New()

    End Sub

    Public Property IdTipoGasto() As Integer
        Get
            Return _idTipoGasto
        End Get
        Set(ByVal value As Integer)
            _idTipoGasto = value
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

    Public Property Tipo() As String
        Get
            Return _tipo
        End Get
        Set(ByVal value As String)
            _tipo = value
        End Set
    End Property

    Public Property Status() As EnumEstatus.Registro
        Get
            Return _status
        End Get
        Set(ByVal value As EnumEstatus.Registro)
            _status = value
        End Set
    End Property

    Public Property Edicion As EnumEstatus.Edicion
        Get
            Return _edicion
        End Get
        Set(value As EnumEstatus.Edicion)
            _edicion = value
        End Set
    End Property


End Class
