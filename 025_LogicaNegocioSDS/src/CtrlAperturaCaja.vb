''' <summary>
''' Business-side entry point for register openings (shifts). Each call creates its own
''' Dato.SDS.AdAperturaCaja and passes its arguments through unchanged; errors reach the caller.
''' </summary>
Public Class CtrlAperturaCaja

    ''' <summary>
    ''' Last opening of the register, or Nothing when it has none.
    ''' </summary>
    Public Function ObtenerUltimaApertura(ByVal intNumeroCaja As Integer) As EntidadNegocio.SDS.AperturaCaja
        Dim _adAperturaCaja As New Dato.SDS.AdAperturaCaja
        Try
            Return _adAperturaCaja.ObtenerUltimaApertura(intNumeroCaja)
        Catch ex As Exception
            Throw ex
        Finally
            _adAperturaCaja = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Openings of the register that started on the given date.
    ''' </summary>
    Public Function ObtenerAperturasPorFecha(ByVal intNumeroCaja As Integer, ByVal _fecha As Date) As List(Of EntidadNegocio.SDS.AperturaCaja)
        Dim _adAperturaCaja As New Dato.SDS.AdAperturaCaja
        Try
            Return _adAperturaCaja.ObtenerAperturasPorFecha(intNumeroCaja, _fecha)
        Catch ex As Exception
            Throw ex
        Finally
            _adAperturaCaja = Nothing
        End Try
    End Function

End Class
