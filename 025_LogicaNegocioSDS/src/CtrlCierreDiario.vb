' Business-layer wrapper for daily register closings. Each public method creates its own
' AdCierreDiario, passes its arguments through unchanged and returns that object's result. No
' state is kept between calls, so the methods can be called in any order. Exceptions from the data
' layer are rethrown as they come, without being translated.
Imports Utilidad.Excepcion
Imports Dato.SDS
Imports EntidadNegocio.SDS
Imports EntidadNegocio.General
Imports EntidadNegocio.CMS

Public Class CtrlCierreDiario

    ''' <summary>
    ''' Unlike the other methods, this one has no Finally block that clears the adapter reference.
    ''' </summary>
    Public Function ObtenerUltimoZ(ByVal _iCaja As Integer) As Integer
        Dim ultimoZ As Integer
        Dim adCierre As New AdCierreDiario
        Try
            ultimoZ = adCierre.ObtenerUltimoZ(_iCaja)
        Catch ex As Exception
            Throw ex
        End Try
        Return ultimoZ
    End Function
    Public Function Guardar(ByVal _cierrediario As CierreDiario, ByVal _icola As Integer) As Boolean
        Dim flag As Boolean = False
        Dim adCierre As New AdCierreDiario
        Try
            ' The Boolean comes only from AdCierreDiario.Guardar. On an exception it is rethrown,
            ' so the initial False is never returned by itself.
            flag = adCierre.Guardar(_cierrediario, _icola)

        Catch ex As Exception
            Throw ex
        Finally
            adCierre = Nothing
        End Try
        Return flag
    End Function

    ''' <summary>
    ''' Devuelve item a buscar
    ''' </summary>
    Public Function ObtenetItem(ByVal _numerocaja As Integer, ByVal _fechacierre As Date) As CierreDiario
        Dim cierre As CierreDiario = Nothing
        Dim adCierre As New AdCierreDiario

        Try
            ' The initial Nothing is replaced by whatever ObtenerItem returns; the data layer
            ' decides what a missing closing gives.
            cierre = adCierre.ObtenerItem(_numerocaja, _fechacierre)

        Catch ex As Exception

            Throw ex

        Finally
            adCierre = Nothing

        End Try
        Return cierre
    End Function

    ''' <summary>
    ''' Devuelve lista de items
    ''' </summary>
    Public Function ObtenetItems() As List(Of CierreDiario)
        Dim cierres As List(Of CierreDiario) = Nothing
        Dim adCierre As New AdCierreDiario

        Try
            cierres = adCierre.ObtenerItems

        Catch ex As Exception

            Throw ex

        Finally
            adCierre = Nothing

        End Try
        Return cierres
    End Function

    Public Function ObtenetItems(ByVal _texto As Object, ByVal _buscarpor As EnumBuscarPor.CierreCaja) As List(Of CierreDiario)
        Dim cierres As List(Of CierreDiario) = Nothing
        Dim adCierre As New AdCierreDiario

        Try
            ' How _texto is matched depends on the _buscarpor criterion, and
            ' AdCierreDiario.ObtenerItems applies it.
            cierres = adCierre.ObtenerItems(_texto, _buscarpor)

        Catch ex As Exception

            Throw ex

        Finally
            adCierre = Nothing

        End Try
        Return cierres
    End Function

    ''' <summary>
    ''' Devuelve el cierre Z de una fecha en la caja señalada 
    ''' </summary>
    Public Function ObtenerCierrePorCajaYFecha(ByVal NumeroCaja As Integer, ByVal Fecha As Date) As CierreDiario
        Dim cierre As CierreDiario = Nothing
        Dim adCierre As New AdCierreDiario
        Try
            ' This takes the same register and date as ObtenetItem but calls a separate data-layer
            ' query.
            cierre = adCierre.ObtenerCierrePorCajaYFecha(NumeroCaja, Fecha)
        Catch ex As Exception
            Throw ex
        Finally
            adCierre = Nothing
        End Try
        Return cierre
    End Function

End Class
