''' <summary>
''' Describes one denomination entry with a display order, a Factor, a description and a Cantidad
''' count. It also carries a registry status and an edit state, both kept in backing fields with
''' plain get and set.
''' </summary>
Public Class Denominaciones

    Public Property IdDenominacion As Integer

    Public Property Orden As Integer

    Public Property Factor As Decimal

    Private _descripcion As String
    Public Property Descripcion() As String
        Get
            Return _descripcion
        End Get
        Set(ByVal value As String)
            _descripcion = value
        End Set
    End Property

    Public Property Cantidad As Integer

    Private _status As General.EnumEstatus.Registro
    Public Property Status() As General.EnumEstatus.Registro
        Get
            Return _status
        End Get
        Set(ByVal value As General.EnumEstatus.Registro)
            _status = value
        End Set
    End Property

    Private _edicion As General.EnumEstatus.Edicion
    Public Property Edicion() As General.EnumEstatus.Edicion
        Get
            Return _edicion
        End Get
        Set(ByVal value As General.EnumEstatus.Edicion)
            _edicion = value
        End Set
    End Property

End Class
