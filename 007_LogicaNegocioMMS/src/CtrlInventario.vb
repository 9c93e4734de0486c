''' <summary>
''' Wraps inventory data access: each method passes its arguments straight to the one AdInventario
''' instance and returns its result, with no validation here. The parameter order differs between
''' methods, so callers must match each signature exactly.
''' </summary>
Public Class CtrlInventario
    Private _adInventario As New Dato.MMS.AdInventario

    Public Function ObtenerInventario(idProducto As Integer, idLote As Integer, Precio As Decimal, idUbicacion As Integer) As List(Of EntidadNegocio.MMS.Inventario)
        Try
            Return _adInventario.ObtenerInventario(idProducto, idLote, Precio, idUbicacion)
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Function ObtenerRotacionInventario(idProducto As Integer) As List(Of EntidadNegocio.MMS.RotacionInventario)
        Try
            Return _adInventario.ObtenerRotacionInventario(idProducto)
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Takes product, location, lot, while CantidadProductoDetallado takes product, lot, location.
    ''' The String result's format is decided by the data layer.
    ''' </summary>
    Public Function ExisteInventario(idProducto As Integer, idUbicacion As Integer, idLote As Integer) As String

        Try
            Return _adInventario.ExisteInventario(idProducto, idUbicacion, idLote)
        Catch ex As Exception
            Throw ex
        End Try

    End Function

    Public Function CantidadProductoDetallado(idProducto As Integer, ilote As Integer, iubicacion As Integer) As Integer
        Try
            Return _adInventario.CantidadProductoDetallado(idProducto, ilote, iubicacion)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' The list of years comes entirely from the data layer.
    ''' </summary>
    Public Function ObtenerUltimosDiezAños() As List(Of Integer)
        Try
            Return _adInventario.ObtenerUltimosDiezAños()
        Catch ex As Exception
            Throw
        End Try
    End Function
End Class
