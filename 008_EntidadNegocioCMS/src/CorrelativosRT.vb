''' <summary>
''' Wraps a list of CorrelativoRT; the list is Nothing until a caller assigns one, and the setter
''' keeps that same list object.
''' </summary>
Public Class CorrelativosRT
    Private _CORRELATIVO As List(Of CorrelativoRT)

    Public Property CORRELATIVO As List(Of CorrelativoRT)
        Get
            Return _CORRELATIVO
        End Get
        Set(value As List(Of CorrelativoRT))
            _CORRELATIVO = value
        End Set
    End Property
End Class
