''' <summary>
''' Creates a new AdIva on each call and returns its list.
''' </summary>
Public Class CtrlIva
    Public Function ObtenerIvas() As List(Of EntidadNegocio.MMS.Iva)
        Try
            Return New Dato.MMS.AdIva().ObtenerIvas()
        Catch ex As Exception
            Throw
        End Try
    End Function
End Class
