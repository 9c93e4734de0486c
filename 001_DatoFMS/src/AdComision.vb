' Reads commission headers and their detail rows through stored procedures and writes them back,
' turning each reader row into a ComisionCab or ComisionDet. ObtenerItems fills each header's
' Detalle by calling ObtenerItemsDet, which appends into the list the caller supplies. GuardarCab
' writes the header and then, when there are detail rows, passes them to GuardarDet; if the header
' was just inserted and its Id is still 0, it first looks the new Id up by description through
' ObtenerItems. Every method logs a failure through Excepcion and rethrows it as an
' ApplicationException whose text is the method name followed directly by the original message.
Imports System.Data
Imports Dato.Conexion
Imports Utilidad.Excepcion

Public Class AdComision

    ''' <summary>
    ''' Calls the header query with all four filters set to NULL and maps each row into a new
    ''' ComisionCab. Detalle is not loaded here, so callers that need detail rows use ObtenerItems
    ''' or call ObtenerItemsDet themselves.
    ''' </summary>
    Public Function ObtenerItemsCab() As List(Of EntidadNegocio.FMS.ComisionCab)

        Dim _idr As IDataReader = Nothing
        Dim _accesoDatos As New AccesoDatos
        Try
            _accesoDatos.AgregarParametro("@ICOMISION", DBNull.Value, ParameterDirection.Input, 0)
            _accesoDatos.AgregarParametro("@VDESCRIPCION", DBNull.Value, ParameterDirection.Input, 0)
            _accesoDatos.AgregarParametro("@DFECHADESDE", DBNull.Value, ParameterDirection.Input, 0)
            _accesoDatos.AgregarParametro("@DFECHAHASTA", DBNull.Value, ParameterDirection.Input, 0)
            _idr = _accesoDatos.EjecutarProcedimiento("USP_CONCOMISIONCAB")
            Dim _items As New List(Of EntidadNegocio.FMS.ComisionCab)
            While _idr.Read()
                Dim comision As New EntidadNegocio.FMS.ComisionCab()
                comision.Id = _idr.GetInt32(_idr.GetOrdinal("ICOMISION"))
                comision.Descripcion = _idr.GetString(_idr.GetOrdinal("VDESCRIPCION"))
                comision.FechaDesde = _idr.GetDateTime(_idr.GetOrdinal("DFECHADESDE"))
                comision.FechaHasta = _idr.GetDateTime(_idr.GetOrdinal("DFECHAHASTA"))
                comision.Estatus = IIf(_idr.GetValue(_idr.GetOrdinal("BACTIVO")), EntidadNegocio.General.EnumEstatus.Registro.Activo, EntidadNegocio.General.EnumEstatus.Registro.Inactivo)
                _items.Add(comision)
            End While
            Return _items
        Catch ex As Exception
            Dim objEx As New Excepcion(Me.ToString + ".ObtenerItemsCab")
            objEx.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerItemsCab" + ex.Message)
        End Try

    End Function
    ''' <summary>
    ''' Precondition: _comision.Detalle must already be a list, because each row is appended to it
    ''' and that same list is returned. Rows already in it stay, so calling this twice on one header
    ''' gives each detail twice. Only the header Id is used as a filter; the other filters go as
    ''' NULL.
    ''' </summary>
    Public Function ObtenerItemsDet(ByVal _comision As EntidadNegocio.FMS.ComisionCab) As List(Of EntidadNegocio.FMS.ComisionDet)

        Dim _idr As IDataReader = Nothing
        Dim _accesoDatos As New AccesoDatos
        Try
            _accesoDatos.AgregarParametro("@ICOMISION", _comision.Id, ParameterDirection.Input, 0)
            _accesoDatos.AgregarParametro("@ITIPO", DBNull.Value, ParameterDirection.Input, 0)
            _accesoDatos.AgregarParametro("@ICODIGO", DBNull.Value, ParameterDirection.Input, 0)
            _accesoDatos.AgregarParametro("@VDESCRIPCION", DBNull.Value, ParameterDirection.Input, 0)
            _accesoDatos.AgregarParametro("@NPORCENTAJE", DBNull.Value, ParameterDirection.Input, 0)

            _idr = _accesoDatos.EjecutarProcedimiento("USP_CONCOMISIONDET")
            While _idr.Read()
                Dim detalle As New EntidadNegocio.FMS.ComisionDet
                detalle.IdComision = _idr.GetInt32(_idr.GetOrdinal("ICOMISION"))
                detalle.IdTipo = _idr.GetInt32(_idr.GetOrdinal("ITIPO"))
                detalle.Codigo = _idr.GetInt32(_idr.GetOrdinal("ICODIGO"))
                detalle.Descripcion = _idr.GetString(_idr.GetOrdinal("VDESCRIPCION"))
                detalle.Valor = _idr.GetDecimal(_idr.GetOrdinal("NPORCENTAJE"))
                detalle.Estatus = IIf(_idr.GetValue(_idr.GetOrdinal("BACTIVO")), EntidadNegocio.General.EnumEstatus.Registro.Activo, EntidadNegocio.General.EnumEstatus.Registro.Inactivo)
                _comision.Detalle.Add(detalle)
            End While
            Return _comision.Detalle
        Catch ex As Exception
            Dim objEx As New Excepcion(Me.ToString + ".ObtenerItemsDet")
            objEx.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerItemsDet" + ex.Message)
        End Try

    End Function
    Public Function ObtenerItems(ByVal texto As String, ByVal _buscarPor As EntidadNegocio.General.EnumBuscarPor.Comision) As List(Of EntidadNegocio.FMS.ComisionCab)

        Dim _idr As IDataReader = Nothing
        Dim _accesoDatos As New AccesoDatos
        Try
            If _buscarPor = EntidadNegocio.General.EnumBuscarPor.Comision.Codigo Then
                ' IIf evaluates both branches and returns Object, so the value passed is either
                ' DBNull or the unconverted string.
                _accesoDatos.AgregarParametro("@ICOMISION", IIf(texto = String.Empty, DBNull.Value, texto), ParameterDirection.Input, 0)
            End If
            If _buscarPor = EntidadNegocio.General.EnumBuscarPor.Comision.Descripcion Then
                _accesoDatos.AgregarParametro("@VDESCRIPCION", IIf(texto = String.Empty, DBNull.Value, texto), ParameterDirection.Input, 0)
            End If
            If _buscarPor = EntidadNegocio.General.EnumBuscarPor.Comision.FechaDesde Then
                _accesoDatos.AgregarParametro("@VFECHADESDE", IIf(texto = String.Empty, DBNull.Value, texto), ParameterDirection.Input, 0)
            End If
            If _buscarPor = EntidadNegocio.General.EnumBuscarPor.Comision.FechaHasta Then
                _accesoDatos.AgregarParametro("@VFECHAHASTA", IIf(texto = String.Empty, DBNull.Value, texto), ParameterDirection.Input, 0)
            End If

            _idr = _accesoDatos.EjecutarProcedimiento("USP_CONCOMISIONCAB")
            Dim _items As New List(Of EntidadNegocio.FMS.ComisionCab)
            While _idr.Read()
                Dim comision As New EntidadNegocio.FMS.ComisionCab()
                comision.Id = _idr.GetInt32(_idr.GetOrdinal("ICOMISION"))
                comision.Descripcion = _idr.GetString(_idr.GetOrdinal("VDESCRIPCION"))
                comision.FechaDesde = _idr.GetDateTime(_idr.GetOrdinal("DFECHADESDE"))
                comision.FechaHasta = _idr.GetDateTime(_idr.GetOrdinal("DFECHAHASTA"))
                comision.Estatus = IIf(_idr.GetValue(_idr.GetOrdinal("BACTIVO")), EntidadNegocio.General.EnumEstatus.Registro.Activo, EntidadNegocio.General.EnumEstatus.Registro.Inactivo)

                ' A fresh list gives ObtenerItemsDet an empty place to append. Its return value is
                ' ignored because the rows are already on comision.
                comision.Detalle = New List(Of EntidadNegocio.FMS.ComisionDet)
                ObtenerItemsDet(comision)

                _items.Add(comision)
            End While
            Return _items
        Catch ex As Exception
            Dim objEx As New Excepcion(Me.ToString + ".ObtenerItems")
            objEx.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerItems" + ex.Message)
        End Try

    End Function
    ''' <summary>
    ''' ByRef lets the caller see the Id filled in after an insert. Edicion picks insert (Agregar)
    ''' or update (Modificar). Any other value skips the header call but still saves detail rows
    ''' when there are some. The method returns True on success and throws on any failure, so the
    ''' result is never False.
    ''' </summary>
    Public Function GuardarCab(ByRef _comision As EntidadNegocio.FMS.ComisionCab) As Boolean

        Dim _accesoDatos As New AccesoDatos

        Try
            If _comision.Edicion = EntidadNegocio.General.EnumEstatus.Edicion.Agregar Then
                _accesoDatos.AgregarParametro("@VDESCRIPCION", _comision.Descripcion, ParameterDirection.Input, 0)
                _accesoDatos.AgregarParametro("@DFECHADESDE", _comision.FechaDesde, ParameterDirection.Input, 0)
                _accesoDatos.AgregarParametro("@DFECHAHASTA", _comision.FechaHasta, ParameterDirection.Input, 0)
                ' An unset FechaInactivo (Date.MinValue) is out of SQL Server's datetime range: it goes as NULL.
                _accesoDatos.AgregarParametro("@DFECHAINACTIVO", IIf(_comision.FechaInactivo = Date.MinValue, DBNull.Value, _comision.FechaInactivo), ParameterDirection.Input, 0)
                ' TipoComision is sent only on insert; the update call does not include it.
                _accesoDatos.AgregarParametro("@TTIPOCOMISION", _comision.TipoComision, ParameterDirection.Input, 0)
                _accesoDatos.EjecutarProcedimiento("USP_INCCOMISIONCAB")
            ElseIf _comision.Edicion = EntidadNegocio.General.EnumEstatus.Edicion.Modificar Then
                _accesoDatos.AgregarParametro("@ICOMISION", _comision.Id, ParameterDirection.Input, 0)
                _accesoDatos.AgregarParametro("@VDESCRIPCION", _comision.Descripcion, ParameterDirection.Input, 0)
                _accesoDatos.AgregarParametro("@DFECHADESDE", _comision.FechaDesde, ParameterDirection.Input, 0)
                _accesoDatos.AgregarParametro("@DFECHAHASTA", _comision.FechaHasta, ParameterDirection.Input, 0)
                _accesoDatos.AgregarParametro("@DFECHAINACTIVO", IIf(_comision.FechaInactivo = Date.MinValue, DBNull.Value, _comision.FechaInactivo), ParameterDirection.Input, 0)
                _accesoDatos.EjecutarProcedimiento("USP_MODCOMISIONCAB")
            End If

            ' Detail rows are written only when there is at least one. Detalle must not be Nothing
            ' here, because Count is read before GuardarDet makes its own check for Nothing.
            If _comision.Detalle.Count > 0 Then
                ' The insert call does not read back the new key, so Id stays 0 after Agregar. The
                ' Id is recovered by searching on the description and taking the first header
                ' returned, which also loads the details of every match. If the search returns
                ' nothing, Item(0) throws and the save fails after the header was already
                ' inserted. If several headers share the description, the first one returned
                ' receives the details.
                If _comision.Id = 0 Then
                    _comision.Id = ObtenerItems(_comision.Descripcion, EntidadNegocio.General.EnumBuscarPor.Comision.Descripcion).Item(0).Id
                End If
                GuardarDet(_comision)
            End If

            Return True

        Catch ex As Exception
            Dim objEx As New Excepcion(Me.ToString + ".GuardarCab")
            objEx.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: GuardarCab" + ex.Message)
        End Try

    End Function
    ''' <summary>
    ''' Saves each detail according to its own Edicion: Agregar inserts, Modificar updates, and any
    ''' other value is skipped. All rows use the header's Id, so that Id must already be set;
    ''' GuardarCab sets it before calling here. Returns True or throws.
    ''' </summary>
    Public Function GuardarDet(ByRef _comision As EntidadNegocio.FMS.ComisionCab) As Boolean

        Dim _accesoDatos As New AccesoDatos

        Try
            If Not IsNothing(_comision.Detalle) Then
                For Each det As EntidadNegocio.FMS.ComisionDet In _comision.Detalle

                    ' A new AccesoDatos for each detail keeps one row's parameters from piling
                    ' onto the next call. The instance created before the loop is replaced on the
                    ' first pass.
                    _accesoDatos = New AccesoDatos()

                    If det.Edicion = EntidadNegocio.General.EnumEstatus.Edicion.Agregar Then
                        _accesoDatos.AgregarParametro("@ICOMISION", _comision.Id, ParameterDirection.Input, 0)
                        _accesoDatos.AgregarParametro("@ITIPO", det.IdTipo, ParameterDirection.Input, 0)
                        _accesoDatos.AgregarParametro("@ICODIGO", det.Codigo, ParameterDirection.Input, 0)
                        _accesoDatos.AgregarParametro("@VDESCRIPCION", det.Descripcion, ParameterDirection.Input, 0)
                        _accesoDatos.AgregarParametro("@NPORCENTAJE", det.Valor, ParameterDirection.Input, 0)
                        _accesoDatos.EjecutarProcedimiento("USP_INCCOMISIONDET")

                    ElseIf det.Edicion = EntidadNegocio.General.EnumEstatus.Edicion.Modificar Then
                        _accesoDatos.AgregarParametro("@ICOMISION", _comision.Id, ParameterDirection.Input, 0)
                        _accesoDatos.AgregarParametro("@ITIPO", det.IdTipo, ParameterDirection.Input, 0)
                        _accesoDatos.AgregarParametro("@ICODIGO", det.Codigo, ParameterDirection.Input, 0)
                        _accesoDatos.AgregarParametro("@NPORCENTAJE", det.Valor, ParameterDirection.Input, 0)
                        ' The update sends Estatus as @BACTIVO but sends no description, so a
                        ' changed Descripcion on an existing detail is not written by this call.
                        _accesoDatos.AgregarParametro("@BACTIVO", det.Estatus, ParameterDirection.Input, 0)
                        _accesoDatos.EjecutarProcedimiento("USP_MODCOMISIONDET")

                    End If

                Next


            End If

            Return True
        Catch ex As Exception
            Dim objEx As New Excepcion(Me.ToString + ".GuardarDet")
            objEx.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: GuardarDet" + ex.Message)
        End Try

    End Function

End Class
