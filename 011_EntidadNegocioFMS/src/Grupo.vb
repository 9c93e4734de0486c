' Holds a key, a description and a registration status as a plain property bag with no validation;
' Status has no initializer, so a new instance starts at the enum's zero value.
Imports EntidadNegocio.General

Public Class Grupo


    Private _idgrupo As Integer
    Private _descripcion As String
    Private _status As EnumEstatus.Registro


    Public Property IdGrupo() As Integer
        Get
            Return _idgrupo
        End Get
        Set(ByVal value As Integer)
            _idgrupo = value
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

    Public Property Status() As EnumEstatus.Registro
        Get
            Return _status
        End Get
        Set(ByVal value As EnumEstatus.Registro)
            _status = value
        End Set
    End Property

    Public Sub New()

    End Sub

End Class
