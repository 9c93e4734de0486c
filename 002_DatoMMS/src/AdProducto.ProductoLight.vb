' Looks up products through stored procedures and turns each returned row into a ProductoDet with
' its price, cost, tax and stock figures. Each method sends the search text to one procedure
' parameter, or to several, depending on the search mode. It then runs the procedure through
' AccesoDatos and maps each reader row by column name. ObtenerItemsLightPorPrecio builds the full
' product graph and makes one extra AdInventario call per row to collect locations.
' ObtenerItemsLightPorPrecioParaVenta reads a smaller column set from a different procedure and
' skips that per-row call. Both methods log any failure and rethrow it as an ApplicationException.
Imports System.Data.SqlClient
Imports System.Data.Common
Imports EntidadNegocio.General
Imports EntidadNegocio.MMS
Imports Dato.General
Imports Dato.Conexion

Partial Public Class AdProducto


#Region "CRUD PRODUCTO LIGHT"

    Public Function ObtenerItemsLightPorPrecio(ByVal texto As String, _buscarPor As EnumBuscarPor.Producto _
                              , _mostrarcantidadcero As Boolean) As List(Of ProductoDet)

        Dim respuesta As ProductoDet
        Dim consulta As IDataReader = Nothing
        ' Each call creates its own AccesoDatos, so parameters added here never carry over into
        ' another call.
        Dim acceso As New AccesoDatos

        Try

            ' The search-mode branches are separate If blocks rather than ElseIf, but the enum
            ' values differ, so at most one block adds parameters. A mode outside these five adds
            ' no parameters, and the procedure is then called without any.
            If _buscarPor = EnumBuscarPor.Producto.Id Then
                ' In VB, comparing a string with = treats Nothing the same as "". Both an empty
                ' and a Nothing texto therefore become DBNull. Only the mode's own search column
                ' gets the text, and the unused columns are always sent as DBNull.
                acceso.AgregarParametro("@IPRODUCTO", IIf(texto = String.Empty, DBNull.Value, texto), ParameterDirection.Input)
                acceso.AgregarParametro("@VDESCRIPCION", DBNull.Value, ParameterDirection.Input)
                acceso.AgregarParametro("@VCODBARRA", DBNull.Value, ParameterDirection.Input)
                ' The Boolean is sent as the integer 1 or 0 rather than as a Boolean value.
                acceso.AgregarParametro("@BMOSTRARCANTIDADCERO", IIf(_mostrarcantidadcero, 1, 0), ParameterDirection.Input)
            End If

            If _buscarPor = EnumBuscarPor.Producto.Codigo_Barras Then
                acceso.AgregarParametro("@IPRODUCTO", DBNull.Value, ParameterDirection.Input)
                acceso.AgregarParametro("@VDESCRIPCION", DBNull.Value, ParameterDirection.Input)
                acceso.AgregarParametro("@VCODBARRA", IIf(texto = String.Empty, DBNull.Value, texto), ParameterDirection.Input)
                acceso.AgregarParametro("@BMOSTRARCANTIDADCERO", IIf(_mostrarcantidadcero, 1, 0), ParameterDirection.Input)
            End If

            If _buscarPor = EnumBuscarPor.Producto.Nombre Then
                acceso.AgregarParametro("@IPRODUCTO", DBNull.Value, ParameterDirection.Input)
                acceso.AgregarParametro("@VDESCRIPCION", IIf(texto = String.Empty, DBNull.Value, texto), ParameterDirection.Input)
                acceso.AgregarParametro("@VCODBARRA", DBNull.Value, ParameterDirection.Input)
                acceso.AgregarParametro("@BMOSTRARCANTIDADCERO", IIf(_mostrarcantidadcero, 1, 0), ParameterDirection.Input)
            End If


            ' This is the only single-field mode that also sends @VPRINCIPIOACTIVO; the Id,
            ' barcode and name modes leave that parameter out entirely.
            If _buscarPor = EnumBuscarPor.Producto.Principio Then
                acceso.AgregarParametro("@IPRODUCTO", DBNull.Value, ParameterDirection.Input)
                acceso.AgregarParametro("@VDESCRIPCION", DBNull.Value, ParameterDirection.Input)
                acceso.AgregarParametro("@VCODBARRA", DBNull.Value, ParameterDirection.Input)
                acceso.AgregarParametro("@BMOSTRARCANTIDADCERO", IIf(_mostrarcantidadcero, 1, 0), ParameterDirection.Input)
                acceso.AgregarParametro("@VPRINCIPIOACTIVO", IIf(texto = String.Empty, DBNull.Value, texto), ParameterDirection.Input)
            End If

            ' The same text goes to the description, barcode and active-ingredient parameters at
            ' once. For example, texto "ABC" fills all three with "ABC", and @BTIPOBUSQUEDA = 1 is
            ' added only in this mode.
            If _buscarPor = EnumBuscarPor.Producto.PrincipiAndNombreAndCodBarra Then
                acceso.AgregarParametro("@IPRODUCTO", DBNull.Value, ParameterDirection.Input)
                acceso.AgregarParametro("@VDESCRIPCION", IIf(texto = String.Empty, DBNull.Value, texto), ParameterDirection.Input)
                acceso.AgregarParametro("@VCODBARRA", IIf(texto = String.Empty, DBNull.Value, texto), ParameterDirection.Input)
                acceso.AgregarParametro("@BMOSTRARCANTIDADCERO", IIf(_mostrarcantidadcero, 1, 0), ParameterDirection.Input)
                acceso.AgregarParametro("@VPRINCIPIOACTIVO", IIf(texto = String.Empty, DBNull.Value, texto), ParameterDirection.Input)

                'buscafrase
                acceso.AgregarParametro("@BTIPOBUSQUEDA", 1, ParameterDirection.Input)

            End If

            ' Columns are read later by name through GetOrdinal, so the procedure must return
            ' every column named below. A renamed or missing column throws an exception, which
            ' goes to the Catch block.
            consulta = acceso.EjecutarProcedimiento("USP_CONPRODUCTOVENTA")

            Dim respuestas As New List(Of ProductoDet)

            ' A new ProductoDet and child objects are built for each row. No two list entries
            ' share an instance.
            While consulta.Read

                respuesta = New ProductoDet
                respuesta.Producto = New Producto
                ' The typed getters (GetInt32, GetString, GetDecimal, GetDateTime) throw on a
                ' DBNull value, so one NULL in any mapped column aborts the whole search, not just
                ' that row.
                respuesta.Producto.Id = consulta.GetInt32(consulta.GetOrdinal("IPRODUCTO"))
                respuesta.Producto.Codigo = consulta.GetString(consulta.GetOrdinal("VREFERENCIA"))
                respuesta.Producto.Descripcion = consulta.GetString(consulta.GetOrdinal("VDESCRIPCION"))
                respuesta.Producto.CodigoBarras = consulta.GetString(consulta.GetOrdinal("VCODBARRA"))
                respuesta.Producto.FechaModificacion = consulta.GetDateTime(consulta.GetOrdinal("DACTREG"))


                '*********************
                '*STOCK MINIMO Y IDEAL
                '*********************

                respuesta.Producto.Inventario = New Inventario
                respuesta.Producto.Inventario.StockMinimo = consulta.GetInt32(consulta.GetOrdinal("ISTOCKMIN"))
                respuesta.Producto.Inventario.StockMaximo = consulta.GetInt32(consulta.GetOrdinal("ISTOCKMAX"))
                respuesta.Producto.Inventario.UnidadManejo = consulta.GetInt32(consulta.GetOrdinal("IUNIDADMANEJO"))
                ' TFALLA and TREPOSICION are read as untyped values and converted to the enum
                ' types, so the stored numbers must match the enum members.
                respuesta.Producto.Inventario.TipoFalla = CType(consulta.GetValue(consulta.GetOrdinal("TFALLA")), EnumTipos.TipoFalla)
                respuesta.Producto.Inventario.TipoReposicion = CType(consulta.GetValue(consulta.GetOrdinal("TREPOSICION")), EnumTipos.TipoReposicion)

                Dim ListaInventario As New List(Of Inventario)
                Dim boInventario As New AdInventario
                ' This calls AdInventario once per result row, with only the product id set and
                ' zeros for the other arguments. A search returning N rows makes N of these calls
                ' while the reader is still open.
                ListaInventario = boInventario.ObtenerInventario(respuesta.Producto.Id, 0, Decimal.Zero, 0)
                For Each item As Inventario In ListaInventario
                    respuesta.Producto.Inventario.Ubicaciones.Add(item.Ubicacion)
                Next

                '*****************************************
                '*CAMBIO DE FABRICANTE
                '*****************************************
                respuesta.Producto.Fabricante = New Fabricante
                respuesta.Producto.Fabricante.Id = consulta.GetInt32(consulta.GetOrdinal("IFABRICANTE"))
                respuesta.Producto.Fabricante.Descripcion = consulta.GetString(consulta.GetOrdinal("FABRICANTE"))
                '*******************************************
                '*END CAMBIO FABRICANTE
                '*******************************************

                respuesta.Producto.Presentacion = New Presentacion
                respuesta.Producto.Presentacion.IDPresentacion = consulta.GetInt32(consulta.GetOrdinal("IPRESENTACION"))
                respuesta.Producto.Presentacion.Descripcion = consulta.GetString(consulta.GetOrdinal("PRESENTACION"))

                respuesta.Producto.PrincipioActivo = New PrincipioActivo
                respuesta.Producto.PrincipioActivo.IdPrincipio = consulta.GetInt32(consulta.GetOrdinal("IPRINCIPIOACTIVO"))
                respuesta.Producto.PrincipioActivo.Descripcion = consulta.GetString(consulta.GetOrdinal("PRINCIPIOACTIVO"))


                respuesta.Producto.Tipo = New TipoProducto
                respuesta.Producto.Tipo.Id = consulta.GetInt32(consulta.GetOrdinal("ITIPO"))
                respuesta.Producto.Tipo.Descripcion = consulta.GetString(consulta.GetOrdinal("TIPO"))

                '*******************
                '*IVA POR PRODUCTO
                '*******************

                respuesta.Producto.Iva = New Iva

                respuesta.Producto.Iva.Id = consulta.GetInt32(consulta.GetOrdinal("IALICUOTA"))
                respuesta.Producto.Iva.Valor = consulta.GetDecimal(consulta.GetOrdinal("NALICUOTA"))


                ' BACTIVO is converted with CBool, so any nonzero value counts as active and zero
                ' counts as inactive.
                If CBool(consulta.GetValue(consulta.GetOrdinal("BACTIVO"))) Then
                    respuesta.Producto.Estatus = EnumEstatus.Registro.Activo
                Else
                    respuesta.Producto.Estatus = EnumEstatus.Registro.Inactivo
                End If

                respuesta.Ganancia = consulta.GetDecimal(consulta.GetOrdinal("GANANCIA"))

                respuesta.CostoBruto = consulta.GetDecimal(consulta.GetOrdinal("NCOSTOBRUTO"))

                respuesta.CostoNeto = consulta.GetDecimal(consulta.GetOrdinal("NCOSTONETO"))
                ' PVP_ANT, PVP and PVF are all read from the same NPRECIO column; setting Dcto
                ' then takes the discount off PVF and works out the margin (Rentabilidad).
                respuesta.PVP_ANT = consulta.GetDecimal(consulta.GetOrdinal("NPRECIO"))
                respuesta.PVP = consulta.GetDecimal(consulta.GetOrdinal("NPRECIO"))
                respuesta.PVF = consulta.GetDecimal(consulta.GetOrdinal("NPRECIO"))
                respuesta.Dcto = consulta.GetDecimal(consulta.GetOrdinal("DCTO"))
                respuesta.Cantidad = consulta.GetInt32(consulta.GetOrdinal("ICANTIDAD"))
                respuesta.Costofarmacia = consulta.GetDecimal(consulta.GetOrdinal("NCOSTOFARMACIA"))

                respuesta.Costoproveedor = consulta.GetDecimal(consulta.GetOrdinal("NCOSTOPROVEEDOR"))

                ' And evaluates both comparisons, and both must be strictly less than PVF. For
                ' example, with PVF 100, Costoproveedor 80 and Costofarmacia 100, the result is
                ' False because 100 < 100 fails. The comparison uses whatever PVF holds after the
                ' assignments above.
                respuesta.CumpleCosto = respuesta.Costoproveedor < respuesta.PVF And respuesta.Costofarmacia < respuesta.PVF


                respuestas.Add(respuesta)

            End While


            Return respuestas

        Catch ex As Exception

            ' The log source is the runtime type name plus the method name. Because Me.ToString is
            ' used, a subclass would report its own type name here.
            Dim LogExcepcion As New Utilidad.Excepcion.Excepcion(Me.ToString & ".ObtenerItemsLightPorPrecio")
            LogExcepcion.RegistrarExcepcion(ex)
            ' The original message is appended straight after the method name with no separator.
            ' The new exception carries only that text, so callers see an ApplicationException
            ' rather than the original exception type.
            Throw New System.ApplicationException("ERROR EN: ObtenerItemsLightPorPrecio" & ex.Message)

        End Try


    End Function

    ''' <summary>
    ''' Takes the same arguments and uses the same mode-to-parameter rules as
    ''' ObtenerItemsLightPorPrecio, but calls USP_CONPRODUCTOVENTADINAMICO. It maps only id,
    ''' description, barcode, tax, status and the sale figures. Fields the other method fills, such
    ''' as Codigo, FechaModificacion, stock limits, manufacturer and locations, are left at their
    ''' defaults here.
    ''' </summary>
    Public Function ObtenerItemsLightPorPrecioParaVenta(ByVal texto As String, _buscarPor As EnumBuscarPor.Producto _
                                , _mostrarcantidadcero As Boolean) As List(Of ProductoDet)

        '''''''''''''''''''''''''''''
        ' Busqueda dinamica de Productos para venta
        '''''''''''''''''''''''''''''

        Dim respuesta As ProductoDet
        Dim consulta As IDataReader = Nothing
        Dim acceso As New AccesoDatos

        Try


            ' Same branch layout as the first method: an empty or Nothing texto becomes DBNull,
            ' and a mode outside the five adds no parameters.
            If _buscarPor = EnumBuscarPor.Producto.Id Then

                acceso.AgregarParametro("@IPRODUCTO", IIf(texto = String.Empty, DBNull.Value, texto), ParameterDirection.Input)
                acceso.AgregarParametro("@VDESCRIPCION", DBNull.Value, ParameterDirection.Input)
                acceso.AgregarParametro("@VCODBARRA", DBNull.Value, ParameterDirection.Input)
                acceso.AgregarParametro("@BMOSTRARCANTIDADCERO", IIf(_mostrarcantidadcero, 1, 0), ParameterDirection.Input)

            End If

            If _buscarPor = EnumBuscarPor.Producto.Codigo_Barras Then

                acceso.AgregarParametro("@IPRODUCTO", DBNull.Value, ParameterDirection.Input)
                acceso.AgregarParametro("@VDESCRIPCION", DBNull.Value, ParameterDirection.Input)
                acceso.AgregarParametro("@VCODBARRA", IIf(texto = String.Empty, DBNull.Value, texto), ParameterDirection.Input)
                acceso.AgregarParametro("@BMOSTRARCANTIDADCERO", IIf(_mostrarcantidadcero, 1, 0), ParameterDirection.Input)

            End If

            If _buscarPor = EnumBuscarPor.Producto.Nombre Then

                acceso.AgregarParametro("@IPRODUCTO", DBNull.Value, ParameterDirection.Input)
                acceso.AgregarParametro("@VDESCRIPCION", IIf(texto = String.Empty, DBNull.Value, texto), ParameterDirection.Input)
                acceso.AgregarParametro("@VCODBARRA", DBNull.Value, ParameterDirection.Input)
                acceso.AgregarParametro("@BMOSTRARCANTIDADCERO", IIf(_mostrarcantidadcero, 1, 0), ParameterDirection.Input)

            End If

            If _buscarPor = EnumBuscarPor.Producto.Principio Then

                acceso.AgregarParametro("@IPRODUCTO", DBNull.Value, ParameterDirection.Input)
                acceso.AgregarParametro("@VDESCRIPCION", DBNull.Value, ParameterDirection.Input)
                acceso.AgregarParametro("@VCODBARRA", DBNull.Value, ParameterDirection.Input)
                acceso.AgregarParametro("@BMOSTRARCANTIDADCERO", IIf(_mostrarcantidadcero, 1, 0), ParameterDirection.Input)
                acceso.AgregarParametro("@VPRINCIPIOACTIVO", IIf(texto = String.Empty, DBNull.Value, texto), ParameterDirection.Input)

            End If

            If _buscarPor = EnumBuscarPor.Producto.PrincipiAndNombreAndCodBarra Then

                acceso.AgregarParametro("@IPRODUCTO", DBNull.Value, ParameterDirection.Input)
                acceso.AgregarParametro("@VDESCRIPCION", IIf(texto = String.Empty, DBNull.Value, texto), ParameterDirection.Input)
                acceso.AgregarParametro("@VCODBARRA", IIf(texto = String.Empty, DBNull.Value, texto), ParameterDirection.Input)
                acceso.AgregarParametro("@BMOSTRARCANTIDADCERO", IIf(_mostrarcantidadcero, 1, 0), ParameterDirection.Input)
                acceso.AgregarParametro("@VPRINCIPIOACTIVO", IIf(texto = String.Empty, DBNull.Value, texto), ParameterDirection.Input)

                'buscafrase
                acceso.AgregarParametro("@BTIPOBUSQUEDA", 1, ParameterDirection.Input)

            End If



            ' This procedure must return at least the columns read below. Columns such as
            ' VREFERENCIA or ISTOCKMIN are not read here, so the procedure does not need to return
            ' them.
            consulta = acceso.EjecutarProcedimiento("USP_CONPRODUCTOVENTADINAMICO")

            Dim respuestas As New List(Of ProductoDet)

            While consulta.Read

                'Instanciando Respuesta
                respuesta = New ProductoDet

                respuesta.Producto = New Producto


                'Obteniendo datos del producto
                respuesta.Producto.Id = consulta.GetInt32(consulta.GetOrdinal("IPRODUCTO"))
                ' VREFERENCIA is not mapped in this method, so Producto.Codigo stays unset. Code
                ' that needs the reference must use the other method.
                respuesta.Producto.Descripcion = consulta.GetString(consulta.GetOrdinal("VDESCRIPCION"))
                respuesta.Producto.CodigoBarras = consulta.GetString(consulta.GetOrdinal("VCODBARRA"))

                'Inventario
                respuesta.Producto.Inventario = New Inventario

                'Iva
                respuesta.Producto.Iva = New Iva
                ' The Inventario created just above stays empty, since this method makes no
                ' AdInventario call and reads no stock columns.
                respuesta.Producto.Iva.Id = consulta.GetInt32(consulta.GetOrdinal("IALICUOTA"))
                respuesta.Producto.Iva.Valor = consulta.GetDecimal(consulta.GetOrdinal("NALICUOTA"))

                If CBool(consulta.GetValue(consulta.GetOrdinal("BACTIVO"))) Then
                    respuesta.Producto.Estatus = EnumEstatus.Registro.Activo
                Else
                    respuesta.Producto.Estatus = EnumEstatus.Registro.Inactivo
                End If

                ''''''''''''''''''''''''
                ' Datos de Venta
                ''''''''''''''''''''''''
                respuesta.Ganancia = consulta.GetDecimal(consulta.GetOrdinal("GANANCIA"))

                respuesta.CostoBruto = consulta.GetDecimal(consulta.GetOrdinal("NCOSTOBRUTO"))

                respuesta.CostoNeto = consulta.GetDecimal(consulta.GetOrdinal("NCOSTONETO"))
                respuesta.PVP_ANT = consulta.GetDecimal(consulta.GetOrdinal("NPRECIO"))
                respuesta.PVP = consulta.GetDecimal(consulta.GetOrdinal("NPRECIO"))
                ' As in the first method, all three price fields come from the one NPRECIO column
                ' before Dcto is assigned.
                respuesta.PVF = consulta.GetDecimal(consulta.GetOrdinal("NPRECIO"))
                respuesta.Dcto = consulta.GetDecimal(consulta.GetOrdinal("DCTO"))
                respuesta.Cantidad = consulta.GetInt32(consulta.GetOrdinal("ICANTIDAD"))
                respuesta.Costofarmacia = consulta.GetDecimal(consulta.GetOrdinal("NCOSTOFARMACIA"))

                respuesta.Costoproveedor = consulta.GetDecimal(consulta.GetOrdinal("NCOSTOPROVEEDOR"))

                ' The same strict rule as the first method applies: the flag is True only when
                ' both provider cost and pharmacy cost are below PVF.
                respuesta.CumpleCosto = respuesta.Costoproveedor < respuesta.PVF And respuesta.Costofarmacia < respuesta.PVF


                respuestas.Add(respuesta)

            End While


            Return respuestas

        Catch ex As Exception

            ' Failures are logged under this method's own name, so log entries tell the two
            ' searches apart.
            Dim LogExcepcion As New Utilidad.Excepcion.Excepcion(Me.ToString & ".ObtenerItemsLightPorPrecioParaVenta")
            LogExcepcion.RegistrarExcepcion(ex)
            Throw New System.ApplicationException("ERROR EN: ObtenerItemsLightPorPrecioParaVenta" & ex.Message)

        End Try


    End Function

#End Region

#Region "WMS"

#End Region

End Class
