' Thin pass-through to Dato.CMS.AdDetalleConfiguracion. Both ObtenerItems overloads share the one
' instance created with the controller and rethrow any failure.
Imports EntidadNegocio.CMS

Public Class CtrlDetalleConfiguracion
    Private _adDetalleConfiguracion As New Dato.CMS.AdDetalleConfiguracion
    Public Function ObtenerItems(ByVal _valor As Integer) As List(Of DetalleConfiguracion)
        Try
            Return _adDetalleConfiguracion.ObtenerItems(_valor)
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Function ObtenerItems() As List(Of DetalleConfiguracion)
        Try
            Return _adDetalleConfiguracion.ObtenerItems()
        Catch ex As Exception
            Throw ex
        End Try
    End Function
End Class
