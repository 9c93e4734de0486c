' Holds one bank as an id, a code, a description, a record status and an edit state, with plain
' getters and setters apart from Codigo.
Imports EntidadNegocio.General

Public Class Banco

#Region "Campos"

    Private _id As Integer
    Private _codigo As String
    Private _descripcion As String
    Private _estatus As EnumEstatus.Registro
    ''' <summary>
    ''' Defaults to Ninguno, the same starting edit state as CuentaBanco.
    ''' </summary>
    Private _edicion As EnumEstatus.Edicion = EnumEstatus.Edicion.Ninguno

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

    Public Property Codigo() As String
        Get
            ' IIf evaluates both branches and returns Object, which is turned back into String
            ' here. A code that was never set reads as an empty string, whereas Descripcion can
            ' still return Nothing.
            Return IIf(IsNothing(_codigo), String.Empty, _codigo)
        End Get
        Set(ByVal value As String)
            _codigo = value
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

#End Region

End Class
