' Reads and writes the configuration and count detail of a physical inventory count, keyed by an
' integer header id (ITFI) and a count number, entirely through SQL Server stored procedures.
' Every public method creates its own Dato.Conexion.AccesoDatos, adds named input parameters, runs
' one procedure and, for queries, copies reader columns by name into EntidadNegocio.MMS entities,
' closing the reader in a Finally block. Header queries call ObtenerDetalleUbicacion for each row
' to attach the location and user assignments. Guardar turns those same assignments into XML
' through CrearXmlDet before sending them. Every public method logs a failure through Excepcion
' and then throws an ApplicationException whose message starts with "ERROR EN: " and the method
' name.
Imports System.Data.SqlClient
Imports System.Data
Imports Utilidad.Excepcion
Imports EntidadNegocio
''' <summary>
''' No fields are shared between calls, so one instance can be reused freely. Each call holds its
''' own parameter list and reader, and no state carries over from one call to the next.
''' </summary>
Public Class AdTFI
#Region "Consultas"
    Public Function ObtenerItemsConteoDet(_itfi As Integer, _numeroconteo As Integer, _ubicacion As Integer, _usuario As Integer) As List(Of EntidadNegocio.MMS.Inventario)
        Dim _Dr As IDataReader = Nothing
        Dim _AccesoDatos As New Dato.Conexion.AccesoDatos

        Try
            _AccesoDatos.AgregarParametro("@ITFI", _itfi, Data.ParameterDirection.Input, 0)
            _AccesoDatos.AgregarParametro("@INUMEROCONTEO", _numeroconteo, Data.ParameterDirection.Input, 0)
            _AccesoDatos.AgregarParametro("@IUBICACION", _ubicacion, Data.ParameterDirection.Input, 0)
            _AccesoDatos.AgregarParametro("@IUSUARIO", _usuario, Data.ParameterDirection.Input, 0)
            ' DBNull.Value, the ADO.NET marker for SQL NULL, is passed instead of Nothing, so the
            ' procedure gets a real NULL for the filters this overload does not use.
            _AccesoDatos.AgregarParametro("@IPRODUCTO", DBNull.Value, Data.ParameterDirection.Input, 0)
            _AccesoDatos.AgregarParametro("@ILOTE", DBNull.Value, Data.ParameterDirection.Input, 0)

            _Dr = _AccesoDatos.EjecutarProcedimiento("USP_CONCONTEOUBICACIONTFIDET")

            Dim _ListaC As New List(Of EntidadNegocio.MMS.Inventario)

            ' If no rows come back, the loop never runs and the caller gets an empty list rather
            ' than Nothing.
            While _Dr.Read = True
                Dim _ConteoDet As New EntidadNegocio.MMS.Inventario()

                _ConteoDet.Ubicacion = New EntidadNegocio.MMS.Ubicacion()
                ' The typed getters (GetInt32, GetString, GetDecimal, GetDateTime) throw when a
                ' column holds NULL. A single NULL in any mapped column therefore sends the whole
                ' call to the Catch, and no partial list is returned.
                _ConteoDet.Ubicacion.Id = _Dr.GetInt32(_Dr.GetOrdinal("IUBICACION"))
                _ConteoDet.Ubicacion.Descripcion = _Dr.GetString(_Dr.GetOrdinal("VDESCRIPCIONUBICACION"))

                _ConteoDet.Producto = New EntidadNegocio.MMS.Producto
                _ConteoDet.Producto.Id = _Dr.GetInt32(_Dr.GetOrdinal("IPRODUCTO"))
                _ConteoDet.Producto.CodigoBarras = _Dr.GetString(_Dr.GetOrdinal("VCODBARRA"))
                _ConteoDet.Producto.Descripcion = _Dr.GetString(_Dr.GetOrdinal("VDESCRIPCIONPRODUCTO"))
                ' The count grids show the product through ProductoDescripcion.
                _ConteoDet.ProductoDescripcion = _ConteoDet.Producto.Descripcion
                _ConteoDet.Producto.Regulado = _Dr.GetBoolean(_Dr.GetOrdinal("BREGULADO"))

                _ConteoDet.Producto.Detalle = New List(Of EntidadNegocio.MMS.ProductoDet)

                _ConteoDet.Producto.Detalle = New List(Of EntidadNegocio.MMS.ProductoDet)
                ' Exactly one ProductoDet is built per row to carry the two costs.
                ' ActualizarItemConteoDet reads the costs back from Detalle(0), so items loaded
                ' here can be passed to it unchanged.
                Dim _Detalle As New EntidadNegocio.MMS.ProductoDet

                _Detalle.CostoNeto = _Dr.GetDecimal(_Dr.GetOrdinal("NCOSTONETO"))
                _Detalle.CostoBruto = _Dr.GetDecimal(_Dr.GetOrdinal("NCOSTOBRUTO"))

                _ConteoDet.Producto.Detalle.Add(_Detalle)
                _Detalle = Nothing

                _ConteoDet.Precio = _Dr.GetDecimal(_Dr.GetOrdinal("NPRECIO"))
                _ConteoDet.Cantidad = _Dr.GetInt32(_Dr.GetOrdinal("ICANTIDAD"))
                ' TESTATUS is read with GetValue, which returns the raw Object and does not throw
                ' on NULL itself. The assignment then depends on VB's implicit conversion to the
                ' declared type of Estatus.
                _ConteoDet.Producto.Estatus = _Dr.GetValue(_Dr.GetOrdinal("TESTATUS"))

                _ConteoDet.Lote = New EntidadNegocio.MMS.Lote
                _ConteoDet.Lote.Id = _Dr.GetInt32(_Dr.GetOrdinal("ILOTE"))
                _ConteoDet.Lote.Codigo = _Dr.GetString(_Dr.GetOrdinal("VLOTE"))
                ' DFECHAEXP must be non-NULL for every row, because GetDateTime cannot return a
                ' missing date.
                _ConteoDet.Lote.FechaExpiracion = _Dr.GetDateTime(_Dr.GetOrdinal("DFECHAEXP"))
                _ListaC.Add(_ConteoDet)
                _ConteoDet = Nothing
            End While

            Return _ListaC

        Catch ex As Exception
            ' The class does not override ToString, so Me.ToString yields the full type name. The
            ' logged source is therefore the qualified class name followed by
            ' ".ObtenerItemsConteoDet".
            Dim objError As New Excepcion(Me.ToString & ".ObtenerItemsConteoDet")
            objError.RegistrarExcepcion(ex)
            ' The message is plain concatenation with no separator: a driver message "Timeout
            ' expired" becomes "ERROR EN: ObtenerItemsConteoDetTimeout expired". The original
            ' exception is not attached as InnerException, so callers see only its text, while
            ' RegistrarExcepcion receives the full object.
            Throw New ApplicationException("ERROR EN: ObtenerItemsConteoDet" & ex.Message)
        Finally
            ' Finally runs after Return _ListaC has been evaluated, so the list is already
            ' complete when the reader is closed. It also runs when an exception is thrown partway
            ' through the loop.
            If _Dr IsNot Nothing Then _Dr.Close()
        End Try
    End Function

    Public Function ObtenerItemsConteoDet(_itfi As Integer, _numeroconteo As Integer, _ubicacion As Integer) As List(Of EntidadNegocio.MMS.Inventario)
        Dim _Dr As IDataReader = Nothing
        Dim _AccesoDatos As New Dato.Conexion.AccesoDatos

        Try
            _AccesoDatos.AgregarParametro("@ITFI", _itfi, Data.ParameterDirection.Input, 0)
            _AccesoDatos.AgregarParametro("@INUMEROCONTEO", _numeroconteo, Data.ParameterDirection.Input, 0)
            _AccesoDatos.AgregarParametro("@IUBICACION", _ubicacion, Data.ParameterDirection.Input, 0)
            _AccesoDatos.AgregarParametro("@IUSUARIO", DBNull.Value, Data.ParameterDirection.Input, 0)
            _AccesoDatos.AgregarParametro("@IPRODUCTO", DBNull.Value, Data.ParameterDirection.Input, 0)
            _AccesoDatos.AgregarParametro("@ILOTE", DBNull.Value, Data.ParameterDirection.Input, 0)

            _Dr = _AccesoDatos.EjecutarProcedimiento("USP_CONCONTEOUBICACIONTFIDET")

            Dim _ListaC As New List(Of EntidadNegocio.MMS.Inventario)

            ' Row mapping is identical to the user-filtered overload, so any column added to the
            ' procedure has to be mapped in both loops.
            While _Dr.Read = True
                Dim _ConteoDet As New EntidadNegocio.MMS.Inventario()

                _ConteoDet.Ubicacion = New EntidadNegocio.MMS.Ubicacion()
                _ConteoDet.Ubicacion.Id = _Dr.GetInt32(_Dr.GetOrdinal("IUBICACION"))
                _ConteoDet.Ubicacion.Descripcion = _Dr.GetString(_Dr.GetOrdinal("VDESCRIPCIONUBICACION"))

                _ConteoDet.Producto = New EntidadNegocio.MMS.Producto
                _ConteoDet.Producto.Id = _Dr.GetInt32(_Dr.GetOrdinal("IPRODUCTO"))
                _ConteoDet.Producto.CodigoBarras = _Dr.GetString(_Dr.GetOrdinal("VCODBARRA"))
                _ConteoDet.Producto.Descripcion = _Dr.GetString(_Dr.GetOrdinal("VDESCRIPCIONPRODUCTO"))
                ' The count grids show the product through ProductoDescripcion.
                _ConteoDet.ProductoDescripcion = _ConteoDet.Producto.Descripcion
                _ConteoDet.Producto.Regulado = _Dr.GetBoolean(_Dr.GetOrdinal("BREGULADO"))
                
                _ConteoDet.Producto.Detalle = New List(Of EntidadNegocio.MMS.ProductoDet)
                Dim _Detalle As New EntidadNegocio.MMS.ProductoDet

                _Detalle.CostoNeto = _Dr.GetDecimal(_Dr.GetOrdinal("NCOSTONETO"))
                _Detalle.CostoBruto = _Dr.GetDecimal(_Dr.GetOrdinal("NCOSTOBRUTO"))

                _ConteoDet.Producto.Detalle.Add(_Detalle)
                _Detalle = Nothing

                _ConteoDet.Precio = _Dr.GetDecimal(_Dr.GetOrdinal("NPRECIO"))
                _ConteoDet.Cantidad = _Dr.GetInt32(_Dr.GetOrdinal("ICANTIDAD"))
                _ConteoDet.Producto.Estatus = _Dr.GetValue(_Dr.GetOrdinal("TESTATUS"))

                _ConteoDet.Lote = New EntidadNegocio.MMS.Lote
                _ConteoDet.Lote.Id = _Dr.GetInt32(_Dr.GetOrdinal("ILOTE"))
                _ConteoDet.Lote.Codigo = _Dr.GetString(_Dr.GetOrdinal("VLOTE"))
                _ConteoDet.Lote.FechaExpiracion = _Dr.GetDateTime(_Dr.GetOrdinal("DFECHAEXP"))
                _ListaC.Add(_ConteoDet)
                _ConteoDet = Nothing
            End While

            Return _ListaC

        Catch ex As Exception
            Dim objError As New Excepcion(Me.ToString & ".ObtenerItemsConteoDet")
            objError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerItemsConteoDet" & ex.Message)
        Finally
            If _Dr IsNot Nothing Then _Dr.Close()
        End Try
    End Function

    ''' <summary>
    ''' Fetches a single count line by header, count number, location, product and lot, with the
    ''' user left NULL. Only the first row is read, even if the procedure returns several. Unlike
    ''' the two list overloads, this method leaves ProductoDescripcion unset.
    ''' </summary>
    Public Function ObtenerItemConteoDet(_itfi As Integer, _numeroconteo As Integer, _ubicacion As Integer, _producto As Integer, _lote As Integer) As EntidadNegocio.MMS.Inventario
        Dim _Dr As IDataReader = Nothing
        Dim _AccesoDatos As New Dato.Conexion.AccesoDatos

        Try
            _AccesoDatos.AgregarParametro("@ITFI", _itfi, Data.ParameterDirection.Input, 0)
            _AccesoDatos.AgregarParametro("@INUMEROCONTEO", _numeroconteo, Data.ParameterDirection.Input, 0)
            _AccesoDatos.AgregarParametro("@IUBICACION", _ubicacion, Data.ParameterDirection.Input, 0)
            _AccesoDatos.AgregarParametro("@IUSUARIO", DBNull.Value, Data.ParameterDirection.Input, 0)
            _AccesoDatos.AgregarParametro("@IPRODUCTO", _producto, Data.ParameterDirection.Input, 0)
            _AccesoDatos.AgregarParametro("@ILOTE", _lote, Data.ParameterDirection.Input, 0)

            _Dr = _AccesoDatos.EjecutarProcedimiento("USP_CONCONTEOUBICACIONTFIDET")

            ' Starting from Nothing means a lookup with no matching row returns Nothing. Callers
            ' must test for it, unlike ObtenerItem, which returns an empty object.
            Dim _ConteoDet As EntidadNegocio.MMS.Inventario = Nothing

            If _Dr.Read Then

                _ConteoDet = New EntidadNegocio.MMS.Inventario

                _ConteoDet.Ubicacion = New EntidadNegocio.MMS.Ubicacion()
                _ConteoDet.Ubicacion.Id = _Dr.GetInt32(_Dr.GetOrdinal("IUBICACION"))
                _ConteoDet.Ubicacion.Descripcion = _Dr.GetString(_Dr.GetOrdinal("VDESCRIPCIONUBICACION"))

                _ConteoDet.Producto = New EntidadNegocio.MMS.Producto
                _ConteoDet.Producto.Id = _Dr.GetInt32(_Dr.GetOrdinal("IPRODUCTO"))
                _ConteoDet.Producto.CodigoBarras = _Dr.GetString(_Dr.GetOrdinal("VCODBARRA"))
                _ConteoDet.Producto.Descripcion = _Dr.GetString(_Dr.GetOrdinal("VDESCRIPCIONPRODUCTO"))
                _ConteoDet.Producto.Detalle = New List(Of EntidadNegocio.MMS.ProductoDet)
                _ConteoDet.Producto.Regulado = _Dr.GetBoolean(_Dr.GetOrdinal("BREGULADO"))

                _ConteoDet.Producto.Detalle = New List(Of EntidadNegocio.MMS.ProductoDet)
                Dim _Detalle As New EntidadNegocio.MMS.ProductoDet

                _Detalle.CostoNeto = _Dr.GetDecimal(_Dr.GetOrdinal("NCOSTONETO"))
                _Detalle.CostoBruto = _Dr.GetDecimal(_Dr.GetOrdinal("NCOSTOBRUTO"))

                _ConteoDet.Producto.Detalle.Add(_Detalle)
                _Detalle = Nothing

                _ConteoDet.Precio = _Dr.GetDecimal(_Dr.GetOrdinal("NPRECIO"))
                _ConteoDet.Cantidad = _Dr.GetInt32(_Dr.GetOrdinal("ICANTIDAD"))
                _ConteoDet.Producto.Estatus = _Dr.GetValue(_Dr.GetOrdinal("TESTATUS"))

                _ConteoDet.Lote = New EntidadNegocio.MMS.Lote
                _ConteoDet.Lote.Id = _Dr.GetInt32(_Dr.GetOrdinal("ILOTE"))
                _ConteoDet.Lote.Codigo = _Dr.GetString(_Dr.GetOrdinal("VLOTE"))
                _ConteoDet.Lote.FechaExpiracion = _Dr.GetDateTime(_Dr.GetOrdinal("DFECHAEXP"))
            End If

            Return _ConteoDet

        Catch ex As Exception
            Dim objError As New Excepcion(Me.ToString & ".ObtenerItemConteoDet")
            objError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerItemConteoDet" & ex.Message)
        Finally
            If _Dr IsNot Nothing Then _Dr.Close()
        End Try
    End Function

    ''' <summary>
    ''' Searches count headers by exactly one field, chosen by _buscarpor. Whichever parameter
    ''' matches gets _valor and the other three get NULL. _valor is typed Object, so a CodigoTFI
    ''' search needs a number and a Referencia or Descripcion search needs text. A _buscarpor value
    ''' outside the four cases adds no parameters, and the procedure then runs with none.
    ''' </summary>
    Public Function ObtenerItems(_valor As Object, _buscarpor As EntidadNegocio.General.EnumBuscarPor.ConfiguracionTFI) As List(Of EntidadNegocio.MMS.ConfiguracionTFICab)
        Dim _Dr As IDataReader = Nothing
        Dim _AccesoDatos As New Dato.Conexion.AccesoDatos

        Try
            Select Case _buscarpor
                Case EntidadNegocio.General.EnumBuscarPor.ConfiguracionTFI.CodigoTFI
                    ' Example: with _buscarpor = CodigoTFI and _valor = 15, the procedure receives
                    ' @ITFI = 15 and NULL for @VREFERENCIA, @VDESCRIPCION and @IESTATUS.
                    _AccesoDatos.AgregarParametro("@ITFI", _valor, Data.ParameterDirection.Input, 0)
                    _AccesoDatos.AgregarParametro("@VREFERENCIA", DBNull.Value, Data.ParameterDirection.Input, 0)
                    _AccesoDatos.AgregarParametro("@VDESCRIPCION", DBNull.Value, Data.ParameterDirection.Input, 0)
                    _AccesoDatos.AgregarParametro("@IESTATUS", DBNull.Value, Data.ParameterDirection.Input, 0)

                Case EntidadNegocio.General.EnumBuscarPor.ConfiguracionTFI.Referencia
                    _AccesoDatos.AgregarParametro("@ITFI", DBNull.Value, Data.ParameterDirection.Input, 0)
                    _AccesoDatos.AgregarParametro("@VREFERENCIA", _valor, Data.ParameterDirection.Input, 0)
                    _AccesoDatos.AgregarParametro("@VDESCRIPCION", DBNull.Value, Data.ParameterDirection.Input, 0)
                    _AccesoDatos.AgregarParametro("@IESTATUS", DBNull.Value, Data.ParameterDirection.Input, 0)

                Case EntidadNegocio.General.EnumBuscarPor.ConfiguracionTFI.Descripcion
                    _AccesoDatos.AgregarParametro("@ITFI", DBNull.Value, Data.ParameterDirection.Input, 0)
                    _AccesoDatos.AgregarParametro("@VREFERENCIA", DBNull.Value, Data.ParameterDirection.Input, 0)
                    _AccesoDatos.AgregarParametro("@VDESCRIPCION", _valor, Data.ParameterDirection.Input, 0)
                    _AccesoDatos.AgregarParametro("@IESTATUS", DBNull.Value, Data.ParameterDirection.Input, 0)

                Case EntidadNegocio.General.EnumBuscarPor.ConfiguracionTFI.Estatus
                    _AccesoDatos.AgregarParametro("@ITFI", DBNull.Value, Data.ParameterDirection.Input, 0)
                    _AccesoDatos.AgregarParametro("@VREFERENCIA", DBNull.Value, Data.ParameterDirection.Input, 0)
                    _AccesoDatos.AgregarParametro("@VDESCRIPCION", DBNull.Value, Data.ParameterDirection.Input, 0)
                    _AccesoDatos.AgregarParametro("@IESTATUS", _valor, Data.ParameterDirection.Input, 0)

            End Select
            ' All four search modes go to the same procedure, which receives every parameter
            ' either with a value or as NULL.
            _Dr = _AccesoDatos.EjecutarProcedimiento("USP_CONCONFIGURACIONTFICAB")

            Dim _ListaC As New List(Of EntidadNegocio.MMS.ConfiguracionTFICab)

            While _Dr.Read = True
                Dim _configuracion As New EntidadNegocio.MMS.ConfiguracionTFICab()

                _configuracion.ITFI = _Dr.GetInt32(_Dr.GetOrdinal("ITFI"))
                _configuracion.Referencia = _Dr.GetString(_Dr.GetOrdinal("VREFERENCIA"))
                _configuracion.Descripcion = _Dr.GetString(_Dr.GetOrdinal("VDESCRIPCION"))
                _configuracion.FechaInicio = _Dr.GetDateTime(_Dr.GetOrdinal("DFECHAINICIO"))
                _configuracion.NumeroConteos = _Dr.GetInt32(_Dr.GetOrdinal("INUMEROCONTEO"))
                ' DVALORUNIDADTRIBUTARIA is read with GetDecimal, so the column must come back as
                ' a decimal type despite its D prefix.
                _configuracion.ValorUnidadTributaria = _Dr.GetDecimal(_Dr.GetOrdinal("DVALORUNIDADTRIBUTARIA"))
                _configuracion.CantidadUnidades2 = _Dr.GetInt32(_Dr.GetOrdinal("ICANTIDADUNIDADES2"))
                _configuracion.CantidadUnidades3 = _Dr.GetInt32(_Dr.GetOrdinal("ICANTIDADUNIDADES3"))
                _configuracion.TipoValoracion = _Dr.GetInt32(_Dr.GetOrdinal("ITIPOVALORACION"))
                _configuracion.ConteoActual = _Dr.GetInt32(_Dr.GetOrdinal("ICONTEOACTUAL"))
                _configuracion.EstadoConteo = _Dr.GetInt32(_Dr.GetOrdinal("IESTADOCONTEO"))
                _configuracion.Estatus = _Dr.GetInt32(_Dr.GetOrdinal("IESTATUS"))

                ' This runs a second procedure through a new AccesoDatos while this method's
                ' reader is still open. N header rows therefore cost N + 1 procedure calls; for
                ' example, 10 headers mean 11 round trips. A failure in the nested call is logged
                ' there and then again here, so the message ends up wrapped twice.
                _configuracion.Detalle = ObtenerDetalleUbicacion(_configuracion.ITFI)

                _ListaC.Add(_configuracion)
                _configuracion = Nothing
            End While

            Return _ListaC

        Catch ex As Exception
            Dim objError As New Excepcion(Me.ToString & ".ObtenerItems")
            objError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerItems" & ex.Message)
        Finally
            If _Dr IsNot Nothing Then _Dr.Close()
        End Try
    End Function

    ''' <summary>
    ''' Same parameter logic as ObtenerItems, but only the first returned row is mapped. This suits
    ''' a lookup by CodigoTFI; a Descripcion or Estatus search matching several headers silently
    ''' drops the rest.
    ''' </summary>
    Public Function ObtenerItem(_valor As Object, _buscarpor As EntidadNegocio.General.EnumBuscarPor.ConfiguracionTFI) As EntidadNegocio.MMS.ConfiguracionTFICab
        Dim _Dr As IDataReader = Nothing
        Dim _AccesoDatos As New Dato.Conexion.AccesoDatos

        Try
            Select Case _buscarpor
                Case EntidadNegocio.General.EnumBuscarPor.ConfiguracionTFI.CodigoTFI
                    _AccesoDatos.AgregarParametro("@ITFI", _valor, Data.ParameterDirection.Input, 0)
                    _AccesoDatos.AgregarParametro("@VREFERENCIA", DBNull.Value, Data.ParameterDirection.Input, 0)
                    _AccesoDatos.AgregarParametro("@VDESCRIPCION", DBNull.Value, Data.ParameterDirection.Input, 0)
                    _AccesoDatos.AgregarParametro("@IESTATUS", DBNull.Value, Data.ParameterDirection.Input, 0)

                Case EntidadNegocio.General.EnumBuscarPor.ConfiguracionTFI.Referencia
                    _AccesoDatos.AgregarParametro("@ITFI", DBNull.Value, Data.ParameterDirection.Input, 0)
                    _AccesoDatos.AgregarParametro("@VREFERENCIA", _valor, Data.ParameterDirection.Input, 0)
                    _AccesoDatos.AgregarParametro("@VDESCRIPCION", DBNull.Value, Data.ParameterDirection.Input, 0)
                    _AccesoDatos.AgregarParametro("@IESTATUS", DBNull.Value, Data.ParameterDirection.Input, 0)

                Case EntidadNegocio.General.EnumBuscarPor.ConfiguracionTFI.Descripcion
                    _AccesoDatos.AgregarParametro("@ITFI", DBNull.Value, Data.ParameterDirection.Input, 0)
                    _AccesoDatos.AgregarParametro("@VREFERENCIA", DBNull.Value, Data.ParameterDirection.Input, 0)
                    _AccesoDatos.AgregarParametro("@VDESCRIPCION", _valor, Data.ParameterDirection.Input, 0)
                    _AccesoDatos.AgregarParametro("@IESTATUS", DBNull.Value, Data.ParameterDirection.Input, 0)

                Case EntidadNegocio.General.EnumBuscarPor.ConfiguracionTFI.Estatus
                    _AccesoDatos.AgregarParametro("@ITFI", DBNull.Value, Data.ParameterDirection.Input, 0)
                    _AccesoDatos.AgregarParametro("@VREFERENCIA", DBNull.Value, Data.ParameterDirection.Input, 0)
                    _AccesoDatos.AgregarParametro("@VDESCRIPCION", DBNull.Value, Data.ParameterDirection.Input, 0)
                    _AccesoDatos.AgregarParametro("@IESTATUS", _valor, Data.ParameterDirection.Input, 0)

            End Select
            _Dr = _AccesoDatos.EjecutarProcedimiento("USP_CONCONFIGURACIONTFICAB")

            ' The object is created before Read. When nothing matches, the caller gets a
            ' ConfiguracionTFICab with default property values and Detalle never loaded, not
            ' Nothing.
            Dim _configuracion As New EntidadNegocio.MMS.ConfiguracionTFICab()

            If _Dr.Read Then
                _configuracion.ITFI = _Dr.GetInt32(_Dr.GetOrdinal("ITFI"))
                _configuracion.Referencia = _Dr.GetString(_Dr.GetOrdinal("VREFERENCIA"))
                _configuracion.Descripcion = _Dr.GetString(_Dr.GetOrdinal("VDESCRIPCION"))
                _configuracion.FechaInicio = _Dr.GetDateTime(_Dr.GetOrdinal("DFECHAINICIO"))
                _configuracion.NumeroConteos = _Dr.GetInt32(_Dr.GetOrdinal("INUMEROCONTEO"))
                _configuracion.ValorUnidadTributaria = _Dr.GetDecimal(_Dr.GetOrdinal("DVALORUNIDADTRIBUTARIA"))
                _configuracion.CantidadUnidades2 = _Dr.GetInt32(_Dr.GetOrdinal("ICANTIDADUNIDADES2"))
                _configuracion.CantidadUnidades3 = _Dr.GetInt32(_Dr.GetOrdinal("ICANTIDADUNIDADES3"))
                _configuracion.TipoValoracion = _Dr.GetInt32(_Dr.GetOrdinal("ITIPOVALORACION"))
                _configuracion.ConteoActual = _Dr.GetInt32(_Dr.GetOrdinal("ICONTEOACTUAL"))
                _configuracion.EstadoConteo = _Dr.GetInt32(_Dr.GetOrdinal("IESTADOCONTEO"))
                _configuracion.Estatus = _Dr.GetInt32(_Dr.GetOrdinal("IESTATUS"))

                ' Detalle is loaded only after a row was found, so an empty result never triggers
                ' the nested procedure.
                _configuracion.Detalle = ObtenerDetalleUbicacion(_configuracion.ITFI)
            End If

            Return _configuracion

        Catch ex As Exception
            Dim objError As New Excepcion(Me.ToString & ".ObtenerItem")
            objError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerItem" & ex.Message)
        Finally
            If _Dr IsNot Nothing Then _Dr.Close()
        End Try
    End Function

    ''' <summary>
    ''' Returns the location-to-user assignments of one header, one ConfiguracionTFIDet per row.
    ''' These are the same pairs that CrearXmlDet serialises when Guardar writes a header back.
    ''' </summary>
    Public Function ObtenerDetalleUbicacion(_itfi As Integer) As List(Of EntidadNegocio.MMS.ConfiguracionTFIDet)
        Dim _Dr As IDataReader = Nothing
        Dim _AccesoDatos As New Dato.Conexion.AccesoDatos

        Try
            _AccesoDatos.AgregarParametro("@ITFI", _itfi, Data.ParameterDirection.Input, 0)

            _Dr = _AccesoDatos.EjecutarProcedimiento("USP_CONCONFIGURACIONTFIUBICACION")

            Dim _ListaC As New List(Of EntidadNegocio.MMS.ConfiguracionTFIDet)

            While _Dr.Read = True
                Dim _configuracion As New EntidadNegocio.MMS.ConfiguracionTFIDet()

                _configuracion.ITFI = _Dr.GetInt32(_Dr.GetOrdinal("ITFI"))

                ' Only the location Id is filled; the description stays unset because the
                ' procedure's columns read here carry no description.
                _configuracion.Ubicacion = New EntidadNegocio.MMS.Ubicacion()
                _configuracion.Ubicacion.Id = _Dr.GetInt32(_Dr.GetOrdinal("IUBICACION"))

                ' Only Codigo is set on the user. That is also the only user field that
                ' CrearXmlDet reads back when saving.
                _configuracion.Usuario = New EntidadNegocio.RALBETO.Usuario()
                _configuracion.Usuario.Codigo = _Dr.GetInt32(_Dr.GetOrdinal("IUSUARIO"))

                _ListaC.Add(_configuracion)
                _configuracion = Nothing
            End While

            Return _ListaC

        Catch ex As Exception
            Dim objError As New Excepcion(Me.ToString & ".ObtenerDetalleUbicacion")
            objError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerDetalleUbicacion" & ex.Message)
        Finally
            If _Dr IsNot Nothing Then _Dr.Close()
        End Try
    End Function

    ''' <summary>
    ''' Lists the locations assigned to one user for a given header and count number, including each
    ''' location's TESTATUS. ObtenerUbicacionPorConteo calls the same procedure with the user left
    ''' NULL.
    ''' </summary>
    Public Function ObtenerUbicacionConteoUsuario(_itfi As Integer, _numeroconteo As Integer, _usuario As Integer) As List(Of EntidadNegocio.MMS.Ubicacion)
        Dim _Dr As IDataReader = Nothing
        Dim _AccesoDatos As New Dato.Conexion.AccesoDatos

        Try
            _AccesoDatos.AgregarParametro("@ITFI", _itfi, Data.ParameterDirection.Input, 0)
            _AccesoDatos.AgregarParametro("@INUMEROCONTEO", _numeroconteo, Data.ParameterDirection.Input, 0)
            _AccesoDatos.AgregarParametro("@IUSUARIO", _usuario, Data.ParameterDirection.Input, 0)

            _Dr = _AccesoDatos.EjecutarProcedimiento("USP_CONUBICACIONUSUARIOTFI")

            Dim _ListaC As New List(Of EntidadNegocio.MMS.Ubicacion)

            While _Dr.Read = True
                Dim _ubicacion As New EntidadNegocio.MMS.Ubicacion()

                _ubicacion.Id = _Dr.GetInt32(_Dr.GetOrdinal("IUBICACION"))
                _ubicacion.Descripcion = _Dr.GetString(_Dr.GetOrdinal("VDESCRIPCION"))
                ' As with product status, TESTATUS comes through GetValue and relies on VB
                ' conversion into Estatus.
                _ubicacion.Estatus = _Dr.GetValue(_Dr.GetOrdinal("TESTATUS"))

                _ListaC.Add(_ubicacion)
                _ubicacion = Nothing
            End While

            Return _ListaC

        Catch ex As Exception
            Dim objError As New Excepcion(Me.ToString & ".ObtenerUbicacionConteoUsuario")
            objError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerUbicacionConteoUsuario" & ex.Message)
        Finally
            If _Dr IsNot Nothing Then _Dr.Close()
        End Try
    End Function

    Public Function ObtenerUbicacionPorConteo(_itfi As Integer, _numeroconteo As Integer) As List(Of EntidadNegocio.MMS.Ubicacion)
        Dim _Dr As IDataReader = Nothing
        Dim _AccesoDatos As New Dato.Conexion.AccesoDatos

        Try
            _AccesoDatos.AgregarParametro("@ITFI", _itfi, Data.ParameterDirection.Input, 0)
            _AccesoDatos.AgregarParametro("@INUMEROCONTEO", _numeroconteo, Data.ParameterDirection.Input, 0)
            _AccesoDatos.AgregarParametro("@IUSUARIO", DBNull.Value, Data.ParameterDirection.Input, 0)

            _Dr = _AccesoDatos.EjecutarProcedimiento("USP_CONUBICACIONUSUARIOTFI")

            Dim _ListaC As New List(Of EntidadNegocio.MMS.Ubicacion)

            While _Dr.Read = True
                Dim _ubicacion As New EntidadNegocio.MMS.Ubicacion()

                _ubicacion.Id = _Dr.GetInt32(_Dr.GetOrdinal("IUBICACION"))
                _ubicacion.Descripcion = _Dr.GetString(_Dr.GetOrdinal("VDESCRIPCION"))
                _ubicacion.Estatus = _Dr.GetValue(_Dr.GetOrdinal("TESTATUS"))

                _ListaC.Add(_ubicacion)
                _ubicacion = Nothing
            End While

            Return _ListaC

        Catch ex As Exception
            Dim objError As New Excepcion(Me.ToString & ".ObtenerUbicacionPorConteo")
            objError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerUbicacionPorConteo" & ex.Message)
        Finally
            If _Dr IsNot Nothing Then _Dr.Close()
        End Try
    End Function
#End Region

#Region "Mantenimientos"
    Private Function CrearXmlDet(_lstdet As List(Of EntidadNegocio.MMS.ConfiguracionTFIDet)) As XElement
        Try
            Dim _Ubicacion As XElement

            ' The LINQ query is lazy, but the XElement constructor enumerates it at once. A
            ' Nothing list, or an entry whose Ubicacion or Usuario is Nothing, therefore fails
            ' inside this Try rather than later.
            _Ubicacion = New XElement("UBICACION",
                                      From n In _lstdet
                                      Select New XElement("USUARIO",
                                                          New XElement("IUBICACION", n.Ubicacion.Id),
                                                          New XElement("IUSUARIO", n.Usuario.Codigo)))


            Return _Ubicacion

        Catch ex As Exception
            ' Nothing is logged here. The wrapped exception reaches Guardar's Catch, where it is
            ' logged and wrapped again, so the final message begins "ERROR EN: Guardar" followed
            ' by "ERROR EN: CrearXmlDet".
            Throw New ApplicationException("ERROR EN: CrearXmlDet" & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Inserts or updates a header together with its location-user assignments in one procedure
    ''' call. Only EnumEstatus.Edicion.Nuevo takes the insert path; every other edit status goes to
    ''' the update. The method returns True when the procedure completes and throws otherwise, so it
    ''' never returns False.
    ''' </summary>
    Public Function Guardar(_conf As EntidadNegocio.MMS.ConfiguracionTFICab) As Boolean
        Dim _AccesoDatos As New Dato.Conexion.AccesoDatos

        Try
            If _conf.EstatusEdicion = EntidadNegocio.General.EnumEstatus.Edicion.Nuevo Then
                ' The insert omits ITFI, ConteoActual, EstadoConteo and Estatus. Any values set on
                ' those properties of a new header are not sent.
                _AccesoDatos.AgregarParametro("@VREFERENCIA", _conf.Referencia, Data.ParameterDirection.Input, 0)
                _AccesoDatos.AgregarParametro("@VDESCRIPCION", _conf.Descripcion, Data.ParameterDirection.Input, 0)
                _AccesoDatos.AgregarParametro("@DFECHAINICIO", _conf.FechaInicio, Data.ParameterDirection.Input, 0)
                _AccesoDatos.AgregarParametro("@INUMEROCONTEO", _conf.NumeroConteos, Data.ParameterDirection.Input, 0)
                _AccesoDatos.AgregarParametro("@ITIPOVALORACION", _conf.TipoValoracion, Data.ParameterDirection.Input, 0)
                _AccesoDatos.AgregarParametro("@DVALORUNIDTRIB", _conf.ValorUnidadTributaria, Data.ParameterDirection.Input, 0)
                _AccesoDatos.AgregarParametro("@ICANTIDADUND2", _conf.CantidadUnidades2, Data.ParameterDirection.Input, 0)
                _AccesoDatos.AgregarParametro("@ICANTIDADUND3", _conf.CantidadUnidades3, Data.ParameterDirection.Input, 0)
                ' XElement.ToString produces indented XML text, which is passed as an ordinary
                ' string parameter for the procedure to parse.
                _AccesoDatos.AgregarParametro("@UBICACIONUSUARIO", CrearXmlDet(_conf.Detalle).ToString, Data.ParameterDirection.Input, 0)

                ' Whatever the procedure returns is discarded. Any new ITFI is not read back into
                ' _conf, so reload the header (for example by Referencia) if the id is needed.
                _AccesoDatos.EjecutarProcedimiento("USP_INCCONFIGURACIONTFI")
            Else

                ' The update identifies the row by ITFI and sends every editable field, plus the
                ' full assignment list serialised the same way as on insert.
                _AccesoDatos.AgregarParametro("@ITFI", _conf.ITFI, Data.ParameterDirection.Input, 0)
                _AccesoDatos.AgregarParametro("@VREFERENCIA", _conf.Referencia, Data.ParameterDirection.Input, 0)
                _AccesoDatos.AgregarParametro("@VDESCRIPCION", _conf.Descripcion, Data.ParameterDirection.Input, 0)
                _AccesoDatos.AgregarParametro("@DFECHAINICIO", _conf.FechaInicio, Data.ParameterDirection.Input, 0)
                _AccesoDatos.AgregarParametro("@INUMEROCONTEO", _conf.NumeroConteos, Data.ParameterDirection.Input, 0)
                _AccesoDatos.AgregarParametro("@ITIPOVALORACION", _conf.TipoValoracion, Data.ParameterDirection.Input, 0)
                _AccesoDatos.AgregarParametro("@ICONTEOACTUAL", _conf.ConteoActual, Data.ParameterDirection.Input, 0)
                _AccesoDatos.AgregarParametro("@DVALORUNIDTRIB", _conf.ValorUnidadTributaria, Data.ParameterDirection.Input, 0)
                _AccesoDatos.AgregarParametro("@ICANTIDADUND2", _conf.CantidadUnidades2, Data.ParameterDirection.Input, 0)
                _AccesoDatos.AgregarParametro("@ICANTIDADUND3", _conf.CantidadUnidades3, Data.ParameterDirection.Input, 0)
                _AccesoDatos.AgregarParametro("@IESTADOCONTEO", _conf.EstadoConteo, Data.ParameterDirection.Input, 0)
                _AccesoDatos.AgregarParametro("@IESTATUS", _conf.Estatus, Data.ParameterDirection.Input, 0)
                _AccesoDatos.AgregarParametro("@UBICACIONUSUARIO", CrearXmlDet(_conf.Detalle).ToString, Data.ParameterDirection.Input, 0)

                _AccesoDatos.EjecutarProcedimiento("USP_MODCONFIGURACIONTFI")
            End If
            ' This line is reached only after the chosen procedure has run without throwing.
            Return True
        Catch ex As Exception
            Dim objError As New Excepcion(Me.ToString & ".Guardar")
            objError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: Guardar" & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Closes a whole count header by ITFI, recording the user who closed it. Success means only
    ''' that the procedure raised no error.
    ''' </summary>
    Public Function FinalizarTomaFisica(_itfi As Integer, _usuario As Integer) As Boolean
        Dim _AccesoDatos As New Dato.Conexion.AccesoDatos

        Try
            _AccesoDatos.AgregarParametro("@ITFI", _itfi, Data.ParameterDirection.Input, 0)
            _AccesoDatos.AgregarParametro("@IUSUARIO", _usuario, Data.ParameterDirection.Input, 0)

            _AccesoDatos.EjecutarProcedimiento("USP_FINALIZARTFI")

            Return True
        Catch ex As Exception
            Dim objError As New Excepcion(Me.ToString & ".FinalizarTomaFisica")
            objError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: FinalizarTomaFisica" & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Sets the status of one location within a given count for one user. It is distinct from
    ''' ActualizarItemConteoDet, which records individual counted items.
    ''' </summary>
    Public Function ActualizarConteoUbicacion(_itfi As Integer, _numeroconteo As Integer, _ubicacion As Integer, _usuario As Integer, _estatus As Integer) As Boolean
        Dim _AccesoDatos As New Dato.Conexion.AccesoDatos

        Try
            _AccesoDatos.AgregarParametro("@ITFI", _itfi, Data.ParameterDirection.Input, 0)
            _AccesoDatos.AgregarParametro("@INUMEROCONTEO", _numeroconteo, Data.ParameterDirection.Input, 0)
            _AccesoDatos.AgregarParametro("@IUBICACION", _ubicacion, Data.ParameterDirection.Input, 0)
            _AccesoDatos.AgregarParametro("@IUSUARIO", _usuario, Data.ParameterDirection.Input, 0)
            _AccesoDatos.AgregarParametro("@TESTATUS", _estatus, Data.ParameterDirection.Input, 0)

            _AccesoDatos.EjecutarProcedimiento("USP_ACTCONTEOUBICACIONTFI")

            Return True
        Catch ex As Exception
            Dim objError As New Excepcion(Me.ToString & ".ActualizarConteoUbicacion")
            objError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ActualizarConteoUbicacion" & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Records one counted item. The count number comes from _conf.ConteoActual rather than from a
    ''' separate argument, so _conf must hold the header's current count. _conteodet needs
    ''' non-Nothing Ubicacion, Producto and Lote, plus a Producto.Detalle with at least one element;
    ''' otherwise indexing Detalle(0) or reading a member throws and is logged.
    ''' </summary>
    Public Function ActualizarItemConteoDet(_conf As EntidadNegocio.MMS.ConfiguracionTFICab, _conteodet As EntidadNegocio.MMS.Inventario, _usuario As Integer) As Boolean
        Dim _AccesoDatos As New Dato.Conexion.AccesoDatos

        Try

            _AccesoDatos.AgregarParametro("@ITFI", _conf.ITFI, Data.ParameterDirection.Input, 0)
            _AccesoDatos.AgregarParametro("@INUMEROCONTEO", _conf.ConteoActual, Data.ParameterDirection.Input, 0)
            _AccesoDatos.AgregarParametro("@IUBICACION", _conteodet.Ubicacion.Id, Data.ParameterDirection.Input, 0)
            _AccesoDatos.AgregarParametro("@IUSUARIO", _usuario, Data.ParameterDirection.Input, 0)
            _AccesoDatos.AgregarParametro("@IPRODUCTO", _conteodet.Producto.Id, Data.ParameterDirection.Input, 0)
            _AccesoDatos.AgregarParametro("@ILOTE", _conteodet.Lote.Id, Data.ParameterDirection.Input, 0)
            ' Only the first ProductoDet is read for the costs. The detail loaders in this class
            ' build exactly one per item, so an item loaded there and then edited fits this.
            _AccesoDatos.AgregarParametro("@NCOSTONETO", _conteodet.Producto.Detalle(0).CostoNeto, Data.ParameterDirection.Input, 0)
            _AccesoDatos.AgregarParametro("@NCOSTOBRUTO", _conteodet.Producto.Detalle(0).CostoBruto, Data.ParameterDirection.Input, 0)
            _AccesoDatos.AgregarParametro("@NPRECIO", _conteodet.Precio, Data.ParameterDirection.Input, 0)
            _AccesoDatos.AgregarParametro("@ICANTIDAD", _conteodet.Cantidad, Data.ParameterDirection.Input, 0)
            ' IIf returns Object and evaluates both branches, which is harmless here because both
            ' are constants. A True flag is sent as 1 and False as 0.
            _AccesoDatos.AgregarParametro("@BREGULADO", IIf(_conteodet.Producto.Regulado, 1, 0), Data.ParameterDirection.Input, 0)
            ' Troquelado is never filled by the readers in this class, so it is sent as whatever
            ' value the caller set on the product.
            _AccesoDatos.AgregarParametro("@BTROQUELADO", IIf(_conteodet.Producto.Troquelado, 1, 0), Data.ParameterDirection.Input, 0)
            _AccesoDatos.AgregarParametro("@TESTATUS", 1, Data.ParameterDirection.Input, 0) 'Se coloca chequeado todo item contado

            _AccesoDatos.EjecutarProcedimiento("USP_ACTCONTEOUBICACIONTFIDET")

            Return True
        Catch ex As Exception
            Dim objError As New Excepcion(Me.ToString & ".ActualizarItemConteoDet")
            objError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ActualizarItemConteoDet" & ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Opens the given count number of a header. The method returns True once USP_INICIARCONTEOTFI
    ''' completes and throws on any error.
    ''' </summary>
    Public Function IniciarConteo(_itfi As Integer, _numeroconteo As Integer) As Boolean
        Dim _AccesoDatos As New Dato.Conexion.AccesoDatos

        Try

            _AccesoDatos.AgregarParametro("@ITFI", _itfi, Data.ParameterDirection.Input, 0)
            _AccesoDatos.AgregarParametro("@INUMEROCONTEO", _numeroconteo, Data.ParameterDirection.Input, 0)

            _AccesoDatos.EjecutarProcedimiento("USP_INICIARCONTEOTFI")

            Return True
        Catch ex As Exception
            Dim objError As New Excepcion(Me.ToString & ".IniciarConteo")
            objError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: IniciarConteo" & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Closes the given count number of a header through USP_FINALIZARCONTEOTFI. It takes the same
    ''' keys as IniciarConteo and follows the same return-or-throw rule.
    ''' </summary>
    Public Function FinalizarConteo(_itfi As Integer, _numeroconteo As Integer) As Boolean
        Dim _AccesoDatos As New Dato.Conexion.AccesoDatos

        Try

            _AccesoDatos.AgregarParametro("@ITFI", _itfi, Data.ParameterDirection.Input, 0)
            _AccesoDatos.AgregarParametro("@INUMEROCONTEO", _numeroconteo, Data.ParameterDirection.Input, 0)

            _AccesoDatos.EjecutarProcedimiento("USP_FINALIZARCONTEOTFI")

            Return True
        Catch ex As Exception
            Dim objError As New Excepcion(Me.ToString & ".FinalizarConteo")
            objError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: FinalizarConteo" & ex.Message)
        End Try
    End Function


#End Region

End Class
