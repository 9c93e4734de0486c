' Delegates lookups by opening id to AdCuadreCaja, returning either all rows or the ones
' ObtenerItemsPorPasar selects.
Imports EntidadNegocio.FMS
Imports Dato.FMS

Public Class CtrlCuadreCaja
    Private _adCuadre As AdCuadreCaja

    Public Function ObtenerItems(_idApertura As Integer) As List(Of CuadreCaja)
        Try
            ' Each call replaces the shared _adCuadre field with a new instance, so the field
            ' holds only the latest call's object.
            _adCuadre = New AdCuadreCaja
            Return _adCuadre.ObtenerItems(_idApertura)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function ObtenerItemsPorPasar(_idApertura As Integer) As List(Of CuadreCaja)
        Try
            _adCuadre = New AdCuadreCaja
            Return _adCuadre.ObtenerItemsPorPasar(_idApertura)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

End Class
