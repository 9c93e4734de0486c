' Runs SQL Server stored procedures for the sales screen and turns each result row into a
' ProductoDet or a Lote object. Each method follows the same path: a new AccesoDatos collects
' named input parameters, EjecutarProcedimiento returns an IDataReader, and a While Read loop
' copies columns by name into new objects that are added to a list. The dynamic search chooses
' which parameters carry the search text from the EnumBuscarPor.Producto value, while the other
' lookups take only ids and flags. The methods share no state, each closes its own reader in
' Finally, and each failure is logged through Excepcion and rethrown as ApplicationException.
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports Dato.Conexion
Imports Utilidad.Excepcion
Imports EntidadNegocio.MMS
Imports EntidadNegocio.General

Partial Public Class AdProducto

    Public Function ObtenerItemsLightPorPrecioParaVentaNuevo(ByVal texto As String, ByVal _buscarPor As EnumBuscarPor.Producto, ByVal _mostrarcantidadcero As Boolean, ByVal _tipoBusqueda As EnumBuscarPor.TipoBusqueda) As List(Of ProductoDet)
        ' Declared outside Try so that Finally can close it. It stays Nothing if parameter setup
        ' or execution fails before a reader exists.
        Dim dataReader As IDataReader = Nothing
        Dim accesoDatos As New AccesoDatos

        Try
            ' In Referencia mode the raw text goes into @IPRODUCTO as a string. It is not parsed
            ' to an integer here, and the description and barcode parameters are sent as NULL.
            If _buscarPor = EnumBuscarPor.Producto.Referencia Then
                ' VB's string = treats Nothing as empty, so both Nothing and "" are sent as NULL
                ' rather than an empty string.
                accesoDatos.AgregarParametro("@IPRODUCTO", IIf(texto = String.Empty, DBNull.Value, texto), ParameterDirection.Input, 0)
                accesoDatos.AgregarParametro("@VDESCRIPCION", DBNull.Value, ParameterDirection.Input, 0)
                accesoDatos.AgregarParametro("@VCODBARRA", DBNull.Value, ParameterDirection.Input, 0)
                ' The Boolean is sent as 1 or 0. All modes except PrincipioActivo send this flag.
                accesoDatos.AgregarParametro("@BMOSTRARCANTIDADCERO", IIf(_mostrarcantidadcero, 1, 0), ParameterDirection.Input, 0)
            End If
            ' In barcode mode only @VCODBARRA carries the text, while @IPRODUCTO and @VDESCRIPCION
            ' are sent as NULL.
            If _buscarPor = EnumBuscarPor.Producto.Codigobarras Then
                accesoDatos.AgregarParametro("@IPRODUCTO", DBNull.Value, ParameterDirection.Input, 0)
                accesoDatos.AgregarParametro("@VDESCRIPCION", DBNull.Value, ParameterDirection.Input, 0)
                accesoDatos.AgregarParametro("@VCODBARRA", IIf(texto = String.Empty, DBNull.Value, texto), ParameterDirection.Input, 0)
                accesoDatos.AgregarParametro("@BMOSTRARCANTIDADCERO", IIf(_mostrarcantidadcero, 1, 0), ParameterDirection.Input, 0)
            End If
            If _buscarPor = EnumBuscarPor.Producto.Descripcion Then
                accesoDatos.AgregarParametro("@IPRODUCTO", DBNull.Value, ParameterDirection.Input, 0)
                accesoDatos.AgregarParametro("@VDESCRIPCION", IIf(texto = String.Empty, DBNull.Value, texto), ParameterDirection.Input, 0)
                ' Descripcion mode sends the same text in both @VDESCRIPCION and @VCODBARRA, so
                ' one typed value reaches the procedure both as a description and as a barcode.
                accesoDatos.AgregarParametro("@VCODBARRA", IIf(texto = String.Empty, DBNull.Value, texto), ParameterDirection.Input, 0)
                accesoDatos.AgregarParametro("@BMOSTRARCANTIDADCERO", IIf(_mostrarcantidadcero, 1, 0), ParameterDirection.Input, 0)
            End If
            ' Descripcion_Comercial leaves @VDESCRIPCION NULL and puts the text in @VCODBARRA and
            ' @VPRINCIPIOACTIVO. @VPRINCIPIOACTIVO is a parameter that the Referencia, barcode and
            ' Descripcion modes never add.
            If _buscarPor = EnumBuscarPor.Producto.Descripcion_Comercial Then
                accesoDatos.AgregarParametro("@IPRODUCTO", DBNull.Value, ParameterDirection.Input, 0)
                accesoDatos.AgregarParametro("@VDESCRIPCION", DBNull.Value, ParameterDirection.Input, 0)
                accesoDatos.AgregarParametro("@VCODBARRA", IIf(texto = String.Empty, DBNull.Value, texto), ParameterDirection.Input, 0)
                accesoDatos.AgregarParametro("@BMOSTRARCANTIDADCERO", IIf(_mostrarcantidadcero, 1, 0), ParameterDirection.Input, 0)
                accesoDatos.AgregarParametro("@VPRINCIPIOACTIVO", IIf(texto = String.Empty, DBNull.Value, texto), ParameterDirection.Input, 0)
            End If
            If _buscarPor = EnumBuscarPor.Producto.Todo Then
                accesoDatos.AgregarParametro("@IPRODUCTO", DBNull.Value, ParameterDirection.Input, 0)
                accesoDatos.AgregarParametro("@VDESCRIPCION", IIf(texto = String.Empty, DBNull.Value, texto), ParameterDirection.Input, 0)
                accesoDatos.AgregarParametro("@VCODBARRA", IIf(texto = String.Empty, DBNull.Value, texto), ParameterDirection.Input, 0)
                accesoDatos.AgregarParametro("@BMOSTRARCANTIDADCERO", IIf(_mostrarcantidadcero, 1, 0), ParameterDirection.Input, 0)
                accesoDatos.AgregarParametro("@VPRINCIPIOACTIVO", IIf(texto = String.Empty, DBNull.Value, texto), ParameterDirection.Input, 0)
                accesoDatos.AgregarParametro("@BTIPOBUSQUEDA", 0, ParameterDirection.Input, 0)
            End If
            ' PrincipioActivo mode adds only @IPRINCIPIOACTIVO. @IPRODUCTO, @VDESCRIPCION,
            ' @VCODBARRA and @BMOSTRARCANTIDADCERO are not added at all rather than sent as NULL,
            ' so _mostrarcantidadcero has no effect in this mode.
            If _buscarPor = EnumBuscarPor.Producto.PrincipioActivo Then
                accesoDatos.AgregarParametro("@IPRINCIPIOACTIVO", IIf(texto = String.Empty, DBNull.Value, texto), ParameterDirection.Input, 0)
            End If
            ' Added after the mode blocks, so every call sends it, including calls whose
            ' _buscarPor matched no block.
            accesoDatos.AgregarParametro("@ITIPOBUSQUEDA", _tipoBusqueda, ParameterDirection.Input, 0)
            ' The reader is assigned before the loop so that Finally can close it even when
            ' mapping a row throws partway through.
            dataReader = accesoDatos.EjecutarProcedimiento("USP_CONPRODUCTOVENTADINAMICONUEVO")
            Dim productos As New List(Of ProductoDet)
            ' Rows are not merged or deduplicated. If the procedure returns several rows for one
            ' IPRODUCTO, for example one per LOTE, the list holds one ProductoDet for each row.
            While dataReader.Read()
                Dim item As New ProductoDet
                item.Producto = New Producto
                ' Columns are looked up by name with GetOrdinal on every row, so column order does
                ' not matter. A renamed or missing column raises IndexOutOfRangeException, and the
                ' typed Get calls throw on a database NULL. Either error ends in the Catch below
                ' and discards the rows already read.
                item.Producto.Id = dataReader.GetInt32(dataReader.GetOrdinal("IPRODUCTO"))
                item.Producto.Descripcion = dataReader.GetString(dataReader.GetOrdinal("VDESCRIPCION"))
                item.Producto.CodigoBarras = dataReader.GetString(dataReader.GetOrdinal("VCODBARRA"))
                ' Inventario is created empty so that a Lote can be attached further down. This
                ' search reads no stock limits into it.
                item.Producto.Inventario = New Inventario
                item.Producto.PrincipioActivo = New PrincipioActivo
                item.Producto.PrincipioActivo.IdPrincipio = dataReader.GetInt32(dataReader.GetOrdinal("IPRINCIPIOACTIVO"))
                item.Producto.PrincipioActivo.Descripcion = dataReader.GetString(dataReader.GetOrdinal("PRINCIPIOACTIVO"))
                item.Producto.Iva = New Iva
                item.Producto.Iva.Id = dataReader.GetInt32(dataReader.GetOrdinal("IALICUOTA"))
                item.Producto.Iva.Valor = dataReader.GetDecimal(dataReader.GetOrdinal("NALICUOTA"))
                ' BACTIVO is read as Object and converted to Boolean by VB's implicit conversion.
                ' A bit value of True gives Activo and False gives Inactivo, while a NULL cannot
                ' be converted and throws.
                If dataReader.GetValue(dataReader.GetOrdinal("BACTIVO")) Then
                    item.Producto.Estatus = EntidadNegocio.General.EnumEstatus.Registro.Activo
                Else
                    item.Producto.Estatus = EntidadNegocio.General.EnumEstatus.Registro.Inactivo
                End If
                ' Rentabilidad is worked out from PVF and the cost when PVF and Dcto are set.
                item.Ganancia = dataReader.GetDecimal(dataReader.GetOrdinal("GANANCIA"))
                ' Both cost fields come from the single NCOSTO column, so CostoBruto and CostoNeto
                ' are equal for every item from this search. The detail lookups below read
                ' NCOSTOBRUTO and NCOSTONETO separately.
                item.CostoBruto = dataReader.GetDecimal(dataReader.GetOrdinal("NCOSTO"))
                item.CostoNeto = dataReader.GetDecimal(dataReader.GetOrdinal("NCOSTO"))
                ' PVP_ANT and PVP start with the same NPRECIO value. PVF is the only price here
                ' taken from NPRECIONETO.
                item.PVP_ANT = dataReader.GetDecimal(dataReader.GetOrdinal("NPRECIO"))
                item.PVP = dataReader.GetDecimal(dataReader.GetOrdinal("NPRECIO"))
                item.PVF = dataReader.GetDecimal(dataReader.GetOrdinal("NPRECIONETO"))
                item.Dcto = dataReader.GetDecimal(dataReader.GetOrdinal("DCTO"))
                item.Cantidad = dataReader.GetInt32(dataReader.GetOrdinal("ICANTIDAD"))
                item.CantidadAlmacen = dataReader.GetInt32(dataReader.GetOrdinal("ICANTIDADALMACEN"))
                item.Costofarmacia = dataReader.GetDecimal(dataReader.GetOrdinal("NCOSTOFARMACIA"))
                item.Costoproveedor = dataReader.GetDecimal(dataReader.GetOrdinal("NCOSTOPROVEEDOR"))
                ' True only when both the provider cost and the pharmacy cost are strictly below
                ' PVF. For example, with PVF 10.00, Costoproveedor 8.50 and Costofarmacia 10.00,
                ' the second test fails because 10.00 is not less than 10.00, so CumpleCosto is
                ' False. With Costofarmacia 9.99 it would be True.
                item.CumpleCosto = (item.Costoproveedor < item.PVF And item.Costofarmacia < item.PVF)

                ' CantidadProveedor comes from IINVENTARIO, a different column from ICANTIDAD and
                ' ICANTIDADALMACEN read above.
                item.CantidadProveedor = dataReader.GetInt32(dataReader.GetOrdinal("IINVENTARIO"))
                item.Producto.Inventario.Lote = New Lote
                ' Only the lot code is filled from LOTE, so this Lote keeps default values for Id
                ' and FechaExpiracion. ObtenerLotes returns full lot records for a product.
                item.Producto.Inventario.Lote.Codigo = dataReader.GetString(dataReader.GetOrdinal("LOTE"))
                ' GetBoolean expects SQL bit columns. Unlike BACTIVO, these two values get no
                ' implicit conversion from other types, so a NULL or an integer column throws.
                item.Controlado = dataReader.GetBoolean(dataReader.GetOrdinal("BCONTROLADO"))
                item.Psicotropico = dataReader.GetBoolean(dataReader.GetOrdinal("BPSICOTROPICO"))

                productos.Add(item)
            End While
            ' Return is evaluated before Finally runs, so the reader is closed only after the list
            ' is fully built, and the caller never receives an open reader.
            Return productos
        Catch ex As Exception
            ' The log entry is labelled with the instance's ToString plus the method name, which
            ' identifies where the failure happened.
            Dim exec As New Excepcion(Me.ToString & ".ObtenerItemsLightPorPrecioParaVentaNuevo")
            exec.RegistrarExcepcion(ex)
            ' The caller receives a new ApplicationException whose message is the prefix followed
            ' directly by the original message, with no separator. The original exception object
            ' reaches only RegistrarExcepcion.
            Throw New ApplicationException("ERROR EN: ObtenerItemsLightPorPrecioParaVentaNuevo" & ex.Message())
        Finally
            ' The Nothing check covers failures during parameter setup or execution, when no
            ' reader was ever created.
            If dataReader IsNot Nothing Then dataReader.Close()
        End Try
    End Function

    ''' <summary>
    ''' Loads full detail for one product id through USP_CONPRODUCTOVENTAMOSTRAR. Unlike the
    ''' dynamic search, it fills manufacturer, presentation, type, stock limits and modification
    ''' date. PVP_ANT, PVP and PVF are all read from NPRECIO.
    ''' </summary>
    Public Function ObtenerItemsLightPorPrecio(ByVal _id As Integer, ByVal _pvp As Double) As List(Of ProductoDet)
        Dim dataReader As IDataReader = Nothing
        Dim accesoDatos As New AccesoDatos
        Try

            ' The product id is the only value sent to the procedure.
            accesoDatos.AgregarParametro("@IPRODUCTO", _id, ParameterDirection.Input, 0)
            dataReader = accesoDatos.EjecutarProcedimiento("USP_CONPRODUCTOVENTAMOSTRAR")
            Dim productos As New List(Of ProductoDet)
            ' Every returned row is mapped, and an id that matches nothing gives an empty list.
            While dataReader.Read()
                Dim item As New ProductoDet
                item.Producto = New Producto
                item.Producto.Id = dataReader.GetInt32(dataReader.GetOrdinal("IPRODUCTO"))
                item.Producto.Codigo = dataReader.GetString(dataReader.GetOrdinal("VREFERENCIA"))
                item.Producto.Descripcion = dataReader.GetString(dataReader.GetOrdinal("VDESCRIPCION"))
                item.Producto.CodigoBarras = dataReader.GetString(dataReader.GetOrdinal("VCODBARRA"))
                ' DACTREG is read with GetDateTime, so a NULL modification date throws and the
                ' whole lookup fails instead of returning the product.
                item.Producto.FechaModificacion = dataReader.GetDateTime(dataReader.GetOrdinal("DACTREG"))

                item.Producto.Inventario = New Inventario
                item.Producto.Inventario.StockMinimo = dataReader.GetInt32(dataReader.GetOrdinal("ISTOCKMIN"))
                item.Producto.Inventario.StockMaximo = dataReader.GetInt32(dataReader.GetOrdinal("ISTOCKMAX"))
                item.Producto.Inventario.UnidadManejo = dataReader.GetInt32(dataReader.GetOrdinal("IUNIDADMANEJO"))
                ' TipoFalla and TipoReposicion are read as Object with GetValue and converted to
                ' the property types when assigned. Any value VB can convert is accepted, and one
                ' it cannot convert throws.
                item.Producto.Inventario.TipoFalla = dataReader.GetValue(dataReader.GetOrdinal("TFALLA"))
                item.Producto.Inventario.TipoReposicion = dataReader.GetValue(dataReader.GetOrdinal("TREPOSICION"))

                item.Producto.Fabricante = New Fabricante
                item.Producto.Fabricante.Id = dataReader.GetInt32(dataReader.GetOrdinal("IFABRICANTE"))
                item.Producto.Fabricante.Descripcion = dataReader.GetString(dataReader.GetOrdinal("FABRICANTE"))
                item.Producto.Presentacion = New Presentacion
                item.Producto.Presentacion.IDPresentacion = dataReader.GetInt32(dataReader.GetOrdinal("IPRESENTACION"))
                item.Producto.Presentacion.Descripcion = dataReader.GetString(dataReader.GetOrdinal("PRESENTACION"))
                item.Producto.PrincipioActivo = New PrincipioActivo
                item.Producto.PrincipioActivo.IdPrincipio = dataReader.GetInt32(dataReader.GetOrdinal("IPRINCIPIOACTIVO"))
                item.Producto.PrincipioActivo.Descripcion = dataReader.GetString(dataReader.GetOrdinal("PRINCIPIOACTIVO"))
                item.Producto.Tipo = New TipoProducto
                item.Producto.Tipo.Id = dataReader.GetInt32(dataReader.GetOrdinal("ITIPO"))
                item.Producto.Tipo.Descripcion = dataReader.GetString(dataReader.GetOrdinal("TIPO"))
                item.Producto.Iva = New Iva
                item.Producto.Iva.Id = dataReader.GetInt32(dataReader.GetOrdinal("IALICUOTA"))
                item.Producto.Iva.Valor = dataReader.GetDecimal(dataReader.GetOrdinal("NALICUOTA"))
                If dataReader.GetValue(dataReader.GetOrdinal("BACTIVO")) Then
                    item.Producto.Estatus = EntidadNegocio.General.EnumEstatus.Registro.Activo
                Else
                    item.Producto.Estatus = EntidadNegocio.General.EnumEstatus.Registro.Inactivo
                End If

                item.Ganancia = dataReader.GetDecimal(dataReader.GetOrdinal("GANANCIA"))
                ' Here gross and net cost come from separate columns, unlike the dynamic search,
                ' where both come from NCOSTO.
                item.CostoBruto = dataReader.GetDecimal(dataReader.GetOrdinal("NCOSTOBRUTO"))
                item.CostoNeto = dataReader.GetDecimal(dataReader.GetOrdinal("NCOSTONETO"))
                item.PVP_ANT = dataReader.GetDecimal(dataReader.GetOrdinal("NPRECIO"))
                item.PVP = dataReader.GetDecimal(dataReader.GetOrdinal("NPRECIO"))
                item.PVF = dataReader.GetDecimal(dataReader.GetOrdinal("NPRECIO"))
                item.Dcto = dataReader.GetDecimal(dataReader.GetOrdinal("DCTO"))
                ' Only ICANTIDAD is read for stock. CantidadAlmacen, CantidadProveedor,
                ' Costofarmacia, Costoproveedor, CumpleCosto, Controlado, Psicotropico and the lot
                ' are never assigned by this method.
                item.Cantidad = dataReader.GetInt32(dataReader.GetOrdinal("ICANTIDAD"))
                productos.Add(item)
            End While
            Return productos
        Catch ex As Exception
            Dim exec As New Excepcion(Me.ToString & ".ObtenerItemsLightPorPrecio")
            exec.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerItemsLightPorPrecio" & ex.Message())
        Finally
            If dataReader IsNot Nothing Then dataReader.Close()
        End Try
    End Function

    ''' <summary>
    ''' Lists the products that USP_CONPRODUCTOVENTAEQUIVALENTE returns for the given product
    ''' id. The columns match ObtenerItemsLightPorPrecio.
    ''' </summary>
    Public Function ObtenerEquivalentesPorPrecio(ByVal _id As Integer) As List(Of ProductoDet)
        Dim dataReader As IDataReader = Nothing
        Dim accesoDatos As New AccesoDatos
        Try
            ' The list holds exactly the rows the procedure returns. Nothing here removes the
            ' product with id _id if the procedure includes it.
            accesoDatos.AgregarParametro("@IPRODUCTO", _id, ParameterDirection.Input, 0)
            dataReader = accesoDatos.EjecutarProcedimiento("USP_CONPRODUCTOVENTAEQUIVALENTE")
            Dim productos As New List(Of ProductoDet)
            ' A NULL in any column read through GetString, GetInt32, GetDecimal or GetDateTime
            ' stops the whole call, so one incomplete equivalent discards the ones already mapped.
            While dataReader.Read()
                Dim item As New ProductoDet
                item.Producto = New Producto
                item.Producto.Id = dataReader.GetInt32(dataReader.GetOrdinal("IPRODUCTO"))
                item.Producto.Codigo = dataReader.GetString(dataReader.GetOrdinal("VREFERENCIA"))
                item.Producto.Descripcion = dataReader.GetString(dataReader.GetOrdinal("VDESCRIPCION"))
                item.Producto.CodigoBarras = dataReader.GetString(dataReader.GetOrdinal("VCODBARRA"))
                item.Producto.FechaModificacion = dataReader.GetDateTime(dataReader.GetOrdinal("DACTREG"))
                item.Producto.Inventario = New Inventario
                item.Producto.Inventario.StockMinimo = dataReader.GetInt32(dataReader.GetOrdinal("ISTOCKMIN"))
                item.Producto.Inventario.StockMaximo = dataReader.GetInt32(dataReader.GetOrdinal("ISTOCKMAX"))
                item.Producto.Inventario.UnidadManejo = dataReader.GetInt32(dataReader.GetOrdinal("IUNIDADMANEJO"))
                item.Producto.Inventario.TipoFalla = dataReader.GetValue(dataReader.GetOrdinal("TFALLA"))
                item.Producto.Inventario.TipoReposicion = dataReader.GetValue(dataReader.GetOrdinal("TREPOSICION"))
                item.Producto.Fabricante = New Fabricante
                item.Producto.Fabricante.Id = dataReader.GetInt32(dataReader.GetOrdinal("IFABRICANTE"))
                item.Producto.Fabricante.Descripcion = dataReader.GetString(dataReader.GetOrdinal("FABRICANTE"))
                item.Producto.Presentacion = New Presentacion
                item.Producto.Presentacion.IDPresentacion = dataReader.GetInt32(dataReader.GetOrdinal("IPRESENTACION"))
                item.Producto.Presentacion.Descripcion = dataReader.GetString(dataReader.GetOrdinal("PRESENTACION"))
                item.Producto.PrincipioActivo = New PrincipioActivo
                item.Producto.PrincipioActivo.IdPrincipio = dataReader.GetInt32(dataReader.GetOrdinal("IPRINCIPIOACTIVO"))
                item.Producto.PrincipioActivo.Descripcion = dataReader.GetString(dataReader.GetOrdinal("PRINCIPIOACTIVO"))
                item.Producto.Tipo = New TipoProducto
                item.Producto.Tipo.Id = dataReader.GetInt32(dataReader.GetOrdinal("ITIPO"))
                item.Producto.Tipo.Descripcion = dataReader.GetString(dataReader.GetOrdinal("TIPO"))
                item.Producto.Iva = New Iva
                item.Producto.Iva.Id = dataReader.GetInt32(dataReader.GetOrdinal("IALICUOTA"))
                item.Producto.Iva.Valor = dataReader.GetDecimal(dataReader.GetOrdinal("NALICUOTA"))
                If dataReader.GetValue(dataReader.GetOrdinal("BACTIVO")) Then
                    item.Producto.Estatus = EntidadNegocio.General.EnumEstatus.Registro.Activo
                Else
                    item.Producto.Estatus = EntidadNegocio.General.EnumEstatus.Registro.Inactivo
                End If
                item.Ganancia = dataReader.GetDecimal(dataReader.GetOrdinal("GANANCIA"))
                item.CostoBruto = dataReader.GetDecimal(dataReader.GetOrdinal("NCOSTOBRUTO"))
                item.CostoNeto = dataReader.GetDecimal(dataReader.GetOrdinal("NCOSTONETO"))
                item.PVP_ANT = dataReader.GetDecimal(dataReader.GetOrdinal("NPRECIO"))
                item.PVP = dataReader.GetDecimal(dataReader.GetOrdinal("NPRECIO"))
                ' PVF takes NPRECIO like PVP, so PVF equals PVP for every equivalent, whereas the
                ' dynamic search reads PVF from NPRECIONETO.
                item.PVF = dataReader.GetDecimal(dataReader.GetOrdinal("NPRECIO"))
                item.Dcto = dataReader.GetDecimal(dataReader.GetOrdinal("DCTO"))
                item.Cantidad = dataReader.GetInt32(dataReader.GetOrdinal("ICANTIDAD"))
                productos.Add(item)
            End While
            Return productos
        Catch ex As Exception
            Dim exec As New Excepcion(Me.ToString & ".ObtenerEquivalentesPorPrecio")
            exec.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerEquivalentesPorPrecio" & ex.Message())
        Finally
            If dataReader IsNot Nothing Then dataReader.Close()
        End Try
    End Function

    ''' <summary>
    ''' Lists the products that USP_CONPRODUCTOVENTAGENERICO returns for the given product id.
    ''' The mapping is the same as ObtenerEquivalentesPorPrecio.
    ''' </summary>
    Public Function ObtenerGenericosPorPrecio(ByVal _id As Integer) As List(Of ProductoDet)
        Dim dataReader As IDataReader = Nothing
        Dim accesoDatos As New AccesoDatos
        Try
            ' Only the product id is sent, so which products count as generics is decided entirely
            ' by USP_CONPRODUCTOVENTAGENERICO.
            accesoDatos.AgregarParametro("@IPRODUCTO", _id, ParameterDirection.Input, 0)
            dataReader = accesoDatos.EjecutarProcedimiento("USP_CONPRODUCTOVENTAGENERICO")

            Dim productos As New List(Of ProductoDet)
            ' This mapping repeats ObtenerEquivalentesPorPrecio line for line. Renaming a column
            ' in either procedure needs the matching edit here and there if both methods must keep
            ' returning the same shape.
            While dataReader.Read()
                Dim item As New ProductoDet
                item.Producto = New Producto
                item.Producto.Id = dataReader.GetInt32(dataReader.GetOrdinal("IPRODUCTO"))
                item.Producto.Codigo = dataReader.GetString(dataReader.GetOrdinal("VREFERENCIA"))
                item.Producto.Descripcion = dataReader.GetString(dataReader.GetOrdinal("VDESCRIPCION"))
                item.Producto.CodigoBarras = dataReader.GetString(dataReader.GetOrdinal("VCODBARRA"))
                item.Producto.FechaModificacion = dataReader.GetDateTime(dataReader.GetOrdinal("DACTREG"))
                item.Producto.Inventario = New Inventario
                item.Producto.Inventario.StockMinimo = dataReader.GetInt32(dataReader.GetOrdinal("ISTOCKMIN"))
                item.Producto.Inventario.StockMaximo = dataReader.GetInt32(dataReader.GetOrdinal("ISTOCKMAX"))
                item.Producto.Inventario.UnidadManejo = dataReader.GetInt32(dataReader.GetOrdinal("IUNIDADMANEJO"))
                item.Producto.Inventario.TipoFalla = dataReader.GetValue(dataReader.GetOrdinal("TFALLA"))
                item.Producto.Inventario.TipoReposicion = dataReader.GetValue(dataReader.GetOrdinal("TREPOSICION"))
                item.Producto.Fabricante = New Fabricante
                item.Producto.Fabricante.Id = dataReader.GetInt32(dataReader.GetOrdinal("IFABRICANTE"))
                item.Producto.Fabricante.Descripcion = dataReader.GetString(dataReader.GetOrdinal("FABRICANTE"))
                item.Producto.Presentacion = New Presentacion
                item.Producto.Presentacion.IDPresentacion = dataReader.GetInt32(dataReader.GetOrdinal("IPRESENTACION"))
                item.Producto.Presentacion.Descripcion = dataReader.GetString(dataReader.GetOrdinal("PRESENTACION"))
                item.Producto.PrincipioActivo = New PrincipioActivo
                item.Producto.PrincipioActivo.IdPrincipio = dataReader.GetInt32(dataReader.GetOrdinal("IPRINCIPIOACTIVO"))
                item.Producto.PrincipioActivo.Descripcion = dataReader.GetString(dataReader.GetOrdinal("PRINCIPIOACTIVO"))
                item.Producto.Tipo = New TipoProducto
                item.Producto.Tipo.Id = dataReader.GetInt32(dataReader.GetOrdinal("ITIPO"))
                item.Producto.Tipo.Descripcion = dataReader.GetString(dataReader.GetOrdinal("TIPO"))
                item.Producto.Iva = New Iva
                item.Producto.Iva.Id = dataReader.GetInt32(dataReader.GetOrdinal("IALICUOTA"))
                item.Producto.Iva.Valor = dataReader.GetDecimal(dataReader.GetOrdinal("NALICUOTA"))
                If dataReader.GetValue(dataReader.GetOrdinal("BACTIVO")) Then
                    item.Producto.Estatus = EntidadNegocio.General.EnumEstatus.Registro.Activo
                Else
                    item.Producto.Estatus = EntidadNegocio.General.EnumEstatus.Registro.Inactivo
                End If
                item.Ganancia = dataReader.GetDecimal(dataReader.GetOrdinal("GANANCIA"))
                item.CostoBruto = dataReader.GetDecimal(dataReader.GetOrdinal("NCOSTOBRUTO"))
                item.CostoNeto = dataReader.GetDecimal(dataReader.GetOrdinal("NCOSTONETO"))
                item.PVP_ANT = dataReader.GetDecimal(dataReader.GetOrdinal("NPRECIO"))
                item.PVP = dataReader.GetDecimal(dataReader.GetOrdinal("NPRECIO"))
                ' PVF again equals PVP here because both are read from NPRECIO.
                item.PVF = dataReader.GetDecimal(dataReader.GetOrdinal("NPRECIO"))
                item.Dcto = dataReader.GetDecimal(dataReader.GetOrdinal("DCTO"))
                item.Cantidad = dataReader.GetInt32(dataReader.GetOrdinal("ICANTIDAD"))
                productos.Add(item)
            End While
            Return productos
        Catch ex As Exception
            Dim exec As New Excepcion(Me.ToString & ".ObtenerGenericosPorPrecio")
            exec.RegistrarExcepcion(ex)
            ' Same wrapping as the other methods: the message starts with the method name, and the
            ' original exception goes only to the log.
            Throw New ApplicationException("ERROR EN: ObtenerGenericosPorPrecio" & ex.Message())
        Finally
            If dataReader IsNot Nothing Then dataReader.Close()
        End Try
    End Function

    ''' <summary>
    ''' Lists the lots of one product through USP_CONPRODUCTOLOTE. It is the only method here that
    ''' returns Lote objects instead of ProductoDet, filling Id, Codigo and FechaExpiracion for each
    ''' row.
    ''' </summary>
    Public Function ObtenerLotes(ByVal _id As Integer, ByVal _activo As Boolean) As List(Of Lote)

        Dim dataReader As IDataReader = Nothing
        Dim accesoDatos As New AccesoDatos
        Try
            ' Of the six parameters, this call fills only @IPRODUCTO and @BACTIVO. The lot id,
            ' reference, lot code and expiry date are sent as NULL.
            accesoDatos.AgregarParametro("@ILOTE", DBNull.Value, ParameterDirection.Input, 0)
            accesoDatos.AgregarParametro("@IPRODUCTO", _id, ParameterDirection.Input, 0)
            accesoDatos.AgregarParametro("@VREFERENCIA", DBNull.Value, ParameterDirection.Input, 0)
            accesoDatos.AgregarParametro("@VLOTE", DBNull.Value, ParameterDirection.Input, 0)
            accesoDatos.AgregarParametro("@DFECHAEXP", DBNull.Value, ParameterDirection.Input, 0)
            ' _activo is sent as 1 or 0. Which lots a 0 selects is decided by the procedure.
            accesoDatos.AgregarParametro("@BACTIVO", IIf(_activo, 1, 0), ParameterDirection.Input, 0)
            dataReader = accesoDatos.EjecutarProcedimiento("USP_CONPRODUCTOLOTE")
            Dim lotes As New List(Of Lote)
            While dataReader.Read()
                Dim item As New Lote
                item.Id = dataReader.GetInt32(dataReader.GetOrdinal("ILOTE"))
                item.Codigo = dataReader.GetString(dataReader.GetOrdinal("VLOTE"))
                ' A lot with a NULL DFECHAEXP makes GetDateTime throw, which aborts the whole list
                ' rather than skipping that lot.
                item.FechaExpiracion = dataReader.GetDateTime(dataReader.GetOrdinal("DFECHAEXP"))
                lotes.Add(item)
            End While
            Return lotes
        Catch ex As Exception
            Dim _Excepcion As New Excepcion(Me.ToString & ".ObtenerLotes")
            _Excepcion.RegistrarExcepcion(ex)
            ' Unlike the other methods, the Excepcion variable here is named _Excepcion, but the
            ' logging and rethrow follow the same pattern.
            Throw New ApplicationException("ERROR EN: ObtenerLotes" & ex.Message())
        Finally
            ' Runs after Return as well as after a failure, so the reader is closed on every path
            ' that opened it.
            If dataReader IsNot Nothing Then dataReader.Close()
        End Try
    End Function

End Class
