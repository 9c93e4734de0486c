' Reads and updates point-of-sale order records through stored procedures. ObtenerItems maps each
' returned row into an OrdenPuntoVenta. ActualizarOrdenPV sends a batch of changes as one XML
' string. Each call creates its own AccesoDatos, so the two methods share no state and can be
' called in any order. Both methods log failures through Utilidad.Excepcion.Excepcion and rethrow
' them as an ApplicationException whose message ends with the original text.
Imports Dato.Conexion
Imports EntidadNegocio.SDS
Imports EntidadNegocio.General
Imports EntidadNegocio.FMS

Public Class AdOrdenPuntoVenta

#Region " Constructors "

    Public Sub New()

    End Sub

#End Region

#Region " Metodos Generador "

    ''' <summary>
    ''' Rows are mapped in the order the procedure returns them. When there are no rows, the result
    ''' is an empty list, not Nothing.
    ''' </summary>
    Public Function ObtenerItems() As List(Of OrdenPuntoVenta)
        Dim _Resultado As List(Of OrdenPuntoVenta)
        Dim _dataReader As IDataReader = Nothing
        Dim _AccesoDatos As New Dato.Conexion.AccesoDatos
        Try
            'Creando parametros
            _AccesoDatos.AgregarParametro("@IORDENPV", DBNull.Value, ParameterDirection.Input, 0)
            _dataReader = _AccesoDatos.EjecutarProcedimiento("USP_CONORDENPUNTOVENTA")
            Dim _OrdenPuntosVentas As New List(Of OrdenPuntoVenta)
            While _dataReader.Read
                Dim _OrdenPuntoVenta As New OrdenPuntoVenta
                _OrdenPuntoVenta.Id = _dataReader.GetInt32(_dataReader.GetOrdinal("IORDENPV"))
                _OrdenPuntoVenta.Descripcion = _dataReader.GetString(_dataReader.GetOrdinal("VDESCRIPCIONPV"))
                _OrdenPuntoVenta.Referencia = _dataReader.GetString(_dataReader.GetOrdinal("VCAMPO"))
                ' BACTIVO is read untyped and converted with CBool, so a bit or a 1/0 value both
                ' work. True maps to Activo and false maps to Eliminado. A null makes CBool throw,
                ' and the Catch block logs and rethrows that error.
                If CBool(_dataReader.GetValue(_dataReader.GetOrdinal("BACTIVO"))) Then
                    _OrdenPuntoVenta.Estatus = EnumEstatus.Registro.Activo
                Else
                    _OrdenPuntoVenta.Estatus = EnumEstatus.Registro.Eliminado
                End If
                If _OrdenPuntoVenta IsNot Nothing Then
                    _OrdenPuntosVentas.Add(_OrdenPuntoVenta)
                End If
            End While
            _Resultado = _OrdenPuntosVentas
        Catch ex As Exception
            Dim objError As New Utilidad.Excepcion.Excepcion(ToString() & ".ObtenerItems")
            objError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerItems" + ex.Message)
        Finally
            ' The reader is closed on both success and failure, before the result is returned or
            ' the exception leaves the method.
            If _dataReader IsNot Nothing Then
                _dataReader.Close()
            End If
        End Try
        Return _Resultado
    End Function

    Public Function ActualizarOrdenPV(ByVal xElement As XElement) As Boolean
        Dim _Resultado As Boolean
        Dim _AccesoDatos As New Dato.Conexion.AccesoDatos
        Try
            'Creando parametros
            _AccesoDatos.AgregarParametro("@DATOS", xElement.ToString, ParameterDirection.Input, 0)
            _AccesoDatos.EjecutarProcedimiento("USP_ACT_ORDENPUNTOVENTAXML")
            _Resultado = True
        Catch ex As Exception
            Dim objError As New Utilidad.Excepcion.Excepcion(ToString() & ".ActualizarOrdenPV")
            objError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ActualizarOrdenPV" + ex.Message)
        End Try
        Return _Resultado
    End Function

#End Region

End Class
