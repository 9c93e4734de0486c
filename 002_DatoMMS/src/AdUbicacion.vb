' Reads and saves storage locations through the USP_*UBICACION stored procedures, with each call
' building its own AccesoDatos to collect input parameters and run one procedure. The read methods
' map rows into Ubicacion objects. The list readers fetch each row's warehouse through
' AdAlmacen.ObtenerItem, while the single-item reader builds an Almacen that holds only its Id.
' Saves choose between USP_INCUBICACION and USP_MODUBICACION by the Edicion state, or send a whole
' XML list to USP_ACTUBICACION, and UbicacionExistencia asks USP_CONEXISTENCIAUBICACION for a
' message about one location. Failures are logged through Excepcion and rethrown as
' ApplicationException.
Imports EntidadNegocio
Imports EntidadNegocio.MMS
Imports Utilidad.Excepcion
Imports Dato.Conexion
Imports EntidadNegocio.General

Public Class AdUbicacion
#Region "METODOS PUBLICOS"

        Public Function ObtenerItem(ByVal idubicacion As Integer) As Ubicacion

            Dim _RegistroUbicacion As IDataReader = Nothing
            Dim AccesoDatos As New AccesoDatos()

            Try

                AccesoDatos.AgregarParametro("@IALMACEN", DBNull.Value, ParameterDirection.Input)
                AccesoDatos.AgregarParametro("@IUBICACION", idubicacion, ParameterDirection.Input)
                AccesoDatos.AgregarParametro("@VREFERENCIA", DBNull.Value, ParameterDirection.Input)
                AccesoDatos.AgregarParametro("@VDESCRIPCION", DBNull.Value, ParameterDirection.Input)
                AccesoDatos.AgregarParametro("@TPTOREORDEN", DBNull.Value, ParameterDirection.Input)
                AccesoDatos.AgregarParametro("@TPRIORIDADESPACHO", DBNull.Value, ParameterDirection.Input)
                AccesoDatos.AgregarParametro("@BACTIVO", DBNull.Value, ParameterDirection.Input)

                _RegistroUbicacion = AccesoDatos.EjecutarProcedimiento("USP_CONUBICACION")

                Dim _Ubicacion As New Ubicacion

                If _RegistroUbicacion.Read() Then
                    ' The warehouse here carries just its Id, whereas the list readers load it
                    ' through AdAlmacen.
                    _Ubicacion.Almacen = New Almacen()
                    _Ubicacion.Almacen.Id = _RegistroUbicacion.GetInt32(_RegistroUbicacion.GetOrdinal("IALMACEN"))
                    _Ubicacion.Id = _RegistroUbicacion.GetInt32(_RegistroUbicacion.GetOrdinal("IUBICACION"))
                    _Ubicacion.Codigo = ""
                    _Ubicacion.Descripcion = _RegistroUbicacion.GetString(_RegistroUbicacion.GetOrdinal("VDESCRIPCION"))
                    ' PuntoReorden and PrioridadDespacho are fixed at 0 instead of being read from
                    ' the row, both here and in both list readers.
                    _Ubicacion.PuntoReorden = 0
                    _Ubicacion.PrioridadDespacho = 0
                    ' IIf evaluates both branches and returns Object, which is converted back to
                    ' the Estatus type on assignment; a DBNull BACTIVO fails the Boolean test and
                    ' ends in the Catch block.
                    _Ubicacion.Estatus = IIf(_RegistroUbicacion.GetValue(_RegistroUbicacion.GetOrdinal("BACTIVO")), EntidadNegocio.General.EnumEstatus.Registro.Activo, EntidadNegocio.General.EnumEstatus.Registro.Inactivo)
                    _Ubicacion.Editable = _RegistroUbicacion.GetValue(_RegistroUbicacion.GetOrdinal("BEDITABLE"))
                    _Ubicacion.Seleccionado = False
                End If

                Return _Ubicacion

            Catch ex As Exception
                Dim _inspectorError As New Excepcion(Me.ToString & ".ObtenerItem")
                _inspectorError.RegistrarExcepcion(ex)
                Throw New ApplicationException("ERROR EN: ObtenerItem" & ex.Message)

            End Try

        End Function

        Public Function ObtenerItems() As List(Of Ubicacion)
            Dim _ListaUbicaciones As List(Of Ubicacion)
            Dim _RegistroUbicacion As IDataReader = Nothing
            Dim AccesoDatos As New AccesoDatos()

            Try

                AccesoDatos.AgregarParametro("@IALMACEN", DBNull.Value, ParameterDirection.Input)
                AccesoDatos.AgregarParametro("@IUBICACION", DBNull.Value, ParameterDirection.Input)
                AccesoDatos.AgregarParametro("@VREFERENCIA", DBNull.Value, ParameterDirection.Input)
                AccesoDatos.AgregarParametro("@VDESCRIPCION", DBNull.Value, ParameterDirection.Input)
                AccesoDatos.AgregarParametro("@TPTOREORDEN", DBNull.Value, ParameterDirection.Input)
                AccesoDatos.AgregarParametro("@TPRIORIDADESPACHO", DBNull.Value, ParameterDirection.Input)
                AccesoDatos.AgregarParametro("@BACTIVO", DBNull.Value, ParameterDirection.Input)
                AccesoDatos.AgregarParametro("@TTIPOALMACEN", DBNull.Value, ParameterDirection.Input)
                AccesoDatos.AgregarParametro("@BEDITABLE", True, ParameterDirection.Input)

                _RegistroUbicacion = AccesoDatos.EjecutarProcedimiento("USP_CONUBICACION")

                _ListaUbicaciones = New List(Of Ubicacion)

                While _RegistroUbicacion.Read()

                    Dim _Ubicacion As New Ubicacion
                    Dim _N_Almacen As New AdAlmacen
                    _Ubicacion.Almacen = _N_Almacen.ObtenerItem(_RegistroUbicacion.GetInt32(_RegistroUbicacion.GetOrdinal("IALMACEN")))

                    _Ubicacion.Id = _RegistroUbicacion.GetInt32(_RegistroUbicacion.GetOrdinal("IUBICACION"))
                    _Ubicacion.Codigo = ""
                    _Ubicacion.Descripcion = _RegistroUbicacion.GetString(_RegistroUbicacion.GetOrdinal("VDESCRIPCION"))
                    _Ubicacion.PuntoReorden = 0
                    _Ubicacion.PrioridadDespacho = 0
                    ' Every row from this overload is tagged TipoUbicacion.ALMACEN, whatever the
                    ' row contains.
                    _Ubicacion.TipoUbicacion = EntidadNegocio.General.EnumTipos.TipoUbicacion.ALMACEN


                    _Ubicacion.Estatus = IIf(_RegistroUbicacion.GetValue(_RegistroUbicacion.GetOrdinal("BACTIVO")), EntidadNegocio.General.EnumEstatus.Registro.Activo, EntidadNegocio.General.EnumEstatus.Registro.Inactivo)
                    _Ubicacion.Editable = _RegistroUbicacion.GetValue(_RegistroUbicacion.GetOrdinal("BEDITABLE"))
                    _Ubicacion.Seleccionado = False

                    _ListaUbicaciones.Add(_Ubicacion)

                End While

                Return _ListaUbicaciones

            Catch ex As Exception
                Dim _inspectorError As New Excepcion(Me.ToString & ".ObtenerItems")
                _inspectorError.RegistrarExcepcion(ex)
                Throw New ApplicationException("ERROR EN: ObtenerItems" & ex.Message)

            End Try

        End Function


        Public Function ObtenerItems(ByVal texto As String, ByVal _buscarPor As EntidadNegocio.General.EnumBuscarPor.Ubicacion) As List(Of Ubicacion)
            Dim _ListaUbicaciones As List(Of Ubicacion)
            Dim _RegistroUbicacion As IDataReader = Nothing
            Dim AccesoDatos As New AccesoDatos()

            Try

                If _buscarPor = EntidadNegocio.General.EnumBuscarPor.Ubicacion.IdAlmacen Then
                    ' texto goes in as a string even for the Id filters, so any conversion to a
                    ' number is left to AccesoDatos or the procedure.
                    AccesoDatos.AgregarParametro("@IALMACEN", IIf(texto = String.Empty, DBNull.Value, texto), ParameterDirection.Input)
                Else
                    AccesoDatos.AgregarParametro("@IALMACEN", DBNull.Value, ParameterDirection.Input)
                End If

                If _buscarPor = EntidadNegocio.General.EnumBuscarPor.Ubicacion.IdUbicacion Then
                    AccesoDatos.AgregarParametro("@IUBICACION", IIf(texto = String.Empty, DBNull.Value, texto), ParameterDirection.Input)
                Else
                    AccesoDatos.AgregarParametro("@IUBICACION", DBNull.Value, ParameterDirection.Input)
                End If

                If _buscarPor = EntidadNegocio.General.EnumBuscarPor.Ubicacion.Referencia Then
                    AccesoDatos.AgregarParametro("@VREFERENCIA", IIf(texto = String.Empty, DBNull.Value, texto), ParameterDirection.Input)
                Else
                    AccesoDatos.AgregarParametro("@VREFERENCIA", DBNull.Value, ParameterDirection.Input)
                End If


                If _buscarPor = EntidadNegocio.General.EnumBuscarPor.Ubicacion.Descripcion Then
                    AccesoDatos.AgregarParametro("@VDESCRIPCION", IIf(texto = String.Empty, DBNull.Value, texto), ParameterDirection.Input)
                Else
                    AccesoDatos.AgregarParametro("@VDESCRIPCION", DBNull.Value, ParameterDirection.Input)
                End If


                If _buscarPor = EntidadNegocio.General.EnumBuscarPor.Ubicacion.PuntoReorden Then
                    AccesoDatos.AgregarParametro("@TPTOREORDEN", IIf(texto = String.Empty, DBNull.Value, texto), ParameterDirection.Input)
                Else
                    AccesoDatos.AgregarParametro("@TPTOREORDEN", DBNull.Value, ParameterDirection.Input)
                End If


                If _buscarPor = EntidadNegocio.General.EnumBuscarPor.Ubicacion.PrioridadDespacho Then
                    AccesoDatos.AgregarParametro("@TPRIORIDADESPACHO", IIf(texto = String.Empty, DBNull.Value, texto), ParameterDirection.Input)
                Else
                    AccesoDatos.AgregarParametro("@TPRIORIDADESPACHO", DBNull.Value, ParameterDirection.Input)
                End If

                If _buscarPor = EntidadNegocio.General.EnumBuscarPor.Ubicacion.TipoAlmacen Then
                    AccesoDatos.AgregarParametro("@TTIPOALMACEN", IIf(texto = String.Empty, DBNull.Value, texto), ParameterDirection.Input)
                Else
                    AccesoDatos.AgregarParametro("@TTIPOALMACEN", DBNull.Value, ParameterDirection.Input)
                End If


                AccesoDatos.AgregarParametro("@BACTIVO", DBNull.Value, ParameterDirection.Input)

                _RegistroUbicacion = AccesoDatos.EjecutarProcedimiento("USP_CONUBICACION")

                _ListaUbicaciones = New List(Of Ubicacion)

                While _RegistroUbicacion.Read()

                    Dim _Ubicacion As New Ubicacion
                    Dim _N_Almacen As New AdAlmacen
                    ' AdAlmacen.ObtenerItem is called twice with the same IALMACEN, once for
                    ' Almacen and once only to take its Id for IdAlmacen. This overload is the
                    ' only reader in the class that fills IdAlmacen and TipoAlmacen, and it always
                    ' sets the latter to Principal.
                    _Ubicacion.Almacen = _N_Almacen.ObtenerItem(_RegistroUbicacion.GetInt32(_RegistroUbicacion.GetOrdinal("IALMACEN")))
                    _Ubicacion.IdAlmacen = _N_Almacen.ObtenerItem(_RegistroUbicacion.GetInt32(_RegistroUbicacion.GetOrdinal("IALMACEN"))).Id
                    _Ubicacion.TipoAlmacen = EntidadNegocio.General.EnumTipos.TipoAlmacen.Principal


                    _Ubicacion.Id = _RegistroUbicacion.GetInt32(_RegistroUbicacion.GetOrdinal("IUBICACION"))
                    _Ubicacion.Codigo = ""
                    _Ubicacion.Descripcion = _RegistroUbicacion.GetString(_RegistroUbicacion.GetOrdinal("VDESCRIPCION"))
                    _Ubicacion.PuntoReorden = 0
                    _Ubicacion.PrioridadDespacho = 0
                    _Ubicacion.Estatus = IIf(_RegistroUbicacion.GetValue(_RegistroUbicacion.GetOrdinal("BACTIVO")), EntidadNegocio.General.EnumEstatus.Registro.Activo, EntidadNegocio.General.EnumEstatus.Registro.Inactivo)
                    _Ubicacion.Editable = _RegistroUbicacion.GetValue(_RegistroUbicacion.GetOrdinal("BEDITABLE"))
                    _Ubicacion.Seleccionado = False

                    _ListaUbicaciones.Add(_Ubicacion)

                End While

                Return _ListaUbicaciones

            Catch ex As Exception
                Dim _inspectorError As New Excepcion(Me.ToString & ".ObtenerItems")
                _inspectorError.RegistrarExcepcion(ex)
                Throw New ApplicationException("ERROR EN: ObtenerItems" & ex.Message)

            End Try

        End Function


        ''' <summary>
        ''' Inserts when Edicion is Nuevo and otherwise updates the row named by Id, which also
        ''' sends the active flag. Both paths take the warehouse from IdAlmacen, not from Almacen,
        ''' and within this class only the filtered ObtenerItems overload fills IdAlmacen. Returns
        ''' True whenever it returns, as every failure is rethrown.
        ''' </summary>
        Public Function Guardar(ByVal _ubicacion As Ubicacion) As Boolean

            Dim _AccesoDatos As New AccesoDatos

            Try

                If _ubicacion.Edicion = EntidadNegocio.General.EnumEstatus.Edicion.Nuevo Then

                    _AccesoDatos.AgregarParametro("@IALMACEN", _ubicacion.IdAlmacen, ParameterDirection.Input)
                    _AccesoDatos.AgregarParametro("@VREFERENCIA", _ubicacion.Codigo, ParameterDirection.Input)
                    _AccesoDatos.AgregarParametro("@VDESCRIPCION", _ubicacion.Descripcion, ParameterDirection.Input)
                    _AccesoDatos.AgregarParametro("@TPTOREORDEN", _ubicacion.PuntoReorden, ParameterDirection.Input)
                    _AccesoDatos.AgregarParametro("@TPRIORIDADESPACHO", _ubicacion.PrioridadDespacho, ParameterDirection.Input)
                    ' TipoUbicacion is passed as the enum value itself, and AccesoDatos decides
                    ' how it is sent.
                    _AccesoDatos.AgregarParametro("@ITIPOUBICACION", _ubicacion.TipoUbicacion, ParameterDirection.Input)
                    _AccesoDatos.EjecutarProcedimiento("USP_INCUBICACION")

                Else

                    _AccesoDatos.AgregarParametro("@IALMACEN", _ubicacion.IdAlmacen, ParameterDirection.Input)
                    _AccesoDatos.AgregarParametro("@IUBICACION", _ubicacion.Id, ParameterDirection.Input)
                    _AccesoDatos.AgregarParametro("@VREFERENCIA", _ubicacion.Codigo, ParameterDirection.Input)
                    _AccesoDatos.AgregarParametro("@VDESCRIPCION", _ubicacion.Descripcion, ParameterDirection.Input)
                    _AccesoDatos.AgregarParametro("@TPTOREORDEN", _ubicacion.PuntoReorden, ParameterDirection.Input)
                    _AccesoDatos.AgregarParametro("@TPRIORIDADESPACHO", _ubicacion.PrioridadDespacho, ParameterDirection.Input)
                    _AccesoDatos.AgregarParametro("@ITIPOUBICACION", _ubicacion.TipoUbicacion, ParameterDirection.Input)
                    ' CBool maps the Estatus enum by its underlying number: zero becomes False and
                    ' any other value becomes True.
                    _AccesoDatos.AgregarParametro("@BACTIVO", CBool(_ubicacion.Estatus), ParameterDirection.Input)

                    _AccesoDatos.EjecutarProcedimiento("USP_MODUBICACION")

                End If


            Catch ex As Exception
                Dim _inspectorError As New Excepcion(Me.ToString & ".Guardar")
                _inspectorError.RegistrarExcepcion(ex)
                Throw New ApplicationException("ERROR EN: Guardar" & ex.Message)
            End Try

            Return True

        End Function
        ''' <summary>
        ''' Serializes the element to one XML string and sends it in a single USP_ACTUBICACION call;
        ''' a Nothing argument throws in the Try and is reported like other failures. result reaches
        ''' the Return only as True, since the Catch always throws.
        ''' </summary>
        Public Function GuardarListaUbicaciones(ByVal XmlFabricantes As System.Xml.Linq.XElement) As Boolean
            Dim _AccesoDatos As New AccesoDatos()
            Dim result As Boolean
            Try


                _AccesoDatos.AgregarParametro("@ACTUBICACION_XML", XmlFabricantes.ToString, ParameterDirection.Input)
                _AccesoDatos.EjecutarProcedimiento("USP_ACTUBICACION")

                result = True

            Catch ex As Exception
                Dim _inspectorError As New Excepcion(Me.ToString() & ".GuardarListaUbicaciones")
                _inspectorError.RegistrarExcepcion(ex)
                Throw New ApplicationException("ERROR EN: GuardarListaUbicaciones: " & ex.Message)
            End Try
            Return result
        End Function
        ''' <summary>
        ''' Returns the MENSAJE text from the first row that USP_CONEXISTENCIAUBICACION yields for
        ''' the location, or an empty string when the reader is Nothing or has no rows; any further
        ''' rows are ignored.
        ''' </summary>
        Public Function UbicacionExistencia(ByVal idUbicacion As Integer) As String
            Dim mensajeError As String = String.Empty
            Dim _Registro As IDataReader = Nothing
            Dim AccesoDatos As New AccesoDatos
            Dim result As String
            Try

                AccesoDatos.AgregarParametro("@IUBICACION", idUbicacion, ParameterDirection.Input)
                _Registro = AccesoDatos.EjecutarProcedimiento("USP_CONEXISTENCIAUBICACION")

                If Not _Registro Is Nothing Then
                    If _Registro.Read() Then
                        ' A DBNull MENSAJE makes GetString throw, which ends in the Catch block
                        ' instead of returning an empty string.
                        mensajeError = _Registro.GetString(_Registro.GetOrdinal("MENSAJE"))
                    End If
                End If
                result = mensajeError
            Catch ex As Exception
                Dim _inspectorError As New Excepcion(Me.ToString() & "UbicacionExistencia")
                _inspectorError.RegistrarExcepcion(ex)
                Throw New ApplicationException("ERROR EN: UbicacionExistencia" & ex.Message)
            End Try
            Return result
        End Function
#End Region
    End Class
