''' <summary>
''' Wraps lot data access. Both save methods turn any exception into False, while ObtenerPrecioLista
''' rethrows.
''' </summary>
Public Class CtrlLote
    Dim _adLote As New Dato.MMS.AdLote
    Private WithEvents _lote As New EntidadNegocio.MMS.Lote

    Public Function Guardar(ByVal _lote As EntidadNegocio.MMS.Lote) As Boolean
        Try
            ' The parameter _lote hides the field of the same name. The call's result is ignored,
            ' so True means only that nothing was thrown.
            _adLote.Guardar(_lote)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Function ObtenerPrecioLista(ByVal idProducto As Integer) As EntidadNegocio.MMS.Lote
        Try
            Return _adLote.ObtenerPrecioLista(idProducto)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function GuardarLote(ByVal _lote As EntidadNegocio.MMS.Lote) As Boolean
        Try
            _adLote.GuardarLote(_lote)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

End Class
