' Reads and writes system configuration headers and their detail values through stored procedures,
' and maps each reader row into a Configuracion, DetalleConfiguracion or Proveedor entity. Each
' method builds its own AccesoDatos, adds named parameters, runs one procedure and walks the
' returned reader, which is closed in Finally. The header readers call ObtenerItemsDet(Integer)
' for every row to fill Detalle. Guardar turns the detail list into XML and picks an insert or
' modify procedure from the entity's Edicion value. Any failure is logged through Excepcion and
' rethrown as ApplicationException, with the method name in front of the original message.
Imports System.Data
Imports Dato.Conexion
Imports System.Data.SqlClient
Imports EntidadNegocio.CMS
Imports EntidadNegocio.MMS
Imports EntidadNegocio.General
Imports EntidadNegocio.RALBETO
Imports Utilidad.Excepcion
Imports System.Xml.Linq
Imports Utilidad.JSON

''' <summary>
''' Holds no fields, and every method creates its own AccesoDatos, so instances share no state and
''' the public methods can be called in any order.
''' </summary>
Public Class AdConfiguracion
#Region "FuncionesPrivadas"

#Region "Update"
#End Region

#Region "Funciones Comunes"

#End Region
#End Region

#Region "Funciones Publicas"
    Public Function ObtenerUltimaActualizacionInventarioForaneo(_iproveedor) As List(Of EntidadNegocio.MMS.Proveedor)
        Dim rs As IDataReader = Nothing
        Dim Retorno As List(Of EntidadNegocio.MMS.Proveedor)
        Dim oAcceso As New AccesoDatos
        Try
            oAcceso.AgregarParametro("@IPROVEEDOR", _iproveedor, ParameterDirection.Input)
            rs = oAcceso.EjecutarProcedimiento("USP_CONSERVICIOS")
            Retorno = New List(Of EntidadNegocio.MMS.Proveedor)
            Dim oProveedor As EntidadNegocio.MMS.Proveedor = Nothing
            While rs.Read
                oProveedor = New EntidadNegocio.MMS.Proveedor
                ' GetString and GetDateTime throw on a DBNull column, so a null name or date ends
                ' the whole call in the Catch below rather than skipping the row.
                oProveedor.Descripcion = rs.GetString(rs.GetOrdinal("VNOMBRESERVICIO"))
                oProveedor.UltimaActualizacionInventario = rs.GetDateTime(rs.GetOrdinal("DFECHAACTUALIZACION"))
                Retorno.Add(oProveedor)
                oProveedor = Nothing
            End While
            Return Retorno
        Catch ex As Exception
            Dim objExcepcion As New Excepcion(Me.ToString() & "ObtenerUltimaActualizacionInventarioForaneo")
            objExcepcion.RegistrarExcepcion(ex)
            ' Only the message text of the original exception reaches the caller; it is not
            ' attached as an inner exception.
            Throw New ApplicationException("ERROR EN: ObtenerUltimaActualizacionInventarioForaneo" & ex.Message)
        Finally
            ' This runs on the normal Return path as well, so the reader is closed after the list
            ' is built or when mapping fails.
            If rs IsNot Nothing Then rs.Close()
        End Try
    End Function
    ''' <summary>
    ''' Sends DBNull for all six parameters of USP_CONSERVER and reads FECHARESPALDO from the first
    ''' row only; any further rows are ignored.
    ''' </summary>
    Public Function ObtenerFechaServidor() As Date
        Dim rs As IDataReader = Nothing
        Dim Retorno As Date
        Dim oAcceso As New AccesoDatos
        Try
            oAcceso.AgregarParametro("@NOMBREUSUARIO", DBNull.Value, ParameterDirection.Input)
            oAcceso.AgregarParametro("@NOMBREBD", DBNull.Value, ParameterDirection.Input)
            oAcceso.AgregarParametro("@DIRECIONCOMPLETA", DBNull.Value, ParameterDirection.Input)
            oAcceso.AgregarParametro("@FECHARESPALDO", DBNull.Value, ParameterDirection.Input)
            oAcceso.AgregarParametro("@NOMBRESERVIDOR", DBNull.Value, ParameterDirection.Input)
            oAcceso.AgregarParametro("@NOMBREESTACION", DBNull.Value, ParameterDirection.Input)
            rs = oAcceso.EjecutarProcedimiento("USP_CONSERVER")
            ' Date.MinValue is the result when the procedure returns no rows, so callers must
            ' treat it as "no date" rather than a real server time.
            Retorno = Date.MinValue
            If rs.Read Then
                Retorno = rs.GetDateTime(rs.GetOrdinal("FECHARESPALDO"))
            End If
            Return Retorno
        Catch ex As Exception
            Dim objExcepcion As New Excepcion(Me.ToString() & ".ObtenerFechaServidor")
            objExcepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerFechaServidor" & ex.Message)
        Finally
            If rs IsNot Nothing Then rs.Close()
        End Try
    End Function
    Public Function ObtenerCabConfiguracionDet(_sdist As Integer) As EntidadNegocio.CMS.Configuracion
        Dim rs As IDataReader = Nothing
        Dim Retorno As Configuracion
        Dim oAcceso As New AccesoDatos
        Try
            oAcceso.AgregarParametro("@ICONFIGURACIONSISTEMA", _sdist, ParameterDirection.Input)
            oAcceso.AgregarParametro("@SDSIST", DBNull.Value, ParameterDirection.Input)
            oAcceso.AgregarParametro("@VREFERENCIA", DBNull.Value, ParameterDirection.Input)
            oAcceso.AgregarParametro("@VDESCRIPCION", DBNull.Value, ParameterDirection.Input)
            oAcceso.AgregarParametro("@BMULTIVALOR", DBNull.Value, ParameterDirection.Input)
            oAcceso.AgregarParametro("@BACTIVO", DBNull.Value, ParameterDirection.Input)

            rs = oAcceso.EjecutarProcedimiento("USP_CONCONFIGURACION")

            ' The object is created before reading, so with no rows the caller gets a
            ' Configuracion with default values, never Nothing. With several rows, each one
            ' overwrites the same object and the last row wins.
            Retorno = New Configuracion
            While rs.Read
                Retorno.Id = rs.GetInt32(rs.GetOrdinal("ICONFIGURACIONSISTEMA"))
                Retorno.IdSistema = rs.GetInt16(rs.GetOrdinal("SDSIST"))
                Retorno.Codigo = rs.GetString(rs.GetOrdinal("VREFERENCIA"))
                Retorno.Descripcion = rs.GetString(rs.GetOrdinal("VDESCRIPCION"))
                ' IIf converts the column's Object value to Boolean at run time: True gives 1 and
                ' False gives 0. A DBNull value fails that conversion and goes to Catch.
                Retorno.MultiValor = IIf(rs.GetValue(rs.GetOrdinal("BMULTIVALOR")), 1, 0)
                Retorno.Estatus = IIf(rs.GetValue(rs.GetOrdinal("BACTIVO")), EnumEstatus.Registro.Activo, EnumEstatus.Registro.Inactivo)
                ' Each header row costs a second procedure call, made while this reader is still
                ' open.
                Retorno.Detalle = ObtenerItemsDet(Retorno.Id)
            End While
            Return Retorno
        Catch ex As Exception
            Dim objExcepcion As New Excepcion(Me.ToString() & ".ObtenerCabConfiguracionDet")
            objExcepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerCabConfiguracionDet" & ex.Message)
        Finally
            If rs IsNot Nothing Then rs.Close()
        End Try
    End Function
    Public Function ObtenerConfiguracionPorSistema(_sdist As Integer) As List(Of EntidadNegocio.CMS.Configuracion)
        Dim rs As IDataReader = Nothing
        Dim objConfiguracion As EntidadNegocio.CMS.Configuracion
        Dim lstConfiguraciones As List(Of EntidadNegocio.CMS.Configuracion)
        Dim oAcceso As New AccesoDatos
        Try
            oAcceso.AgregarParametro("@ICONFIGURACIONSISTEMA", DBNull.Value, ParameterDirection.Input)
            oAcceso.AgregarParametro("@SDSIST", _sdist, ParameterDirection.Input)
            oAcceso.AgregarParametro("@VREFERENCIA", DBNull.Value, ParameterDirection.Input)
            oAcceso.AgregarParametro("@VDESCRIPCION", DBNull.Value, ParameterDirection.Input)
            oAcceso.AgregarParametro("@BMULTIVALOR", DBNull.Value, ParameterDirection.Input)
            oAcceso.AgregarParametro("@BACTIVO", DBNull.Value, ParameterDirection.Input)
            rs = oAcceso.EjecutarProcedimiento("USP_CONCONFIGURACION")
            lstConfiguraciones = New List(Of EntidadNegocio.CMS.Configuracion)
            While rs.Read
                objConfiguracion = New Configuracion
                objConfiguracion.Id = rs.GetInt32(rs.GetOrdinal("ICONFIGURACIONSISTEMA"))
                objConfiguracion.IdSistema = rs.GetInt16(rs.GetOrdinal("SDSIST"))
                objConfiguracion.Codigo = rs.GetString(rs.GetOrdinal("VREFERENCIA"))
                objConfiguracion.Descripcion = rs.GetString(rs.GetOrdinal("VDESCRIPCION"))
                objConfiguracion.MultiValor = IIf(rs.GetValue(rs.GetOrdinal("BMULTIVALOR")), 1, 0)
                objConfiguracion.Estatus = IIf(rs.GetValue(rs.GetOrdinal("BACTIVO")), EnumEstatus.Registro.Activo, EnumEstatus.Registro.Inactivo)
                objConfiguracion.Detalle = ObtenerItemsDet(objConfiguracion.Id)
                lstConfiguraciones.Add(objConfiguracion)
            End While
            Return lstConfiguraciones
        Catch ex As Exception
            Dim objExcepcion As New Excepcion(Me.ToString() & ".ObtenerConfiguracionPorSistema")
            objExcepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerConfiguracionPorSistema" & ex.Message)
        Finally
            If rs IsNot Nothing Then rs.Close()
        End Try
    End Function
    Private Function CrearXmlDetConfiguracion(_listConf As List(Of DetalleConfiguracion)) As XElement
        Try
            Return (New XElement("DETCONFIGURACION",
                                 From conf
                                 In _listConf
                                 Select New XElement("CONFIGURACION",
                                                     New XElement("ICONFIGURACIONSISTEMADET", conf.Id),
                                                     New XElement("ICONFIGURACIONSISTEMA", conf.IdConfSist),
                                                     New XElement("VVALOR", conf.Valor))))
        Catch ex As Exception
            ' Rethrows unchanged, so a Nothing list or any build error reaches Guardar's Catch and
            ' is logged there.
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Always returns True, because every failure is thrown instead of returning False. The XML is
    ''' built before the branch, so a bad detail list fails before any procedure runs.
    ''' </summary>
    Public Function Guardar(_Configuracion As EntidadNegocio.CMS.Configuracion) As Boolean
        Dim Acceso As New AccesoDatos
        Dim myCabConfiguracion As XElement
        Try
            myCabConfiguracion = CrearXmlDetConfiguracion(_Configuracion.Detalle)
            ' Edicion.Modo selects the insert procedure, which receives VREFERENCIA but no
            ' BACTIVO. Every other Edicion value selects the modify procedure, which receives
            ' BACTIVO but not VREFERENCIA, so on that path Codigo is not sent.
            If _Configuracion.Edicion = EnumEstatus.Edicion.Modo Then
                Acceso.AgregarParametro("@ICONFIGURACIONSISTEMA", _Configuracion.Id, ParameterDirection.Input)
                Acceso.AgregarParametro("@SDSIST", _Configuracion.IdSistema, ParameterDirection.Input)
                Acceso.AgregarParametro("@VREFERENCIA", _Configuracion.Codigo, ParameterDirection.Input)
                Acceso.AgregarParametro("@VDESCRIPCION", _Configuracion.Descripcion, ParameterDirection.Input)
                Acceso.AgregarParametro("@BMULTIVALOR", _Configuracion.MultiValor, ParameterDirection.Input)
                Acceso.AgregarParametro("@DETCONFIGURACION", myCabConfiguracion.ToString, ParameterDirection.Input)
                ' The procedure's reader is not used, and closing it at once frees it before the
                ' method returns.
                Acceso.EjecutarProcedimiento("USP_INCCONFIGURACION").Close()
            Else
                Acceso.AgregarParametro("@ICONFIGURACIONSISTEMA", _Configuracion.Id, ParameterDirection.Input)
                Acceso.AgregarParametro("@SDSIST", _Configuracion.IdSistema, ParameterDirection.Input)
                Acceso.AgregarParametro("@VDESCRIPCION", _Configuracion.Descripcion, ParameterDirection.Input)
                Acceso.AgregarParametro("@BMULTIVALOR", _Configuracion.MultiValor, ParameterDirection.Input)
                ' CBool works on the enum's underlying number: zero gives False and any other
                ' value gives True.
                Acceso.AgregarParametro("@BACTIVO", CBool(_Configuracion.Estatus), ParameterDirection.Input)
                Acceso.AgregarParametro("@DETCONFIGURACION", myCabConfiguracion.ToString, ParameterDirection.Input)
                Acceso.EjecutarProcedimiento("USP_MODCONFIGURACION").Close()
            End If
            Return True
        Catch ex As Exception
            Dim objExcepcion As New Excepcion(Me.ToString() & ".Guardar")
            objExcepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: Guardar -  " & ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Returns the detail values of one header in the order the procedure returns them, or an empty
    ''' list.
    ''' </summary>
    Public Function ObtenerItemsDet(idConfiguracion As Integer) As List(Of DetalleConfiguracion)
        Dim rs As IDataReader = Nothing
        Dim oAcceso As AccesoDatos = New AccesoDatos()
        Dim lstDetalleConfiguracion As List(Of DetalleConfiguracion)

        Try
            oAcceso.AgregarParametro("@ICONFIGURACIONSISTEMADET", DBNull.Value, ParameterDirection.Input)
            oAcceso.AgregarParametro("@ICONFIGURACIONSISTEMA", idConfiguracion, ParameterDirection.Input)
            oAcceso.AgregarParametro("@VVALOR", DBNull.Value, ParameterDirection.Input)
            oAcceso.AgregarParametro("@BACTIVO", DBNull.Value, ParameterDirection.Input)
            rs = oAcceso.EjecutarProcedimiento("USP_CONDETCONFIGURACION")
            lstDetalleConfiguracion = New List(Of DetalleConfiguracion)
            While rs.Read
                Dim dconf As New DetalleConfiguracion
                dconf.Id = rs.GetInt32(rs.GetOrdinal("ICONFIGURACIONSISTEMADET"))
                ' IdConfSist is copied from the argument, not read from the row, so every item
                ' carries the id that was asked for.
                dconf.IdConfSist = idConfiguracion
                dconf.Valor = rs.GetString(rs.GetOrdinal("VVALOR"))
                ' The column value comes back as Object and is converted to Boolean at run time. A
                ' DBNull value throws and is handled by Catch.
                If rs.GetValue(rs.GetOrdinal("BACTIVO")) Then
                    dconf.Estatus = EnumEstatus.Registro.Activo
                Else
                    dconf.Estatus = EnumEstatus.Registro.Inactivo
                End If
                lstDetalleConfiguracion.Add(dconf)
            End While
            Return lstDetalleConfiguracion
        Catch ex As Exception
            Dim objExcepcion As New Excepcion(Me.ToString() & ".ObtenerItemsDet")
            objExcepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerItemsDet" & ex.Message)
        Finally
            If rs IsNot Nothing Then rs.Close()
        End Try
    End Function
    ''' <summary>
    ''' With every filter set to DBNull, this returns the detail rows of all headers. Because there
    ''' is no single header id here, IdConfSist is read from each row's own column.
    ''' </summary>
    Public Function ObtenerItemsDet() As List(Of DetalleConfiguracion)
        Dim rs As IDataReader = Nothing
        Dim oAcceso As AccesoDatos = New AccesoDatos()
        Dim lstDetalleConfiguracion As List(Of DetalleConfiguracion)

        Try
            oAcceso.AgregarParametro("@ICONFIGURACIONSISTEMADET", DBNull.Value, ParameterDirection.Input)
            oAcceso.AgregarParametro("@ICONFIGURACIONSISTEMA", DBNull.Value, ParameterDirection.Input)
            oAcceso.AgregarParametro("@VVALOR", DBNull.Value, ParameterDirection.Input)
            oAcceso.AgregarParametro("@BACTIVO", DBNull.Value, ParameterDirection.Input)
            rs = oAcceso.EjecutarProcedimiento("USP_CONDETCONFIGURACION")
            lstDetalleConfiguracion = New List(Of DetalleConfiguracion)
            While rs.Read
                Dim dconf As New DetalleConfiguracion
                dconf.Id = rs.GetInt32(rs.GetOrdinal("ICONFIGURACIONSISTEMADET"))
                dconf.IdConfSist = rs.GetInt32(rs.GetOrdinal("ICONFIGURACIONSISTEMA"))
                dconf.Valor = rs.GetString(rs.GetOrdinal("VVALOR"))
                If rs.GetValue(rs.GetOrdinal("BACTIVO")) Then
                    dconf.Estatus = EnumEstatus.Registro.Activo
                Else
                    dconf.Estatus = EnumEstatus.Registro.Inactivo
                End If

                lstDetalleConfiguracion.Add(dconf)
            End While
            Return lstDetalleConfiguracion
        Catch ex As Exception
            ' Both overloads log under the same name, so the log does not show which one failed.
            Dim objExcepcion As New Excepcion(Me.ToString() & ".ObtenerItemsDet")
            objExcepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerItemsDet" & ex.Message)
        Finally
            If rs IsNot Nothing Then rs.Close()
        End Try
    End Function
#End Region
End Class
