''' <summary>
''' Wraps a list of DevolucionRT; it is Nothing until assigned, and the setter stores the caller's
''' list object itself.
''' </summary>
Public Class DevolucionesRT
    Private _DEVOLUCION As List(Of DevolucionRT)

    Public Property DEVOLUCION As List(Of DevolucionRT)
        Get
            Return _DEVOLUCION
        End Get
        Set(value As List(Of DevolucionRT))
            _DEVOLUCION = value
        End Set
    End Property
End Class
