' Loads products from stored procedures through AccesoDatos and turns each result row into a
' Producto with nested Inventario, Fabricante, Presentacion, PrincipioActivo, Tipo and Iva
' objects. Every method follows the same sequence: add parameters by name, run the procedure, walk
' the reader into a new list, and close the reader in Finally. Failures are logged through
' Excepcion and rethrown as an ApplicationException. ObtenerGenericos reads only ids from its
' procedure and hands each one to ObtenerItemLight to build the product. The other three methods
' map their columns directly, each filling a different subset of properties.
Imports System.Data.SqlClient
Imports EntidadNegocio.General
Imports System.Text
Imports EntidadNegocio.MMS
Imports Dato.Conexion
Imports EntidadNegocio.CMS.BP
Imports EntidadNegocio.CMS
Imports EntidadNegocio.RALBETO
Imports Utilidad.Excepcion
Imports Dato.General

Partial Public Class AdProducto


#Region "CONSULTA"

    ''' <summary>
    ''' Sends the product id with a null generic id and an active flag of 1. Each returned row
    ''' contributes only its IPRODUCTOGENERICO value, and the full entity comes from a separate
    ''' ObtenerItemLight call, so N generics cost N additional lookups.
    ''' </summary>
    Public Function ObtenerGenericos(ByVal idProducto As Integer) As List(Of Producto)

        ' The reader is declared outside Try and starts as Nothing, so Finally can test it and
        ' close it even when EjecutarProcedimiento itself throws before dr is assigned.
        Dim dr As IDataReader = Nothing
        Dim ad As New AccesoDatos

        Try

            ad.AgregarParametro("@IPRODUCTO", idProducto, ParameterDirection.Input)
            ad.AgregarParametro("@IPRODUCTOGENERICO", System.DBNull.Value, ParameterDirection.Input)
            ad.AgregarParametro("@BACTIVO", 1, ParameterDirection.Input)


            dr = ad.EjecutarProcedimiento("USP_CONPRODUCTOGENERICO")


            Dim lstProductos As List(Of Producto) = New List(Of Producto)()
            While dr.Read()


                ' GetInt32 throws on DBNull, so a row without a generic id aborts the whole call
                ' through Catch and no partial list is returned.
                Dim idprodRec As Integer = dr.GetInt32(dr.GetOrdinal("IPRODUCTOGENERICO"))
                Dim productos As Producto = New Producto()

                ' The Producto created on the previous line is discarded and replaced by the
                ' lookup result. The integer id is turned into text because ObtenerItemLight takes
                ' a search string plus a mode; for example, generic 57 is searched as "57" by
                ' IdProducto.
                productos = ObtenerItemLight(CStr(idprodRec), EntidadNegocio.General.EnumBuscarPor.Producto.IdProducto)
                ' Status is set to Activo on every generic, overriding whatever status the lookup
                ' produced.
                productos.Estatus = EntidadNegocio.General.EnumEstatus.Registro.Activo

                lstProductos.Add(productos)
            End While
            ' When the procedure returns no rows, the result is an empty list, not Nothing.
            Return lstProductos

        Catch ex As Exception
            ' The instance's ToString() joined with the method name identifies the source passed
            ' to RegistrarExcepcion.
            Dim nuevaExcepcion As Excepcion = New Excepcion(ToString() & ".ObtenerGenericos")
            nuevaExcepcion.RegistrarExcepcion(ex)
            ' The message is the fixed prefix glued directly to the original message with no
            ' separator, such as "ERROR EN: ObtenerGenericos" followed immediately by the original
            ' text. The original exception is not attached as InnerException, so its stack trace
            ' survives only in what RegistrarExcepcion records.
            Throw New ApplicationException("ERROR EN: ObtenerGenericos" & ex.Message)
        Finally
            ' Runs after the Return value has already been computed, so the list is fully built
            ' before the reader closes, on both the success and failure paths.
            If dr IsNot Nothing Then dr.Close()
        End Try


    End Function

    ''' <summary>
    ''' USP_CONPRODUCTO
    ''' </summary>
    Public Function ObtenerItemsLight(ByVal texto As String, _buscarPor As EntidadNegocio.General.EnumBuscarPor.Producto) As List(Of Producto)

        ' Unlike ObtenerGenericos, this method builds each Producto directly from the columns of
        ' USP_CONPRODUCTO, including location, category, detail description and service flag.
        Dim dr As IDataReader = Nothing
        Dim ad As New AccesoDatos

        Try

            ' Exactly one of the four text filters receives texto, chosen by _buscarPor, and the
            ' other three get DBNull. An empty texto also becomes DBNull, and so does Nothing,
            ' because VB treats Nothing = String.Empty as True. In that case all four filters are
            ' null. The Referencia mode binds to @VCODBARRA: for example, Referencia with
            ' "7591234" sends @VCODBARRA = "7591234" and nulls the rest. Any other mode value
            ' leaves all four null.
            If _buscarPor = EntidadNegocio.General.EnumBuscarPor.Producto.IdProducto Then ad.AgregarParametro("@IPRODUCTO", IIf(texto = String.Empty, System.DBNull.Value, texto), ParameterDirection.Input) Else ad.AgregarParametro("@IPRODUCTO", System.DBNull.Value, ParameterDirection.Input)
            If _buscarPor = EntidadNegocio.General.EnumBuscarPor.Producto.Referencia Then ad.AgregarParametro("@VCODBARRA", IIf(texto = String.Empty, System.DBNull.Value, texto), ParameterDirection.Input) Else ad.AgregarParametro("@VCODBARRA", System.DBNull.Value, ParameterDirection.Input)
            If _buscarPor = EntidadNegocio.General.EnumBuscarPor.Producto.DescripcionProducto Then ad.AgregarParametro("@VDESCRIPCION", IIf(texto = String.Empty, System.DBNull.Value, texto), ParameterDirection.Input) Else ad.AgregarParametro("@VDESCRIPCION", System.DBNull.Value, ParameterDirection.Input)
            If _buscarPor = EntidadNegocio.General.EnumBuscarPor.Producto.PrincipioActivo Then ad.AgregarParametro("@PRINCIPIOACTIVO", IIf(texto = String.Empty, System.DBNull.Value, texto), ParameterDirection.Input) Else ad.AgregarParametro("@PRINCIPIOACTIVO", System.DBNull.Value, ParameterDirection.Input)
            ' The remaining filters are always added as DBNull, so every parameter of the
            ' procedure is present on every call whether or not it is used.
            ad.AgregarParametro("@IFABRICANTE", System.DBNull.Value, ParameterDirection.Input)
            ad.AgregarParametro("@IPRESENTACION", System.DBNull.Value, ParameterDirection.Input)
            ad.AgregarParametro("@IPRINCIPIOACTIVO", System.DBNull.Value, ParameterDirection.Input)
            ad.AgregarParametro("@ITIPO", System.DBNull.Value, ParameterDirection.Input)
            ad.AgregarParametro("@ICLASE", System.DBNull.Value, ParameterDirection.Input)

            ad.AgregarParametro("@IALICUOTA", System.DBNull.Value, ParameterDirection.Input)
            ad.AgregarParametro("@ISTOCKMIN", System.DBNull.Value, ParameterDirection.Input)
            ad.AgregarParametro("@ISTOCKMAX", System.DBNull.Value, ParameterDirection.Input)

            ' Only this literal 1 is ever sent for @BACTIVO; the caller cannot ask for inactive
            ' products here.
            ad.AgregarParametro("@BACTIVO", 1, ParameterDirection.Input)

            ad.AgregarParametro("@FABRICANTE", System.DBNull.Value, ParameterDirection.Input)
            ad.AgregarParametro("@TIPO", System.DBNull.Value, ParameterDirection.Input)
            ad.AgregarParametro("@PRESENTACION", System.DBNull.Value, ParameterDirection.Input)

            dr = ad.EjecutarProcedimiento("USP_CONPRODUCTO")


            Dim lstProductos As List(Of Producto) = New List(Of Producto)()
            While dr.Read()

                Dim productos As Producto = New Producto()

                ' Columns are found by name through GetOrdinal, so column order in the procedure
                ' does not matter, but a renamed column throws. The typed getters also throw on
                ' DBNull or a type mismatch, and any such failure abandons the whole result.
                productos.Id = dr.GetInt32(dr.GetOrdinal("IPRODUCTO"))
                productos.Codigo = dr.GetString(dr.GetOrdinal("VREFERENCIA"))
                productos.Descripcion = dr.GetString(dr.GetOrdinal("VDESCRIPCION"))
                productos.CodigoBarras = dr.GetString(dr.GetOrdinal("VCODBARRA"))
                productos.FechaModificacion = dr.GetDateTime(dr.GetOrdinal("DACTREG"))

                productos.Inventario = New EntidadNegocio.MMS.Inventario
                productos.Inventario.StockMinimo = dr.GetInt32(dr.GetOrdinal("ISTOCKMIN"))
                productos.Inventario.StockMaximo = dr.GetInt32(dr.GetOrdinal("ISTOCKMAX"))
                productos.Inventario.UnidadManejo = dr.GetInt32(dr.GetOrdinal("IUNIDADMANEJO"))
                ' TFALLA and TREPOSICION go through GetValue and CInt, so they accept whatever
                ' numeric column type the procedure returns, such as tinyint or smallint, but
                ' still fail on DBNull.
                productos.Inventario.TipoFalla = CInt(dr.GetValue(dr.GetOrdinal("TFALLA")))
                productos.Inventario.TipoReposicion = CInt(dr.GetValue(dr.GetOrdinal("TREPOSICION")))


                productos.Fabricante = New Fabricante
                productos.Fabricante.Id = dr.GetInt32(dr.GetOrdinal("IFABRICANTE"))
                productos.Fabricante.Descripcion = dr.GetString(dr.GetOrdinal("FABRICANTE"))

                productos.Presentacion = New Presentacion
                productos.Presentacion.IDPresentacion = dr.GetInt32(dr.GetOrdinal("IPRESENTACION"))
                productos.Presentacion.Descripcion = dr.GetString(dr.GetOrdinal("PRESENTACION"))


                productos.PrincipioActivo = New PrincipioActivo
                productos.PrincipioActivo.IdPrincipio = dr.GetInt32(dr.GetOrdinal("IPRINCIPIOACTIVO"))
                productos.PrincipioActivo.Descripcion = dr.GetString(dr.GetOrdinal("PRINCIPIOACTIVO"))

                'estas deben ser extraidas no almacendas con los productos
                productos.Ubicacion = New Ubicacion
                ' Ubicacion is filled only by this method; the order-related methods below leave
                ' it unset.
                productos.Ubicacion.Id = dr.GetInt32(dr.GetOrdinal("IUBICACION"))
                productos.Ubicacion.Descripcion = dr.GetString(dr.GetOrdinal("UBICACION"))
                productos.Tipo = New TipoProducto
                productos.Tipo.Id = dr.GetInt32(dr.GetOrdinal("ITIPO"))
                productos.Tipo.Descripcion = dr.GetString(dr.GetOrdinal("TIPO"))
                productos.Iva = New Iva
                productos.Iva.Id = dr.GetInt32(dr.GetOrdinal("IALICUOTA"))
                productos.Iva.Valor = dr.GetDecimal(dr.GetOrdinal("NALICUOTA"))

                productos.Categoria = New Categoria
                ' Here Categoria comes from ICLASE with its description.
                ' ObtenerItemsParaOrdenCompra uses ISUBCLASE instead and sets no description.
                productos.Categoria.Id = dr.GetInt32(dr.GetOrdinal("ICLASE"))
                productos.Categoria.Descripcion = dr.GetString(dr.GetOrdinal("CLASE"))

                ' BACTIVO is read as Object and converted with CBool, so a bit or any non-zero
                ' number maps to Activo and zero maps to Inactivo.
                If CBool(dr.GetValue(dr.GetOrdinal("BACTIVO"))) = True Then
                    productos.Estatus = EntidadNegocio.General.EnumEstatus.Registro.Activo
                Else
                    productos.Estatus = EntidadNegocio.General.EnumEstatus.Registro.Inactivo
                End If

                ' DescripcionDetalle and IUnidadDetallado are set only by this method.
                productos.DescripcionDetalle = dr.GetString(dr.GetOrdinal("VDESCRIPCIONDETALLE"))
                productos.IUnidadDetallado = dr.GetInt32(dr.GetOrdinal("IUNIDADDETALLADO"))

                ' Both branches simply copy the CBool result, so BServicio equals the column's
                ' truth value.
                If CBool(dr.GetValue(dr.GetOrdinal("BSERVICIO"))) = True Then
                    productos.BServicio = True
                Else
                    productos.BServicio = False
                End If

                lstProductos.Add(productos)
            End While
            Return lstProductos
        Catch ex As Exception
            Dim nuevaExcepcion As Excepcion = New Excepcion(ToString() & ".ObtenerItemsLight")
            nuevaExcepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerItemsLight" & ex.Message)
        Finally
            If dr IsNot Nothing Then dr.Close()
        End Try


    End Function

    Public Function ObtenerItemsParaOrdenCompra(ByVal texto As String, _buscarPor As EntidadNegocio.General.EnumBuscarPor.Producto) As List(Of Producto)

        Dim dr As IDataReader = Nothing
        Dim ad As New AccesoDatos

        Try


            ' The same empty-or-Nothing-to-DBNull rule applies. The parameters are added in a
            ' different order than in ObtenerItemsLight, but each is named.
            If _buscarPor = EntidadNegocio.General.EnumBuscarPor.Producto.IdProducto Then ad.AgregarParametro("@IPRODUCTO", IIf(texto = String.Empty, System.DBNull.Value, texto), ParameterDirection.Input) Else ad.AgregarParametro("@IPRODUCTO", System.DBNull.Value, ParameterDirection.Input)
            If _buscarPor = EntidadNegocio.General.EnumBuscarPor.Producto.DescripcionProducto Then ad.AgregarParametro("@VDESCRIPCION", IIf(texto = String.Empty, System.DBNull.Value, texto), ParameterDirection.Input) Else ad.AgregarParametro("@VDESCRIPCION", System.DBNull.Value, ParameterDirection.Input)
            If _buscarPor = EntidadNegocio.General.EnumBuscarPor.Producto.Referencia Then ad.AgregarParametro("@VCODBARRA", IIf(texto = String.Empty, System.DBNull.Value, texto), ParameterDirection.Input) Else ad.AgregarParametro("@VCODBARRA", System.DBNull.Value, ParameterDirection.Input)

            ' As in the other methods, a failure anywhere from here to the end of the loop is
            ' logged and rethrown with this method's name, and Finally closes the reader.
            dr = ad.EjecutarProcedimiento("USP_CONPRODUCTOPARAORDENCOMPRA")

            Dim lstProductos As List(Of Producto) = New List(Of Producto)()
            While dr.Read()

                Dim productos As Producto = New Producto()

                productos.Id = dr.GetInt32(dr.GetOrdinal("IPRODUCTO"))
                productos.Codigo = dr.GetString(dr.GetOrdinal("VREFERENCIA"))
                productos.Descripcion = dr.GetString(dr.GetOrdinal("VDESCRIPCION"))
                productos.CodigoBarras = dr.GetString(dr.GetOrdinal("VCODBARRA"))
                productos.FechaModificacion = dr.GetDateTime(dr.GetOrdinal("DACTREG"))

                productos.Inventario = New EntidadNegocio.MMS.Inventario
                productos.Inventario.StockMinimo = dr.GetInt32(dr.GetOrdinal("ISTOCKMIN"))
                productos.Inventario.StockMaximo = dr.GetInt32(dr.GetOrdinal("ISTOCKMAX"))
                productos.Inventario.UnidadManejo = dr.GetInt32(dr.GetOrdinal("IUNIDADMANEJO"))
                productos.Inventario.TipoFalla = CInt(dr.GetValue(dr.GetOrdinal("TFALLA")))
                productos.Inventario.TipoReposicion = CInt(dr.GetValue(dr.GetOrdinal("TREPOSICION")))


                productos.Fabricante = New Fabricante
                productos.Fabricante.Id = dr.GetInt32(dr.GetOrdinal("IFABRICANTE"))
                productos.Fabricante.Descripcion = dr.GetString(dr.GetOrdinal("FABRICANTE"))


                productos.Presentacion = New Presentacion
                productos.Presentacion.IDPresentacion = dr.GetInt32(dr.GetOrdinal("IPRESENTACION"))
                productos.Presentacion.Descripcion = dr.GetString(dr.GetOrdinal("PRESENTACION"))

                productos.PrincipioActivo = New PrincipioActivo
                productos.PrincipioActivo.IdPrincipio = dr.GetInt32(dr.GetOrdinal("IPRINCIPIOACTIVO"))
                productos.PrincipioActivo.Descripcion = dr.GetString(dr.GetOrdinal("PRINCIPIOACTIVO"))

                productos.Tipo = New TipoProducto
                productos.Tipo.Id = dr.GetInt32(dr.GetOrdinal("ITIPO"))
                productos.Tipo.Descripcion = dr.GetString(dr.GetOrdinal("TIPO"))

                productos.Iva = New Iva
                productos.Iva.Id = dr.GetInt32(dr.GetOrdinal("IALICUOTA"))
                productos.Iva.Valor = dr.GetDecimal(dr.GetOrdinal("NALICUOTA"))


                productos.Categoria = New Categoria
                ' Category id is taken from ISUBCLASE, and Descripcion stays at the Categoria
                ' default.
                productos.Categoria.Id = dr.GetInt32(dr.GetOrdinal("ISUBCLASE"))

                ' The Activo/Inactivo mapping matters here because this procedure call carries no
                ' active-only flag.
                If CBool(dr.GetValue(dr.GetOrdinal("BACTIVO"))) = True Then
                    productos.Estatus = EntidadNegocio.General.EnumEstatus.Registro.Activo
                Else
                    productos.Estatus = EntidadNegocio.General.EnumEstatus.Registro.Inactivo
                End If

                ' ITRANSITO uses GetInt32 and must be a non-null int column.
                productos.UnidadesEnTransito = dr.GetInt32(dr.GetOrdinal("ITRANSITO"))
                ' BDETALLADO and TTIPODETALLADO are converted from Object, so any numeric or bit
                ' column type is accepted.
                productos.ProductoDetallado = CBool(dr.GetValue(dr.GetOrdinal("BDETALLADO")))
                productos.TipoProdDetallado = CInt(dr.GetValue(dr.GetOrdinal("TTIPODETALLADO")))

                lstProductos.Add(productos)
            End While
            ' Empty list when nothing matches.
            Return lstProductos
        Catch ex As Exception
            Dim nuevaExcepcion As Excepcion = New Excepcion(ToString() & ".ObtenerItemsParaOrdenCompra")
            nuevaExcepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerItemsParaOrdenCompra" & ex.Message)
        Finally
            If dr IsNot Nothing Then dr.Close()
        End Try


    End Function


    ''' <summary>
    ''' Filters by purchase order number only. Each row gets the shared core mapping plus
    ''' UnidadesEnTransito, but no Categoria, Ubicacion or detail fields.
    ''' </summary>
    Public Function ObtenerProductosEnTransito(ByVal _numeroorden As Integer) As List(Of Producto)

        Dim dr As IDataReader = Nothing
        Dim ad As New AccesoDatos
        Try

            ' _numeroorden is passed unchanged; zero or negative values are not checked before the
            ' call.
            ad.AgregarParametro("@IORDENCOMPRA", _numeroorden, ParameterDirection.Input)

            dr = ad.EjecutarProcedimiento("USP_CONPRODUCTOTRANSITO")

            Dim lstProductos As List(Of Producto) = New List(Of Producto)()
            While dr.Read()

                Dim productos As Producto = New Producto()

                productos.Id = dr.GetInt32(dr.GetOrdinal("IPRODUCTO"))
                productos.Codigo = dr.GetString(dr.GetOrdinal("VREFERENCIA"))
                productos.Descripcion = dr.GetString(dr.GetOrdinal("VDESCRIPCION"))
                productos.CodigoBarras = dr.GetString(dr.GetOrdinal("VCODBARRA"))
                productos.FechaModificacion = dr.GetDateTime(dr.GetOrdinal("DACTREG"))

                productos.Inventario = New EntidadNegocio.MMS.Inventario
                productos.Inventario.StockMinimo = dr.GetInt32(dr.GetOrdinal("ISTOCKMIN"))
                productos.Inventario.StockMaximo = dr.GetInt32(dr.GetOrdinal("ISTOCKMAX"))
                productos.Inventario.UnidadManejo = dr.GetInt32(dr.GetOrdinal("IUNIDADMANEJO"))
                productos.Inventario.TipoFalla = CInt(dr.GetValue(dr.GetOrdinal("TFALLA")))
                productos.Inventario.TipoReposicion = CInt(dr.GetValue(dr.GetOrdinal("TREPOSICION")))


                productos.Fabricante = New Fabricante
                productos.Fabricante.Id = dr.GetInt32(dr.GetOrdinal("IFABRICANTE"))
                productos.Fabricante.Descripcion = dr.GetString(dr.GetOrdinal("FABRICANTE"))

                productos.Presentacion = New Presentacion
                productos.Presentacion.IDPresentacion = dr.GetInt32(dr.GetOrdinal("IPRESENTACION"))
                productos.Presentacion.Descripcion = dr.GetString(dr.GetOrdinal("PRESENTACION"))


                productos.PrincipioActivo = New PrincipioActivo
                productos.PrincipioActivo.IdPrincipio = dr.GetInt32(dr.GetOrdinal("IPRINCIPIOACTIVO"))
                productos.PrincipioActivo.Descripcion = dr.GetString(dr.GetOrdinal("PRINCIPIOACTIVO"))


                productos.Tipo = New TipoProducto
                productos.Tipo.Id = dr.GetInt32(dr.GetOrdinal("ITIPO"))
                productos.Tipo.Descripcion = dr.GetString(dr.GetOrdinal("TIPO"))
                productos.Iva = New Iva
                productos.Iva.Id = dr.GetInt32(dr.GetOrdinal("IALICUOTA"))
                productos.Iva.Valor = dr.GetDecimal(dr.GetOrdinal("NALICUOTA"))


                ' Status still comes from the row's BACTIVO, with non-zero mapping to Activo.
                If CBool(dr.GetValue(dr.GetOrdinal("BACTIVO"))) = True Then
                    productos.Estatus = EntidadNegocio.General.EnumEstatus.Registro.Activo
                Else
                    productos.Estatus = EntidadNegocio.General.EnumEstatus.Registro.Inactivo
                End If

                ' In-transit units are read as int and must not be null, or the whole call fails.
                productos.UnidadesEnTransito = dr.GetInt32(dr.GetOrdinal("ITRANSITO"))
                lstProductos.Add(productos)
            End While
            ' Returns an empty list when the order has no rows.
            Return lstProductos
        Catch ex As Exception
            Dim nuevaExcepcion As Excepcion = New Excepcion(ToString() & ".ObtenerProductosEnTransito")
            nuevaExcepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerProductosEnTransito" & ex.Message)
        Finally
            ' The reader is closed whether the loop finished or threw.
            If dr IsNot Nothing Then dr.Close()
        End Try


    End Function
#End Region

End Class
