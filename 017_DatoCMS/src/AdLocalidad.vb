' Reads locality records into Localidad objects through two stored procedures. USP_CONLOCALIDADT
' serves the list, level and by-id lookups, which differ only in which of its five parameters get
' values and which get DBNull. USP_CONLOCALIDADCLIENTE returns one locality with its municipality
' and state names. Each method creates its own AccesoDatos, adds parameters, runs the procedure
' and maps columns by name, so the methods share no state and can be called in any order. Every
' failure is logged through Excepcion under the class and method name, then rethrown as an
' ApplicationException.
Imports EntidadNegocio.CMS
Imports EntidadNegocio.General
Imports Dato.Conexion
Imports Utilidad.Excepcion
Imports System
Imports System.Collections.Generic

Public Class AdLocalidad
    ''' <summary>
    ''' Returns the active localities at level _inivel whose parent is _idLocalidadF, with BACTIVO
    ''' fixed at 1. When the procedure yields no rows the result is an empty list, not Nothing.
    ''' </summary>
    Public Function ObtenerItemsPorNivel(_inivel As Integer, _idLocalidadF As Integer) As List(Of Localidad)
        Dim _lector As IDataReader = Nothing
        Dim _conexion As New AccesoDatos
        Try
            _conexion.AgregarParametro("@ILOCALIDAD", System.DBNull.Value, ParameterDirection.Input, 0)
            _conexion.AgregarParametro("@VDESCRIPCION", System.DBNull.Value, ParameterDirection.Input, 0)
            _conexion.AgregarParametro("@INIVEL", _inivel, ParameterDirection.Input, 0)
            _conexion.AgregarParametro("@ILOCALIDAD_F", _idLocalidadF, ParameterDirection.Input, 0)
            _conexion.AgregarParametro("@BACTIVO", 1, ParameterDirection.Input, 0)
            _lector = _conexion.EjecutarProcedimiento("USP_CONLOCALIDADT")

            Dim _tmps As New List(Of Localidad)
            While _lector.Read
                Dim _tmp As New Localidad
                ' Columns are found by name through GetOrdinal, so their order in the result set
                ' does not matter. A NULL in any of these columns makes the typed getter throw,
                ' which ends in the Catch below.
                _tmp.Id = _lector.GetInt32(_lector.GetOrdinal("ILOCALIDAD"))
                _tmp.Descripcion = _lector.GetString(_lector.GetOrdinal("VDESCRIPCION"))
                _tmp.TipoLocalidad = _lector.GetInt32(_lector.GetOrdinal("INIVEL"))
                ' The parent is a new Localidad holding only its Id, and its description and level
                ' stay unread. A caller that needs them must look the parent up, for example with
                ' ObtenerLocalidadPorID.
                _tmp.LocalidadPadre = New Localidad
                _tmp.LocalidadPadre.Id = _lector.GetInt32(_lector.GetOrdinal("ILOCALIDAD_F"))
                ' Only this method fills Status. It becomes Activo when BACTIVO evaluates as True and
                ' Inactivo otherwise. The other readers leave Status at its default.
                _tmp.Status = IIf(_lector.GetValue(_lector.GetOrdinal("BACTIVO")), EnumEstatus.Registro.Activo, EnumEstatus.Registro.Inactivo)
                _tmps.Add(_tmp)
            End While

            Return _tmps
        Catch ex As Exception
            ' The original exception goes to RegistrarExcepcion. The rethrown ApplicationException
            ' carries only its message, appended straight after the method name with no separator.
            Dim _exception As New Excepcion(Me.ToString() + ".ObtenerItemsPorNivel")
            _exception.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerItemsPorNivel" + ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Looks up one locality by Id and reads only the first row. Unlike the list methods, it sends
    ''' BACTIVO as DBNull rather than 1. When no row comes back it still returns a new Localidad
    ''' with none of its fields read, never Nothing.
    ''' </summary>
    Public Function ObtenerLocalidadPorID(idLocalidad As Integer) As Localidad
        Dim _lector As IDataReader = Nothing
        Dim _conexion As New AccesoDatos
        Try
            _conexion.AgregarParametro("@ILOCALIDAD", idLocalidad, ParameterDirection.Input, 0)
            _conexion.AgregarParametro("@VDESCRIPCION", System.DBNull.Value, ParameterDirection.Input, 0)
            _conexion.AgregarParametro("@INIVEL", System.DBNull.Value, ParameterDirection.Input, 0)
            _conexion.AgregarParametro("@ILOCALIDAD_F", System.DBNull.Value, ParameterDirection.Input, 0)
            _conexion.AgregarParametro("@BACTIVO", System.DBNull.Value, ParameterDirection.Input, 0)
            _lector = _conexion.EjecutarProcedimiento("USP_CONLOCALIDADT")

            Dim _tmp As New Localidad
            If _lector.Read Then
                _tmp.Id = _lector.GetInt32(_lector.GetOrdinal("ILOCALIDAD"))
                _tmp.Descripcion = _lector.GetString(_lector.GetOrdinal("VDESCRIPCION"))
                _tmp.TipoLocalidad = _lector.GetInt32(_lector.GetOrdinal("INIVEL"))
                _tmp.LocalidadPadre = New Localidad
                _tmp.LocalidadPadre.Id = _lector.GetInt32(_lector.GetOrdinal("ILOCALIDAD_F"))
            End If

            Return _tmp
        Catch ex As Exception
            Dim _exception As New Excepcion(Me.ToString() + ".ObtenerLocalidadPorID")
            _exception.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerLocalidadPorID" + ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Returns active localities at every level: level and parent go as DBNull and BACTIVO as 1.
    ''' This is the same call as ObtenerItemsPorNivel without its two filters.
    ''' </summary>
    Public Function ObtenerItems() As List(Of Localidad)
        Dim _lector As IDataReader = Nothing
        Dim _conexion As New AccesoDatos
        Try
            _conexion.AgregarParametro("@ILOCALIDAD", System.DBNull.Value, ParameterDirection.Input, 0)
            _conexion.AgregarParametro("@VDESCRIPCION", System.DBNull.Value, ParameterDirection.Input, 0)
            _conexion.AgregarParametro("@INIVEL", System.DBNull.Value, ParameterDirection.Input, 0)
            _conexion.AgregarParametro("@ILOCALIDAD_F", System.DBNull.Value, ParameterDirection.Input, 0)
            _conexion.AgregarParametro("@BACTIVO", 1, ParameterDirection.Input, 0)
            _lector = _conexion.EjecutarProcedimiento("USP_CONLOCALIDADT")

            Dim _tmps As New List(Of Localidad)
            While _lector.Read
                Dim _tmp As New Localidad
                _tmp.Id = _lector.GetInt32(_lector.GetOrdinal("ILOCALIDAD"))
                _tmp.Descripcion = _lector.GetString(_lector.GetOrdinal("VDESCRIPCION"))
                _tmp.TipoLocalidad = _lector.GetInt32(_lector.GetOrdinal("INIVEL"))
                _tmp.LocalidadPadre = New Localidad
                _tmp.LocalidadPadre.Id = _lector.GetInt32(_lector.GetOrdinal("ILOCALIDAD_F"))
                _tmps.Add(_tmp)
            End While

            Return _tmps
        Catch ex As Exception
            Dim _exception As New Excepcion(Me.ToString() + ".ObtenerItems")
            _exception.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerItems" + ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Calls a different procedure that takes only the locality id and returns one row joining the
    ''' locality with its municipality and state. If no row comes back, a new Localidad with no
    ''' fields read is returned.
    ''' </summary>
    Public Function ObtenerLocalidadCiudad(_iLocalidad As Integer) As Localidad
        Dim _lector As IDataReader = Nothing
        Dim _conexion As New AccesoDatos
        Try
            _conexion.AgregarParametro("@ILOCALIDAD", _iLocalidad, ParameterDirection.Input, 0)
            _lector = _conexion.EjecutarProcedimiento("USP_CONLOCALIDADCLIENTE")

            Dim _tmp As New Localidad
            If _lector.Read Then
                _tmp.Id = _lector.GetInt32(_lector.GetOrdinal("ILOCALIDAD"))
                ' Here Descripcion comes from the CIUDAD column rather than VDESCRIPCION, and the
                ' municipality and state names go into their own description fields.
                _tmp.Descripcion = _lector.GetString(_lector.GetOrdinal("CIUDAD"))
                _tmp.TipoLocalidad = _lector.GetInt32(_lector.GetOrdinal("INIVEL"))
                _tmp.LocalidadPadre = New Localidad
                _tmp.LocalidadPadre.Id = _lector.GetInt32(_lector.GetOrdinal("ILOCALIDAD_F"))
                _tmp.DescripcionMunicipio = _lector.GetString(_lector.GetOrdinal("MUNICIPIO"))
                ' LocalidadPadre2 is not created here, unlike LocalidadPadre above, so this line
                ' needs the Localidad to already hold one. Otherwise it throws and the call fails
                ' through the Catch.
                _tmp.LocalidadPadre2.idPadre = _lector.GetInt32(_lector.GetOrdinal("ILOCALIDAD_FESTADO"))
                _tmp.DescripcionEstado = _lector.GetString(_lector.GetOrdinal("ESTADO"))
            End If

            Return _tmp
        Catch ex As Exception
            Dim _exception As New Excepcion(Me.ToString() + ".ObtenerLocalidadCiudad")
            _exception.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerLocalidadCiudad" + ex.Message)
        End Try
    End Function

End Class
