' Reads and writes product data for AdProducto through stored procedures run by AccesoDatos: a
' full and a lighter single-product lookup, a product's behaviour flags, insert-or-update of its
' equivalent, generic and supplier links, and an attribute save. Every public method creates a
' fresh AccesoDatos, adds named input parameters, and runs one procedure. It then either maps the
' returned reader rows onto entity objects or just executes the procedure. The full lookup also
' calls ObtenerEquivalentes and ObtenerComportamientos to fill child lists. Public methods log
' failures through Excepcion under the class and method name and rethrow them as
' ApplicationException, while the two private helpers build XML product lists and rethrow
' unchanged.
Imports System.Data.SqlClient

Imports System.Text

Imports EntidadNegocio.MMS
Imports Dato.Conexion
Imports EntidadNegocio.General
Imports Utilidad.Excepcion

Partial Public Class AdProducto

#Region "PRODUCTO"

    ''' <summary>
    ''' Looks up one product by id and maps the first row of USP_CONPRODUCTO onto a Producto with
    ''' its related objects, child lists, inventory, pricing and availability fields. When no row
    ''' comes back it still returns a new, empty Producto rather than Nothing, so callers must
    ''' inspect its fields, such as Id, to detect that nothing was found.
    ''' </summary>
    Public Function ObtenerItemFull(ByVal idProducto As Integer) As Producto
        Dim _drLista As IDataReader = Nothing
        Dim _accesoDatos As New AccesoDatos
        Try
            ' Only the id filter carries a value; every other filter is sent as DBNull and
            ' @BACTIVO is fixed at 1. Unlike ObtenerItemLight, this list also includes
            ' @VREFERENCIA.
            _accesoDatos.AgregarParametro("@IPRODUCTO", idProducto, ParameterDirection.Input, 0)
            _accesoDatos.AgregarParametro("@VREFERENCIA", DBNull.Value, ParameterDirection.Input, 0)
            _accesoDatos.AgregarParametro("@VCODBARRA", DBNull.Value, ParameterDirection.Input, 0)
            _accesoDatos.AgregarParametro("@VDESCRIPCION", DBNull.Value, ParameterDirection.Input, 0)
            _accesoDatos.AgregarParametro("@IFABRICANTE", DBNull.Value, ParameterDirection.Input, 0)
            _accesoDatos.AgregarParametro("@IPRESENTACION", DBNull.Value, ParameterDirection.Input, 0)
            _accesoDatos.AgregarParametro("@IPRINCIPIOACTIVO", DBNull.Value, ParameterDirection.Input, 0)
            _accesoDatos.AgregarParametro("@ITIPO", DBNull.Value, ParameterDirection.Input, 0)
            _accesoDatos.AgregarParametro("@ICLASE", DBNull.Value, ParameterDirection.Input, 0)
            _accesoDatos.AgregarParametro("@IALICUOTA", DBNull.Value, ParameterDirection.Input, 0)
            _accesoDatos.AgregarParametro("@ISTOCKMIN", DBNull.Value, ParameterDirection.Input, 0)
            _accesoDatos.AgregarParametro("@ISTOCKMAX", DBNull.Value, ParameterDirection.Input, 0)
            _accesoDatos.AgregarParametro("@BACTIVO", 1, ParameterDirection.Input, 0)
            _accesoDatos.AgregarParametro("@FABRICANTE", DBNull.Value, ParameterDirection.Input, 0)
            _accesoDatos.AgregarParametro("@TIPO", DBNull.Value, ParameterDirection.Input, 0)
            _accesoDatos.AgregarParametro("@PRESENTACION", DBNull.Value, ParameterDirection.Input, 0)
            _accesoDatos.AgregarParametro("@PRINCIPIOACTIVO", DBNull.Value, ParameterDirection.Input, 0)

            _drLista = _accesoDatos.EjecutarProcedimiento("USP_CONPRODUCTO")

            Dim _item As New Producto
            ' Read is called once, so only the first row is used and any further rows are ignored.
            If _drLista.Read() Then
                _item.Id = _drLista.GetInt32(_drLista.GetOrdinal("IPRODUCTO"))
                _item.Codigo = _drLista.GetString(_drLista.GetOrdinal("VREFERENCIA"))
                _item.Descripcion = _drLista.GetString(_drLista.GetOrdinal("VDESCRIPCION"))
                _item.CodigoBarras = _drLista.GetString(_drLista.GetOrdinal("VCODBARRA"))
                _item.FechaModificacion = _drLista.GetDateTime(_drLista.GetOrdinal("DACTREG"))

                ' Each related entity is created fresh and filled from its id column plus the
                ' matching description column of the same row.
                _item.Fabricante = New Fabricante
                _item.Fabricante.Id = _drLista.GetInt32(_drLista.GetOrdinal("IFABRICANTE"))
                _item.Fabricante.Descripcion = _drLista.GetString(_drLista.GetOrdinal("FABRICANTE"))

                _item.Presentacion = New Presentacion
                _item.Presentacion.IDPresentacion = _drLista.GetInt32(_drLista.GetOrdinal("IPRESENTACION"))
                _item.Presentacion.Descripcion = _drLista.GetString(_drLista.GetOrdinal("PRESENTACION"))

                _item.PrincipioActivo = New PrincipioActivo
                _item.PrincipioActivo.IdPrincipio = _drLista.GetInt32(_drLista.GetOrdinal("IPRINCIPIOACTIVO"))
                _item.PrincipioActivo.Descripcion = _drLista.GetString(_drLista.GetOrdinal("PRINCIPIOACTIVO"))

                _item.Ubicacion = New Ubicacion
                _item.Ubicacion.Id = _drLista.GetInt32(_drLista.GetOrdinal("IUBICACION"))
                _item.Ubicacion.Descripcion = _drLista.GetString(_drLista.GetOrdinal("UBICACION"))

                _item.Tipo = New TipoProducto
                _item.Tipo.Id = _drLista.GetInt32(_drLista.GetOrdinal("ITIPO"))
                _item.Tipo.Descripcion = _drLista.GetString(_drLista.GetOrdinal("TIPO"))

                _item.Categoria = New Categoria
                _item.Categoria.Id = _drLista.GetInt32(_drLista.GetOrdinal("ICLASE"))
                _item.Categoria.Descripcion = _drLista.GetString(_drLista.GetOrdinal("CLASE"))

                _item.Iva = New Iva
                _item.Iva.Id = _drLista.GetInt32(_drLista.GetOrdinal("IALICUOTA"))
                _item.Iva.Valor = _drLista.GetDecimal(_drLista.GetOrdinal("NALICUOTA"))

                _item.Inventario = New Inventario
                _item.Inventario.StockMinimo = _drLista.GetInt32(_drLista.GetOrdinal("ISTOCKMIN"))
                _item.Inventario.StockMaximo = _drLista.GetInt32(_drLista.GetOrdinal("ISTOCKMAX"))
                ' TFALLA and TREPOSICION are read as raw values and cast to the enums, so whatever
                ' number the column holds becomes the enum value even if no named member matches
                ' it.
                _item.Inventario.TipoFalla = CType(_drLista.GetValue(_drLista.GetOrdinal("TFALLA")), EnumTipos.TipoFalla)
                _item.Inventario.TipoReposicion = CType(_drLista.GetValue(_drLista.GetOrdinal("TREPOSICION")), EnumTipos.TipoReposicion)
                _item.Inventario.UnidadManejo = _drLista.GetInt32(_drLista.GetOrdinal("IUNIDADMANEJO"))

                ' Both child lists are keyed on the id just read, so Id must be assigned before
                ' these calls.
                _item.Equivalentes = ObtenerEquivalentes(_item.Id)
                _item.Comportamiento = ObtenerComportamientos(_item.Id)

                ' CBool on the boxed value maps True or any nonzero number to Activo and zero or
                ' False to Inactivo.
                If CBool(_drLista.GetValue(_drLista.GetOrdinal("BACTIVO"))) Then
                    _item.Estatus = EnumEstatus.Registro.Activo
                Else
                    _item.Estatus = EnumEstatus.Registro.Inactivo
                End If

                _item.IUnidadDetallado = _drLista.GetInt32(_drLista.GetOrdinal("IUNIDADDETALLADO"))
                _item.DescripcionDetalle = _drLista.GetString(_drLista.GetOrdinal("VDESCRIPCIONDETALLE"))
                _item.Prioridad = _drLista.GetInt32(_drLista.GetOrdinal("IPRIORIDAD"))

                ' Both percentages are read as Int32 and only then widened to Decimal, so these
                ' properties only ever hold whole numbers; a stored 15 becomes 15D.
                _item.PorcentajeDetalladoAuto = Convert.ToDecimal(_drLista.GetInt32(_drLista.GetOrdinal("NPORCENTAJEDETALLADOAUTO")))
                _item.RentabilidadDetallado = Convert.ToDecimal(_drLista.GetInt32(_drLista.GetOrdinal("NRENTABILIDADDETALLADO")))

                _item.DctoVenta = _drLista.GetDecimal(_drLista.GetOrdinal("DDCTOVENTA"))
                _item.HastaDctoVenta = _drLista.GetDateTime(_drLista.GetOrdinal("DHASTADCTOVENTA"))

                ' The two availability flags go through CBool like BACTIVO, and the counts are
                ' read as plain integers.
                _item.CantidadInv = _drLista.GetInt32(_drLista.GetOrdinal("CANTIDAD"))
                _item.BInvFarmacia = CBool(_drLista.GetValue(_drLista.GetOrdinal("BINVFAR")))
                _item.BInvProveedor = CBool(_drLista.GetValue(_drLista.GetOrdinal("BINVPROV")))
                _item.InvFarmacia = _drLista.GetInt32(_drLista.GetOrdinal("IINVFAR"))
                _item.InvProveedor = _drLista.GetInt32(_drLista.GetOrdinal("IINVPROV"))

            End If

            Return _item
        Catch ex As Exception
            ' The original exception goes to RegistrarExcepcion. The ApplicationException thrown
            ' to the caller carries only the text "ERROR EN: ObtenerItemFull" followed directly by
            ' the original message, with no separator and no inner exception. Every public method
            ' below repeats this pattern.
            Call New Excepcion(Me.ToString() & ".ObtenerItemFull").RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerItemFull" & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns every behaviour row for a product as Comportamiento objects, in the order the
    ''' procedure returns them; no rows gives an empty list, not Nothing.
    ''' </summary>
    Public Function ObtenerComportamientos(ByVal idProducto As Integer) As List(Of EntidadNegocio.General.Comportamiento)
        Dim _drLista As IDataReader = Nothing
        Dim _accesoDatos As New AccesoDatos
        Try
            ' An id of 0 is sent as DBNull instead of 0; IIf evaluates both branches, but both are
            ' plain values here.
            _accesoDatos.AgregarParametro("@IPRODUCTO", IIf(idProducto = 0, DBNull.Value, idProducto), ParameterDirection.Input, 0)

            _drLista = _accesoDatos.EjecutarProcedimiento("USP_CONPRODUCTOCOMPORTAMIENTO")

            Dim _items As New List(Of EntidadNegocio.General.Comportamiento)
            While _drLista.Read()
                Dim _item As New EntidadNegocio.General.Comportamiento
                ' The position column IPOSICION, not a separate key, becomes the item's Id.
                _item.Id = _drLista.GetInt32(_drLista.GetOrdinal("IPOSICION"))
                _item.Descripcion = _drLista.GetString(_drLista.GetOrdinal("VDESCRIPCION"))

                ' The If/Else stores exactly what CBool of VALOR yields: True for True or nonzero,
                ' False otherwise.
                If CBool(_drLista.GetValue(_drLista.GetOrdinal("VALOR"))) Then
                    _item.Valor = True
                Else
                    _item.Valor = False
                End If

                _items.Add(_item)
            End While

            Return _items
        Catch ex As Exception
            Call New Excepcion(Me.ToString() & ".ObtenerComportamientos").RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerComportamientos" & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Lighter lookup of one product by a single search text, with _buscarPor choosing which filter
    ''' receives it. Categoria, equivalents, behaviours, Prioridad, pricing and availability are not
    ''' read here. Unlike ObtenerItemFull, it closes the reader in Finally.
    ''' </summary>
    Public Function ObtenerItemLight(ByVal texto As String, _buscarPor As EnumBuscarPor.Producto) As Producto
        Dim _drLista As IDataReader = Nothing
        Dim _accesoDatos As New AccesoDatos
        Try
            ' Exactly one of the three filters below gets texto and the other two get DBNull.
            ' Codigo targets @IPRODUCTO, the id, not VREFERENCIA, so texto is sent as a string for
            ' the id. An empty texto also becomes DBNull. For example, CodigoBarra with "" leaves
            ' all three filters null, so only @BACTIVO = 1 carries a value and the first row of
            ' that result is mapped. A _buscarPor outside these three likewise sends all three as
            ' DBNull.
            If _buscarPor = EnumBuscarPor.Producto.Codigo Then ' Buscar por id
                _accesoDatos.AgregarParametro("@IPRODUCTO", IIf(texto = String.Empty, DBNull.Value, texto), ParameterDirection.Input, 0)
            Else
                _accesoDatos.AgregarParametro("@IPRODUCTO", DBNull.Value, ParameterDirection.Input, 0)
            End If

            If _buscarPor = EnumBuscarPor.Producto.CodigoBarra Then ' Buscar por codigo barras
                _accesoDatos.AgregarParametro("@VCODBARRA", IIf(texto = String.Empty, DBNull.Value, texto), ParameterDirection.Input, 0)
            Else
                _accesoDatos.AgregarParametro("@VCODBARRA", DBNull.Value, ParameterDirection.Input, 0)
            End If

            If _buscarPor = EnumBuscarPor.Producto.Descripcion Then ' Buscar por descripcion
                _accesoDatos.AgregarParametro("@VDESCRIPCION", IIf(texto = String.Empty, DBNull.Value, texto), ParameterDirection.Input, 0)
            Else
                _accesoDatos.AgregarParametro("@VDESCRIPCION", DBNull.Value, ParameterDirection.Input, 0)
            End If
            ' No @VREFERENCIA parameter is added in this method, unlike ObtenerItemFull.
            _accesoDatos.AgregarParametro("@IFABRICANTE", DBNull.Value, ParameterDirection.Input, 0)
            _accesoDatos.AgregarParametro("@IPRESENTACION", DBNull.Value, ParameterDirection.Input, 0)
            _accesoDatos.AgregarParametro("@IPRINCIPIOACTIVO", DBNull.Value, ParameterDirection.Input, 0)
            _accesoDatos.AgregarParametro("@ITIPO", DBNull.Value, ParameterDirection.Input, 0)
            _accesoDatos.AgregarParametro("@ICLASE", DBNull.Value, ParameterDirection.Input, 0)
            _accesoDatos.AgregarParametro("@IALICUOTA", DBNull.Value, ParameterDirection.Input, 0)
            _accesoDatos.AgregarParametro("@ISTOCKMIN", DBNull.Value, ParameterDirection.Input, 0)
            _accesoDatos.AgregarParametro("@ISTOCKMAX", DBNull.Value, ParameterDirection.Input, 0)
            _accesoDatos.AgregarParametro("@BACTIVO", 1, ParameterDirection.Input, 0)
            _accesoDatos.AgregarParametro("@FABRICANTE", DBNull.Value, ParameterDirection.Input, 0)
            _accesoDatos.AgregarParametro("@TIPO", DBNull.Value, ParameterDirection.Input, 0)
            _accesoDatos.AgregarParametro("@PRESENTACION", DBNull.Value, ParameterDirection.Input, 0)
            _accesoDatos.AgregarParametro("@PRINCIPIOACTIVO", DBNull.Value, ParameterDirection.Input, 0)

            _drLista = _accesoDatos.EjecutarProcedimiento("USP_CONPRODUCTO")

            Dim _item As New Producto
            If _drLista.Read() Then
                _item.Id = _drLista.GetInt32(_drLista.GetOrdinal("IPRODUCTO"))
                _item.Codigo = _drLista.GetString(_drLista.GetOrdinal("VREFERENCIA"))
                _item.Descripcion = _drLista.GetString(_drLista.GetOrdinal("VDESCRIPCION"))
                _item.CodigoBarras = _drLista.GetString(_drLista.GetOrdinal("VCODBARRA"))
                _item.FechaModificacion = _drLista.GetDateTime(_drLista.GetOrdinal("DACTREG"))

                ' Only stock limits, handling unit and the two enum types are read into Inventario
                ' here; the availability counts of ObtenerItemFull are skipped.
                _item.Inventario = New Inventario
                _item.Inventario.StockMinimo = _drLista.GetInt32(_drLista.GetOrdinal("ISTOCKMIN"))
                _item.Inventario.StockMaximo = _drLista.GetInt32(_drLista.GetOrdinal("ISTOCKMAX"))
                _item.Inventario.UnidadManejo = _drLista.GetInt32(_drLista.GetOrdinal("IUNIDADMANEJO"))
                _item.Inventario.TipoFalla = CType(_drLista.GetValue(_drLista.GetOrdinal("TFALLA")), EnumTipos.TipoFalla)
                _item.Inventario.TipoReposicion = CType(_drLista.GetValue(_drLista.GetOrdinal("TREPOSICION")), EnumTipos.TipoReposicion)

                _item.Fabricante = New Fabricante
                _item.Fabricante.Id = _drLista.GetInt32(_drLista.GetOrdinal("IFABRICANTE"))
                _item.Fabricante.Descripcion = _drLista.GetString(_drLista.GetOrdinal("FABRICANTE"))

                _item.Presentacion = New Presentacion
                _item.Presentacion.IDPresentacion = _drLista.GetInt32(_drLista.GetOrdinal("IPRESENTACION"))
                _item.Presentacion.Descripcion = _drLista.GetString(_drLista.GetOrdinal("PRESENTACION"))

                _item.PrincipioActivo = New PrincipioActivo
                _item.PrincipioActivo.IdPrincipio = _drLista.GetInt32(_drLista.GetOrdinal("IPRINCIPIOACTIVO"))
                _item.PrincipioActivo.Descripcion = _drLista.GetString(_drLista.GetOrdinal("PRINCIPIOACTIVO"))

                _item.Ubicacion = New Ubicacion
                _item.Ubicacion.Id = _drLista.GetInt32(_drLista.GetOrdinal("IUBICACION"))
                _item.Ubicacion.Descripcion = _drLista.GetString(_drLista.GetOrdinal("UBICACION"))

                _item.Tipo = New TipoProducto
                _item.Tipo.Id = _drLista.GetInt32(_drLista.GetOrdinal("ITIPO"))
                _item.Tipo.Descripcion = _drLista.GetString(_drLista.GetOrdinal("TIPO"))

                _item.Iva = New Iva
                _item.Iva.Id = _drLista.GetInt32(_drLista.GetOrdinal("IALICUOTA"))
                _item.Iva.Valor = _drLista.GetDecimal(_drLista.GetOrdinal("NALICUOTA"))

                If CBool(_drLista.GetValue(_drLista.GetOrdinal("BACTIVO"))) Then
                    _item.Estatus = EnumEstatus.Registro.Activo
                Else
                    _item.Estatus = EnumEstatus.Registro.Inactivo
                End If

                _item.IUnidadDetallado = _drLista.GetInt32(_drLista.GetOrdinal("IUNIDADDETALLADO"))
                _item.DescripcionDetalle = _drLista.GetString(_drLista.GetOrdinal("VDESCRIPCIONDETALLE"))
            End If

            Return _item
        Catch ex As Exception
            Call New Excepcion(Me.ToString() & ".ObtenerItemLight").RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerItemLight" & ex.Message)
        Finally
            ' Closing in Finally releases the reader whether mapping succeeds or throws. The
            ' Nothing check covers a failure before EjecutarProcedimiento returned.
            If _drLista IsNot Nothing Then _drLista.Close()
        End Try
    End Function

#End Region

#Region "EQUIVALENTE"

    ''' <summary>
    ''' Saves one equivalence link between idProducto and _productoEquivalente. A new link is
    ''' inserted only when the equivalent is marked Modificado and ExisteEquivalenteEnBD finds no
    ''' row. In every other case the existing link is updated with Estatus as its active flag.
    ''' </summary>
    Public Sub ActualizarEquivalente(ByVal idProducto As Integer, ByVal _productoEquivalente As Producto)
        Dim _accesoDatos As New AccesoDatos()
        Try
            ' And, not AndAlso, evaluates both sides, so ExisteEquivalenteEnBD runs even when
            ' Edicion is not Modificado. Cases: Modificado and absent leads to insert; Modificado
            ' and present leads to update; any other Edicion leads to update whether or not the
            ' row exists.
            If (_productoEquivalente.Edicion = EnumEstatus.Edicion.Modificado And Not ExisteEquivalenteEnBD(idProducto, _productoEquivalente.Id)) Then ' Solo si no existe en la BD, creo el registro nuevo
                _accesoDatos.AgregarParametro("@IPRODUCTO", idProducto, ParameterDirection.Input, 0)
                _accesoDatos.AgregarParametro("@IPRODUCTOEQUIVALENCIA", _productoEquivalente.Id, ParameterDirection.Input, 0)
                _accesoDatos.EjecutarProcedimiento("USP_INCPRODUCTOEQUIVALENCIA")
            Else
                _accesoDatos.AgregarParametro("@IPRODUCTO", idProducto, ParameterDirection.Input, 0)
                _accesoDatos.AgregarParametro("@IPRODUCTOEQUIVALENCIA", _productoEquivalente.Id, ParameterDirection.Input, 0)
                ' Estatus is passed as the enum without conversion, unlike
                ' ActualizarProveedorAsociado, which applies CBool.
                _accesoDatos.AgregarParametro("@BACTIVO", _productoEquivalente.Estatus, ParameterDirection.Input, 0)
                ' The insert branch sends no @BACTIVO; only this update branch sets the active
                ' flag.
                _accesoDatos.EjecutarProcedimiento("USP_MODPRODUCTOEQUIVALENCIA")
            End If
        Catch ex As Exception
            Call New Excepcion(Me.ToString() & ".ActualizarEquivalente").RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ActualizarEquivalente" & ex.Message)
        End Try
    End Sub

#End Region

#Region "GENERICO"

    ''' <summary>
    ''' Applies the same insert-or-update rule as ActualizarEquivalente to the generic link, using
    ''' ExisteGenericoEnBD and the GENERICO procedures.
    ''' </summary>
    Public Sub ActualizarGenerico(ByVal idProducto As Integer, ByVal _productoGenerico As Producto)
        Dim _accesoDatos As New AccesoDatos()
        Try
            ' And evaluates ExisteGenericoEnBD unconditionally; only Modificado together with no
            ' existing row leads to insert.
            If (_productoGenerico.Edicion = EnumEstatus.Edicion.Modificado And Not ExisteGenericoEnBD(idProducto, _productoGenerico.Id)) Then ' Solo si no existe en la BD, creo el registro nuevo
                _accesoDatos.AgregarParametro("@IPRODUCTO", idProducto, ParameterDirection.Input, 0)
                _accesoDatos.AgregarParametro("@IPRODUCTOGENERICO", _productoGenerico.Id, ParameterDirection.Input, 0)
                _accesoDatos.EjecutarProcedimiento("USP_INCPRODUCTOGENERICO")
            Else
                _accesoDatos.AgregarParametro("@IPRODUCTO", idProducto, ParameterDirection.Input, 0)
                _accesoDatos.AgregarParametro("@IPRODUCTOGENERICO", _productoGenerico.Id, ParameterDirection.Input, 0)
                ' Estatus is passed unconverted here too, and the insert branch above sends no
                ' active flag.
                _accesoDatos.AgregarParametro("@BACTIVO", _productoGenerico.Estatus, ParameterDirection.Input, 0)
                _accesoDatos.EjecutarProcedimiento("USP_MODPRODUCTOGENERICO")
            End If
        Catch ex As Exception
            Call New Excepcion(Me.ToString() & ".ActualizarGenerico").RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ActualizarGenerico" & ex.Message)
        End Try
    End Sub

#End Region

#Region "PROVEEDORES"

    ''' <summary>
    ''' Links a supplier to the product. Existence in the database alone decides insert or update,
    ''' with no Edicion check. Calling it again for the same supplier therefore updates its
    ''' reference and active flag instead of inserting a second link.
    ''' </summary>
    Public Sub ActualizarProveedorAsociado(ByVal idProducto As Integer, ByVal _proveedor As Proveedor)
        Dim _accesoDatos As New AccesoDatos()
        Try
            If (Not ExisteProveedorAsociadoEnBd(idProducto, _proveedor.Id)) Then 'nuevo
                _accesoDatos.AgregarParametro("@IPRODUCTO", idProducto, ParameterDirection.Input, 0)
                _accesoDatos.AgregarParametro("@IPROVEEDOR", _proveedor.Id, ParameterDirection.Input, 0)
                ' A Nothing reference is sent as an empty string, never DBNull; the update branch
                ' applies the same rule.
                _accesoDatos.AgregarParametro("@VREFERENCIA", IIf(_proveedor.ProductoAsociadoReferencia Is Nothing, String.Empty, _proveedor.ProductoAsociadoReferencia), ParameterDirection.Input, 0)
                _accesoDatos.EjecutarProcedimiento("USP_INCPRODUCTOPROVEEDOR")
            Else 'actualizar
                _accesoDatos.AgregarParametro("@IPRODUCTO", idProducto, ParameterDirection.Input, 0)
                _accesoDatos.AgregarParametro("@IPROVEEDOR", _proveedor.Id, ParameterDirection.Input, 0)
                _accesoDatos.AgregarParametro("@VREFERENCIA", IIf(_proveedor.ProductoAsociadoReferencia Is Nothing, String.Empty, _proveedor.ProductoAsociadoReferencia), ParameterDirection.Input, 0)
                ' CBool turns the Estatus enum into True for any nonzero underlying value and
                ' False for zero.
                _accesoDatos.AgregarParametro("@BACTIVO", CBool(_proveedor.Estatus), ParameterDirection.Input, 0)
                _accesoDatos.EjecutarProcedimiento("USP_MODPRODUCTOPROVEEDOR")
            End If
        Catch ex As Exception
            Call New Excepcion(Me.ToString() & ".ActualizarProveedorAsociado").RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ActualizarProveedorAsociado" & ex.Message)
        End Try
    End Sub

#End Region

    Public Sub GuardarAtributoProducto(ByVal idProducto As Integer, ByVal _atributo As Atributo)
        Dim _accesoDatos As New AccesoDatos()
        Try
            _accesoDatos.AgregarParametro("@IPRODUCTO", idProducto, ParameterDirection.Input, 0)
            _accesoDatos.AgregarParametro("@ITIPO", _atributo.Id, ParameterDirection.Input, 0)
            ' Valor is sent as is; unlike the supplier reference above, it gets no
            ' Nothing-to-empty-string substitution.
            _accesoDatos.AgregarParametro("@VVALOR", _atributo.Valor, ParameterDirection.Input, 0)
            _accesoDatos.AgregarParametro("@BACTIVO", 1, ParameterDirection.Input, 0)

            _accesoDatos.EjecutarProcedimiento("USP_ACTPRODUCTOATRIBUTO")
        Catch ex As Exception
            Call New Excepcion(Me.ToString() & ".GuardarAtributoProducto").RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: GuardarAtributoProducto" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Builds a PRODUCTOS element with one PRODUCTO child per ProductoDet, in list order, holding
    ''' the product id, current and new price, discount and profit. An empty list gives a PRODUCTOS
    ''' element with no children. Nothing is logged here; the bare Throw rethrows the original
    ''' exception, for example a NullReferenceException when an item's Producto is Nothing.
    ''' </summary>
    Private Function ObtenerXml_RentabilidadProductos(_productos As List(Of ProductoDet)) As XElement
        Try
            'PRODUCTOS
            '   PRODUCTO 
            '       IPRODUCTO
            '       NPRECIO_ACT
            '       NPRECIO_NEW
            '       DCTO
            '       GANANCIA

            Dim _xml As XElement

            ' The LINQ query inside the embedded expression yields a sequence of elements that the
            ' literal adds as children. PVP_ACT fills NPRECIO_ACT, and PVP fills NPRECIO_NEW.
            _xml = <PRODUCTOS>
                       <%= From d In _productos
                           Select <PRODUCTO>
                                      <IPRODUCTO><%= d.Producto.Id %></IPRODUCTO>
                                      <NPRECIO_ACT><%= d.PVP_ACT %></NPRECIO_ACT>
                                      <NPRECIO_NEW><%= d.PVP %></NPRECIO_NEW>
                                      <DCTO><%= d.Dcto %></DCTO>
                                      <GANANCIA><%= d.Ganancia %></GANANCIA>
                                  </PRODUCTO> %>
                   </PRODUCTOS>

            Return _xml
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Has the same shape as the profitability XML, built from IndicadorStock items: each PRODUCTO
    ''' carries the product id and the suggested minimum and maximum stock. An empty list yields a
    ''' childless PRODUCTOS, and exceptions propagate unchanged through Throw.
    ''' </summary>
    Private Function ObtenerXml_StockProductos(_productosIS As List(Of IndicadorStock)) As XElement
        Try
            'PRODUCTOS
            '   PRODUCTO 
            '       IPRODUCTO
            '       STOCKMIN
            '       STOCKMAX

            Dim _xml As XElement

            ' The suggested values, not the product's current Inventario limits, are what go into
            ' STOCKMIN and STOCKMAX.
            _xml = <PRODUCTOS>
                       <%= From d In _productosIS
                           Select <PRODUCTO>
                                      <IPRODUCTO><%= d.Producto.Id %></IPRODUCTO>
                                      <STOCKMIN><%= d.StockMinimoSugerido %></STOCKMIN>
                                      <STOCKMAX><%= d.StockMaximoSugerido %></STOCKMAX>
                                  </PRODUCTO> %>
                   </PRODUCTOS>

            Return _xml
        Catch ex As Exception
            Throw
        End Try
    End Function

End Class
