' Reads and writes bank records. ObtenerItems and ObtenerItem call USP_CONBANCO with the same four
' parameters and differ only in whether @IBANCO holds an id. Both hand each row to LeerBanco,
' which maps it to a Banco. Guardar picks USP_INCBANCO or USP_MODBANCO from the object's Edicion.
' Each method logs a failure and rethrows it as an ApplicationException that carries only the
' message text, so callers never see False from Guardar.
Imports System.Data
Imports Dato.Conexion
Imports Utilidad.Excepcion

''' <summary>
''' Data access for banks through USP_CONBANCO, USP_INCBANCO and USP_MODBANCO.
''' </summary>
Public Class AdBanco

    Public Function ObtenerItems() As List(Of EntidadNegocio.FMS.Banco)

        Dim _idr As IDataReader = Nothing
        Dim _accesoDatos As New AccesoDatos
        Try
            ' All four filters are DBNull, including @BACTIVO. No status filter is sent, and each
            ' returned row is mapped by LeerBanco.
            _accesoDatos.AgregarParametro("@IBANCO", DBNull.Value, ParameterDirection.Input)
            _accesoDatos.AgregarParametro("@VREFERENCIA", DBNull.Value, ParameterDirection.Input)
            _accesoDatos.AgregarParametro("@VDESCRIPCION", DBNull.Value, ParameterDirection.Input)
            _accesoDatos.AgregarParametro("@BACTIVO", DBNull.Value, ParameterDirection.Input)
            _idr = _accesoDatos.EjecutarProcedimiento("USP_CONBANCO")
            Dim _bancos As New List(Of EntidadNegocio.FMS.Banco)
            While _idr.Read()
                _bancos.Add(LeerBanco(_idr))
            End While
            Return _bancos
        Catch ex As Exception
            Call New Excepcion(Me.ToString & ".ObtenerItems").RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerItems" & ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' An unknown id yields a new, empty Banco, never Nothing.
    ''' </summary>
    Public Function ObtenerItem(ByVal idBanco As Integer) As EntidadNegocio.FMS.Banco

        Dim _idr As IDataReader = Nothing
        Dim _accesoDatos As New AccesoDatos
        Try
            ' Only @IBANCO carries a value. Only the first row read is mapped, and any further
            ' rows are left unread.
            _accesoDatos.AgregarParametro("@IBANCO", idBanco, ParameterDirection.Input)
            _accesoDatos.AgregarParametro("@VREFERENCIA", DBNull.Value, ParameterDirection.Input)
            _accesoDatos.AgregarParametro("@VDESCRIPCION", DBNull.Value, ParameterDirection.Input)
            _accesoDatos.AgregarParametro("@BACTIVO", DBNull.Value, ParameterDirection.Input)
            _idr = _accesoDatos.EjecutarProcedimiento("USP_CONBANCO")
            Dim _banco As New EntidadNegocio.FMS.Banco
            If _idr.Read() Then
                _banco = LeerBanco(_idr)
            End If
            Return _banco
        Catch ex As Exception
            Call New Excepcion(Me.ToString & ".ObtenerItem").RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerItem" & ex.Message)
        Finally
            _accesoDatos.Dispose()
        End Try

    End Function

    ''' <summary>
    ''' Edicion Registro_Nuevo inserts; any other value updates the bank named by Id. The status is
    ''' stored as BACTIVO = CBool(Estatus), so a bank marked Eliminado is kept as inactive.
    ''' </summary>
    Public Function Guardar(ByVal _banco As EntidadNegocio.FMS.Banco) As Boolean

        Dim _accesoDatos As New AccesoDatos
        Try
            If _banco.Edicion = EntidadNegocio.General.EnumEstatus.Edicion.Registro_Nuevo Then
                ' The insert sends no @IBANCO and reads nothing back, so the Id of the object
                ' passed in stays as it was.
                _accesoDatos.AgregarParametro("@VREFERENCIA", _banco.Codigo, ParameterDirection.Input)
                _accesoDatos.AgregarParametro("@VDESCRIPCION", _banco.Descripcion, ParameterDirection.Input)
                _accesoDatos.AgregarParametro("@BACTIVO", CBool(_banco.Estatus), ParameterDirection.Input)
                _accesoDatos.EjecutarProcedimiento("USP_INCBANCO")
            Else
                ' The update sends the Id plus every editable field. The caller must therefore
                ' fill Codigo and Descripcion with their current values even when only the status
                ' changes.
                _accesoDatos.AgregarParametro("@IBANCO", _banco.Id, ParameterDirection.Input)
                _accesoDatos.AgregarParametro("@VREFERENCIA", _banco.Codigo, ParameterDirection.Input)
                _accesoDatos.AgregarParametro("@VDESCRIPCION", _banco.Descripcion, ParameterDirection.Input)
                _accesoDatos.AgregarParametro("@BACTIVO", CBool(_banco.Estatus), ParameterDirection.Input)
                _accesoDatos.EjecutarProcedimiento("USP_MODBANCO")
            End If
            Return True
        Catch ex As Exception
            Call New Excepcion(Me.ToString & ".Guardar").RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: Guardar" & ex.Message)
        Finally
            _accesoDatos.Dispose()
        End Try

    End Function

    ''' <summary>
    ''' Maps the row at the reader's current position without advancing it, so callers must call
    ''' Read first and get True. GetString and GetInt32 throw on DBNull, so a null reference or
    ''' description aborts the whole query through the caller's Catch.
    ''' </summary>
    Private Function LeerBanco(ByVal _idr As IDataReader) As EntidadNegocio.FMS.Banco
        Dim _banco As New EntidadNegocio.FMS.Banco
        _banco.Id = _idr.GetInt32(_idr.GetOrdinal("IBANCO"))
        _banco.Codigo = _idr.GetString(_idr.GetOrdinal("VREFERENCIA"))
        _banco.Descripcion = _idr.GetString(_idr.GetOrdinal("VDESCRIPCION"))
        ' GetBoolean needs a bit column. A NULL or a numeric type here throws instead of mapping
        ' to Inactivo.
        If _idr.GetBoolean(_idr.GetOrdinal("BACTIVO")) Then
            _banco.Estatus = EntidadNegocio.General.EnumEstatus.Registro.Activo
        Else
            _banco.Estatus = EntidadNegocio.General.EnumEstatus.Registro.Inactivo
        End If
        Return _banco
    End Function

End Class
