' Reads and writes supplier data through named stored procedures. Each method builds its own
' AccesoDatos, adds parameters by name, runs one procedure, and then either maps the reader
' columns onto business entities or returns a DataTable. Many lookups come in three forms: one
' supplier id, all rows, or an XElement, where the XElement is sent as a single serialized string.
' Some reads build on others: ObtenerItemFull loads behaviour, discounts and attributes for the
' supplier it finds, and the per-product discount overload merges stored rows into the template
' from the parameterless ObtenerDescuentos. Every method logs a failure through Utilidad.Excepcion
' and rethrows it as ApplicationException, so callers only need to catch that one type.
Imports System.Xml.Linq
Imports EntidadNegocio.MMS
Imports EntidadNegocio.CMS
Imports EntidadNegocio.General
Imports Dato.Conexion
Imports Dato.CMS
Imports Dato.General
Imports EntidadNegocio.RALBETO

''' <summary>
''' Each method creates a fresh AccesoDatos, so parameters added in one call never carry into the
''' next, and methods that call other methods here run separate procedure calls.
''' </summary>
Public Class AdProveedor

    Private _descuentosProveedor As List(Of Atributo)

#Region "Consulta"


    ''' <summary>
    ''' Obtiene las sedes asociadas de un Proveedor
    ''' </summary>
    Public Function ObtenerSedes(ByVal idProveedor As Integer) As List(Of Sucursal)
        Dim Dr As IDataReader = Nothing
        Dim _AccesoDatos As New AccesoDatos
        Try
            ' Only the supplier id carries a value; the other six parameters are still added as
            ' DBNull, so the call sends the same parameter set as the all-suppliers overload below
            ' with one value filled in.
            _AccesoDatos.AgregarParametro("@IPROVEEDOR", idProveedor)
            _AccesoDatos.AgregarParametro("@IENTIDAD", DBNull.Value)
            _AccesoDatos.AgregarParametro("@VDESCRIPCION", DBNull.Value)
            _AccesoDatos.AgregarParametro("@CONEXIONSEDE", DBNull.Value)
            _AccesoDatos.AgregarParametro("@BACTIVO", DBNull.Value)
            _AccesoDatos.AgregarParametro("@TELEFONO", DBNull.Value)
            _AccesoDatos.AgregarParametro("@CORREOELECTRONICO", DBNull.Value)
            Dr = _AccesoDatos.EjecutarProcedimiento("USP_CONPROVEEDORENTIDAD")

            Dim _Lista As New List(Of Sucursal)
            While Dr.Read
                Dim _Sede As New Sucursal

                ' GetInt32 and GetString throw on a NULL column, so every column read here must be
                ' non-NULL in every row. One bad row stops the whole list, and the caller sees it
                ' as the ApplicationException thrown in the Catch block.
                _Sede.Id = Dr.GetInt32(Dr.GetOrdinal("ISEDE"))
                _Sede.Codigo = Dr.GetString(Dr.GetOrdinal("CONEXIONSEDE"))
                _Sede.Descripcion = Dr.GetString(Dr.GetOrdinal("SEDE"))
                _Sede.Direccion = Dr.GetString(Dr.GetOrdinal("VDIRECCION"))
                _Sede.Ciudad = New Localidad()
                _Sede.Ciudad.Id = Dr.GetInt32(Dr.GetOrdinal("ILOCALIDAD"))
                _Sede.Telefono = Dr.GetString(Dr.GetOrdinal("TELEFONO"))
                _Sede.CorreoElectronico = Dr.GetString(Dr.GetOrdinal("CORREOELECTRONICO"))

                ' CBool on the raw value accepts a bit, a number (nonzero becomes True) or a
                ' "True"/"False" string. A NULL BACTIVO makes CBool throw instead of defaulting to
                ' Inactivo.
                If CBool(Dr.GetValue(Dr.GetOrdinal("BACTIVO"))) Then
                    _Sede.Estatus = EnumEstatus.Registro.Activo
                Else
                    _Sede.Estatus = EnumEstatus.Registro.Inactivo
                End If

                _Lista.Add(_Sede)


            End While
            Return _Lista
        Catch ex As Exception
            ' The log entry uses the class's full type name plus the method name. The rethrown
            ' ApplicationException carries only text: the method name followed directly by the
            ' original message.
            Dim _Excepcion As New Utilidad.Excepcion.Excepcion(Me.ToString & ".ObtenerSedes")
            _Excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerSedes" & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Obtiene las sedes asociadas de todos los Proveedores
    ''' </summary>
    Public Function ObtenerSedes() As List(Of InventarioProveedor)
        Dim Dr As IDataReader = Nothing
        Dim _AccesoDatos As New AccesoDatos
        Try
            ' All seven parameters are DBNull, so each row comes back as one supplier paired with
            ' one of its branches and is mapped into an InventarioProveedor pair.
            _AccesoDatos.AgregarParametro("@IPROVEEDOR", DBNull.Value)
            _AccesoDatos.AgregarParametro("@IENTIDAD", DBNull.Value)
            _AccesoDatos.AgregarParametro("@VDESCRIPCION", DBNull.Value)
            _AccesoDatos.AgregarParametro("@CONEXIONSEDE", DBNull.Value)
            _AccesoDatos.AgregarParametro("@BACTIVO", DBNull.Value)
            _AccesoDatos.AgregarParametro("@TELEFONO", DBNull.Value)
            _AccesoDatos.AgregarParametro("@CORREOELECTRONICO", DBNull.Value)
            Dr = _AccesoDatos.EjecutarProcedimiento("USP_CONPROVEEDORENTIDAD")

            Dim _Lista As New List(Of InventarioProveedor)
            While Dr.Read
                Dim _InventarioProveedor As New InventarioProveedor

                _InventarioProveedor.Proveedor = New Proveedor()
                _InventarioProveedor.Proveedor.Id = Dr.GetInt32(Dr.GetOrdinal("IPROVEEDOR"))
                _InventarioProveedor.Proveedor.Descripcion = Dr.GetString(Dr.GetOrdinal("PROVEEDOR"))
                ' ProductoAsociado and its Referencia are created with an empty description, so
                ' code that reads Proveedor.ProductoAsociado.Referencia.Descripcion on these items
                ' gets String.Empty rather than a NullReferenceException.
                _InventarioProveedor.Proveedor.ProductoAsociado = New Producto
                _InventarioProveedor.Proveedor.ProductoAsociado.Referencia = New Referencia
                _InventarioProveedor.Proveedor.ProductoAsociado.Referencia.Descripcion = String.Empty

                _InventarioProveedor.Sede = New Sucursal
                ' Only branch id and name are mapped here; address, phone, mail and status are
                ' left unset, unlike the single-supplier overload.
                _InventarioProveedor.Sede.Id = Dr.GetInt32(Dr.GetOrdinal("ISEDE"))
                _InventarioProveedor.Sede.Descripcion = Dr.GetString(Dr.GetOrdinal("SEDE"))

                _Lista.Add(_InventarioProveedor)


            End While
            Return _Lista
        Catch ex As Exception
            Dim _Excepcion As New Utilidad.Excepcion.Excepcion(Me.ToString & ".ObtenerSedes")
            _Excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerSedes" & ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Obtiene las sedes asociadas de varios Proveedores
    ''' </summary>
    Public Function ObtenerSedes(ByVal idProveedores As XElement) As List(Of Sucursal)
        Dim Dr As IDataReader = Nothing
        Dim _AccesoDatos As New AccesoDatos
        Try
            ' The XElement is serialized with ToString and passed as one string parameter. A
            ' Nothing argument throws at this line and is reported as an ObtenerSedes failure.
            _AccesoDatos.AgregarParametro("@IPROVEEDORES", idProveedores.ToString())
            Dr = _AccesoDatos.EjecutarProcedimiento("USP_CONPROVEEDORENTIDAD_XML")

            Dim _Lista As New List(Of Sucursal)
            While Dr.Read
                Dim _Sede As New Sucursal

                _Sede.Id = Dr.GetInt32(Dr.GetOrdinal("ISEDE"))
                _Sede.Codigo = Dr.GetString(Dr.GetOrdinal("CONEXIONSEDE"))
                _Sede.Descripcion = Dr.GetString(Dr.GetOrdinal("SEDE"))
                _Sede.Direccion = Dr.GetString(Dr.GetOrdinal("VDIRECCION"))
                ' Sede.Referencia carries the owning supplier's id and name. When several
                ' suppliers are requested, this is the only way a caller can tell which supplier
                ' each branch belongs to.
                _Sede.Referencia = New Referencia()
                _Sede.Referencia.Id = Dr.GetInt32(Dr.GetOrdinal("IPROVEEDOR"))
                _Sede.Referencia.Descripcion = Dr.GetString(Dr.GetOrdinal("PROVEEDOR"))

                _Lista.Add(_Sede)
            End While
            Return _Lista
        Catch ex As Exception
            Dim _Excepcion As New Utilidad.Excepcion.Excepcion(Me.ToString & ".ObtenerSedes")
            _Excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerSedes" & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Obtiene las sedes asociadas de varios Proveedores en una tabla
    ''' </summary>
    Public Function ObtenerSedes_table(ByVal idProveedores As XElement) As DataTable
        Dim _AccesoDatos As New AccesoDatos
        Try
            Dim Dr As New DataTable
            _AccesoDatos.AgregarParametro("@IPROVEEDORES", idProveedores.ToString())
            ' Same procedure and parameter as the XML list overload, but the rows are returned
            ' untouched in a DataTable, with no column mapping and no NULL checks.
            Dim dtRespuesta As DataTable = _AccesoDatos.EjecutarProcedimientoInDataTable("USP_CONPROVEEDORENTIDAD_XML")
            ' Giving the table a fixed name lets callers find it by name when it is combined with
            ' the ATRIBUTOS table from ObtenerAtributos_table or written out, instead of relying
            ' on a default name.
            dtRespuesta.TableName = "SEDES"
            Return dtRespuesta
        Catch ex As Exception
            Dim _Excepcion As New Utilidad.Excepcion.Excepcion(Me.ToString & ".ObtenerSedes_table")
            _Excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerSedes_table" & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Obtiene los descuentos de un proveedor y su estatus
    ''' </summary>
    Public Function ObtenerDescuentos() As List(Of DescuentoProveedor)

        Dim _AccesoDatos As New AccesoDatos
        Try
            ' Builds a discount template from attribute definitions, not from any supplier's
            ' stored values. Every entry starts at zero, so a supplier-specific value must be
            ' filled in later by the per-product overload.
            Dim _AdAtributo As New AdAtributo
            Dim _ListaDescuento As New List(Of Atributo)

            ' The literal arguments are passed to AdAtributo.ObtenerAtributos unchanged. The list
            ' it returns is then narrowed twice: first by IdPadre, then by status.
            _ListaDescuento = _AdAtributo.ObtenerAtributos(16, "D_", String.Empty)
            ' Entries with IdPadre 0 are removed, keeping only those that have a parent. For
            ' example, entries with IdPadre 0, 4 and 4 leave the two entries whose IdPadre is 4.
            _ListaDescuento.RemoveAll(Function(f) f.IdPadre = 0)
            Dim _ListadoDeDescuento As New List(Of DescuentoProveedor)

            ' Only active entries become DescuentoProveedor objects, so an inactive definition
            ' never appears in the template and can never be returned by the per-product overload.
            For Each _descuento In _ListaDescuento.FindAll(Function(f) f.Estatus = EnumEstatus.Registro.Activo)
                Dim _NuevoDescuento As New DescuentoProveedor
                _NuevoDescuento.Id = _descuento.Id
                _NuevoDescuento.Descripcion = _descuento.Descripcion
                ' Zero is the placeholder value. The per-product overload overwrites it only when
                ' the supplier has a stored row with the same Id.
                _NuevoDescuento.Valor = 0.0
                _NuevoDescuento.Estatus = _descuento.Estatus
                _ListadoDeDescuento.Add(_NuevoDescuento)
            Next

            Return _ListadoDeDescuento
        Catch ex As Exception
            Dim _Excepcion As New Utilidad.Excepcion.Excepcion(Me.ToString & ".ObtenerDescuentos")
            _Excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerDescuentos" & ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Obtiene los datos del intercambio electronico del proveedor
    ''' </summary>
    Public Function ObtenerIntercambioElectronico(ByVal idProveedor As Integer) As List(Of IntercambioElectronico)
        Dim Dr As IDataReader = Nothing
        Dim _AccesoDatos As New AccesoDatos
        Try
            ' The supplier id is the only parameter. An empty list means the procedure returned no
            ' rows for that supplier.
            _AccesoDatos.AgregarParametro("@IPROVEEDOR", idProveedor)
            Dr = _AccesoDatos.EjecutarProcedimiento("USP_CONPROVEEDORINTERCAMBIO")
            Dim _Lista As New List(Of IntercambioElectronico)
            While Dr.Read
                Dim _intercambio As New IntercambioElectronico

                ' Each row becomes a code, description and value triple, in the order the
                ' procedure returns the rows. All three columns must be non-NULL because GetString
                ' is used.
                _intercambio.Codigo = Dr.GetString(Dr.GetOrdinal("CODIGO"))
                _intercambio.Descripcion = Dr.GetString(Dr.GetOrdinal("VDESCRIPCION"))
                _intercambio.ValordeDatos = Dr.GetString(Dr.GetOrdinal("VALORDATOS"))

                _Lista.Add(_intercambio)
            End While
            Return _Lista
        Catch ex As Exception
            Dim _Excepcion As New Utilidad.Excepcion.Excepcion(Me.ToString & ".ObtenerIntercambioElectronico")
            _Excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerIntercambioElectronico" & ex.Message)

        End Try

    End Function

    ''' <summary>
    ''' Obtiene los descuentos de un proveedor
    ''' </summary>
    Public Function ObtenerDescuentos(ByVal idProveedor As Integer) As List(Of DescuentoProveedor)
        Dim Dr As IDataReader = Nothing
        Dim _AccesoDatos As New AccesoDatos
        Try
            ' Calls the same procedure as the per-product overload but with only @IPROVEEDOR, and
            ' reads different columns (VDCTO, VDESCRIPCION, NVALOR) from its result.
            _AccesoDatos.AgregarParametro("@IPROVEEDOR", idProveedor)
            Dr = _AccesoDatos.EjecutarProcedimiento("USP_CONPROVEEDORDESCUENTO")
            Dim _Lista As New List(Of DescuentoProveedor)
            While Dr.Read
                Dim _descuento As New DescuentoProveedor
                ' This mapping fills CodigoDescuento but not Id, so these objects cannot be
                ' matched by Id against the template. ObtenerItemFull stores this list as it is on
                ' Proveedor.Descuentos.
                _descuento.CodigoDescuento = Dr.GetString(Dr.GetOrdinal("VDCTO"))
                _descuento.Descripcion = Dr.GetString(Dr.GetOrdinal("VDESCRIPCION"))
                _descuento.Valor = Dr.GetDecimal(Dr.GetOrdinal("NVALOR"))
                ' GetBoolean requires BLINEAL and BGLOBAL to arrive as real boolean (bit) values.
                ' The other discount readers instead apply CBool to the raw value, which also
                ' accepts numbers.
                _descuento.EsLineal = Dr.GetBoolean(Dr.GetOrdinal("BLINEAL"))
                _descuento.EsGlobal = Dr.GetBoolean(Dr.GetOrdinal("BGLOBAL"))
                _Lista.Add(_descuento)
            End While
            Return _Lista
        Catch ex As Exception
            Dim _Excepcion As New Utilidad.Excepcion.Excepcion(Me.ToString & ".ObtenerDescuentos")
            _Excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerDescuentos" & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Valida los datos del proveedor y devuelve el mensaje resultante
    ''' </summary>
    Public Function ValidarDatosProveedor(ByVal idProveedor As Integer, ByVal rif As String) As String
        Dim _MensajeProveedor As String = String.Empty
        Dim DrProductos As IDataReader = Nothing

        Dim _AccesoDatos As New AccesoDatos
        Try
            ' The RIF text travels as @VREFERENCIA, the same parameter name the supplier lookups
            ' use when searching by CodigoProveedor.
            _AccesoDatos.AgregarParametro("@IPROVEEDOR", idProveedor)
            _AccesoDatos.AgregarParametro("@VREFERENCIA", rif)

            DrProductos = _AccesoDatos.EjecutarProcedimiento("USP_VALIDARDATOSPROVEEDOR")

            ' Only the first row's MENSAJE is read. When the reader is Nothing or has no rows, the
            ' method returns String.Empty rather than Nothing, so callers can compare against an
            ' empty string.
            If DrProductos IsNot Nothing Then
                If DrProductos.Read Then
                    _MensajeProveedor = DrProductos.GetString(DrProductos.GetOrdinal("MENSAJE"))
                End If
            End If


            Return _MensajeProveedor
        Catch ex As Exception
            Dim _Excepcion As New Utilidad.Excepcion.Excepcion(Me.ToString & "ValidarDatosProveedor")
            _Excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ValidarDatosProveedor" & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Obtiene los descuentos de un Proveedor para un producto puntual
    ''' </summary>
    Public Function ObtenerDescuentos(ByVal idProveedor As Integer, ByVal idproducto As Integer) As List(Of DescuentoProveedor)
        Dim Dr As IDataReader = Nothing

        Dim _AccesoDatos As New AccesoDatos
        Try
            Dim _ListaDescuentosBase As New List(Of DescuentoProveedor)
            ' Starts from the active discount template. The returned list therefore holds every
            ' active template discount, whether or not the supplier has a stored value for it.
            _ListaDescuentosBase = Me.ObtenerDescuentos()
            _AccesoDatos.AgregarParametro("@IPROVEEDOR", idProveedor)
            ' @ITIPO, @VREFERENCIA, @VDESCRIPCION and @BACTIVO are DBNull; only the supplier and
            ' product ids carry values.
            _AccesoDatos.AgregarParametro("@ITIPO", DBNull.Value)
            _AccesoDatos.AgregarParametro("@IPRODUCTO", idproducto)
            _AccesoDatos.AgregarParametro("@VREFERENCIA", DBNull.Value)
            _AccesoDatos.AgregarParametro("@VDESCRIPCION", DBNull.Value)
            _AccesoDatos.AgregarParametro("@BACTIVO", DBNull.Value)
            Dr = _AccesoDatos.EjecutarProcedimiento("USP_CONPROVEEDORDESCUENTO")

            Dim _Lista As New List(Of DescuentoProveedor)
            While Dr.Read
                Dim _descuento As New DescuentoProveedor

                ' Rows here are keyed by IDESCUENTO. The merge below compares this value with the
                ' template's Id, so the two must refer to the same discount definitions.
                _descuento.Id = Dr.GetInt32(Dr.GetOrdinal("IDESCUENTO"))
                _descuento.Descripcion = Dr.GetString(Dr.GetOrdinal("VDESCUENTO"))
                _descuento.Valor = Dr.GetDecimal(Dr.GetOrdinal("NDESCUENTO"))

                ' The If/Else only copies the converted Boolean. A NULL BLINEAL, BGLOBAL or
                ' BACTIVO makes CBool throw, which aborts the whole call.
                If CBool(Dr.GetValue(Dr.GetOrdinal("BLINEAL"))) Then
                    _descuento.EsLineal = True
                Else
                    _descuento.EsLineal = False
                End If
                If CBool(Dr.GetValue(Dr.GetOrdinal("BGLOBAL"))) Then
                    _descuento.EsGlobal = True
                Else
                    _descuento.EsGlobal = False
                End If

                If CBool(Dr.GetValue(Dr.GetOrdinal("BACTIVO"))) Then
                    _descuento.Estatus = EnumEstatus.Registro.Activo
                Else
                    _descuento.Estatus = EnumEstatus.Registro.Inactivo
                End If

                _Lista.Add(_descuento)
            End While

            ' Merges by Id. Suppose the template holds ids 5 and 7, and one stored row has Id 5,
            ' Valor 10, lineal and active. Template entry 5 then takes Valor 10, EsLineal True and
            ' Activo. Entry 7 keeps Valor 0 and is marked Inactivo and ModoEdicion.
            For Each _DescuentoBase In _ListaDescuentosBase
                If _Lista.Exists(Function(f) f.Id = _DescuentoBase.Id) Then
                    ' Find returns the first matching row, so if the procedure returned the same
                    ' discount Id twice, only the first of those rows is copied.
                    Dim _UnDescuento As DescuentoProveedor = _Lista.Find(Function(f) f.Id = _DescuentoBase.Id)
                    _DescuentoBase.Valor = _UnDescuento.Valor
                    _DescuentoBase.EsLineal = _UnDescuento.EsLineal
                    _DescuentoBase.EsGlobal = _UnDescuento.EsGlobal
                    _DescuentoBase.Estatus = _UnDescuento.Estatus
                    _UnDescuento = Nothing
                Else
                    ' Template discounts with no stored row are marked Inactivo and ModoEdicion.
                    ' Stored rows whose Id is not in the template never reach the caller, because
                    ' only the template list is returned.
                    _DescuentoBase.Estatus = EnumEstatus.Registro.Inactivo
                    _DescuentoBase.Edicion = EnumEstatus.Edicion.ModoEdicion
                End If
            Next

            Return _ListaDescuentosBase
        Catch ex As Exception
            Dim _Excepcion As New Utilidad.Excepcion.Excepcion(Me.ToString & ".ObtenerDescuentos")
            _Excepcion.RegistrarExcepcion(ex)

            Throw New ApplicationException("ERROR EN: ObtenerDescuentos" & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns the stored discounts of several suppliers at once without merging them into the
    ''' template. Each item records its supplier in Proveedor, and an empty XML result gives an
    ''' empty list.
    ''' </summary>
    Public Function ObtenerDescuentos(ByVal idProveedores As XElement) As List(Of DescuentoProveedor)
        Dim Dr As IDataReader = Nothing
        Dim _AccesoDatos As New AccesoDatos

        Try

            _AccesoDatos.AgregarParametro("@IPROVEEDORES", idProveedores.ToString)
            Dr = _AccesoDatos.EjecutarProcedimiento("USP_CONPROVEEDORDESCUENTO_XML")

            Dim _Lista As New List(Of DescuentoProveedor)
            ' The instance created before the loop is replaced on the first Read, so every list
            ' item is a distinct object and no two entries share fields.
            Dim _descuento As New DescuentoProveedor
            While Dr.Read
                _descuento = New DescuentoProveedor
                _descuento.Id = Dr.GetInt32(Dr.GetOrdinal("IDESCUENTO"))
                _descuento.Descripcion = Dr.GetString(Dr.GetOrdinal("VDESCUENTO"))
                _descuento.Valor = Dr.GetDecimal(Dr.GetOrdinal("NDESCUENTO"))

                If CBool(Dr.GetValue(Dr.GetOrdinal("BLINEAL"))) Then
                    _descuento.EsLineal = True
                Else
                    _descuento.EsLineal = False
                End If
                If CBool(Dr.GetValue(Dr.GetOrdinal("BGLOBAL"))) Then
                    _descuento.EsGlobal = True
                Else
                    _descuento.EsGlobal = False
                End If

                If CBool(Dr.GetValue(Dr.GetOrdinal("BACTIVO"))) Then
                    _descuento.Estatus = EnumEstatus.Registro.Activo
                Else
                    _descuento.Estatus = EnumEstatus.Registro.Inactivo
                End If

                ' A Proveedor is built per row holding only id and name, which lets callers group
                ' the combined discount list by supplier.
                _descuento.Proveedor = New Proveedor()
                _descuento.Proveedor.Id = Dr.GetInt32(Dr.GetOrdinal("IPROVEEDOR"))
                _descuento.Proveedor.Descripcion = Dr.GetString(Dr.GetOrdinal("PROVEEDOR"))
                _Lista.Add(_descuento)
            End While

            Return _Lista
        Catch ex As Exception
            Dim _Excepcion As New Utilidad.Excepcion.Excepcion(Me.ToString & ".ObtenerDescuentos")
            _Excepcion.RegistrarExcepcion(ex)

            Throw New ApplicationException("ERROR EN: ObtenerDescuentos" & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Obtiene los datos del Proveedor Basico
    ''' </summary>
    Public Function ObtenerItemLight(ByVal texto As String, ByVal _buscarPor As EnumBuscarPor.Proveedor) As Proveedor
        Dim Dr As IDataReader = Nothing

        Dim _AccesoDatos As New AccesoDatos
        Try
            ' Exactly one of @IPROVEEDOR, @VREFERENCIA and @VDESCRIPCION receives the search text,
            ' chosen by _buscarPor; the other two are DBNull. For example, Nombre with texto "abc"
            ' sends DBNull, DBNull and "abc". An empty texto sends DBNull for all three.
            If _buscarPor = EnumBuscarPor.Proveedor.Codigo Then
                ' IIf evaluates both branches and returns Object. For a Codigo search the text is
                ' passed to @IPROVEEDOR as a string, with no conversion to a number at this point.
                _AccesoDatos.AgregarParametro("@IPROVEEDOR", IIf(texto = String.Empty, DBNull.Value, texto))
            Else
                _AccesoDatos.AgregarParametro("@IPROVEEDOR", DBNull.Value)
            End If

            If _buscarPor = EnumBuscarPor.Proveedor.CodigoProveedor Then
                _AccesoDatos.AgregarParametro("@VREFERENCIA", IIf(texto = String.Empty, DBNull.Value, texto))
            Else
                _AccesoDatos.AgregarParametro("@VREFERENCIA", DBNull.Value)
            End If
            If _buscarPor = EnumBuscarPor.Proveedor.Nombre Then
                _AccesoDatos.AgregarParametro("@VDESCRIPCION", IIf(texto = String.Empty, DBNull.Value, texto))
            Else
                _AccesoDatos.AgregarParametro("@VDESCRIPCION", DBNull.Value)
            End If
            ' This overload also sends @VESTADO, @VMUNICIPIO and @VCIUDAD, and fixes @BACTIVO to
            ' 1. ObtenerItemFull sends fewer parameters and DBNull for @BACTIVO, so the two
            ' lookups do not send the same filter.
            _AccesoDatos.AgregarParametro("@VESTADO", DBNull.Value)
            _AccesoDatos.AgregarParametro("@VMUNICIPIO", DBNull.Value)
            _AccesoDatos.AgregarParametro("@VCIUDAD", DBNull.Value)
            _AccesoDatos.AgregarParametro("@VDIRECCION", DBNull.Value)
            _AccesoDatos.AgregarParametro("@BACTIVO", 1)
            Dr = _AccesoDatos.EjecutarProcedimiento("USP_CONPROVEEDOR")

            ' A new Proveedor is returned even when no row matches. Callers must inspect its
            ' fields rather than test the result for Nothing.
            Dim _Proveedor As New Proveedor

            ' If the procedure returns several rows, only the first is mapped and the rest are
            ' ignored.
            If Dr.Read Then
                Dim _daLocalidad As Dato.CMS.AdLocalidad = New Dato.CMS.AdLocalidad()

                _Proveedor.Id = Dr.GetInt32(Dr.GetOrdinal("IPROVEEDOR"))
                _Proveedor.Rif = Dr.GetString(Dr.GetOrdinal("VREFERENCIA"))
                _Proveedor.Descripcion = Dr.GetString(Dr.GetOrdinal("VDESCRIPCION"))
                _Proveedor.Saldo = Dr.GetDecimal(Dr.GetOrdinal("NSALDO"))
                _Proveedor.Direccion = Dr.GetString(Dr.GetOrdinal("VDIRECCION"))
                _Proveedor.Telefono = Dr.GetString(Dr.GetOrdinal("VTELEFONO"))
                _Proveedor.CorreoElectronico = Dr.GetString(Dr.GetOrdinal("VCORREO"))
                _Proveedor.Login = Dr.GetString(Dr.GetOrdinal("VLOGIN"))
                _Proveedor.Password = Dr.GetString(Dr.GetOrdinal("VPASSWORD"))
                _Proveedor.Url = Dr.GetString(Dr.GetOrdinal("VURL"))
                ' Behaviour is loaded by a second procedure call while this reader is still open,
                ' using the id just read from the row.
                _Proveedor.Comportamiento = Me.ObtenerComportamiento(_Proveedor.Id)
                If CBool(Dr.GetValue(Dr.GetOrdinal("BACTIVO"))) Then
                    _Proveedor.Estatus = EnumEstatus.Registro.Activo
                Else
                    _Proveedor.Estatus = EnumEstatus.Registro.Inactivo
                End If
            End If

            Return _Proveedor
        Catch ex As Exception
            Dim _Excepcion As New Utilidad.Excepcion.Excepcion(Me.ToString & ".ObtenerItemLight")
            _Excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerItemLight" & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Obtiene los datos basicos de los Proveedores
    ''' </summary>
    Public Function ObtenerItemsLight(ByVal texto As String, ByVal _buscarPor As EnumBuscarPor.Proveedor) As List(Of Proveedor)
        Dim Dr As IDataReader = Nothing

        Dim _AccesoDatos As New AccesoDatos
        Try
            ' The search text is routed exactly as in ObtenerItemLight, one of three parameters
            ' chosen by _buscarPor, but every returned row is mapped instead of only the first.
            If _buscarPor = EnumBuscarPor.Proveedor.Codigo Then
                _AccesoDatos.AgregarParametro("@IPROVEEDOR", IIf(texto = String.Empty, DBNull.Value, texto))
            Else
                _AccesoDatos.AgregarParametro("@IPROVEEDOR", DBNull.Value)
            End If

            If _buscarPor = EnumBuscarPor.Proveedor.CodigoProveedor Then
                _AccesoDatos.AgregarParametro("@VREFERENCIA", IIf(texto = String.Empty, DBNull.Value, texto))
            Else
                _AccesoDatos.AgregarParametro("@VREFERENCIA", DBNull.Value)
            End If
            If _buscarPor = EnumBuscarPor.Proveedor.Nombre Then
                _AccesoDatos.AgregarParametro("@VDESCRIPCION", IIf(texto = String.Empty, DBNull.Value, texto))
            Else
                _AccesoDatos.AgregarParametro("@VDESCRIPCION", DBNull.Value)
            End If
            _AccesoDatos.AgregarParametro("@VCIUDAD", DBNull.Value)
            _AccesoDatos.AgregarParametro("@VDIRECCION", DBNull.Value)
            ' @BACTIVO is DBNull here rather than 1. Each row yields only id, RIF, name, balance,
            ' address and status, with no extra procedure calls per supplier.
            _AccesoDatos.AgregarParametro("@BACTIVO", DBNull.Value)
            Dr = _AccesoDatos.EjecutarProcedimiento("USP_CONPROVEEDOR")

            Dim _Lista As New List(Of Proveedor)
            While Dr.Read
                Dim _Proveedor As New Proveedor
                Dim _daLocalidad As Dato.CMS.AdLocalidad = New Dato.CMS.AdLocalidad()

                _Proveedor.Id = Dr.GetInt32(Dr.GetOrdinal("IPROVEEDOR"))
                _Proveedor.Rif = Dr.GetString(Dr.GetOrdinal("VREFERENCIA"))
                _Proveedor.Descripcion = Dr.GetString(Dr.GetOrdinal("VDESCRIPCION"))
                _Proveedor.Saldo = Dr.GetDecimal(Dr.GetOrdinal("NSALDO"))
                _Proveedor.Direccion = Dr.GetString(Dr.GetOrdinal("VDIRECCION"))
                If CBool(Dr.GetValue(Dr.GetOrdinal("BACTIVO"))) Then
                    _Proveedor.Estatus = EnumEstatus.Registro.Activo
                Else
                    _Proveedor.Estatus = EnumEstatus.Registro.Inactivo
                End If
                _Lista.Add(_Proveedor)
            End While
            Return _Lista
        Catch ex As Exception
            Dim _Excepcion As New Utilidad.Excepcion.Excepcion(Me.ToString & ".ObtenerItemsLight")
            _Excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerItemsLight" & ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Obtiene el comportamiento del proveedor
    ''' </summary>
    Public Function ObtenerComportamiento(ByVal idProveedor As Integer) As List(Of Comportamiento)
        Dim Dr As IDataReader = Nothing

        Dim _AccesoDatos As New AccesoDatos
        Try

            ' An id of 0 is sent as DBNull instead of 0. The callers here pass the id they just
            ' read from their own row.
            _AccesoDatos.AgregarParametro("@IPROVEEDOR", IIf(idProveedor = 0, DBNull.Value, idProveedor))
            Dr = _AccesoDatos.EjecutarProcedimiento("USP_CONPROVEEDORCOMPORTAMIENTO")

            Dim _Lista As New List(Of Comportamiento)
            While Dr.Read
                Dim _Proveedor As New Comportamiento
                ' The entry's Id comes from IPOSICION, and the list keeps the procedure's row
                ' order.
                _Proveedor.Id = Dr.GetInt32(Dr.GetOrdinal("IPOSICION"))
                _Proveedor.Descripcion = Dr.GetString(Dr.GetOrdinal("VDESCRIPCION"))
                ' VALOR is converted with CBool, so a bit, a nonzero number or "True" gives True.
                ' A NULL value throws.
                If CBool(Dr.GetValue(Dr.GetOrdinal("VALOR"))) Then
                    _Proveedor.Valor = True
                Else
                    _Proveedor.Valor = False
                End If
                _Lista.Add(_Proveedor)
            End While
            Return _Lista

        Catch ex As Exception
            Dim _Excepcion As New Utilidad.Excepcion.Excepcion(Me.ToString & ".ObtenerComportamiento")
            _Excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerComportamiento" & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Obtiene los datos completos del Proveedor
    ''' </summary>
    Public Function ObtenerItemFull(ByVal texto As String, ByVal _buscarPor As EnumBuscarPor.Proveedor) As Proveedor
        Dim Dr As IDataReader = Nothing

        Dim _AccesoDatos As New AccesoDatos
        Try
            ' Same three-way routing of the search text as the light lookups; only the first
            ' returned row is mapped below.
            If _buscarPor = EnumBuscarPor.Proveedor.Codigo Then
                _AccesoDatos.AgregarParametro("@IPROVEEDOR", IIf(texto = String.Empty, DBNull.Value, texto))
            Else
                _AccesoDatos.AgregarParametro("@IPROVEEDOR", DBNull.Value)
            End If

            If _buscarPor = EnumBuscarPor.Proveedor.CodigoProveedor Then
                _AccesoDatos.AgregarParametro("@VREFERENCIA", IIf(texto = String.Empty, DBNull.Value, texto))
            Else
                _AccesoDatos.AgregarParametro("@VREFERENCIA", DBNull.Value)
            End If
            If _buscarPor = EnumBuscarPor.Proveedor.Nombre Then
                _AccesoDatos.AgregarParametro("@VDESCRIPCION", IIf(texto = String.Empty, DBNull.Value, texto))
            Else
                _AccesoDatos.AgregarParametro("@VDESCRIPCION", DBNull.Value)
            End If
            ' Only @VDIRECCION and @BACTIVO are added beyond the three search parameters, and
            ' @BACTIVO is DBNull.
            _AccesoDatos.AgregarParametro("@VDIRECCION", DBNull.Value)
            _AccesoDatos.AgregarParametro("@BACTIVO", DBNull.Value)
            Dr = _AccesoDatos.EjecutarProcedimiento("USP_CONPROVEEDOR")

            Dim _Proveedor As New Proveedor

            If Dr.Read Then
                Dim _daLocalidad As Dato.CMS.AdLocalidad = New Dato.CMS.AdLocalidad()

                _Proveedor.Id = Dr.GetInt32(Dr.GetOrdinal("IPROVEEDOR"))
                _Proveedor.Rif = Dr.GetString(Dr.GetOrdinal("VREFERENCIA"))
                _Proveedor.Descripcion = Dr.GetString(Dr.GetOrdinal("VDESCRIPCION"))
                _Proveedor.Saldo = Dr.GetDecimal(Dr.GetOrdinal("NSALDO"))
                _Proveedor.Direccion = Dr.GetString(Dr.GetOrdinal("VDIRECCION"))
                _Proveedor.Telefono = Dr.GetString(Dr.GetOrdinal("VTELEFONO"))
                _Proveedor.CorreoElectronico = Dr.GetString(Dr.GetOrdinal("VCORREO"))
                _Proveedor.Login = Dr.GetString(Dr.GetOrdinal("VLOGIN"))
                _Proveedor.Password = Dr.GetString(Dr.GetOrdinal("VPASSWORD"))
                _Proveedor.Url = Dr.GetString(Dr.GetOrdinal("VURL"))
                ' NDCTORETENCION goes to Rent and NDCTORETENCIONISLR goes to RetISLR. Guardar
                ' writes these two properties back under the same parameter names, so a read
                ' followed by a save keeps both values.
                _Proveedor.Rent = Dr.GetDecimal(Dr.GetOrdinal("NDCTORETENCION"))
                _Proveedor.Comportamiento = Me.ObtenerComportamiento(_Proveedor.Id)
                ' Three extra procedure calls follow for the found supplier: behaviour, stored
                ' discounts (the single-id overload, which fills CodigoDescuento rather than Id)
                ' and attributes. A failure in any of them aborts this lookup.
                _Proveedor.Descuentos = Me.ObtenerDescuentos(_Proveedor.Id)
                _Proveedor.Atributos = Me.ObtenerAtributos(_Proveedor.Id)
                If CBool(Dr.GetValue(Dr.GetOrdinal("BACTIVO"))) Then
                    _Proveedor.Estatus = EnumEstatus.Registro.Activo
                Else
                    _Proveedor.Estatus = EnumEstatus.Registro.Inactivo
                End If
                _Proveedor.RetISLR = Dr.GetDecimal(Dr.GetOrdinal("NDCTORETENCIONISLR"))
                ' Retencion is replaced by a new object holding only the IVA and ISLR type ids;
                ' its other fields keep whatever values a new Retencion holds.
                _Proveedor.Retencion = New EntidadNegocio.General.Retencion
                _Proveedor.Retencion.IdIVA = Dr.GetInt32(Dr.GetOrdinal("IRETENCIONIVA"))
                _Proveedor.Retencion.IdISLR = Dr.GetInt32(Dr.GetOrdinal("IRETENCIONISLR"))
                ' TipoProveedor is not created here, so this line relies on the Proveedor instance
                ' already holding one. If it does not, the NullReferenceException is rethrown as
                ' an ObtenerItemFull error.
                _Proveedor.TipoProveedor.ITipoProveedor = Dr.GetInt32(Dr.GetOrdinal("ITIPOPROVEEDOR"))
                _Proveedor.descripcionCiudad = Dr.GetString(Dr.GetOrdinal("VCIUDAD"))
            End If

            Return _Proveedor
        Catch ex As Exception
            Dim _Excepcion As New Utilidad.Excepcion.Excepcion(Me.ToString & ".ObtenerItemFull")
            _Excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerItemFull" & ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Función que obtiene la lista de Atributos básicos (nombre y id del atributo)
    ''' </summary>
    Public Function ObtenerAtributos() As List(Of Atributo)

        Try
            Dim _Lista As New List(Of Atributo)
            Dim _adatributo As New AdAtributo


            ' Returns the list from AdAtributo.ObtenerAtributos for the literal arguments as it
            ' is. Unlike ObtenerDescuentos, no IdPadre or status filtering is applied.
            Return _adatributo.ObtenerAtributos(13, String.Empty, String.Empty)
        Catch ex As Exception
            Dim _Excepcion As New Utilidad.Excepcion.Excepcion(Me.ToString & ".ObtenerAtributos")
            _Excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerAtributos" & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Función que obtiene la lista de Atributos del Proveedor.
    ''' </summary>
    Public Function ObtenerAtributos(ByVal idProveedor As Integer) As List(Of Atributo)
        Dim Dr As IDataReader = Nothing
        Dim _AccesoDatos As New AccesoDatos
        Try
            Dim _Lista As New List(Of Atributo)

            ' Zero is sent as DBNull, the same convention ObtenerComportamiento uses; the other
            ' four parameters are always DBNull.
            _AccesoDatos.AgregarParametro("@IPROVEEDOR", IIf(idProveedor = 0, DBNull.Value, idProveedor))
            _AccesoDatos.AgregarParametro("@ITIPO", DBNull.Value)
            _AccesoDatos.AgregarParametro("@VREFERENCIA", DBNull.Value)
            _AccesoDatos.AgregarParametro("@VDESCRIPCION", DBNull.Value)
            _AccesoDatos.AgregarParametro("@VVALOR", DBNull.Value)
            Dr = _AccesoDatos.EjecutarProcedimiento("USP_CONPROVEEDORATRIBUTO")

            While Dr.Read
                Dim _Atributo As New Atributo
                _Atributo.Referencia = New Referencia
                ' Referencia holds the supplier id and name from the row, so attributes stay
                ' linked to their supplier even when the list is passed on by itself.
                _Atributo.Referencia.Id = Dr.GetInt32(Dr.GetOrdinal("IPROVEEDOR"))
                _Atributo.Referencia.Descripcion = Dr.GetString(Dr.GetOrdinal("PROVEEDOR"))
                _Atributo.Id = Dr.GetInt32(Dr.GetOrdinal("IATRIBUTO"))
                _Atributo.Atributo = Dr.GetString(Dr.GetOrdinal("VREFERENCIA"))
                _Atributo.Descripcion = Dr.GetString(Dr.GetOrdinal("VATRIBUTO"))
                ' Maps the one-letter VTIPODATO code to EnumTipos.TipoDato. A code outside I, V,
                ' B, N, T, E, O, W and Q matches no Case and leaves TipoDato at the value a new
                ' Atributo already holds.
                Select Case Dr.GetString(Dr.GetOrdinal("VTIPODATO"))
                    Case "I"
                        _Atributo.TipoDato = EnumTipos.TipoDato.Integer
                    Case "V"
                        _Atributo.TipoDato = EnumTipos.TipoDato.Char
                    Case "B"
                        _Atributo.TipoDato = EnumTipos.TipoDato.Boolean
                    Case "N"
                        _Atributo.TipoDato = EnumTipos.TipoDato.Numeric
                    Case "T"
                        _Atributo.TipoDato = EnumTipos.TipoDato.Date
                    Case "E"
                        _Atributo.TipoDato = EnumTipos.TipoDato.EmailField
                    Case "O"
                        _Atributo.TipoDato = EnumTipos.TipoDato.Forkey
                    Case "W"
                        _Atributo.TipoDato = EnumTipos.TipoDato.URL
                    Case "Q"
                        _Atributo.TipoDato = EnumTipos.TipoDato.Unique
                End Select

                ' VVALOR is read with GetString, so every returned row must carry a non-NULL
                ' value.
                _Atributo.Valor = Dr.GetString(Dr.GetOrdinal("VVALOR"))
                ' ASOCIADO feeds Asociado, which GuardarAtributoProveedor later checks to choose
                ' between inserting and updating the attribute.
                _Atributo.Asociado = CBool(Dr.GetValue(Dr.GetOrdinal("ASOCIADO")))
                ' Status is set to Activo for every row; no status column is read.
                _Atributo.Estatus = EnumEstatus.Registro.Activo

                _Lista.Add(_Atributo)
            End While

            Return _Lista
        Catch ex As Exception
            Dim _Excepcion As New Utilidad.Excepcion.Excepcion(Me.ToString & ".ObtenerAtributos")
            _Excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerAtributos" & ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Función que obtiene la lista de Atributos de los Proveedores
    ''' </summary>
    Public Function ObtenerAtributos(ByVal idProveedores As XElement) As List(Of Atributo)
        Dim Dr As IDataReader = Nothing
        Dim _AccesoDatos As New AccesoDatos
        Try
            Dim _Lista As New List(Of Atributo)

            ' Uses the same mapping as the single-id overload. Referencia is what separates the
            ' suppliers when several ids are sent in the XML.
            _AccesoDatos.AgregarParametro("@IPROVEEDORES", idProveedores.ToString())
            Dr = _AccesoDatos.EjecutarProcedimiento("USP_CONPROVEEDORATRIBUTO_XML")
            While Dr.Read
                Dim _Atributo As New Atributo

                _Atributo.Referencia = New Referencia
                _Atributo.Referencia.Id = Dr.GetInt32(Dr.GetOrdinal("IPROVEEDOR"))
                _Atributo.Referencia.Descripcion = Dr.GetString(Dr.GetOrdinal("PROVEEDOR"))
                _Atributo.Id = Dr.GetInt32(Dr.GetOrdinal("IATRIBUTO"))
                _Atributo.Atributo = Dr.GetString(Dr.GetOrdinal("VREFERENCIA"))
                _Atributo.Descripcion = Dr.GetString(Dr.GetOrdinal("VATRIBUTO"))
                ' This is the same code table as the single-id overload; both Select Case blocks
                ' have to be changed together when a data type code is added.
                Select Case Dr.GetString(Dr.GetOrdinal("VTIPODATO"))
                    Case "I"
                        _Atributo.TipoDato = EnumTipos.TipoDato.Integer
                    Case "V"
                        _Atributo.TipoDato = EnumTipos.TipoDato.Char
                    Case "B"
                        _Atributo.TipoDato = EnumTipos.TipoDato.Boolean
                    Case "N"
                        _Atributo.TipoDato = EnumTipos.TipoDato.Numeric
                    Case "T"
                        _Atributo.TipoDato = EnumTipos.TipoDato.Date
                    Case "E"
                        _Atributo.TipoDato = EnumTipos.TipoDato.EmailField
                    Case "O"
                        _Atributo.TipoDato = EnumTipos.TipoDato.Forkey
                    Case "W"
                        _Atributo.TipoDato = EnumTipos.TipoDato.URL
                    Case "Q"
                        _Atributo.TipoDato = EnumTipos.TipoDato.Unique
                End Select

                _Atributo.Valor = Dr.GetString(Dr.GetOrdinal("VVALOR"))
                _Atributo.Asociado = CBool(Dr.GetValue(Dr.GetOrdinal("ASOCIADO")))
                _Atributo.Estatus = EnumEstatus.Registro.Activo

                _Lista.Add(_Atributo)

            End While

            Return _Lista
        Catch ex As Exception
            Dim _Excepcion As New Utilidad.Excepcion.Excepcion(Me.ToString & ".ObtenerAtributos")
            _Excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerAtributos" & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Función que obtiene la lista de Atributos de los Proveedores en una tabla
    ''' </summary>
    Public Function ObtenerAtributos_table(ByVal idProveedores As XElement) As DataTable
        Dim _AccesoDatos As New AccesoDatos
        Try
            Dim Dr As New DataTable
            _AccesoDatos.AgregarParametro("@IPROVEEDORES", idProveedores.ToString())
            ' Same procedure as the XML list overload, returned untouched, so column names and
            ' NULLs reach the caller just as the procedure delivers them.
            Dim dtRespuesta As DataTable = _AccesoDatos.EjecutarProcedimientoInDataTable("USP_CONPROVEEDORATRIBUTO_XML")
            ' The distinct name lets this table be told apart from the SEDES table returned by
            ' ObtenerSedes_table.
            dtRespuesta.TableName = "ATRIBUTOS"
            Return dtRespuesta
        Catch ex As Exception
            Dim _Excepcion As New Utilidad.Excepcion.Excepcion(Me.ToString & ".ObtenerAtributos_table")
            _Excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerAtributos_table" & ex.Message)
        End Try
    End Function

#End Region

#Region "Manipulacion"

    ''' <summary>
    ''' Incluye un descuento al proveedor
    ''' </summary>
    Private Sub IncluirDescuentoProveedor(ByVal idProveedor As Integer, ByVal _descuento As DescuentoProveedor)
        Dim _AccesoDatos As New AccesoDatos

        Try

            ' @ITIPO receives the discount's Id, the same key the template and the per-product
            ' read use to identify a discount.
            _AccesoDatos.AgregarParametro("@IPROVEEDOR", idProveedor)
            _AccesoDatos.AgregarParametro("@ITIPO", _descuento.Id)
            _AccesoDatos.AgregarParametro("@NVALOR", _descuento.Valor)
            _AccesoDatos.AgregarParametro("@BLINEAL", _descuento.EsLineal)
            _AccesoDatos.AgregarParametro("@BGLOBAL", _descuento.EsGlobal)
            ' The active flag comes from the Activo property, whereas ModificarDescuentoProveedor
            ' derives 1 or 0 from Estatus. Callers must keep whichever property each method reads
            ' up to date.
            _AccesoDatos.AgregarParametro("@BACTIVO", _descuento.Activo)
            ' Success is signalled only by the absence of an exception; the Sub returns nothing.
            _AccesoDatos.EjecutarProcedimiento("USP_INCPROVEEDORDESCUENTO")

        Catch ex As Exception
            Dim _Excepcion As New Utilidad.Excepcion.Excepcion(Me.ToString & ".IncluirDescuentoProveedor")
            _Excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: IncluirDescuentoProveedor" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Modifica el valor y el estatus de un descuento segun el proveedor
    ''' </summary>
    Private Sub ModificarDescuentoProveedor(ByVal idProveedor As Integer, ByVal _descuento As DescuentoProveedor)
        Dim _AccesoDatos As New AccesoDatos

        Try

            _AccesoDatos.AgregarParametro("@IPROVEEDOR", idProveedor)
            ' The supplier id plus the discount Id in @ITIPO identify the stored row whose value
            ' and flags are overwritten.
            _AccesoDatos.AgregarParametro("@ITIPO", _descuento.Id)
            _AccesoDatos.AgregarParametro("@NVALOR", _descuento.Valor)
            _AccesoDatos.AgregarParametro("@BLINEAL", _descuento.EsLineal)
            _AccesoDatos.AgregarParametro("@BGLOBAL", _descuento.EsGlobal)
            ' Activo sends 1; any other status, including Inactivo, sends 0.
            If _descuento.Estatus = EnumEstatus.Registro.Activo Then
                _AccesoDatos.AgregarParametro("@BACTIVO", 1)
            Else
                _AccesoDatos.AgregarParametro("@BACTIVO", 0)
            End If
            _AccesoDatos.EjecutarProcedimiento("USP_MODPROVEEDORDESCUENTO")

        Catch ex As Exception
            Dim _Excepcion As New Utilidad.Excepcion.Excepcion(Me.ToString & ".ModificarDescuentoProveedor")
            _Excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ModificarDescuentoProveedor" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Incluye una sede a un proveedor.
    ''' </summary>
    Private Function IncluirSedeProveedor(ByVal idProveedor As Integer, _
                                          ByVal _sede As EntidadNegocio.CMS.Sucursal) As Boolean
        Dim _AccesoDatos As New AccesoDatos

        Try
            ' The branch's Codigo travels as @VREFERENCIA. No branch id is sent, whereas
            ' ModificarSedeProveedor identifies the row with @IENTIDAD.
            _AccesoDatos.AgregarParametro("@IPROVEEDOR", idProveedor)
            _AccesoDatos.AgregarParametro("@VREFERENCIA", _sede.Codigo)
            _AccesoDatos.AgregarParametro("@VDESCRIPCION", _sede.Descripcion)
            ' _sede.Ciudad must be set. A Nothing Ciudad raises an exception here, which is
            ' rethrown as an IncluirSedeProveedor error.
            _AccesoDatos.AgregarParametro("@ILOCALIDAD", _sede.Ciudad.Id)
            _AccesoDatos.AgregarParametro("@VDIRECCION", _sede.Direccion)
            _AccesoDatos.AgregarParametro("@TELEFONO", _sede.Telefono)
            _AccesoDatos.AgregarParametro("@CORREOELECTRONICO", _sede.CorreoElectronico)
            _AccesoDatos.EjecutarProcedimiento("USP_INCPROVEEDORENTIDAD")
            ' True is the only value ever returned; any failure surfaces as ApplicationException,
            ' never as False.
            Return True
        Catch ex As Exception
            Dim _Excepcion As New Utilidad.Excepcion.Excepcion(Me.ToString & ".IncluirSedeProveedor")
            _Excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: IncluirSedeProveedor" & ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Modifica una sede a un proveedor.
    ''' </summary>
    Private Function ModificarSedeProveedor(ByVal idProveedor As Integer,
                                            ByVal _sede As EntidadNegocio.CMS.Sucursal) As Boolean
        Dim _AccesoDatos As New AccesoDatos

        Try
            _AccesoDatos.AgregarParametro("@IPROVEEDOR", idProveedor)
            ' The branch Id picks the row to change; the remaining fields overwrite the stored
            ' ones.
            _AccesoDatos.AgregarParametro("@IENTIDAD", _sede.Id)
            _AccesoDatos.AgregarParametro("@VREFERENCIA", _sede.Codigo)
            _AccesoDatos.AgregarParametro("@VDESCRIPCION", _sede.Descripcion)
            _AccesoDatos.AgregarParametro("@ILOCALIDAD", _sede.Ciudad.Id)
            _AccesoDatos.AgregarParametro("@VDIRECCION", _sede.Direccion)
            _AccesoDatos.AgregarParametro("@TELEFONO", _sede.Telefono)
            _AccesoDatos.AgregarParametro("@CORREOELECTRONICO", _sede.CorreoElectronico)
            ' Activo maps to 1 and any other status to 0. ObtenerSedes reads the same flag back
            ' through BACTIVO.
            If _sede.Estatus = EnumEstatus.Registro.Activo Then
                _AccesoDatos.AgregarParametro("@BACTIVO", 1)
            Else
                _AccesoDatos.AgregarParametro("@BACTIVO", 0)
            End If
            _AccesoDatos.EjecutarProcedimiento("USP_MODPROVEEDORENTIDAD")
            ' As with IncluirSedeProveedor, False is never returned; failures are thrown.
            Return True
        Catch ex As Exception
            Dim _Excepcion As New Utilidad.Excepcion.Excepcion(Me.ToString & ".ModificarSedeProveedor")
            _Excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ModificarSedeProveedor" & ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Guarda el valor de un atributo en el proveedor
    ''' </summary>
    Public Sub GuardarAtributoProveedor(ByVal idProveedor As Integer, ByVal _atributo As Atributo)
        Dim _AccesoDatos As New AccesoDatos

        Try
            ' Chooses insert or update. An attribute in ModoEdicion, or one not yet associated
            ' (Asociado False, as read from ASOCIADO), is inserted. An associated attribute in any
            ' other edit mode is updated. VB's Or evaluates both sides. Example: Asociado True and
            ' Edicion not ModoEdicion leads to the update branch.
            If _atributo.Edicion = EnumEstatus.Edicion.ModoEdicion Or Not _atributo.Asociado Then
                _AccesoDatos.AgregarParametro("@IPROVEEDOR", idProveedor)
                _AccesoDatos.AgregarParametro("@ITIPO", _atributo.Id)
                _AccesoDatos.AgregarParametro("@VVALOR", _atributo.Valor)
                _AccesoDatos.EjecutarProcedimiento("USP_INCPROVEEDORATRIBUTO")
            Else
                _AccesoDatos.AgregarParametro("@IPROVEEDOR", idProveedor)
                _AccesoDatos.AgregarParametro("@ITIPO", _atributo.Id)
                _AccesoDatos.AgregarParametro("@VVALOR", _atributo.Valor)
                ' The update always sends @BACTIVO 1, so saving an attribute reactivates it; the
                ' insert call sends no active flag at all.
                _AccesoDatos.AgregarParametro("@BACTIVO", 1)
                _AccesoDatos.EjecutarProcedimiento("USP_MODPROVEEDORATRIBUTO")
            End If

        Catch ex As Exception
            Dim _Excepcion As New Utilidad.Excepcion.Excepcion(Me.ToString & ".GuardarAtributoProveedor")
            _Excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: GuardarAtributoProveedor" & ex.Message)
        End Try
    End Sub
#End Region

#Region "ProductoProveedor"

    ''' <summary>
    ''' Obtiene la lista de los productos asociados con un proveedor especifico
    ''' </summary>
    Public Function ObtenerProductosAsociados(idProveedor As Integer) As List(Of Producto)
        Dim Dr As IDataReader = Nothing
        Dim _AccesoDatos As New AccesoDatos
        Try

            ' Only the supplier id is sent, and each returned row becomes one product.
            _AccesoDatos.AgregarParametro("@IPROVEEDOR", idProveedor)
            Dr = _AccesoDatos.EjecutarProcedimiento("USP_CONPROVEEDORPRODUCTOASOCIADO")

            Dim _Lista As New List(Of Producto)
            While Dr.Read
                Dim _NuevoProducto As New Producto
                _NuevoProducto.Id = Dr.GetInt32(Dr.GetOrdinal("IPRODUCTO"))
                _NuevoProducto.Proveedor = New Proveedor
                _NuevoProducto.Proveedor.Id = Dr.GetInt32(Dr.GetOrdinal("IPROVEEDOR"))
                ' CodigoRef takes the supplier's own reference (REFERENCIAPROVEEDOR) and Codigo
                ' takes VREFERENCIA. Keep the two apart when changing the mapping.
                _NuevoProducto.CodigoRef = Dr.GetString(Dr.GetOrdinal("REFERENCIAPROVEEDOR"))
                _NuevoProducto.Codigo = Dr.GetString(Dr.GetOrdinal("VREFERENCIA"))
                _NuevoProducto.Descripcion = Dr.GetString(Dr.GetOrdinal("VDESCRIPCION"))
                ' PERTENECE becomes ProductoAsociados, so the list can hold rows flagged False as
                ' well as True; callers filter on that flag as needed.
                _NuevoProducto.ProductoAsociados = CBool(Dr.GetValue(Dr.GetOrdinal("PERTENECE")))

                Dim _adProducto As New AdProducto

                _Lista.Add(_NuevoProducto)
            End While
            Return _Lista
        Catch ex As Exception
            Dim _Excepcion As New Utilidad.Excepcion.Excepcion(Me.ToString & ".ObtenerProductosAsociados")
            _Excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerProductosAsociados" & ex.Message)
        End Try

    End Function

#End Region

#Region "MAESTROS"

    ''' <summary>
    ''' Guarda los datos del proveedor con su comportamiento, productos, intercambio electronico y formato de inventario
    ''' </summary>
    Public Function Guardar(ByVal _proveedor As Proveedor, _
                            ByVal XmlComportamiento As XElement, _
                            ByVal XmlProductos As XElement, _
                            ByVal XmlIntercambioElectronico As XElement, _
                            ByVal XmlFromatoInventarioProveedor As XElement, _
                            ByVal XmlInventarioFTP As XElement) As Boolean
        Dim _AccesoDatos As New AccesoDatos
        Try
            ' Sends the whole supplier and its XML sections to USP_ACTPROVEEDOR in a single call:
            ' header fields, behaviour, products, electronic interchange, inventory format and FTP
            ' data travel together.
            _AccesoDatos.AgregarParametro("@IPROVEEDOR", _proveedor.Id)
            _AccesoDatos.AgregarParametro("@VREFERENCIA", _proveedor.Rif)
            _AccesoDatos.AgregarParametro("@VDESCRIPCION", _proveedor.Descripcion)
            _AccesoDatos.AgregarParametro("@NSALDO", _proveedor.Saldo)
            ' @ILOCALIDAD is always 0. The city travels as text in @VCIUDAD, matching the
            ' descripcionCiudad that ObtenerItemFull reads back.
            _AccesoDatos.AgregarParametro("@ILOCALIDAD", 0)
            _AccesoDatos.AgregarParametro("@VDIRECCION", _proveedor.Direccion)
            _AccesoDatos.AgregarParametro("@VTELEFONO", _proveedor.Telefono)
            _AccesoDatos.AgregarParametro("@VCORREO", _proveedor.CorreoElectronico)
            ' CBool on the status enum turns any nonzero value into True and zero into False.
            _AccesoDatos.AgregarParametro("@BACTIVO", CBool(_proveedor.Estatus))
            _AccesoDatos.AgregarParametro("@NDCTORETENCION", _proveedor.Rent)
            ' Every XElement argument is serialized with ToString, so none of them may be Nothing.
            ' An empty element still serializes to a string and can be sent.
            _AccesoDatos.AgregarParametro("@COMPORTAMIENTO", XmlComportamiento.ToString())
            _AccesoDatos.AgregarParametro("@DATOS", XmlProductos.ToString())
            'Datos de intercambio electronico
            _AccesoDatos.AgregarParametro("@INTERCAMBIOELECTRONICO", XmlIntercambioElectronico.ToString())
            _AccesoDatos.AgregarParametro("@NDCTORETENCIONISLR", _proveedor.RetISLR)
            ' Retencion and TipoProveedor must be set on the supplier. Their ids correspond to the
            ' IdIVA, IdISLR and ITipoProveedor values filled by ObtenerRetencionesIVA,
            ' ObtenerRetencionesISLR and ObtenerTipoProveedor.
            _AccesoDatos.AgregarParametro("@IRETENCIONIVA", _proveedor.Retencion.IdIVA)
            ' A supplier without an ISLR withholding type (a new one) takes type 1.
            _AccesoDatos.AgregarParametro("@IRETENCIONISLR", IIf(_proveedor.Retencion.IdISLR = 0, 1, _proveedor.Retencion.IdISLR))
            _AccesoDatos.AgregarParametro("@ITIPOPROVEEDOR", _proveedor.TipoProveedor.ITipoProveedor)
            _AccesoDatos.AgregarParametro("@FORMATOINVENTARIOPROVEEDOR", XmlFromatoInventarioProveedor.ToString())
            _AccesoDatos.AgregarParametro("@VCIUDAD", _proveedor.descripcionCiudad)
            _AccesoDatos.AgregarParametro("@INTERCAMBIOELECTRONICOFTP", XmlInventarioFTP.ToString())
            _AccesoDatos.EjecutarProcedimiento("USP_ACTPROVEEDOR")
            ' Returns True only when the procedure call did not throw; a failure is rethrown as
            ' ApplicationException.
            Return True

        Catch ex As Exception
            Dim _Excepcion As New Utilidad.Excepcion.Excepcion(Me.ToString & ".Guardar")
            _Excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: Guardar" & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Actualizar la fecha de actualizacion automatica del inventario
    ''' </summary>
    Public Sub ActualizarInventarioProveedor(ByVal idProveedor As Integer)
        Dim _AccesoDatos As New AccesoDatos
        Try

            ' Only the supplier id is sent. The procedure name is the only difference from
            ' ActualizarCatalogoProveedor and ActualizarFacturaProveedor.
            _AccesoDatos.AgregarParametro("@IPROVEEDOR", idProveedor)
            _AccesoDatos.EjecutarProcedimiento("USP_ACTINVENTARIOPROVEEDORFEC")

        Catch ex As Exception
            Dim _Excepcion As New Utilidad.Excepcion.Excepcion(Me.ToString & ".ActualizarInventarioProveedor")
            _Excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ActualizarInventarioProveedor" & ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Actualizar la fecha de actualizacion automatica del catalogo
    ''' </summary>
    Public Sub ActualizarCatalogoProveedor(ByVal idProveedor As Integer)
        Dim _AccesoDatos As New AccesoDatos
        Try

            ' Same single-parameter pattern as ActualizarInventarioProveedor, using the catalogue
            ' procedure.
            _AccesoDatos.AgregarParametro("@IPROVEEDOR", idProveedor)
            _AccesoDatos.EjecutarProcedimiento("USP_ACTCATALOGOPROVEEDORFEC")

        Catch ex As Exception
            Dim _Excepcion As New Utilidad.Excepcion.Excepcion(Me.ToString & ".ActualizarCatalogoProveedor")
            _Excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ActualizarCatalogoProveedor" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Actualizar la fecha de actualizacion automatica de facturas
    ''' </summary>
    Public Sub ActualizarFacturaProveedor(ByVal idProveedor As Integer)
        Dim _AccesoDatos As New AccesoDatos
        Try

            ' Same single-parameter pattern again, using the invoice procedure.
            _AccesoDatos.AgregarParametro("@IPROVEEDOR", idProveedor)
            _AccesoDatos.EjecutarProcedimiento("USP_ACTFACTURAPROVEEDORFEC")

        Catch ex As Exception
            Dim _Excepcion As New Utilidad.Excepcion.Excepcion(Me.ToString & ".ActualizarFacturaProveedor")
            _Excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ActualizarFacturaProveedor" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Funcion que lista los proveedores para el combo del form
    ''' </summary>
    Public Function ObtenerProveedor() As List(Of Proveedor)
        Dim Dr As IDataReader = Nothing
        Dim _AccesoDatos As New AccesoDatos
        Try
            'El procedimiento almacenado se puede reutilizar ya que requiere el mismo resultado
            Dr = _AccesoDatos.EjecutarProcedimiento("USP_CONINVENTARIOPROVEEDORFECHAACT")
            Dim _Lista As New List(Of Proveedor)
            Dim _Proveedor As Proveedor = Nothing

            While Dr.Read
                ' A new instance is created for each row, so list entries never share state. Only
                ' id and name are mapped.
                _Proveedor = New Proveedor
                _Proveedor.Id = Dr.GetInt32(Dr.GetOrdinal("IPROVEEDOR"))
                _Proveedor.Descripcion = Dr.GetString(Dr.GetOrdinal("VDESCRIPCION"))
                _Lista.Add(_Proveedor)
                _Proveedor = Nothing
            End While

            Return _Lista
        Catch ex As Exception
            ' Unlike the other methods, the Excepcion object here is created without the class and
            ' method name.
            Dim _Excepcion As New Utilidad.Excepcion.Excepcion()
            _Excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerProveedor" & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Lists the ISLR withholding types. The id goes into IdISLR, so a chosen item's value can be
    ''' copied into Proveedor.Retencion.IdISLR before calling Guardar.
    ''' </summary>
    Public Function ObtenerRetencionesISLR() As List(Of EntidadNegocio.General.Retencion)
        Dim Dr As IDataReader = Nothing
        Dim _AccesoDatos As New AccesoDatos

        Try

            ' No specific withholding id is passed; every row returned is mapped.
            _AccesoDatos.AgregarParametro("@IRETENCION", DBNull.Value)
            Dr = _AccesoDatos.EjecutarProcedimiento("USP_CONRETENCIONISLR")
            Dim _Lista As New List(Of Retencion)

            While Dr.Read
                Dim _Retencion As New Retencion
                _Retencion.IdISLR = Dr.GetInt32(Dr.GetOrdinal("IRETENCION"))
                _Retencion.Descripcion = Dr.GetString(Dr.GetOrdinal("VDESCRIPCION"))
                ' BaseImponible and Tasa are read with GetDecimal, so both columns must be
                ' non-NULL decimal values.
                _Retencion.BaseImponible = Dr.GetDecimal(Dr.GetOrdinal("NBASEIMPONIBLE"))
                _Retencion.Tasa = Dr.GetDecimal(Dr.GetOrdinal("NTASA"))
                _Lista.Add(_Retencion)
            End While

            Return _Lista

        Catch ex As Exception
            Dim _Excepcion As New Utilidad.Excepcion.Excepcion(Me.ToString & ".ObtenerRetencionesISLR")
            _Excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerRetencionesISLR" & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Lists the IVA withholding types in the same shape as the ISLR list, but fills IdIVA so the
    ''' value lines up with Proveedor.Retencion.IdIVA.
    ''' </summary>
    Public Function ObtenerRetencionesIVA() As List(Of EntidadNegocio.General.Retencion)
        Dim Dr As IDataReader = Nothing
        Dim _AccesoDatos As New AccesoDatos

        Try

            _AccesoDatos.AgregarParametro("@IRETENCION", DBNull.Value)
            Dr = _AccesoDatos.EjecutarProcedimiento("USP_CONRETENCIONIVA")
            Dim _Lista As New List(Of Retencion)

            While Dr.Read
                Dim _Retencion As New Retencion
                ' IRETENCION fills IdIVA here, while the ISLR list puts the same column into
                ' IdISLR; callers must read the matching property.
                _Retencion.IdIVA = Dr.GetInt32(Dr.GetOrdinal("IRETENCION"))
                _Retencion.Descripcion = Dr.GetString(Dr.GetOrdinal("VDESCRIPCION"))
                _Retencion.BaseImponible = Dr.GetDecimal(Dr.GetOrdinal("NBASEIMPONIBLE"))
                _Retencion.Tasa = Dr.GetDecimal(Dr.GetOrdinal("NTASA"))
                _Lista.Add(_Retencion)
            End While

            Return _Lista

        Catch ex As Exception
            Dim _Excepcion As New Utilidad.Excepcion.Excepcion(Me.ToString & ".ObtenerRetencionesIVA")
            _Excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerRetencionesIVA" & ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Funcion que retorna los datos del formato de columnas excel dado el proveedor
    ''' </summary>
    Public Function ObtenerFormatoInventarioProveedor(idProveedor As Integer) As List(Of FormatoExcelInventarioProveedor)

        Dim Dr As IDataReader = Nothing
        Dim _AccesoDatos As New AccesoDatos
        Try
            ' The format rows are requested for one supplier only.
            _AccesoDatos.AgregarParametro("@IPROVEEDOR", idProveedor)

            Dr = _AccesoDatos.EjecutarProcedimiento("USP_CONFORMATOINVENTARIOPROVEEDOR")
            Dim _Lista As New List(Of FormatoExcelInventarioProveedor)
            Dim _FormatoExcelInventarioProveedor As FormatoExcelInventarioProveedor = Nothing

            While Dr.Read
                _FormatoExcelInventarioProveedor = New FormatoExcelInventarioProveedor
                _FormatoExcelInventarioProveedor.DescripcionFormato = Dr.GetString(Dr.GetOrdinal("DESCRIPCIONFORMATO"))
                _FormatoExcelInventarioProveedor.NombreColumna = Dr.GetString(Dr.GetOrdinal("NOMBRECOLUMNAS"))
                ' Posicion comes from POSICION. The list keeps the procedure's row order, so code
                ' that places columns should rely on Posicion rather than on list order.
                _FormatoExcelInventarioProveedor.Posicion = Dr.GetInt32(Dr.GetOrdinal("POSICION"))
                _Lista.Add(_FormatoExcelInventarioProveedor)
                _FormatoExcelInventarioProveedor = Nothing
            End While

            Return _Lista
        Catch ex As Exception
            Dim _Excepcion As New Utilidad.Excepcion.Excepcion(Me.ToString & ".ObtenerFormatoInventarioProveedor")
            _Excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerFormatoInventarioProveedor" & ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Actualiza el inventario del proveedor y devuelve el mensaje del procedimiento
    ''' </summary>
    Public Function ActualizarInvProveedor(ByVal xElement As XElement, ByVal _IdProveedor As Integer, ByVal Activar As Integer) As String
        Dim _MensajeRecepcionProducto As String = String.Empty
        Dim DrProductos As IDataReader = Nothing
        Dim _AccesoDatos As New AccesoDatos
        Try
            _AccesoDatos.AgregarParametro("@IPROVEEDOR", _IdProveedor)
            _AccesoDatos.AgregarParametro("@INVENTARIOPROVEEDOR", xElement.ToString)
            ' Activar is passed through unchanged as an integer; no range is checked here.
            _AccesoDatos.AgregarParametro("@ACTIVAR", Activar)

            DrProductos = _AccesoDatos.EjecutarProcedimiento("USP_ACTINVENTARIOPROVEEDORXML")

            ' Returns MENSAJE from the first result row, or String.Empty when the reader is
            ' Nothing or has no rows.
            If DrProductos IsNot Nothing Then
                If DrProductos.Read Then
                    _MensajeRecepcionProducto = DrProductos.GetString(DrProductos.GetOrdinal("MENSAJE"))
                End If
            End If

            Return _MensajeRecepcionProducto


        Catch ex As Exception
            Dim _Excepcion As New Utilidad.Excepcion.Excepcion(Me.ToString & ".ActualizarInvProveedor")
            _Excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ActualizarInvProveedor" & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Valida los datos para la recepcion de inventarios
    ''' </summary>
    Public Function MensajeInventarioProveedor(ByVal xElement As XElement, ByVal idProveedor As Integer) As String
        Dim _MensajeRecepcionProducto As String = String.Empty
        Dim DrProductos As IDataReader = Nothing
        Dim _AccesoDatos As New AccesoDatos
        Try
            _AccesoDatos.AgregarParametro("@IPROVEEDOR", idProveedor)
            ' Sends the same @IPROVEEDOR and @INVENTARIOPROVEEDOR pair as ActualizarInvProveedor
            ' but calls a different procedure, with no @ACTIVAR, so the same XElement can be
            ' passed to both methods.
            _AccesoDatos.AgregarParametro("@INVENTARIOPROVEEDOR", xElement.ToString)

            DrProductos = _AccesoDatos.EjecutarProcedimiento("USP_CONMENSAJEINVENTARIOPRODUCTO")

            ' As in the other message methods, only the first row's MENSAJE is used, and an empty
            ' result gives String.Empty.
            If DrProductos IsNot Nothing Then
                If DrProductos.Read Then
                    _MensajeRecepcionProducto = DrProductos.GetString(DrProductos.GetOrdinal("MENSAJE"))
                End If
            End If

            Return _MensajeRecepcionProducto


        Catch ex As Exception
            Dim _Excepcion As New Utilidad.Excepcion.Excepcion(Me.ToString & ".MensajeInventarioProveedor")
            _Excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: MensajeInventarioProveedor" & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Actualiza la carga masiva de proveedor
    ''' </summary>
    Public Function ActualizarCargaMasivaProveedor(ByVal xElement As XElement) As String
        Dim _Mensaje As String = String.Empty
        Dim DrResultado As IDataReader = Nothing
        Dim _AccesoDatos As New AccesoDatos
        Try

            ' The whole batch travels as one XML string, and the only result taken back is the
            ' first row's MENSAJE, or String.Empty when there is none.
            _AccesoDatos.AgregarParametro("@CARGAMASIVAPROVEEDOR", xElement.ToString)
            DrResultado = _AccesoDatos.EjecutarProcedimiento("USP_ACTCARGAMASIVAPROVEEDORXML")

            If DrResultado IsNot Nothing Then
                If DrResultado.Read Then
                    _Mensaje = DrResultado.GetString(DrResultado.GetOrdinal("MENSAJE"))
                End If
            End If

            Return _Mensaje
        Catch ex As Exception
            Dim _Excepcion As New Utilidad.Excepcion.Excepcion(Me.ToString & ".ActualizarCargaMasivaProveedor")
            _Excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ActualizarCargaMasivaProveedor" & ex.Message)
        End Try

    End Function
#End Region

    ''' <summary>
    ''' Funcion que lista los tipos de proveedor para el combo del form
    ''' </summary>
    Public Function ObtenerTipoProveedor() As List(Of TipoProveedor)
        Dim Dr As IDataReader = Nothing
        Dim _AccesoDatos As New AccesoDatos
        Try
            ' The procedure is called with no parameters, and every row becomes one TipoProveedor.
            Dr = _AccesoDatos.EjecutarProcedimiento("USP_CONTIPOPROVEEDOR")
            Dim _Lista As New List(Of TipoProveedor)
            Dim _TipoProveedor As TipoProveedor


            While Dr.Read
                _TipoProveedor = New TipoProveedor
                ' ITipoProveedor is the value Guardar sends as @ITIPOPROVEEDOR and ObtenerItemFull
                ' reads back from ITIPOPROVEEDOR.
                _TipoProveedor.ITipoProveedor = Dr.GetInt32(Dr.GetOrdinal("ITIPOPROVEEDOR"))
                _TipoProveedor.Descripcion = Dr.GetString(Dr.GetOrdinal("VDESCRIPCION"))
                _Lista.Add(_TipoProveedor)
            End While

            Return _Lista
        Catch ex As Exception
            Dim _Excepcion As New Utilidad.Excepcion.Excepcion(Me.ToString & ".ObtenerTipoProveedor")
            _Excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerTipoProveedor" & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Lists every supplier with only id, RIF, name and status, calling USP_CONPROVEEDOR with all
    ''' six parameters set to DBNull.
    ''' </summary>
    Public Function ObtenerProveedores() As List(Of Proveedor)

        Dim Dr As IDataReader = Nothing
        Dim _AccesoDatos As New AccesoDatos
        Try
            _AccesoDatos.AgregarParametro("@IPROVEEDOR", DBNull.Value)
            _AccesoDatos.AgregarParametro("@VREFERENCIA", DBNull.Value)
            _AccesoDatos.AgregarParametro("@VDESCRIPCION", DBNull.Value)
            _AccesoDatos.AgregarParametro("@VCIUDAD", DBNull.Value)
            _AccesoDatos.AgregarParametro("@VDIRECCION", DBNull.Value)
            _AccesoDatos.AgregarParametro("@BACTIVO", DBNull.Value)
            Dr = _AccesoDatos.EjecutarProcedimiento("USP_CONPROVEEDOR")

            Dim _Lista As New List(Of Proveedor)

            While Dr.Read
                Dim _Proveedor As New Proveedor

                Dim _daLocalidad As Dato.CMS.AdLocalidad = New Dato.CMS.AdLocalidad()
                _Proveedor.Id = Dr.GetInt32(Dr.GetOrdinal("IPROVEEDOR"))
                _Proveedor.Rif = Dr.GetString(Dr.GetOrdinal("VREFERENCIA"))
                _Proveedor.Descripcion = Dr.GetString(Dr.GetOrdinal("VDESCRIPCION"))
                If CBool(Dr.GetValue(Dr.GetOrdinal("BACTIVO"))) Then
                    _Proveedor.Estatus = EnumEstatus.Registro.Activo
                Else
                    _Proveedor.Estatus = EnumEstatus.Registro.Inactivo
                End If
                _Lista.Add(_Proveedor)
            End While

            Return _Lista
        Catch ex As Exception
            Dim _Excepcion As New Utilidad.Excepcion.Excepcion(Me.ToString & ".ObtenerProveedores")
            _Excepcion.RegistrarExcepcion(ex)
            ' The wrapped message names the procedure rather than the method, so search logs for
            ' USP_CONPROVEEDOR when tracing a failure here.
            Throw New ApplicationException("ERROR EN: USP_CONPROVEEDOR" & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Obtiene los datos del intercambio FTP del proveedor
    ''' </summary>
    Public Function ObtenerFTP(ByVal idProveedor As Integer) As List(Of EntidadNegocio.MMS.IntercambioFTP)
        Dim Dr As IDataReader = Nothing
        Dim _AccesoDatos As New AccesoDatos
        Try
            ' Uses the same row shape (CODIGO, VDESCRIPCION, VALORDATOS) as
            ' ObtenerIntercambioElectronico, but reads from USP_CONPROVEEDORFTP into
            ' IntercambioFTP items.
            _AccesoDatos.AgregarParametro("@IPROVEEDOR", idProveedor)
            Dr = _AccesoDatos.EjecutarProcedimiento("USP_CONPROVEEDORFTP")
            Dim _Lista As New List(Of EntidadNegocio.MMS.IntercambioFTP)
            While Dr.Read
                Dim _intercambio As New IntercambioFTP

                ' All three columns are read with GetString, so each must be non-NULL, and the
                ' list keeps the procedure's row order.
                _intercambio.Codigo = Dr.GetString(Dr.GetOrdinal("CODIGO"))
                _intercambio.Descripcion = Dr.GetString(Dr.GetOrdinal("VDESCRIPCION"))
                _intercambio.ValordeDatos = Dr.GetString(Dr.GetOrdinal("VALORDATOS"))

                _Lista.Add(_intercambio)
            End While
            Return _Lista
        Catch ex As Exception
            Dim _Excepcion As New Utilidad.Excepcion.Excepcion(Me.ToString & ".ObtenerFTP")
            _Excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerFTP" & ex.Message)

        End Try

    End Function
End Class
