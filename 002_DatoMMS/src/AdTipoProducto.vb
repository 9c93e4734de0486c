' Reads and writes product types through stored procedures, building a fresh AccesoDatos in each
' call to collect named input parameters and run one procedure. The three read methods all call
' USP_CONTIPO with the same four parameters, send DBNull for any filter not in use, and map each
' returned row into a TipoProducto in nearly the same way. Saves go to USP_INCTIPO or USP_MODTIPO,
' chosen by the entity's Edicion state, or in bulk to USP_ACTTIPO as XML. Every method logs a
' failure through Excepcion and rethrows it as ApplicationException, so callers see one exception
' type.
Imports Dato.Conexion
Imports Utilidad.Excepcion

Imports EntidadNegocio
Imports EntidadNegocio.MMS
Imports EntidadNegocio.General



Public Class AdTipoProducto


#Region "METODOS PUBLICOS"


    ''' <summary>
    ''' Returns every type the procedure yields with no filter, since all four filter parameters are
    ''' DBNull; an empty result gives an empty list, not Nothing. Codigo is always set to an empty
    ''' string instead of being read from the row, and Seleccionado always starts False.
    ''' </summary>
    Public Function ObtenerItems() As List(Of TipoProducto)
        Dim _ListaTipos As List(Of TipoProducto)
        Dim _RegistroTipo As IDataReader = Nothing
        Dim AccesoDatos As New AccesoDatos()

        Try
            AccesoDatos.AgregarParametro("@ITIPO", DBNull.Value, ParameterDirection.Input)
            AccesoDatos.AgregarParametro("@VREFERENCIA", DBNull.Value, ParameterDirection.Input)
            AccesoDatos.AgregarParametro("@VDESCRIPCION", DBNull.Value, ParameterDirection.Input)
            AccesoDatos.AgregarParametro("@BACTIVO", DBNull.Value, ParameterDirection.Input)

            _RegistroTipo = AccesoDatos.EjecutarProcedimiento("USP_CONTIPO")

            _ListaTipos = New List(Of TipoProducto)

            While _RegistroTipo.Read()

                Dim _Tipo As New TipoProducto
                _Tipo.Id = _RegistroTipo.GetInt32(_RegistroTipo.GetOrdinal("ITIPO"))
                _Tipo.Codigo = String.Empty
                ' BEDITABLE and BACTIVO are read with GetValue and converted implicitly, so a
                ' DBNull in either column fails the conversion and surfaces as the
                ' ApplicationException from the Catch block.
                _Tipo.Editable = _RegistroTipo.GetValue(_RegistroTipo.GetOrdinal("BEDITABLE"))
                _Tipo.Descripcion = _RegistroTipo.GetString(_RegistroTipo.GetOrdinal("VDESCRIPCION"))

                If _RegistroTipo.GetValue(_RegistroTipo.GetOrdinal("BACTIVO")) Then
                    _Tipo.Estatus = EntidadNegocio.General.EnumEstatus.Registro.Activo
                Else
                    _Tipo.Estatus = EntidadNegocio.General.EnumEstatus.Registro.Inactivo
                End If

                _Tipo.Seleccionado = False

                _ListaTipos.Add(_Tipo)


            End While

            Return _ListaTipos

        Catch ex As Exception
            ' Me.ToString gives the class's type name, so the logged source reads as that name
            ' followed by .ObtenerItems; the rethrown message joins the fixed prefix and the
            ' original message directly.
            Dim _inspectorError As New Excepcion(Me.ToString & ".ObtenerItems")
            _inspectorError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerItems" & ex.Message)

        Finally
            If _RegistroTipo IsNot Nothing AndAlso _RegistroTipo.IsClosed = False Then

            End If
        End Try
    End Function


    Public Function ObtenerItems(ByVal texto As String, ByVal _buscarPor As EntidadNegocio.General.EnumBuscarPor.TipoProducto) As List(Of TipoProducto)
        Dim _ListaTipos As List(Of TipoProducto)
        Dim _RegistroTipo As IDataReader = Nothing
        Dim AccesoDatos As New AccesoDatos()

        Try

            AccesoDatos.AgregarParametro("@ITIPO", DBNull.Value, ParameterDirection.Input)

            If _buscarPor = EntidadNegocio.General.EnumBuscarPor.TipoProducto.Referencia Then
                ' An empty texto becomes DBNull, and so does Nothing, because VB string equality
                ' treats Nothing as equal to String.Empty; the procedure then receives no value
                ' for this filter.
                AccesoDatos.AgregarParametro("@VREFERENCIA", IIf(texto = String.Empty, DBNull.Value, texto), ParameterDirection.Input)
            Else
                AccesoDatos.AgregarParametro("@VREFERENCIA", DBNull.Value, ParameterDirection.Input)
            End If

            If _buscarPor = EntidadNegocio.General.EnumBuscarPor.TipoProducto.Descripcion Then
                AccesoDatos.AgregarParametro("@VDESCRIPCION", IIf(texto = String.Empty, DBNull.Value, texto), ParameterDirection.Input)
            Else
                AccesoDatos.AgregarParametro("@VDESCRIPCION", DBNull.Value, ParameterDirection.Input)
            End If

            AccesoDatos.AgregarParametro("@BACTIVO", DBNull.Value, ParameterDirection.Input)

            _RegistroTipo = AccesoDatos.EjecutarProcedimiento("USP_CONTIPO")

            _ListaTipos = New List(Of TipoProducto)


            While _RegistroTipo.Read()

                ' Rows map as in the parameterless overload, except that Seleccionado keeps
                ' whatever value a new TipoProducto starts with.
                Dim _Tipo As New TipoProducto
                _Tipo.Id = _RegistroTipo.GetInt32(_RegistroTipo.GetOrdinal("ITIPO"))
                _Tipo.Codigo = String.Empty
                _Tipo.Editable = _RegistroTipo.GetValue(_RegistroTipo.GetOrdinal("BEDITABLE"))
                _Tipo.Descripcion = _RegistroTipo.GetString(_RegistroTipo.GetOrdinal("VDESCRIPCION"))

                If _RegistroTipo.GetValue(_RegistroTipo.GetOrdinal("BACTIVO")) Then
                    _Tipo.Estatus = EntidadNegocio.General.EnumEstatus.Registro.Activo
                Else
                    _Tipo.Estatus = EntidadNegocio.General.EnumEstatus.Registro.Inactivo
                End If


                _ListaTipos.Add(_Tipo)

            End While

            Return _ListaTipos

        Catch ex As Exception
            Dim _inspectorError As New Excepcion(Me.ToString & ".ObtenerItems")
            _inspectorError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerItems" & ex.Message)

        Finally
            _RegistroTipo = Nothing
        End Try
    End Function


    ''' <summary>
    ''' Looks up one type by reference code, reading only the first row. With no row it still
    ''' returns a new TipoProducto with default property values, not Nothing, so a not-found result
    ''' shows only as unset fields. codTipo is passed as given, without the empty-to-DBNull mapping
    ''' of the search overload.
    ''' </summary>
    Public Function ObtenerItem(ByVal codTipo As String) As TipoProducto
        Dim _Tipo As TipoProducto
        Dim _RegistroTipo As IDataReader = Nothing
        Dim AccesoDatos As New AccesoDatos()

        Try

            AccesoDatos.AgregarParametro("@ITIPO", DBNull.Value, ParameterDirection.Input)
            AccesoDatos.AgregarParametro("@VREFERENCIA", codTipo, ParameterDirection.Input)
            AccesoDatos.AgregarParametro("@VDESCRIPCION", DBNull.Value, ParameterDirection.Input)
            AccesoDatos.AgregarParametro("@BACTIVO", DBNull.Value, ParameterDirection.Input)

            _RegistroTipo = AccesoDatos.EjecutarProcedimiento("USP_CONTIPO")

            _Tipo = New TipoProducto

            If _RegistroTipo.Read() Then
                _Tipo.Id = _RegistroTipo.GetInt32(_RegistroTipo.GetOrdinal("ITIPO"))
                _Tipo.Codigo = String.Empty
                _Tipo.Editable = _RegistroTipo.GetValue(_RegistroTipo.GetOrdinal("BEDITABLE"))
                _Tipo.Descripcion = _RegistroTipo.GetString(_RegistroTipo.GetOrdinal("VDESCRIPCION"))

                If _RegistroTipo.GetValue(_RegistroTipo.GetOrdinal("BACTIVO")) Then
                    _Tipo.Estatus = EntidadNegocio.General.EnumEstatus.Registro.Activo
                Else
                    _Tipo.Estatus = EntidadNegocio.General.EnumEstatus.Registro.Inactivo
                End If
            End If

            Return _Tipo

        Catch ex As Exception
            Dim _inspectorError As New Excepcion(Me.ToString & ".ObtenerItem")
            _inspectorError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerItem" & ex.Message)

        Finally
            _RegistroTipo = Nothing
        End Try

    End Function

    ''' <summary>
    ''' Inserts when Edicion is Nuevo, sending only reference and description; any other Edicion
    ''' value updates the row identified by Id and also sends the active flag. Returns True whenever
    ''' it returns at all, since every failure is rethrown.
    ''' </summary>
    Public Function Guardar(ByVal _tipo As TipoProducto) As Boolean

        Dim _AccDatos As New AccesoDatos

        Try
            If _tipo.Edicion = EntidadNegocio.General.EnumEstatus.Edicion.Nuevo Then
                _AccDatos.AgregarParametro("@VREFERENCIA", _tipo.Codigo, ParameterDirection.Input)
                _AccDatos.AgregarParametro("@VDESCRIPCION", _tipo.Descripcion, ParameterDirection.Input)
                _AccDatos.EjecutarProcedimiento("USP_INCTIPO")

            Else
                _AccDatos.AgregarParametro("@ITIPO", _tipo.Id, ParameterDirection.Input)
                _AccDatos.AgregarParametro("@VREFERENCIA", _tipo.Codigo, ParameterDirection.Input)
                _AccDatos.AgregarParametro("@VDESCRIPCION", _tipo.Descripcion, ParameterDirection.Input)
                ' CBool converts the Estatus enum by its underlying number: zero gives False and
                ' any other value gives True.
                _AccDatos.AgregarParametro("@BACTIVO", CBool(_tipo.Estatus), ParameterDirection.Input)
                _AccDatos.EjecutarProcedimiento("USP_MODTIPO")
            End If


        Catch ex As Exception
            Dim _inspectorError As New Excepcion(Me.ToString & ".Guardar")
            _inspectorError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: Guardar" & ex.Message)

        Finally

        End Try
        Return True
    End Function


    ''' <summary>
    ''' Sends the whole element to USP_ACTTIPO as one XML string in a single call; a Nothing element
    ''' throws inside the Try and is reported like any other failure. result only ever reaches the
    ''' Return as True, because the Catch always throws.
    ''' </summary>
    Public Function GuardarListaTipos(ByVal XmlTipos As System.Xml.Linq.XElement) As Boolean
        Dim _AccesoDatos As New AccesoDatos()
        Dim result As Boolean
        Try


            _AccesoDatos.AgregarParametro("@ACTTIPO_XML", XmlTipos.ToString, ParameterDirection.Input)
            _AccesoDatos.EjecutarProcedimiento("USP_ACTTIPO")

            result = True

        Catch ex As Exception
            Dim _inspectorError As New Excepcion(Me.ToString() & ".GuardarListaTipos")
            _inspectorError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: GuardarListaTipos " & ex.Message)
        End Try
        Return result
    End Function

#End Region

End Class
