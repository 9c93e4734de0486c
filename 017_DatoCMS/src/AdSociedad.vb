' Saves and searches Sociedad records through two stored procedures: USP_CMS_ACTSOCIEDAD for
' writes and USP_CMS_CONSOCIEDAD for searches. Each call uses its own AccesoDatos, which is
' disposed in Finally. Guardar sends every field of the entity and returns the MENSAJE text the
' procedure gives back. ObtenerItemsSociedad turns each returned row into a Sociedad and converts
' the BACTIVO column into the Activo or Inactivo status. Failures are handed to Excepcion and
' rethrown as an ApplicationException.
Imports EntidadNegocio.CMS
Imports EntidadNegocio.General
Imports Dato.Conexion
Imports System.Data
Imports System.Data.SqlClient
Imports Utilidad.Excepcion
Imports Utilidad.JSON
Public Class AdSociedad

    Public Function Guardar(ByRef _sociedad As Sociedad) As String
        Dim dr As IDataReader = Nothing
        Dim _ad As New AccesoDatos
        Dim mensaje As String = String.Empty
        Try
            _ad.AgregarParametro("@ISOCIEDAD", _sociedad.IdSociedad, ParameterDirection.Input)
            _ad.AgregarParametro("@VREFERENCIA", _sociedad.Rif, ParameterDirection.Input)
            _ad.AgregarParametro("@VDESCRIPCION", _sociedad.Nombre, ParameterDirection.Input)
            ' CBool turns the status enum into a Boolean: a zero value becomes False and any other
            ' value becomes True.
            _ad.AgregarParametro("@BACTIVO", CBool(_sociedad.Estatus), ParameterDirection.Input)
            _ad.AgregarParametro("@LOGO", _sociedad.Logo, ParameterDirection.Input)
            _ad.AgregarParametro("@VDIRECCION", _sociedad.Direccion, ParameterDirection.Input)
            _ad.AgregarParametro("@VCORREO", _sociedad.Correo, ParameterDirection.Input)
            _ad.AgregarParametro("@VTELEFONO", _sociedad.Telefono, ParameterDirection.Input)
            _ad.AgregarParametro("@VTELFMOVIL", _sociedad.TelefMovil, ParameterDirection.Input)
            _ad.AgregarParametro("@VPERCONTACTO", _sociedad.PerContacto, ParameterDirection.Input)
            _ad.AgregarParametro("@VNROSERIAL", _sociedad.NroSerial, ParameterDirection.Input)

            dr = _ad.EjecutarProcedimiento("USP_CMS_ACTSOCIEDAD")
            If dr.Read Then
                mensaje = dr.GetString(dr.GetOrdinal("MENSAJE"))
            End If
            Return mensaje
        Catch ex As Exception
            Dim objError As New Excepcion(Me.ToString & ".Guardar")
            objError.RegistrarExcepcion(ex)

            Throw New ApplicationException("ERROR EN: Guardar" & ex.Message)
        Finally
            _ad.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' _buscapor selects the search column and texto supplies the filter text; both are passed
    ''' straight to the procedure.
    ''' </summary>
    Public Function ObtenerItemsSociedad(ByVal texto As String, ByVal _buscapor As EntidadNegocio.General.EnumBuscarPor.Sociedad) As List(Of EntidadNegocio.CMS.Sociedad)

        Dim dr As IDataReader = Nothing
        Dim _ad As New AccesoDatos
        Try

            _ad.AgregarParametro("@columna", _buscapor, ParameterDirection.Input)
            ' In VB a Nothing string compares equal to "", so when texto is Nothing the method
            ' sends "" rather than DBNull. Any other text is sent unchanged.
            _ad.AgregarParametro("@filtro ", IIf(texto = "", "", texto), ParameterDirection.Input)
            dr = _ad.EjecutarProcedimiento("USP_CMS_CONSOCIEDAD")
            Dim _lstSociedad As New List(Of EntidadNegocio.CMS.Sociedad)
            While dr.Read
                Dim _soc As New EntidadNegocio.CMS.Sociedad
                _soc.IdSociedad = dr.GetInt32(dr.GetOrdinal("ISOCIEDAD"))
                _soc.Rif = dr.GetString(dr.GetOrdinal("VREFERENCIA"))
                _soc.Nombre = dr.GetString(dr.GetOrdinal("VDESCRIPCION"))
                _soc.Logo = dr.GetString(dr.GetOrdinal("LOGO"))
                _soc.Direccion = dr.GetString(dr.GetOrdinal("VDIRECCION"))
                _soc.Correo = dr.GetString(dr.GetOrdinal("VCORREO"))
                _soc.Telefono = dr.GetString(dr.GetOrdinal("VTELEFONO"))
                _soc.TelefMovil = dr.GetString(dr.GetOrdinal("VTELFMOVIL"))
                _soc.PerContacto = dr.GetString(dr.GetOrdinal("VPERCONTACTO"))
                _soc.NroSerial = dr.GetString(dr.GetOrdinal("VNROSERIAL"))
                ' The raw BACTIVO value is converted to Boolean implicitly: true or 1 gives
                ' Activo, while false or 0 gives Inactivo.
                If dr.GetValue(dr.GetOrdinal("BACTIVO")) Then
                    _soc.Estatus = EntidadNegocio.General.EnumEstatus.Registro.Activo
                Else
                    _soc.Estatus = EntidadNegocio.General.EnumEstatus.Registro.Inactivo
                End If

                _lstSociedad.Add(_soc)
            End While
            Return _lstSociedad
        Catch ex As Exception
            Dim objError As New Excepcion(Me.ToString & ".ObtenerItemsSociedad")
            objError.RegistrarExcepcion(ex)

            Throw New ApplicationException("ERROR EN: ObtenerItemsSociedad" & ex.Message)
        Finally
            ' The reader is closed and disposed, and the AccesoDatos disposed, whether the loop
            ' finished normally or threw.
            If dr IsNot Nothing Then
                dr.Close()
                dr.Dispose()
            End If
            _ad.Dispose()
        End Try

    End Function
End Class
