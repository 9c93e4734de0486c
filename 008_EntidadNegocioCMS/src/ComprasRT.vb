''' <summary>
''' Wraps a list of CompraRT that is Nothing until assigned; the setter stores the caller's list,
''' not a copy.
''' </summary>
Public Class ComprasRT
    Private _COMPRA As List(Of CompraRT)

    Public Property COMPRA As List(Of CompraRT)
        Get
            Return _COMPRA
        End Get
        Set(value As List(Of CompraRT))
            _COMPRA = value
        End Set
    End Property
End Class
