' Reads product data by calling stored procedures through AccesoDatos and copying each returned
' row into business entities such as IndicadorStock, Atributo, Proveedor and Producto. Each method
' creates its own AccesoDatos, adds its parameters, runs one procedure and reads the IDataReader
' forward once, so no state is shared between calls. Filters a method does not use are sent as
' DBNull.Value, which lets one procedure serve several lookups: USP_CONPRODUCTOATRIBUTO serves one
' product, all products or one attribute type, and USP_CONPRODUCTOPROVEEDOR serves a supplier list
' or an existence check. Every catch block logs the failure through Excepcion under the class and
' method name, then rethrows it as an ApplicationException.
#Region "Importaciones"

Imports System.Xml.Linq
Imports Dato.Conexion
Imports EntidadNegocio.General
Imports EntidadNegocio.MMS
Imports Utilidad.Excepcion

#End Region

Partial Public Class AdProducto

#Region "Obtencion"
    ''' <summary>
    ''' Obtener los atributos 
    ''' </summary>
    Public Function ObtenerAtributos() As List(Of Atributo)
        ' Loads the attribute catalogue from AdAtributo with the fixed first argument 4 and empty
        ' filters. It then removes every entry whose IdPadre is 0, so only child attributes are
        ' returned; if the catalogue has no child entries the result is an empty list.
        Try
            Dim atributos As New List(Of Atributo)
            atributos = New Dato.General.AdAtributo().ObtenerAtributos(4, String.Empty, String.Empty)
            ' SE EXCLUYEN LOS DEL PRIMER NIVEL
            atributos.RemoveAll(Function(n) n.IdPadre = 0)
            Return atributos
        Catch ex As Exception
            ' Logs the original exception under the class name plus method name. It then throws an
            ' ApplicationException whose message is the prefix followed directly by the original
            ' message, with the original exception not attached, so callers receive only the text.
            Dim e As New Excepcion(Me.ToString() & ".ObtenerAtributos")
            e.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerAtributos" & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Obtiene el indicador de stock de un producto determinado 
    ''' </summary>
    ''' <param name="_idProducto">Indica el id del producto a obtener</param>
    Public Function ObtenerIndicadorStock(_idProducto As Integer, _diasaconsultar As Integer) As IndicadorStock
        Dim dr As IDataReader = Nothing
        Dim acceso As New AccesoDatos()
        ' Stays Nothing unless a row is read, so a product the procedure returns nothing for gives
        ' the caller Nothing, not an empty indicator.
        Dim res As IndicadorStock = Nothing

        Try
            ' @IPRODUCTO selects one product and @IDIASACONSULTAR passes the number of sales days
            ' to consider, the same pair the list overload sends with the product left as DBNull.
            acceso.AgregarParametro("@IPRODUCTO", _idProducto, ParameterDirection.Input)
            acceso.AgregarParametro("@IDIASACONSULTAR", _diasaconsultar, ParameterDirection.Input)
            dr = acceso.EjecutarProcedimiento("USP_CONINDICADORSTOCK")

            ' Only the first row is read; any further rows the procedure returns are ignored.
            If (dr.Read()) Then
                res = New IndicadorStock()
                res.Producto = New Producto()
                ' GetOrdinal finds columns by name, so column order in the result set does not
                ' matter. A missing column, or a NULL in any column read with a typed getter,
                ' throws and ends in the catch below.
                res.Producto.Id = dr.GetInt32(dr.GetOrdinal("IPRODUCTO"))
                res.Producto.Descripcion = dr.GetString(dr.GetOrdinal("VDESCRIPCION"))
                res.StockMaximoSugerido = dr.GetInt32(dr.GetOrdinal("ISTOCKMAXIMOSUG"))
                res.StockMinimoSugerido = dr.GetInt32(dr.GetOrdinal("ISTOCKMINIMOSUG"))
                res.DiasDeInventario = dr.GetDecimal(dr.GetOrdinal("IDIASINVENTARIOAPROX"))
                res.StockMinimo = dr.GetInt32(dr.GetOrdinal("ISTOCKMIN"))
                res.StockMaximo = dr.GetInt32(dr.GetOrdinal("ISTOCKMAX"))
                res.Existencia = dr.GetInt32(dr.GetOrdinal("IEXISTENCIA"))
                res.Condicion = dr.GetString(dr.GetOrdinal("VCONDICION"))
                res.CantidadVendida = dr.GetInt32(dr.GetOrdinal("IVENTA"))
            End If

            Return res

        Catch ex As Exception
            Dim e As New Excepcion(Me.ToString() & ".ObtenerIndicadorStock")
            e.RegistrarExcepcion(ex)

            Throw New ApplicationException("ERROR EN: ObtenerIndicadorStock" & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Obtiene la lista de indicadores de stock 
    ''' </summary>
    ''' <param name="_diasaconsultar">Indica la cantidad de dias de la venta a consultar</param>
    Public Function ObtenerIndicadorStock(_diasaconsultar As Integer) As IList(Of IndicadorStock)
        Dim dr As IDataReader = Nothing
        Dim acceso As New AccesoDatos()

        Try
            Dim result As New List(Of IndicadorStock)


            ' The same procedure as the single-product overload is called without a product
            ' filter, and every row it returns becomes one IndicadorStock in result, kept in
            ' reader order.
            acceso.AgregarParametro("@IPRODUCTO", DBNull.Value, ParameterDirection.Input)
            acceso.AgregarParametro("@IDIASACONSULTAR", _diasaconsultar, ParameterDirection.Input)
            dr = acceso.EjecutarProcedimiento("USP_CONINDICADORSTOCK")

            While dr.Read()
                Dim objeto As New IndicadorStock()

                objeto = New IndicadorStock()
                objeto.Producto = New Producto()
                objeto.Producto.Id = dr.GetInt32(dr.GetOrdinal("IPRODUCTO"))
                objeto.Producto.Descripcion = dr.GetString(dr.GetOrdinal("VDESCRIPCION"))
                objeto.StockMaximoSugerido = dr.GetInt32(dr.GetOrdinal("ISTOCKMAXIMOSUG"))
                objeto.StockMinimoSugerido = dr.GetInt32(dr.GetOrdinal("ISTOCKMINIMOSUG"))
                objeto.DiasDeInventario = dr.GetInt32(dr.GetOrdinal("IDIASINVENTARIOAPROX"))
                objeto.StockMinimo = dr.GetInt32(dr.GetOrdinal("ISTOCKMIN"))
                objeto.StockMaximo = dr.GetInt32(dr.GetOrdinal("ISTOCKMAX"))
                objeto.Existencia = dr.GetInt32(dr.GetOrdinal("IEXISTENCIA"))
                objeto.Condicion = dr.GetString(dr.GetOrdinal("VCONDICION"))
                objeto.CantidadVendida = dr.GetInt32(dr.GetOrdinal("IVENTA"))
                result.Add(objeto)
                objeto = Nothing
            End While

            ' An empty result set gives an empty list, never Nothing.
            Return result

        Catch ex As Exception
            Dim e As New Excepcion(Me.ToString() & ".ObtenerIndicadorStock")
            e.RegistrarExcepcion(ex)

            Throw New ApplicationException("ERROR EN: ObtenerIndicadorStock" & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Obtiene los atributos para el producto seleccionado
    ''' </summary>
    ''' <param name="idProducto">Indica el id del producto </param>
    Public Function ObtenerAtributos(idProducto As Integer) As List(Of Atributo)
        Dim dr As IDataReader = Nothing
        Dim acceso As New AccesoDatos()

        Try
            Dim result As New List(Of Atributo)
            ' An id of 0 is sent as DBNull, meaning no product filter. For example,
            ' ObtenerAtributos(0) calls the procedure with no product, while ObtenerAtributos(15)
            ' filters by 15. IIf evaluates both branches and returns Object, which is what
            ' AgregarParametro receives.
            acceso.AgregarParametro("@IPRODUCTO", IIf(idProducto = 0, DBNull.Value, idProducto), ParameterDirection.Input)
            ' The type, reference and description filters are always left unset in this overload,
            ' unlike ObtenerNombreImagen, which fills @ITIPO.
            acceso.AgregarParametro("@ITIPO", DBNull.Value, ParameterDirection.Input)
            acceso.AgregarParametro("@VREFERENCIA", DBNull.Value, ParameterDirection.Input)
            acceso.AgregarParametro("@VDESCRIPCION", DBNull.Value, ParameterDirection.Input)
            dr = acceso.EjecutarProcedimiento("USP_CONPRODUCTOATRIBUTO")

            While dr.Read()
                Dim objeto As New Atributo()

                objeto.Referencia = New Referencia()
                objeto.Referencia.Id = dr.GetInt32(dr.GetOrdinal("IPRODUCTO"))
                objeto.Referencia.Descripcion = dr.GetString(dr.GetOrdinal("PRODUCTO"))

                objeto.Id = dr.GetInt32(dr.GetOrdinal("IATRIBUTO"))
                objeto.Atributo = dr.GetString(dr.GetOrdinal("VREFERENCIA"))
                objeto.Descripcion = dr.GetString(dr.GetOrdinal("VATRIBUTO"))
                Select Case dr.GetString(dr.GetOrdinal("VTIPODATO"))
                    Case "I"
                        objeto.TipoDato = EnumTipos.TipoDato.Integer
                    Case "V"
                        objeto.TipoDato = EnumTipos.TipoDato.Varchar
                    Case "B"
                        objeto.TipoDato = EnumTipos.TipoDato.Bool
                    Case "N"
                        objeto.TipoDato = EnumTipos.TipoDato.Decimales
                    Case "T"
                        objeto.TipoDato = EnumTipos.TipoDato.Time
                End Select
                objeto.Valor = dr.GetString(dr.GetOrdinal("VVALOR"))
                ' GetValue returns the column as Object without a typed read, so a NULL arrives as
                ' DBNull instead of failing at the read itself.
                objeto.Asociado = dr.GetValue(dr.GetOrdinal("ASOCIADO"))
                ' Every row loaded here is marked Confirmado.
                objeto.Estatus = EnumEstatus.Registro.Confirmado
                result.Add(objeto)
            End While

            Return result

        Catch ex As Exception
            Dim e As New Excepcion(Me.ToString() & ".ObtenerAtributos")
            e.RegistrarExcepcion(ex)

            Throw New ApplicationException("ERROR EN: ObtenerAtributos" & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Obtiene los atributos para los determinados productos
    ''' "USP_CONPRODUCTOATRIBUTO_XML"
    ''' </summary>
    ''' <param name="idProductos">Indica el los id de los productos en formato XML</param>
    Public Function ObtenerAtributos(idProductos As XElement) As List(Of Atributo)
        Dim dr As IDataReader = Nothing
        Dim acceso As New AccesoDatos()

        Try
            Dim result As New List(Of Atributo)
            ' The XElement is serialized with ToString and sent as one string parameter; nothing
            ' here checks its shape, so it must match what USP_CONPRODUCTOATRIBUTO_XML expects.
            acceso.AgregarParametro("@PRODUCTOS_XML", idProductos.ToString(), ParameterDirection.Input)
            dr = acceso.EjecutarProcedimiento("USP_CONPRODUCTOATRIBUTO_XML")

            ' Rows are mapped exactly as in the single-product overload, so both return Atributo
            ' objects with the same fields filled. A change to one mapping normally belongs in the
            ' other too.
            While dr.Read()
                Dim objeto As New Atributo()

                objeto.Referencia = New Referencia()
                objeto.Referencia.Id = dr.GetInt32(dr.GetOrdinal("IPRODUCTO"))
                objeto.Referencia.Descripcion = dr.GetString(dr.GetOrdinal("PRODUCTO"))

                objeto.Id = dr.GetInt32(dr.GetOrdinal("IATRIBUTO"))
                objeto.Atributo = dr.GetString(dr.GetOrdinal("VREFERENCIA"))
                objeto.Descripcion = dr.GetString(dr.GetOrdinal("VATRIBUTO"))
                Select Case dr.GetString(dr.GetOrdinal("VTIPODATO"))
                    Case "I"
                        objeto.TipoDato = EnumTipos.TipoDato.Integer
                    Case "V"
                        objeto.TipoDato = EnumTipos.TipoDato.Varchar
                    Case "B"
                        objeto.TipoDato = EnumTipos.TipoDato.Bool
                    Case "N"
                        objeto.TipoDato = EnumTipos.TipoDato.Decimales
                    Case "T"
                        objeto.TipoDato = EnumTipos.TipoDato.Time
                End Select
                objeto.Valor = dr.GetString(dr.GetOrdinal("VVALOR"))
                objeto.Asociado = dr.GetValue(dr.GetOrdinal("ASOCIADO"))
                objeto.Estatus = EnumEstatus.Registro.Confirmado
                result.Add(objeto)
            End While

            Return result

        Catch ex As Exception
            Dim e As New Excepcion(Me.ToString() & ".ObtenerAtributos")
            e.RegistrarExcepcion(ex)

            Throw New ApplicationException("ERROR EN: ObtenerAtributos" & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Obtiene el atributo con el nombre de la imagen del producto
    ''' </summary>
    ''' <param name="idProducto">Indica el id del producto que se desea consultar</param>
    Private Function ObtenerNombreImagen(idProducto As Integer) As Atributo
        Dim dr As IDataReader = Nothing
        Dim acceso As New AccesoDatos()

        Try
            Dim atributos As New List(Of Atributo)
            ' Narrows the catalogue with the reference argument "V_1" and drops top-level entries.
            ' The first remaining entry supplies the attribute type id and is also the object
            ' returned. If nothing remains, atributos(0) throws ArgumentOutOfRangeException, which
            ' the catch turns into an ApplicationException.
            atributos = New Dato.General.AdAtributo().ObtenerAtributos(4, "V_1", String.Empty)
            ' SE EXCLUYEN LOS DEL PRIMER NIVEL
            atributos.RemoveAll(Function(n) n.IdPadre = 0)

            acceso.AgregarParametro("@IPRODUCTO", idProducto, ParameterDirection.Input)
            ' The catalogue entry's Id becomes the @ITIPO filter, so the procedure is asked only
            ' for this product's value of that single attribute.
            acceso.AgregarParametro("@ITIPO", atributos(0).Id, ParameterDirection.Input)
            acceso.AgregarParametro("@VREFERENCIA", DBNull.Value, ParameterDirection.Input)
            acceso.AgregarParametro("@VDESCRIPCION", DBNull.Value, ParameterDirection.Input)
            dr = acceso.EjecutarProcedimiento("USP_CONPRODUCTOATRIBUTO")

            ' A row found copies its VVALOR into the catalogue entry. No row leaves Valor empty
            ' and sets Edicion to Creacion, telling the caller no stored value exists yet.
            If (dr.Read()) Then
                atributos(0).Valor = dr.GetString(dr.GetOrdinal("VVALOR"))
            Else
                atributos(0).Edicion = EnumEstatus.Edicion.Creacion
                atributos(0).Valor = String.Empty

            End If
            Return atributos(0)

        Catch ex As Exception
            Dim e As New Excepcion(Me.ToString() + ".ObtenerNombreImagen")
            e.RegistrarExcepcion(ex)

            Throw New ApplicationException("ERROR EN: ObtenerNombreImagen" & ex.Message)
        End Try
    End Function
#End Region

#Region "Validacion"
    ''' <summary>
    ''' Valida si un producto equivalente está registrado en la base de datos 
    ''' </summary>
    Public Function ExisteEquivalenteEnBD(idProducto As Integer, idEquivalente As Integer) As Boolean
        Dim oAcceso As New AccesoDatos

        Try
            ' Returns True as soon as the procedure yields at least one row for the product and
            ' equivalent pair. @BACTIVO is DBNull here, so the check runs without the active
            ' filter of 1 that ObtenerEquivalentes sends to the same procedure.
            oAcceso.AgregarParametro("@IPRODUCTO", idProducto, ParameterDirection.Input)
            oAcceso.AgregarParametro("@IPRODUCTOEQUIVALENCIA", idEquivalente, ParameterDirection.Input)
            oAcceso.AgregarParametro("@BACTIVO", DBNull.Value, ParameterDirection.Input)
            Dim odr As IDataReader = oAcceso.EjecutarProcedimiento("USP_CONPRODUCTOEQUIVALENCIA")

            If odr.Read() Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception

            Dim e As New Excepcion(Me.ToString() & ".ExisteEquivalenteEnBD")
            e.RegistrarExcepcion(ex)

            Throw New ApplicationException("ERROR EN: ExisteEquivalenteEnBD" & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Valida si un producto genérico está registrado en la base de datos 
    ''' </summary>
    Public Function ExisteGenericoEnBD(idProducto As Integer, idGenerico As Integer) As Boolean
        Dim oAcceso As New AccesoDatos

        Try
            ' Follows the same pattern against USP_CONPRODUCTOGENERICO: any returned row for the
            ' product and generic pair means True.
            oAcceso.AgregarParametro("@IPRODUCTO", idProducto, ParameterDirection.Input)
            oAcceso.AgregarParametro("@IPRODUCTOGENERICO", idGenerico, ParameterDirection.Input)
            oAcceso.AgregarParametro("@BACTIVO", DBNull.Value, ParameterDirection.Input)
            Dim odr As IDataReader = oAcceso.EjecutarProcedimiento("USP_CONPRODUCTOGENERICO")

            If odr.Read() Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception

            Dim e As New Excepcion(Me.ToString() & ".ExisteGenericoEnBD")
            e.RegistrarExcepcion(ex)

            Throw New ApplicationException("ERROR EN: ExisteGenericoEnBD" & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Valida si un proveedo esta asociado a un producto dado 
    ''' </summary>
    Public Function ExisteProveedorAsociadoEnBd(idProducto As Integer, idProveedor As Integer) As Boolean
        Dim oAcceso As New AccesoDatos
        Try
            ' Uses the procedure that ObtenerProveedoresAsociados calls, here with a concrete
            ' @IPROVEEDOR, so the result is True when at least one row comes back for that product
            ' and supplier.
            oAcceso.AgregarParametro("@IPRODUCTO", idProducto, ParameterDirection.Input)
            oAcceso.AgregarParametro("@IPROVEEDOR", idProveedor, ParameterDirection.Input)
            oAcceso.AgregarParametro("@CONEXIONPRODUCTO", DBNull.Value, ParameterDirection.Input)
            Dim odr As IDataReader = oAcceso.EjecutarProcedimiento("USP_CONPRODUCTOPROVEEDOR")

            If odr.Read() Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception

            Dim e As New Excepcion(Me.ToString() & ".ExisteProveedorAsociadoEnBd")
            e.RegistrarExcepcion(ex)

            Throw New ApplicationException("ERROR EN: ExisteProveedorAsociadoEnBd" & ex.Message)
        End Try
    End Function
#End Region

#Region "Proveedores Asociados"

    ''' <summary>
    ''' OBTIENE LOS PROVEEDORES ASOCIADOS A PRODUCTO 
    ''' Y LOS PROVEEDORES NO ASOCIADOS A UN PRODUCTO
    ''' </summary>
    Public Function ObtenerProveedoresAsociados(ByVal idProducto As Integer) As List(Of Proveedor)
        Dim dr As IDataReader = Nothing
        Dim acceso As New AccesoDatos()

        Try
            ' @IPROVEEDOR is DBNull, so no single supplier is requested. Each row's PERTENECE
            ' value is stored as read in ProveedorAsociado.
            acceso.AgregarParametro("@IPRODUCTO", idProducto, ParameterDirection.Input)
            acceso.AgregarParametro("@IPROVEEDOR", DBNull.Value, ParameterDirection.Input)
            acceso.AgregarParametro("@CONEXIONPRODUCTO", DBNull.Value, ParameterDirection.Input)
            dr = acceso.EjecutarProcedimiento("USP_CONPRODUCTOPROVEEDOR")
            Dim result As New List(Of Proveedor)

            While dr.Read()
                Dim objeto As New Proveedor()
                objeto.Id = dr.GetInt32(dr.GetOrdinal("IPROVEEDOR"))
                objeto.Descripcion = dr.GetString(dr.GetOrdinal("PROVEEDOR"))
                objeto.ProductoAsociado = New Producto()
                objeto.ProductoAsociado.Id = dr.GetInt32(dr.GetOrdinal("IPRODUCTO"))
                objeto.ProductoAsociado.Referencia = New Referencia()
                ' The CONEXIONPRODUCTO column is kept as the Descripcion of a new Referencia hung
                ' on the associated product.
                objeto.ProductoAsociado.Referencia.Descripcion = dr.GetString(dr.GetOrdinal("CONEXIONPRODUCTO"))
                objeto.ProveedorAsociado = dr.GetValue(dr.GetOrdinal("PERTENECE"))
                Dim unidadNegocio As New AdProveedor
                ' BACTIVO is read as Object and tested in an If, so VB converts it to Boolean.
                ' True gives Confirmado and false gives Anulado, while a DBNull fails the
                ' conversion and lands in the catch.
                If dr.GetValue(dr.GetOrdinal("BACTIVO")) Then
                    objeto.Estatus = EnumEstatus.Registro.Confirmado
                Else
                    objeto.Estatus = EnumEstatus.Registro.Anulado
                End If

                result.Add(objeto)

            End While

            Return result

        Catch ex As Exception
            Dim e As New Excepcion(Me.ToString() & ".ObtenerProveedoresAsociados")
            e.RegistrarExcepcion(ex)

            Throw New ApplicationException("ERROR EN: ObtenerProveedoresAsociados" & ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' BUSQUEDA DEL PRODUCTO ENTRE PRODUCTOS
    ''' PROVEEDOR
    ''' </summary>
    Public Function ObtenerProductosPorProveedor(ByVal idProveedor As Integer, ByVal texto As String, ByVal _buscarPor As EnumBuscarPor.Producto) As List(Of Producto)
        Dim dr As IDataReader = Nothing
        Dim acceso As New AccesoDatos

        Try
            ' Only the parameter matching _buscarPor receives texto, and the other three are
            ' DBNull. For example, Descripcion with texto "TORNILLO" sends @VDESCRIPCION =
            ' "TORNILLO" and nulls for @IPRODUCTO, @VCODBARRA and @BSERVICIO. An empty texto sends
            ' DBNull even for the chosen filter.
            If _buscarPor = EnumBuscarPor.Producto.Codigo Then
                acceso.AgregarParametro("@IPRODUCTO", IIf(texto = String.Empty, DBNull.Value, texto), ParameterDirection.Input)
            Else
                acceso.AgregarParametro("@IPRODUCTO", DBNull.Value, ParameterDirection.Input)
            End If

            If _buscarPor = EnumBuscarPor.Producto.Descripcion Then
                acceso.AgregarParametro("@VDESCRIPCION", IIf(texto = String.Empty, DBNull.Value, texto), ParameterDirection.Input)
            Else
                acceso.AgregarParametro("@VDESCRIPCION", DBNull.Value, ParameterDirection.Input)
            End If

            If _buscarPor = EnumBuscarPor.Producto.CodigoBarra Then
                acceso.AgregarParametro("@VCODBARRA", IIf(texto = String.Empty, DBNull.Value, texto), ParameterDirection.Input)
            Else
                acceso.AgregarParametro("@VCODBARRA", DBNull.Value, ParameterDirection.Input)
            End If

            ' For EsServicio, "SI" becomes 1, any other nonempty text becomes 0 and an empty text
            ' becomes DBNull. Inside the "SI" branch texto can never be empty, so that IIf always
            ' yields 1.
            If _buscarPor = EnumBuscarPor.Producto.EsServicio Then
                If texto = "SI" Then
                    acceso.AgregarParametro("@BSERVICIO", IIf(texto = String.Empty, DBNull.Value, 1), ParameterDirection.Input)
                Else
                    acceso.AgregarParametro("@BSERVICIO", IIf(texto = String.Empty, DBNull.Value, 0), ParameterDirection.Input)
                End If
            Else
                acceso.AgregarParametro("@BSERVICIO", DBNull.Value, ParameterDirection.Input)
            End If

            acceso.AgregarParametro("@IPROVEEDOR", idProveedor, ParameterDirection.Input)
            acceso.AgregarParametro("@CONEXIONPRODUCTO", DBNull.Value, ParameterDirection.Input)
            ' Runs USP_CONPRODUCTOPROVEEDORCATALOGO2 for the given supplier, producing one
            ' Producto per returned row.
            dr = acceso.EjecutarProcedimiento("USP_CONPRODUCTOPROVEEDORCATALOGO2")
            Dim result As New List(Of Producto)

            Dim unidadNegocio As New AdProveedor
            While dr.Read()
                Dim objeto As New Producto()
                objeto.Id = dr.GetInt32(dr.GetOrdinal("IPRODUCTO"))
                objeto.Descripcion = dr.GetString(dr.GetOrdinal("PRODUCTO"))
                objeto.CodigoBarras = dr.GetString(dr.GetOrdinal("VCODBARRA"))
                objeto.UnidadesEnTransito = dr.GetInt32(dr.GetOrdinal("ITRANSITO"))

                If dr.GetValue(dr.GetOrdinal("BACTIVO")) Then
                    objeto.Estatus = EnumEstatus.Registro.Confirmado
                Else
                    objeto.Estatus = EnumEstatus.Registro.Anulado
                End If

                ' BSERVICIO arrives as Object and is stored in Servicio. The If/ElseIf below then
                ' sets the display text to "Si" for true and "No" for false.
                objeto.Servicio = dr.GetValue(dr.GetOrdinal("BSERVICIO"))
                If objeto.Servicio Then
                    objeto.ProductoServicio = "Si"
                ElseIf objeto.Servicio = False Then
                    objeto.ProductoServicio = "No"
                End If

                result.Add(objeto)

            End While

            Return result

        Catch ex As Exception

            Dim ex2 As New Excepcion(Me.ToString() & ".ObtenerProductosPorProveedor")
            ex2.RegistrarExcepcion(ex)

            Throw New ApplicationException("ERROR EN: ObtenerProductosPorProveedor" & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' OBTIENE LOS PROVEEDORES ASOCIADOS A VARIOS PRODUCTO 
    ''' </summary>
    Public Function ObtenerProveedoresAsociados(ByVal idProductos As XElement) As DataTable
        Dim acceso As New AccesoDatos()
        Dim tabla As New DataTable

        Try
            ' Unlike the integer overload, no rows are mapped: the whole result set comes back as
            ' a DataTable.
            acceso.AgregarParametro("@PRODUCTOS_XML", idProductos.ToString(), ParameterDirection.Input)
            tabla = acceso.EjecutarProcedimientoInDataTable("USP_CONPRODUCTOPROVEEDOR_XML")
            ' The returned table always carries the name PROVEEDORES, whatever name
            ' EjecutarProcedimientoInDataTable gave it.
            tabla.TableName = "PROVEEDORES"

            Return tabla
        Catch ex As Exception
            Dim e As New Excepcion(Me.ToString() & ".ObtenerProveedoresAsociados")
            e.RegistrarExcepcion(ex)

            Throw New ApplicationException("ERROR EN: ObtenerProveedoresAsociados" & ex.Message)
        End Try
    End Function

#End Region

#Region "Equivalentes"

    ''' <summary>
    ''' OBTIENE LOS EQUIVALENTES A UN PRODUCTO DADO
    ''' </summary>
    Public Function ObtenerEquivalentes(ByVal idProducto As Integer) As List(Of Producto)
        Dim dr As IDataReader = Nothing
        Dim acceso As New AccesoDatos()

        Try
            ' @BACTIVO = 1 is passed to the procedure ExisteEquivalenteEnBD also calls. Each row's
            ' IPRODUCTOEQUIVALENCIA, not IPRODUCTO, becomes the returned product's Id, so the list
            ' holds the equivalents rather than the queried product.
            acceso.AgregarParametro("@IPRODUCTO", idProducto, ParameterDirection.Input)
            acceso.AgregarParametro("@BACTIVO", 1, ParameterDirection.Input)
            dr = acceso.EjecutarProcedimiento("USP_CONPRODUCTOEQUIVALENCIA")
            Dim result As New List(Of Producto)

            While dr.Read()
                Dim objeto As New Producto()
                objeto.Id = dr.GetInt32(dr.GetOrdinal("IPRODUCTOEQUIVALENCIA"))
                objeto.Codigo = dr.GetString(dr.GetOrdinal("VREFERENCIA"))
                objeto.Descripcion = dr.GetString(dr.GetOrdinal("VDESCRIPCION"))
                ' GENERICO is copied into ProductoGenerico as the raw Object from GetValue.
                objeto.ProductoGenerico = dr.GetValue(dr.GetOrdinal("GENERICO"))
                result.Add(objeto)
            End While

            Return result

        Catch ex As Exception
            Dim e As New Excepcion(Me.ToString() & ".ObtenerEquivalentes")
            e.RegistrarExcepcion(ex)

            Throw New ApplicationException("ERROR EN: ObtenerEquivalentes" & ex.Message)
        End Try
    End Function

#End Region

End Class
