''' <summary>
''' Wraps a list of CLienteRT that stays Nothing until assigned, so callers must set it before
''' adding items.
''' </summary>
Public Class CLientesRT
    Private _CLIENTE As List(Of CLienteRT)

    Public Property CLIENTE As List(Of CLienteRT)
        Get
            Return _CLIENTE
        End Get
        Set(value As List(Of CLienteRT))
            _CLIENTE = value
        End Set
    End Property

End Class
