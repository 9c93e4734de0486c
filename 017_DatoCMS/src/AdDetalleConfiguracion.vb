' Reads system-configuration detail rows through the USP_CONDETCONFIGURACION procedure and maps
' each row into a DetalleConfiguracion. Both ObtenerItems overloads send the same four parameters
' and differ only in whether @ICONFIGURACIONSISTEMA carries an id. Each then walks the reader into
' a new list. Any failure is logged through Excepcion and rethrown as an ApplicationException, and
' the reader is closed in Finally on every path.
Imports Utilidad.Excepcion
Imports Dato.Conexion
Imports EntidadNegocio.CMS
Imports EntidadNegocio.General

Public Class AdDetalleConfiguracion

#Region "Obtener Detalle Configuracion"
    Public Function ObtenerItems(ByVal idConfiguracion As Integer) As List(Of DetalleConfiguracion)
        Dim Reader As IDataReader = Nothing

        Dim _Acceso As New AccesoDatos
        Try

            _Acceso.AgregarParametro("@ICONFIGURACIONSISTEMADET", DBNull.Value, ParameterDirection.Input)
            _Acceso.AgregarParametro("@ICONFIGURACIONSISTEMA", idConfiguracion, ParameterDirection.Input)
            _Acceso.AgregarParametro("@VVALOR", DBNull.Value, ParameterDirection.Input)
            _Acceso.AgregarParametro("@BACTIVO", DBNull.Value, ParameterDirection.Input)

            Reader = _Acceso.EjecutarProcedimiento("USP_CONDETCONFIGURACION")

            Dim _lista As New List(Of DetalleConfiguracion)
            Dim _Entidad As DetalleConfiguracion
            While Reader.Read
                _Entidad = New DetalleConfiguracion

                _Entidad.Id = Reader.GetInt32(Reader.GetOrdinal("ICONFIGURACIONSISTEMADET"))
                ' IdConfSist is copied from the argument instead of read from the result set, so
                ' every item in the list carries the requested id.
                _Entidad.IdConfSist = idConfiguracion
                _Entidad.Valor = Reader.GetString(Reader.GetOrdinal("VVALOR"))
                ' CBool on a bit or numeric column maps nonzero to Activo. A DBNull here raises
                ' InvalidCastException, which the Catch turns into an ApplicationException.
                If CBool(Reader.GetValue(Reader.GetOrdinal("BACTIVO"))) Then
                    _Entidad.Estatus = EnumEstatus.Registro.Activo
                Else
                    _Entidad.Estatus = EnumEstatus.Registro.Inactivo
                End If

                _lista.Add(_Entidad)
            End While
            Return _lista
        Catch ex As Exception
            Dim _Excepcion As New Excepcion(Me.ToString & ".ObtenerItems")
            _Excepcion.RegistrarExcepcion(ex)
            ' The new message is the method name followed directly by the original message text;
            ' an original message "Timeout" becomes "ERROR EN: ObtenerItemsTimeout".
            Throw New System.ApplicationException("ERROR EN: ObtenerItems" & ex.Message)
        Finally
            ' Reader is still Nothing if EjecutarProcedimiento itself threw, so this check keeps
            ' Finally from raising a NullReferenceException.
            If Reader IsNot Nothing Then
                Reader.Close()
            End If
        End Try
    End Function

    ''' <summary>
    ''' Sends DBNull for all four parameters. Unlike the other overload, it reads
    ''' ICONFIGURACIONSISTEMA from each row, so items from different configurations can share one
    ''' list.
    ''' </summary>
    Public Function ObtenerItems() As List(Of DetalleConfiguracion)
        Dim Reader As IDataReader = Nothing

        Dim _Acceso As New AccesoDatos
        Try

            _Acceso.AgregarParametro("@ICONFIGURACIONSISTEMADET", DBNull.Value, ParameterDirection.Input)
            _Acceso.AgregarParametro("@ICONFIGURACIONSISTEMA", DBNull.Value, ParameterDirection.Input)
            _Acceso.AgregarParametro("@VVALOR", DBNull.Value, ParameterDirection.Input)
            _Acceso.AgregarParametro("@BACTIVO", DBNull.Value, ParameterDirection.Input)

            Reader = _Acceso.EjecutarProcedimiento("USP_CONDETCONFIGURACION")

            Dim _lista As New List(Of DetalleConfiguracion)
            Dim _Entidad As DetalleConfiguracion
            While Reader.Read
                _Entidad = New DetalleConfiguracion

                _Entidad.Id = Reader.GetInt32(Reader.GetOrdinal("ICONFIGURACIONSISTEMADET"))
                _Entidad.IdConfSist = Reader.GetInt32(Reader.GetOrdinal("ICONFIGURACIONSISTEMA"))
                _Entidad.Valor = Reader.GetString(Reader.GetOrdinal("VVALOR"))
                If CBool(Reader.GetValue(Reader.GetOrdinal("BACTIVO"))) Then
                    _Entidad.Estatus = EnumEstatus.Registro.Activo
                Else
                    _Entidad.Estatus = EnumEstatus.Registro.Inactivo
                End If

                _lista.Add(_Entidad)
            End While
            Return _lista
        Catch ex As Exception
            Dim _Excepcion As New Excepcion(Me.ToString & ".ObtenerItems")
            _Excepcion.RegistrarExcepcion(ex)
            Throw New System.ApplicationException("ERROR EN: ObtenerItems" & ex.Message)
        Finally
            If Reader IsNot Nothing Then
                Reader.Close()
            End If
        End Try
    End Function
#End Region

End Class
