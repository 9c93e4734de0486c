' Thin pass-through over one AdLocalidad instance: each public method forwards its arguments
' unchanged to the data method of the same name and returns that result, with exceptions passed
' back to the caller.
Imports EntidadNegocio.CMS


Public Class CtrlLocalidad
    ''' <summary>
    ''' Created with the controller and shared by all of its lookups.
    ''' </summary>
    Dim _adLocalidad As New Dato.CMS.AdLocalidad


#Region "METODOS"

    Public Function ObtenerLocalidadPorID(ByVal _idLocalidad As Integer) As Localidad
        Try
            Return _adLocalidad.ObtenerLocalidadPorID(_idLocalidad)
        Catch ex As Exception
            Throw ex
        End Try

    End Function
    Public Function ObtenerItemsPorNivel(ByVal _inivel As Integer, ByVal _idLocalidadF As Integer) As List(Of Localidad)
        Try
            Return _adLocalidad.ObtenerItemsPorNivel(_inivel, _idLocalidadF)
        Catch ex As Exception
            Throw ex
        End Try

    End Function

    Public Function ObtenerItems() As List(Of Localidad)
        Try
            Return _adLocalidad.ObtenerItems()
        Catch ex As Exception
            Throw ex
        End Try

    End Function
    Public Function ObtenerLocalidadCiudad(ByVal _iLocalidad As Integer) As Localidad
        Try
            Return _adLocalidad.ObtenerLocalidadCiudad(_iLocalidad)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

#End Region

End Class
