' Reads FLP configuration headers together with their detail rows, and saves a header with its
' details in one procedure call. ObtenerConfiguracion queries USP_FLPCONCONFIGURACION and, for
' each header row, calls ObtenerConfiguracionDet to fill Detalle from USP_FLPCONDETCONFIGURACION.
' Guardar turns the detail list into an XML element via CrearXmlDetConfiguracion. It passes that
' XML as a string to USP_FLPMODCONFIGURACION along with the header fields. Every public method
' logs failures through Excepcion and rethrows them as ApplicationException.
Imports Dato.Conexion
Imports Utilidad.Excepcion
Imports EntidadNegocio.CMS
Imports EntidadNegocio.General
Imports System.Xml.Linq


Public Class AdFLPConfiguracion

#Region "Obtener Configuraciones"
    Public Function ObtenerConfiguracion() As List(Of FLPConfiguracion)
        Dim Reader As IDataReader = Nothing

        Dim _Acceso As New AccesoDatos
        Try
            ' All five parameters are sent as DBNull, and every header row the procedure returns
            ' is mapped.
            _Acceso.AgregarParametro("@ICONFIGURACION", DBNull.Value, ParameterDirection.Input)
            _Acceso.AgregarParametro("@VREFERENCIA", DBNull.Value, ParameterDirection.Input)
            _Acceso.AgregarParametro("@VDESCRIPCION", DBNull.Value, ParameterDirection.Input)
            _Acceso.AgregarParametro("@BMULTIVALOR", DBNull.Value, ParameterDirection.Input)
            _Acceso.AgregarParametro("@BACTIVO", DBNull.Value, ParameterDirection.Input)

            Reader = _Acceso.EjecutarProcedimiento("USP_FLPCONCONFIGURACION")

            Dim _lista As New List(Of FLPConfiguracion)
            Dim _Entidad As FLPConfiguracion
            While Reader.Read
                _Entidad = New FLPConfiguracion
                _Entidad.Id = Reader.GetInt32(Reader.GetOrdinal("ICONFIGURACION"))
                _Entidad.Codigo = Reader.GetString(Reader.GetOrdinal("VREFERENCIA"))
                _Entidad.Descripcion = Reader.GetString(Reader.GetOrdinal("VDESCRIPCION"))
                ' MultiValor is set from a 1/0 integer, Estatus from Activo/Inactivo. Guardar
                ' converts Estatus back with CBool, where Inactivo is False and Activo is True.
                _Entidad.MultiValor = IIf(CBool(Reader.GetValue(Reader.GetOrdinal("BMULTIVALOR"))) = True, 1, 0)
                _Entidad.Estatus = IIf(CBool(Reader.GetValue(Reader.GetOrdinal("BACTIVO"))) = True, EnumEstatus.Registro.Activo, EnumEstatus.Registro.Inactivo)
                ' The detail query runs inside the loop while this reader is still open, each time
                ' through its own AccesoDatos; with 3 headers that makes 4 procedure calls in all.
                ' A failure in any detail query aborts the whole list.
                _Entidad.Detalle = ObtenerConfiguracionDet(_Entidad.Id)

                _lista.Add(_Entidad)
            End While
            Return _lista
        Catch ex As Exception
            Dim _Excepcion As New Excepcion(Me.ToString & ".ObtenerConfiguracion")
            _Excepcion.RegistrarExcepcion(ex)
            Throw New System.ApplicationException("ERROR EN: ObtenerConfiguracion" & ex.Message)
        Finally
            If Reader IsNot Nothing Then Reader.Close()
        End Try
    End Function

    Public Function ObtenerConfiguracionDet(ByVal idConfiguracion As Integer) As List(Of FLPDetalleConfiguracion)
        Dim Reader As IDataReader = Nothing

        Dim _Acceso As New AccesoDatos
        Try
            _Acceso.AgregarParametro("@ICONFIGURACIONDET", DBNull.Value, ParameterDirection.Input)
            _Acceso.AgregarParametro("@ICONFIGURACION", idConfiguracion, ParameterDirection.Input)
            _Acceso.AgregarParametro("@VVALOR", DBNull.Value, ParameterDirection.Input)
            _Acceso.AgregarParametro("@BACTIVO", DBNull.Value, ParameterDirection.Input)

            Reader = _Acceso.EjecutarProcedimiento("USP_FLPCONDETCONFIGURACION")
            Dim _lista As New List(Of FLPDetalleConfiguracion)
            Dim _Entidad As FLPDetalleConfiguracion
            While Reader.Read
                _Entidad = New FLPDetalleConfiguracion
                _Entidad.Id = Reader.GetInt32(Reader.GetOrdinal("ICONFIGURACIONDET"))
                _Entidad.IdConf = idConfiguracion
                _Entidad.Descripcion = Reader.GetString(Reader.GetOrdinal("VDESCRIPCION"))
                ' VDESCRIPCION, VTIPODATO and ILONGITUD are read even though they have no matching
                ' query parameter. A NULL in any of them, or in VVALOR, makes GetString or
                ' GetInt32 throw.
                _Entidad.TipoDato = Reader.GetString(Reader.GetOrdinal("VTIPODATO"))
                _Entidad.Longitud = Reader.GetInt32(Reader.GetOrdinal("ILONGITUD"))
                _Entidad.Valor = Reader.GetString(Reader.GetOrdinal("VVALOR"))
                If CBool(Reader.GetValue(Reader.GetOrdinal("BACTIVO"))) Then
                    _Entidad.Estatus = EnumEstatus.Registro.Activo
                Else
                    _Entidad.Estatus = EnumEstatus.Registro.Inactivo
                End If

                _lista.Add(_Entidad)
                ' Clearing the variable after Add does not affect the list, which keeps its own
                ' reference to the entity.
                _Entidad = Nothing
            End While
            Return _lista
        Catch ex As Exception
            Dim _Excepcion As New Excepcion(Me.ToString & ".ObtenerConfiguracionDet")
            _Excepcion.RegistrarExcepcion(ex)
            Throw New System.ApplicationException("ERROR EN: ObtenerConfiguracionDet" & ex.Message)
        Finally
            If Reader IsNot Nothing Then Reader.Close()
        End Try
    End Function

    ''' <summary>
    ''' Unfiltered variant: all parameters go as DBNull, and IdConf is read from each row's
    ''' ICONFIGURACION column, so the list can mix details of several configurations.
    ''' </summary>
    Public Function ObtenerConfiguracionDet() As List(Of FLPDetalleConfiguracion)
        Dim Reader As IDataReader = Nothing

        Dim _Acceso As New AccesoDatos
        Try
            _Acceso.AgregarParametro("@ICONFIGURACIONDET", DBNull.Value, ParameterDirection.Input)
            _Acceso.AgregarParametro("@ICONFIGURACION", DBNull.Value, ParameterDirection.Input)
            _Acceso.AgregarParametro("@VVALOR", DBNull.Value, ParameterDirection.Input)
            _Acceso.AgregarParametro("@BACTIVO", DBNull.Value, ParameterDirection.Input)

            Reader = _Acceso.EjecutarProcedimiento("USP_FLPCONDETCONFIGURACION")
            Dim _lista As New List(Of FLPDetalleConfiguracion)
            Dim _Entidad As FLPDetalleConfiguracion
            While Reader.Read
                _Entidad = New FLPDetalleConfiguracion
                _Entidad.Id = Reader.GetInt32(Reader.GetOrdinal("ICONFIGURACIONDET"))
                _Entidad.IdConf = Reader.GetInt32(Reader.GetOrdinal("ICONFIGURACION"))
                _Entidad.Descripcion = Reader.GetString(Reader.GetOrdinal("VDESCRIPCION"))
                _Entidad.TipoDato = Reader.GetString(Reader.GetOrdinal("VTIPODATO"))
                _Entidad.Longitud = Reader.GetInt32(Reader.GetOrdinal("ILONGITUD"))
                _Entidad.Valor = Reader.GetString(Reader.GetOrdinal("VVALOR"))
                If CBool(Reader.GetValue(Reader.GetOrdinal("BACTIVO"))) Then
                    _Entidad.Estatus = EnumEstatus.Registro.Activo
                Else
                    _Entidad.Estatus = EnumEstatus.Registro.Inactivo
                End If

                _lista.Add(_Entidad)
                _Entidad = Nothing
            End While
            Return _lista
        Catch ex As Exception
            Dim _Excepcion As New Excepcion(Me.ToString & ".ObtenerConfiguracionDet")
            _Excepcion.RegistrarExcepcion(ex)
            Throw New System.ApplicationException("ERROR EN: ObtenerConfiguracionDet" & ex.Message)
        Finally
            If Reader IsNot Nothing Then Reader.Close()
        End Try
    End Function

#End Region

#Region "Metodos para XML"

    ''' <summary>
    ''' Builds the XML sent to USP_FLPMODCONFIGURACION under a DETCONFIGURACION root, with one
    ''' CONFIGURACION child per list item. An item with Id 5, IdConf 2 and Valor "A" yields a child
    ''' holding ICONFIGURACIONDET 5, ICONFIGURACION 2 and VVALOR A. An empty list yields an empty
    ''' DETCONFIGURACION element. Only Id, IdConf and Valor are written; Descripcion, TipoDato and
    ''' Longitud are left out.
    ''' </summary>
    Private Function CrearXmlDetConfiguracion(ByVal _listConf As List(Of FLPDetalleConfiguracion)) As XElement
        Try
            Return New XElement("DETCONFIGURACION",
            From conf In _listConf
            Select New XElement("CONFIGURACION",
                    New XElement("ICONFIGURACIONDET", conf.Id),
                    New XElement("ICONFIGURACION", conf.IdConf),
                    New XElement("VVALOR", conf.Valor)))
        Catch ex As Exception
            ' The bare Throw keeps the original stack trace, and logging and wrapping happen in
            ' Guardar's Catch.
            Throw
        End Try
    End Function

#End Region


#Region "Guardar"
    ''' <summary>
    ''' IdConf values are written into the XML exactly as the detail list holds them, independent of
    ''' _Configuracion.Id.
    ''' </summary>
    Public Function Guardar(ByVal _Configuracion As FLPConfiguracion, ByVal _listdetalle As List(Of FLPDetalleConfiguracion)) As Boolean
        Dim _Acceso As New AccesoDatos
        Try

            ' The XML is built before any parameter is added. A Nothing list therefore makes the
            ' LINQ query throw, and no procedure call is made.
            Dim _xmlDetConf As XElement = CrearXmlDetConfiguracion(_listdetalle)

            _Acceso.AgregarParametro("@ICONFIGURACION", _Configuracion.Id, ParameterDirection.Input)
            _Acceso.AgregarParametro("@VDESCRIPCION", _Configuracion.Descripcion, ParameterDirection.Input)
            ' MultiValor holds 1 or 0, as mapped in ObtenerConfiguracion, and is passed through
            ' unchanged.
            _Acceso.AgregarParametro("@BMULTIVALOR", _Configuracion.MultiValor, ParameterDirection.Input)
            _Acceso.AgregarParametro("@BACTIVO", CBool(_Configuracion.Estatus), ParameterDirection.Input)
            ' The detail list travels as a single XML string parameter, so all details go in the
            ' same call as the header update.
            _Acceso.AgregarParametro("@DETCONFIGURACION", _xmlDetConf.ToString, ParameterDirection.Input)

            Dim Reader As IDataReader = _Acceso.EjecutarProcedimiento("USP_FLPMODCONFIGURACION")
            ' Guardar returns True once the procedure has run. It never returns False, since
            ' failures leave through the Catch.
            If Reader IsNot Nothing Then Reader.Close()

            Return True
        Catch ex As Exception
            Dim _Excepcion As New Excepcion(Me.ToString & ".Guardar")
            _Excepcion.RegistrarExcepcion(ex)
            Throw New System.ApplicationException("ERROR EN: Guardar" & ex.Message)
        End Try
    End Function

#End Region


End Class
