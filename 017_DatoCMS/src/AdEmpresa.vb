' Reads and saves company records (Empresa) through the USP_CONSOCIEDAD, USP_INCSOCIEDAD and
' USP_MODSOCIEDAD procedures. ObtenerItems lists every row the query returns, and the two
' ObtenerItem overloads look one up by numeric id or by Rif string. Guardar either inserts or
' updates, depending on the entity's Edicion flag. Each method builds its own AccesoDatos, adds
' its parameters, runs one procedure and closes the reader. Errors are logged through Excepcion
' and rethrown as ApplicationException.
Imports Dato.Conexion
Imports Utilidad.Excepcion
Imports EntidadNegocio
Imports EntidadNegocio.CMS
Imports EntidadNegocio.General
Imports EntidadNegocio.MMS

Public Class AdEmpresa

#Region "Empresa"
    Public Function ObtenerItems() As List(Of Empresa)
        Dim Reader As IDataReader = Nothing

        Dim _Acceso As New AccesoDatos
        Try
            ' All four query parameters go as DBNull. CODREGENCIASANIDAD and LOGO are read from
            ' the result but have no matching query parameter.
            _Acceso.AgregarParametro("@ISOCIEDAD", DBNull.Value, ParameterDirection.Input)
            _Acceso.AgregarParametro("@VREFERENCIA", DBNull.Value, ParameterDirection.Input)
            _Acceso.AgregarParametro("@VDESCRIPCION", DBNull.Value, ParameterDirection.Input)
            _Acceso.AgregarParametro("@BACTIVO", DBNull.Value, ParameterDirection.Input)

            Reader = _Acceso.EjecutarProcedimiento("USP_CONSOCIEDAD")

            Dim _lista As New List(Of Empresa)
            Dim _Entidad As Empresa
            While Reader.Read
                _Entidad = New Empresa
                _Entidad.Id = Reader.GetInt32(Reader.GetOrdinal("ISOCIEDAD"))
                ' GetString and GetInt32 throw on a NULL column, so a company row with no
                ' VREFERENCIA, LOGO or CODREGENCIASANIDAD makes the whole call fail with an
                ' ApplicationException.
                _Entidad.Rif = Reader.GetString(Reader.GetOrdinal("VREFERENCIA"))
                _Entidad.Nombre = Reader.GetString(Reader.GetOrdinal("VDESCRIPCION"))
                _Entidad.CodRegenciaSanidad = Reader.GetInt32(Reader.GetOrdinal("CODREGENCIASANIDAD"))
                _Entidad.Logo = Reader.GetString(Reader.GetOrdinal("LOGO"))
                ' Listed companies are marked Edicion.N, so passing one straight back to Guardar
                ' takes the update branch (USP_MODSOCIEDAD) rather than the insert.
                _Entidad.Edicion = EnumEstatus.Edicion.N
                If CBool(Reader.GetValue(Reader.GetOrdinal("BACTIVO"))) Then
                    _Entidad.Status = EnumEstatus.Registro.Activo
                Else
                    _Entidad.Status = EnumEstatus.Registro.Inactivo
                End If

                _lista.Add(_Entidad)
            End While
            Return _lista
        Catch ex As Exception
            Dim _Excepcion As New Excepcion(Me.ToString & ".ObtenerItems")
            _Excepcion.RegistrarExcepcion(ex)
            Throw New System.ApplicationException("ERROR EN: ObtenerItems" & ex.Message)
        Finally
            If Reader IsNot Nothing Then Reader.Close()
        End Try
    End Function

    Public Function ObtenerItem(ByVal idEmpresa As Integer) As Empresa
        Dim Reader As IDataReader = Nothing

        Dim _Acceso As New AccesoDatos
        Try
            _Acceso.AgregarParametro("@ISOCIEDAD", idEmpresa, ParameterDirection.Input)
            _Acceso.AgregarParametro("@VREFERENCIA", DBNull.Value, ParameterDirection.Input)
            _Acceso.AgregarParametro("@VDESCRIPCION", DBNull.Value, ParameterDirection.Input)
            _Acceso.AgregarParametro("@BACTIVO", DBNull.Value, ParameterDirection.Input)

            Reader = _Acceso.EjecutarProcedimiento("USP_CONSOCIEDAD")

            ' The entity is created before reading. When no row matches, the caller gets an
            ' Empresa with default fields (Id 0, strings Nothing) instead of Nothing.
            Dim _Entidad As New Empresa
            If Reader.Read Then
                _Entidad.Id = Reader.GetInt32(Reader.GetOrdinal("ISOCIEDAD"))
                _Entidad.Rif = Reader.GetString(Reader.GetOrdinal("VREFERENCIA"))
                _Entidad.Nombre = Reader.GetString(Reader.GetOrdinal("VDESCRIPCION"))
                _Entidad.CodRegenciaSanidad = Reader.GetInt32(Reader.GetOrdinal("CODREGENCIASANIDAD"))
                _Entidad.Logo = Reader.GetString(Reader.GetOrdinal("LOGO"))
                If CBool(Reader.GetValue(Reader.GetOrdinal("BACTIVO"))) Then
                    _Entidad.Status = EnumEstatus.Registro.Activo
                Else
                    _Entidad.Status = EnumEstatus.Registro.Inactivo
                End If
            End If

            Return _Entidad
        Catch ex As Exception
            Dim _Excepcion As New Excepcion(Me.ToString & ".ObtenerItem")
            _Excepcion.RegistrarExcepcion(ex)
            Throw New System.ApplicationException("ERROR EN: ObtenerItem" & ex.Message)
        Finally
            If Reader IsNot Nothing Then Reader.Close()
        End Try
    End Function

    Public Function ObtenerItem(ByVal rif As String) As Empresa
        Dim Reader As IDataReader = Nothing

        Dim _Acceso As New AccesoDatos
        Try
            _Acceso.AgregarParametro("@ISOCIEDAD", DBNull.Value, ParameterDirection.Input)
            _Acceso.AgregarParametro("@VREFERENCIA", rif, ParameterDirection.Input)
            _Acceso.AgregarParametro("@VDESCRIPCION", DBNull.Value, ParameterDirection.Input)
            _Acceso.AgregarParametro("@BACTIVO", DBNull.Value, ParameterDirection.Input)

            Reader = _Acceso.EjecutarProcedimiento("USP_CONSOCIEDAD")

            Dim _Entidad As New Empresa
            If Reader.Read Then
                _Entidad.Id = Reader.GetInt32(Reader.GetOrdinal("ISOCIEDAD"))
                _Entidad.Rif = Reader.GetString(Reader.GetOrdinal("VREFERENCIA"))
                _Entidad.Nombre = Reader.GetString(Reader.GetOrdinal("VDESCRIPCION"))
                _Entidad.Logo = Reader.GetString(Reader.GetOrdinal("LOGO"))
                _Entidad.CodRegenciaSanidad = Reader.GetInt32(Reader.GetOrdinal("CODREGENCIASANIDAD"))
                If CBool(Reader.GetValue(Reader.GetOrdinal("BACTIVO"))) Then
                    _Entidad.Status = EnumEstatus.Registro.Activo
                Else
                    _Entidad.Status = EnumEstatus.Registro.Inactivo
                End If
            End If

            Return _Entidad
        Catch ex As Exception
            Dim _Excepcion As New Excepcion(Me.ToString & ".ObtenerItem")
            _Excepcion.RegistrarExcepcion(ex)
            Throw New System.ApplicationException("ERROR EN: ObtenerItem" & ex.Message)
        Finally
            If Reader IsNot Nothing Then Reader.Close()
        End Try
    End Function

    ''' <summary>
    ''' Returns True once the procedure has run; every failure surfaces as an exception, never as
    ''' False. The body only reads from _empresa even though it is passed ByRef.
    ''' </summary>
    Public Function Guardar(ByRef _empresa As Empresa) As Boolean
        Dim _Acceso As New AccesoDatos
        Try
            ' Edicion.S selects an insert, and neither @ISOCIEDAD nor @BACTIVO is passed to
            ' USP_INCSOCIEDAD. Any other Edicion value updates the row whose id is _empresa.Id.
            If _empresa.Edicion = EnumEstatus.Edicion.S Then
                _Acceso.AgregarParametro("@VREFERENCIA", _empresa.Rif, ParameterDirection.Input)
                _Acceso.AgregarParametro("@VDESCRIPCION", _empresa.Nombre, ParameterDirection.Input)
                ' A Logo of Nothing is sent as an empty string. IIf evaluates both branches, which
                ' has no effect here because neither branch has side effects.
                _Acceso.AgregarParametro("@LOGO", IIf(IsNothing(_empresa.Logo), String.Empty, _empresa.Logo), ParameterDirection.Input)
                _Acceso.AgregarParametro("@CODREGENCIASANIDAD", _empresa.CodRegenciaSanidad, ParameterDirection.Input)
                ' The returned reader is closed at once because Guardar reads nothing from the
                ' insert.
                _Acceso.EjecutarProcedimiento("USP_INCSOCIEDAD").Close()
            Else
                _Acceso.AgregarParametro("@ISOCIEDAD", _empresa.Id, ParameterDirection.Input)
                _Acceso.AgregarParametro("@VREFERENCIA", _empresa.Rif, ParameterDirection.Input)
                _Acceso.AgregarParametro("@VDESCRIPCION", _empresa.Nombre, ParameterDirection.Input)
                _Acceso.AgregarParametro("@LOGO", IIf(IsNothing(_empresa.Logo), String.Empty, _empresa.Logo), ParameterDirection.Input)
                _Acceso.AgregarParametro("@CODREGENCIASANIDAD", _empresa.CodRegenciaSanidad, ParameterDirection.Input)
                ' @BACTIVO is sent only on update, taken from CBool(Status).
                _Acceso.AgregarParametro("@BACTIVO", CBool(_empresa.Status), ParameterDirection.Input)
                _Acceso.EjecutarProcedimiento("USP_MODSOCIEDAD").Close()
            End If

            Return True
        Catch ex As Exception
            Dim _Excepcion As New Excepcion(Me.ToString & ".Guardar")
            _Excepcion.RegistrarExcepcion(ex)
            Throw New System.ApplicationException("ERROR EN: Guardar" & ex.Message)
        End Try
    End Function




#End Region


End Class
