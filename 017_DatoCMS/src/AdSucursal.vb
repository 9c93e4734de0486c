' Reads and writes Sucursal records, using USP_CONENTIDAD for queries and USP_INCENTIDAD or
' USP_MODENTIDAD for saves. Both query methods send the same fifteen parameters, mostly DBNull.
' They map each row into a Sucursal with a nested Empresa and three Localidad objects (Estado,
' Municipio, Ciudad), each built from an id column and a name column. Guardar chooses insert or
' update from the entity's Edicion flag. Errors in any method go to Excepcion with the class and
' method name and are rethrown as an ApplicationException.
Imports EntidadNegocio.CMS
Imports EntidadNegocio.General
Imports Dato.Conexion
Imports System.Data
Imports System.Data.SqlClient
Imports Utilidad.Excepcion

Public Class AdSucursal
    Private _localidades As New List(Of EntidadNegocio.CMS.Localidad)


    Public Sub New()
    End Sub

    Public Function ObtenerItems() As List(Of EntidadNegocio.CMS.Sucursal)
        Dim dr As IDataReader = Nothing
        Dim _ad As New AccesoDatos
        Try
            _ad.AgregarParametro("@ISOCIEDAD", DBNull.Value, ParameterDirection.Input)
            _ad.AgregarParametro("@SOCIEDAD", DBNull.Value, ParameterDirection.Input)
            _ad.AgregarParametro("@IENTIDAD", DBNull.Value, ParameterDirection.Input)
            _ad.AgregarParametro("@VREFERENCIA", DBNull.Value, ParameterDirection.Input)
            _ad.AgregarParametro("@VDESCRIPCION", DBNull.Value, ParameterDirection.Input)
            _ad.AgregarParametro("@ITIPOENTIDAD", DBNull.Value, ParameterDirection.Input)
            _ad.AgregarParametro("@TIPOENTIDAD", DBNull.Value, ParameterDirection.Input)
            _ad.AgregarParametro("@ILOCALIDAD_ESTADO", DBNull.Value, ParameterDirection.Input)
            _ad.AgregarParametro("@ESTADO", DBNull.Value, ParameterDirection.Input)
            _ad.AgregarParametro("@ILOCALIDAD_MUNICIPIO", DBNull.Value, ParameterDirection.Input)
            _ad.AgregarParametro("@MUNICIPIO", DBNull.Value, ParameterDirection.Input)
            _ad.AgregarParametro("@ILOCALIDAD_CIUDAD", DBNull.Value, ParameterDirection.Input)
            _ad.AgregarParametro("@CIUDAD", DBNull.Value, ParameterDirection.Input)
            _ad.AgregarParametro("@VDIRECCION", DBNull.Value, ParameterDirection.Input)
            _ad.AgregarParametro("@BACTIVO", DBNull.Value, ParameterDirection.Input)

            dr = _ad.EjecutarProcedimiento("USP_CONENTIDAD")
            Dim _lstSucursal As New List(Of EntidadNegocio.CMS.Sucursal)
            While dr.Read
                ' Each row gets fresh Empresa and Localidad instances, so rows that share a
                ' company id or a city id do not share objects.
                Dim s As New EntidadNegocio.CMS.Sucursal
                s.Id = dr.GetInt32(dr.GetOrdinal("IENTIDAD"))
                s.Codigo = dr.GetString(dr.GetOrdinal("VREFERENCIA"))
                s.Descripcion = dr.GetString(dr.GetOrdinal("VDESCRIPCION"))
                s.Direccion = dr.GetString(dr.GetOrdinal("VDIRECCION"))

                s.Empresa = New EntidadNegocio.CMS.Empresa
                s.Empresa.Id = dr.GetInt32(dr.GetOrdinal("ISOCIEDAD"))
                s.Empresa.Nombre = dr.GetString(dr.GetOrdinal("SOCIEDAD"))

                ' Estado, Municipio and Ciudad are filled from separate id and name column pairs,
                ' so each level is set independently of the others.
                s.Estado = New EntidadNegocio.CMS.Localidad
                s.Estado.Id = dr.GetInt32(dr.GetOrdinal("ILOCALIDAD_ESTADO"))
                s.Estado.Descripcion = dr.GetString(dr.GetOrdinal("ESTADO"))

                s.Municipio = New EntidadNegocio.CMS.Localidad
                s.Municipio.Id = dr.GetInt32(dr.GetOrdinal("ILOCALIDAD_MUNICIPIO"))
                s.Municipio.Descripcion = dr.GetString(dr.GetOrdinal("MUNICIPIO"))

                s.Ciudad = New EntidadNegocio.CMS.Localidad
                s.Ciudad.Id = dr.GetInt32(dr.GetOrdinal("ILOCALIDAD_CIUDAD"))
                s.Ciudad.Descripcion = dr.GetString(dr.GetOrdinal("CIUDAD"))
                ' BACTIVO is converted to Boolean implicitly. A NULL in this column, or in any
                ' column read with GetString or GetInt32, throws and is rethrown as an
                ' ApplicationException.
                If dr.GetValue(dr.GetOrdinal("BACTIVO")) Then
                    s.Estatus = EntidadNegocio.General.EnumEstatus.Registro.Activo
                Else
                    s.Estatus = EntidadNegocio.General.EnumEstatus.Registro.Inactivo
                End If
                _lstSucursal.Add(s)
            End While
            Return _lstSucursal

        Catch ex As Exception
            Dim objError As New Excepcion(Me.ToString & ".ObtenerItems")
            objError.RegistrarExcepcion(ex)

            Throw New ApplicationException("ERROR EN: ObtenerItems" & ex.Message)
        Finally
            ' Closes the reader on both the success path and the failure path; dr stays Nothing if
            ' the procedure call itself threw.
            If dr IsNot Nothing Then dr.Close()
        End Try
    End Function

    ''' <summary>
    ''' Looks up one Sucursal by IENTIDAD. idSucursal is a String and is passed as given, without
    ''' being converted to a number in this method.
    ''' </summary>
    Public Function ObtenerItem(ByVal idSucursal As String) As EntidadNegocio.CMS.Sucursal
        Dim dr As IDataReader = Nothing
        Dim _ad As New AccesoDatos
        Dim s As New EntidadNegocio.CMS.Sucursal

        Try
            _ad.AgregarParametro("@ISOCIEDAD", DBNull.Value, ParameterDirection.Input)
            _ad.AgregarParametro("@SOCIEDAD", DBNull.Value, ParameterDirection.Input)
            _ad.AgregarParametro("@IENTIDAD", idSucursal, ParameterDirection.Input)
            _ad.AgregarParametro("@VREFERENCIA", DBNull.Value, ParameterDirection.Input)
            _ad.AgregarParametro("@VDESCRIPCION", DBNull.Value, ParameterDirection.Input)
            _ad.AgregarParametro("@ITIPOENTIDAD", DBNull.Value, ParameterDirection.Input)
            _ad.AgregarParametro("@TIPOENTIDAD", DBNull.Value, ParameterDirection.Input)
            _ad.AgregarParametro("@ILOCALIDAD_ESTADO", DBNull.Value, ParameterDirection.Input)
            _ad.AgregarParametro("@ESTADO", DBNull.Value, ParameterDirection.Input)
            _ad.AgregarParametro("@ILOCALIDAD_MUNICIPIO", DBNull.Value, ParameterDirection.Input)
            _ad.AgregarParametro("@MUNICIPIO", DBNull.Value, ParameterDirection.Input)
            _ad.AgregarParametro("@ILOCALIDAD_CIUDAD", DBNull.Value, ParameterDirection.Input)
            _ad.AgregarParametro("@CIUDAD", DBNull.Value, ParameterDirection.Input)
            _ad.AgregarParametro("@VDIRECCION", DBNull.Value, ParameterDirection.Input)
            ' @BACTIVO is sent as 1 here, where ObtenerItems sends DBNull; every other filter
            ' matches ObtenerItems.
            _ad.AgregarParametro("@BACTIVO", 1, ParameterDirection.Input)

            dr = _ad.EjecutarProcedimiento("USP_CONENTIDAD")
            ' Only the first row is mapped. If no row comes back, the method returns the blank
            ' Sucursal created above and never assigns Empresa, Estado, Municipio or Ciudad on it.
            If dr.Read Then
                s.Id = dr.GetInt32(dr.GetOrdinal("IENTIDAD"))
                s.Codigo = dr.GetString(dr.GetOrdinal("VREFERENCIA"))
                s.Descripcion = dr.GetString(dr.GetOrdinal("VDESCRIPCION"))
                s.Direccion = dr.GetString(dr.GetOrdinal("VDIRECCION"))

                s.Empresa = New EntidadNegocio.CMS.Empresa
                s.Empresa.Id = dr.GetInt32(dr.GetOrdinal("ISOCIEDAD"))
                s.Empresa.Nombre = dr.GetString(dr.GetOrdinal("SOCIEDAD"))

                s.Estado = New EntidadNegocio.CMS.Localidad
                s.Estado.Id = dr.GetInt32(dr.GetOrdinal("ILOCALIDAD_ESTADO"))
                s.Estado.Descripcion = dr.GetString(dr.GetOrdinal("ESTADO"))

                s.Municipio = New EntidadNegocio.CMS.Localidad
                s.Municipio.Id = dr.GetInt32(dr.GetOrdinal("ILOCALIDAD_MUNICIPIO"))
                s.Municipio.Descripcion = dr.GetString(dr.GetOrdinal("MUNICIPIO"))

                s.Ciudad = New EntidadNegocio.CMS.Localidad
                s.Ciudad.Id = dr.GetInt32(dr.GetOrdinal("ILOCALIDAD_CIUDAD"))
                s.Ciudad.Descripcion = dr.GetString(dr.GetOrdinal("CIUDAD"))
                If dr.GetValue(dr.GetOrdinal("BACTIVO")) Then
                    s.Estatus = EntidadNegocio.General.EnumEstatus.Registro.Activo
                Else
                    s.Estatus = EntidadNegocio.General.EnumEstatus.Registro.Inactivo
                End If


            End If
            Return s

        Catch ex As Exception
            Dim objError As New Excepcion(Me.ToString & ".ObtenerItem")
            objError.RegistrarExcepcion(ex)

            Throw New ApplicationException("ERROR EN: ObtenerItem" & ex.Message)
        Finally
            If dr IsNot Nothing Then dr.Close()
        End Try
    End Function

    Public Function Guardar(ByVal _sucursal As EntidadNegocio.CMS.Sucursal) As Boolean
        Dim _ad As New AccesoDatos
        Try

            If _sucursal.Edicion = EntidadNegocio.General.EnumEstatus.Edicion.Nuevo Then
                _ad.AgregarParametro("@ISOCIEDAD", _sucursal.Empresa.Id, ParameterDirection.Input)
                _ad.AgregarParametro("@VREFERENCIA", _sucursal.Codigo, ParameterDirection.Input)
                _ad.AgregarParametro("@VDESCRIPCION", _sucursal.Descripcion, ParameterDirection.Input)
                _ad.AgregarParametro("@ITIPOENTIDAD", _sucursal.TipoEntidad, ParameterDirection.Input)
                _ad.AgregarParametro("@ILOCALIDAD", _sucursal.Ciudad.Id, ParameterDirection.Input)
                _ad.AgregarParametro("@VDIRECCION", _sucursal.Direccion, ParameterDirection.Input)
                ' The reader returned by the procedure is closed at once, because the method reads
                ' nothing back from it.
                _ad.EjecutarProcedimiento("USP_INCENTIDAD").Close()
            Else
                _ad.AgregarParametro("@IENTIDAD", _sucursal.Id, ParameterDirection.Input)
                _ad.AgregarParametro("@ISOCIEDAD", _sucursal.Empresa.Id, ParameterDirection.Input)
                _ad.AgregarParametro("@VREFERENCIA", _sucursal.Codigo, ParameterDirection.Input)
                _ad.AgregarParametro("@VDESCRIPCION", _sucursal.Descripcion, ParameterDirection.Input)
                _ad.AgregarParametro("@ITIPOENTIDAD", _sucursal.TipoEntidad, ParameterDirection.Input)
                _ad.AgregarParametro("@ILOCALIDAD", _sucursal.Ciudad.Id, ParameterDirection.Input)
                _ad.AgregarParametro("@VDIRECCION", _sucursal.Direccion, ParameterDirection.Input)
                ' CBool maps the status enum to a Boolean: zero gives False and any other value
                ' gives True.
                _ad.AgregarParametro("@BACTIVO", CBool(_sucursal.Estatus), ParameterDirection.Input)
                _ad.EjecutarProcedimiento("USP_MODENTIDAD").Close()
            End If

            ' True is the only value this method returns; failure is signalled only by the
            ' exception.
            Return True
        Catch ex As Exception
            Dim objError As New Excepcion(Me.ToString & ".Guardar")
            objError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: Guardar" & ex.Message)
        End Try
    End Function
End Class
