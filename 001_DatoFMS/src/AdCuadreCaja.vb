' Reads cash-box reconciliation data for one opening id, which both methods pass as
' @ICAJABITACORA. ObtenerItems returns each row with its payment type, count and amounts;
' ObtenerItemsPorPasar returns, per payment type, the amount in MPASAR. Both close the reader in
' Finally whether or not mapping succeeds, and both rethrow failures as ApplicationException after
' logging them.
Imports Dato.Conexion
Imports Utilidad.Excepcion
Imports System.Data

Public Class AdCuadreCaja

    ''' <summary>
    ''' Each row becomes one CuadreCaja with a new TipoPago whose Descripcion comes from
    ''' VREFERENCIA. The four money columns are read as Decimal and converted to Double, so amounts
    ''' beyond about 15 significant digits lose precision. An opening with no rows gives an empty
    ''' list.
    ''' </summary>
    Public Function ObtenerItems(ByVal _idApertura As Integer) As List(Of EntidadNegocio.FMS.CuadreCaja)

        Dim _idr As IDataReader = Nothing
        Dim _accesoDatos As New AccesoDatos
        Dim _items As New List(Of EntidadNegocio.FMS.CuadreCaja)
        Try

            _accesoDatos.AgregarParametro("@ICAJABITACORA", _idApertura, ParameterDirection.Input, 0)
            _idr = _accesoDatos.EjecutarProcedimiento("USP_CONMOVIMIENTOSAPERTURA")

            While _idr.Read()
                Dim CuadreCaja As New EntidadNegocio.FMS.CuadreCaja
                CuadreCaja.IdCajaBitacora = _idr.GetInt32(_idr.GetOrdinal("ICAJABITACORA"))
                CuadreCaja.IdCajaBitacoraDet = _idr.GetInt32(_idr.GetOrdinal("ICAJABITACORADET"))

                CuadreCaja.TipoPago = New EntidadNegocio.FMS.TipoPago
                CuadreCaja.TipoPago.IdTipoPago = _idr.GetInt32(_idr.GetOrdinal("IFORMAPAGO"))
                CuadreCaja.TipoPago.Descripcion = _idr.GetString(_idr.GetOrdinal("VREFERENCIA"))

                CuadreCaja.Cantidad = (_idr.GetInt32(_idr.GetOrdinal("CANTIDAD")))
                CuadreCaja.Monto = Convert.ToDouble(_idr.GetDecimal(_idr.GetOrdinal("MONTO")))
                CuadreCaja.MontoFisico = Convert.ToDouble(_idr.GetDecimal(_idr.GetOrdinal("FISICO")))
                CuadreCaja.MontoTesoreria = Convert.ToDouble(_idr.GetDecimal(_idr.GetOrdinal("TESORERIA")))

                _items.Add(CuadreCaja)
            End While

            Return _items

        Catch ex As Exception
            Dim objEx As New Excepcion(Me.ToString + ".ObtenerItems")
            objEx.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerItems" + ex.Message)
        Finally
            ' Closing in Finally frees the reader on both success and failure. A reader that was
            ' already closed or never opened is left alone.
            If _idr IsNot Nothing AndAlso _idr.IsClosed = False Then
                _idr.Close()
            End If
        End Try

    End Function
    ''' <summary>
    ''' Fills only TipoPago and Monto; the bitacora ids, Cantidad and the other amounts keep the
    ''' defaults of a new CuadreCaja.
    ''' </summary>
    Public Function ObtenerItemsPorPasar(ByVal _idApertura As Integer) As List(Of EntidadNegocio.FMS.CuadreCaja)

        Dim _idr As IDataReader = Nothing
        Dim _accesoDatos As New AccesoDatos
        Dim _items As New List(Of EntidadNegocio.FMS.CuadreCaja)
        Try

            _accesoDatos.AgregarParametro("@ICAJABITACORA", _idApertura, ParameterDirection.Input, 0)
            _idr = _accesoDatos.EjecutarProcedimiento("USP_CONFLUJOCAJAMONTOS")

            While _idr.Read()
                Dim CuadreCaja As New EntidadNegocio.FMS.CuadreCaja

                CuadreCaja.TipoPago = New EntidadNegocio.FMS.TipoPago
                CuadreCaja.TipoPago.IdTipoPago = _idr.GetInt32(_idr.GetOrdinal("IFORMAPAGO"))
                CuadreCaja.TipoPago.Descripcion = _idr.GetString(_idr.GetOrdinal("VREFERENCIA"))

                CuadreCaja.Monto = Convert.ToDouble(_idr.GetDecimal(_idr.GetOrdinal("MPASAR")))

                _items.Add(CuadreCaja)
            End While

            Return _items

        Catch ex As Exception
            Dim objEx As New Excepcion(Me.ToString + ".ObtenerItemsPorPasar")
            objEx.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerItemsPorPasar" + ex.Message)
        Finally
            If _idr IsNot Nothing AndAlso _idr.IsClosed = False Then
                _idr.Close()
            End If
            _idr = Nothing
        End Try

    End Function

End Class
