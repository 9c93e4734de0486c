' Saves and reads product records through stored procedures, using a new AccesoDatos for each call
' whose named parameters are added before the procedure runs. Guardar writes the product row by
' insert or update, picks up the new key on insert, then saves only the changed proveedores,
' equivalentes, genéricos and atributos plus any rentabilidad detail. GuardarProducto and
' GuardarListaPrecio instead pass whole XML payloads to a single procedure. ObtenerItemsAlfabetico
' searches active products by one chosen field and sorts them by description with burbuja, and
' CargarDetalle fills the Detalle list that Guardar can later save. Each database method logs any
' exception and rethrows it as ApplicationException.
Imports Dato.Conexion
Imports EntidadNegocio.MMS
Imports EntidadNegocio.General
Imports System.Text
Imports System.Data.SqlClient
Imports System.Xml.Linq

Partial Public Class AdProducto

#Region "Metodos Editar"
    ''' <summary>
    ''' Saves one product and its child collections in a fixed order: the main row first, then each
    ''' child list keyed by _producto.Id, then the rentabilidad detail. The order matters because on
    ''' insert the children need the key that the insert procedure returns. Returns True on success,
    ''' and every failure surfaces as an exception rather than False.
    ''' </summary>
    Public Function Guardar(_producto As Producto) As Boolean
        Dim objAccesoDatos As New AccesoDatos()
        Dim resultado As IDataReader = Nothing
        Try
            ' Edicion alone picks the procedure. The insert branch sends no @IPRODUCTO or
            ' @BACTIVO. The update branch sends both, so the database identifies the row by Id and
            ' can change its active flag.
            If _producto.Edicion = EnumEstatus.Edicion.Insertar Then
                objAccesoDatos.AgregarParametro("@IFABRICANTE", _producto.Fabricante.Id, ParameterDirection.Input, 0)
                objAccesoDatos.AgregarParametro("@VREFERENCIA", _producto.Codigo, ParameterDirection.Input, 0)
                objAccesoDatos.AgregarParametro("@VDESCRIPCION", _producto.Descripcion, ParameterDirection.Input, 0)
                objAccesoDatos.AgregarParametro("@VCODBARRA", _producto.CodigoBarras, ParameterDirection.Input, 0)
                objAccesoDatos.AgregarParametro("@ISUBCLASE", _producto.Categoria.Id, ParameterDirection.Input, 0)
                objAccesoDatos.AgregarParametro("@ITIPO", _producto.Tipo.Id, ParameterDirection.Input, 0)
                objAccesoDatos.AgregarParametro("@IPRESENTACION", _producto.Presentacion.IDPresentacion, ParameterDirection.Input, 0)
                objAccesoDatos.AgregarParametro("@IPRINCIPIOACTIVO", _producto.PrincipioActivo.IdPrincipio, ParameterDirection.Input, 0)
                objAccesoDatos.AgregarParametro("@BREGULADO", _producto.Regulado, ParameterDirection.Input, 0)
                objAccesoDatos.AgregarParametro("@BGRAVADO", _producto.Gravado, ParameterDirection.Input, 0)
                objAccesoDatos.AgregarParametro("@IALICUOTA", _producto.Iva.Id, ParameterDirection.Input, 0)
                objAccesoDatos.AgregarParametro("@BDESCONTINUADO", _producto.Descontinuado, ParameterDirection.Input, 0)
                objAccesoDatos.AgregarParametro("@ISTOCKMIN", _producto.Inventario.StockMinimo, ParameterDirection.Input, 0)
                objAccesoDatos.AgregarParametro("@ISTOCKMAX", _producto.Inventario.StockMaximo, ParameterDirection.Input, 0)
                objAccesoDatos.AgregarParametro("@TFALLA", _producto.Inventario.TipoFalla, ParameterDirection.Input, 0)
                objAccesoDatos.AgregarParametro("@TREPOSICION", _producto.Inventario.TipoReposicion, ParameterDirection.Input, 0)
                objAccesoDatos.AgregarParametro("@IUNIDADMANEJO", _producto.Inventario.UnidadManejo, ParameterDirection.Input, 0)
                objAccesoDatos.AgregarParametro("@BDETALLADO", _producto.ProductoDetallado, ParameterDirection.Input, 0)
                objAccesoDatos.AgregarParametro("@TTIPODETALLADO", _producto.TipoProdDetallado, ParameterDirection.Input, 0)
                resultado = objAccesoDatos.EjecutarProcedimiento("USP_INCPRODUCTO")
            Else
                objAccesoDatos.AgregarParametro("@IPRODUCTO", _producto.Id, ParameterDirection.Input, 0)
                objAccesoDatos.AgregarParametro("@IFABRICANTE", _producto.Fabricante.Id, ParameterDirection.Input, 0)
                objAccesoDatos.AgregarParametro("@VREFERENCIA", _producto.Codigo, ParameterDirection.Input, 0)
                objAccesoDatos.AgregarParametro("@VDESCRIPCION", _producto.Descripcion, ParameterDirection.Input, 0)
                objAccesoDatos.AgregarParametro("@VCODBARRA", _producto.CodigoBarras, ParameterDirection.Input, 0)
                objAccesoDatos.AgregarParametro("@ISUBCLASE", _producto.Categoria.Id, ParameterDirection.Input, 0)
                objAccesoDatos.AgregarParametro("@ITIPO", _producto.Tipo.Id, ParameterDirection.Input, 0)
                objAccesoDatos.AgregarParametro("@IPRESENTACION", _producto.Presentacion.IDPresentacion, ParameterDirection.Input, 0)
                objAccesoDatos.AgregarParametro("@IPRINCIPIOACTIVO", _producto.PrincipioActivo.IdPrincipio, ParameterDirection.Input, 0)
                objAccesoDatos.AgregarParametro("@BREGULADO", _producto.Regulado, ParameterDirection.Input, 0)
                objAccesoDatos.AgregarParametro("@BGRAVADO", _producto.Gravado, ParameterDirection.Input, 0)
                objAccesoDatos.AgregarParametro("@IALICUOTA", _producto.Iva.Id, ParameterDirection.Input, 0)
                objAccesoDatos.AgregarParametro("@BDESCONTINUADO", _producto.Descontinuado, ParameterDirection.Input, 0)
                objAccesoDatos.AgregarParametro("@ISTOCKMIN", _producto.Inventario.StockMinimo, ParameterDirection.Input, 0)
                objAccesoDatos.AgregarParametro("@ISTOCKMAX", _producto.Inventario.StockMaximo, ParameterDirection.Input, 0)
                objAccesoDatos.AgregarParametro("@TFALLA", _producto.Inventario.TipoFalla, ParameterDirection.Input, 0)
                objAccesoDatos.AgregarParametro("@TREPOSICION", _producto.Inventario.TipoReposicion, ParameterDirection.Input, 0)
                objAccesoDatos.AgregarParametro("@IUNIDADMANEJO", _producto.Inventario.UnidadManejo, ParameterDirection.Input, 0)
                ' CBool turns the Estatus enum into the bit the procedure expects: a zero enum
                ' value becomes False and any other value becomes True.
                objAccesoDatos.AgregarParametro("@BACTIVO", CBool(_producto.Estatus), ParameterDirection.Input, 0)
                objAccesoDatos.AgregarParametro("@BDETALLADO", _producto.ProductoDetallado, ParameterDirection.Input, 0)
                objAccesoDatos.AgregarParametro("@TTIPODETALLADO", _producto.TipoProdDetallado, ParameterDirection.Input, 0)
                objAccesoDatos.EjecutarProcedimiento("USP_MODPRODUCTO")
            End If

            ' Both comparisons are evaluated, since this is And and not AndAlso. The reader is
            ' touched only when the first branch ran, so resultado is never Nothing here. For
            ' example, an insert with Id 0 whose procedure returns IPRODUCTO 57 sets Id to 57, and
            ' every child below is then saved under 57. An insert that already carries a nonzero
            ' Id keeps it.
            If _producto.Edicion = EnumEstatus.Edicion.Insertar And _producto.Id = 0 Then
                If resultado.Read Then
                    _producto.Id = resultado.GetInt32(resultado.GetOrdinal("IPRODUCTO"))
                End If
            End If

            ' Children whose Edicion is Normal are unchanged and skipped. Every other state is
            ' passed to the helper, which receives the product key separately from the child.
            For Each prov In _producto.Proveedores
                If prov.Edicion <> EnumEstatus.Edicion.Normal Then
                    ActualizarProveedorAsociado(_producto.Id, prov)
                End If
            Next

            For Each eql In _producto.Equivalentes
                If eql.Edicion <> EnumEstatus.Edicion.Normal Then
                    ActualizarEquivalente(_producto.Id, eql)
                End If
            Next

            For Each gnr In _producto.Genericos
                If gnr.Edicion <> EnumEstatus.Edicion.Normal Then
                    ActualizarGenerico(_producto.Id, gnr)
                End If
            Next

            For Each atributo In _producto.Atributos
                If atributo.Edicion <> EnumEstatus.Edicion.Normal Then
                    GuardarAtributoProducto(_producto.Id, atributo)
                End If
            Next

            ' Detalle may be Nothing or empty, and either case skips the step. Otherwise the list
            ' is serialised to XML and saved in one call.
            If Not IsNothing(_producto.Detalle) Then
                If _producto.Detalle.Count > 0 Then
                    ActualizarRentabilidadProductos(ObtenerXml_RentabilidadProductos(_producto.Detalle))
                End If
            End If

            Return True
        Catch ex As Exception
            ' Each method logs the original exception under its class and method name. It then
            ' throws a new ApplicationException whose message is the method prefix followed
            ' directly by the original message, so callers lose the original exception type.
            Dim objException As New Utilidad.Excepcion.Excepcion(Me.ToString & ".Guardar")
            objException.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: Guardar" & ex.Message)

        End Try
    End Function

    Public Function GuardarProducto(_producto As Producto, ByVal XmlComportamiento As XElement, ByVal XmlProveedores As XElement) As Boolean
        Dim objAccesoDatos As New AccesoDatos()
        Try
            objAccesoDatos.AgregarParametro("@IPRODUCTO", _producto.Id, ParameterDirection.Input, 0)
            objAccesoDatos.AgregarParametro("@IFABRICANTE", _producto.Fabricante.Id, ParameterDirection.Input, 0)
            objAccesoDatos.AgregarParametro("@VDESCRIPCION", _producto.Descripcion, ParameterDirection.Input, 0)
            objAccesoDatos.AgregarParametro("@VCODBARRA", _producto.CodigoBarras, ParameterDirection.Input, 0)
            objAccesoDatos.AgregarParametro("@ICLASE", _producto.Categoria.Id, ParameterDirection.Input, 0)
            objAccesoDatos.AgregarParametro("@ITIPO", _producto.Tipo.Id, ParameterDirection.Input, 0)
            objAccesoDatos.AgregarParametro("@IPRESENTACION", _producto.Presentacion.IDPresentacion, ParameterDirection.Input, 0)
            objAccesoDatos.AgregarParametro("@IPRINCIPIOACTIVO", _producto.PrincipioActivo.IdPrincipio, ParameterDirection.Input, 0)
            objAccesoDatos.AgregarParametro("@IUBICACION", _producto.Ubicacion.Id, ParameterDirection.Input, 0)
            objAccesoDatos.AgregarParametro("@IALICUOTA", _producto.Iva.Id, ParameterDirection.Input, 0)
            objAccesoDatos.AgregarParametro("@ISTOCKMIN", _producto.Inventario.StockMinimo, ParameterDirection.Input, 0)
            objAccesoDatos.AgregarParametro("@ISTOCKMAX", _producto.Inventario.StockMaximo, ParameterDirection.Input, 0)
            objAccesoDatos.AgregarParametro("@TFALLA", _producto.Inventario.TipoFalla, ParameterDirection.Input, 0)
            objAccesoDatos.AgregarParametro("@TREPOSICION", _producto.Inventario.TipoReposicion, ParameterDirection.Input, 0)
            objAccesoDatos.AgregarParametro("@IUNIDADMANEJO", _producto.Inventario.UnidadManejo, ParameterDirection.Input, 0)
            objAccesoDatos.AgregarParametro("@VDESCRIPCIONDETALLADO", _producto.DescripcionDetalle, ParameterDirection.Input, 0)
            objAccesoDatos.AgregarParametro("@IUNIDADDETALLADO", _producto.IUnidadDetallado, ParameterDirection.Input, 0)
            objAccesoDatos.AgregarParametro("@BACTIVO", CBool(_producto.Estatus), ParameterDirection.Input, 0)
            ' Both XML arguments must be non-Nothing. Calling ToString on a Nothing XElement
            ' raises a NullReferenceException, which the Catch below rewraps.
            objAccesoDatos.AgregarParametro("@COMPORTAMIENTO", XmlComportamiento.ToString, ParameterDirection.Input, 0)
            objAccesoDatos.AgregarParametro("@PROVEEDORES", XmlProveedores.ToString, ParameterDirection.Input, 0)
            objAccesoDatos.AgregarParametro("@IPRIORIDAD", _producto.Prioridad, ParameterDirection.Input, 0)
            objAccesoDatos.AgregarParametro("@NPORCENTAJEDETALLADOAUTO", _producto.PorcentajeDetalladoAuto, ParameterDirection.Input, 0)
            objAccesoDatos.AgregarParametro("@NRENTABILIDADDETALLADO", _producto.RentabilidadDetallado, ParameterDirection.Input, 0)
            objAccesoDatos.AgregarParametro("@DDCTOVENTA", _producto.DctoVenta, ParameterDirection.Input, 0)
            objAccesoDatos.AgregarParametro("@DHASTADCTOVENTA", _producto.HastaDctoVenta, ParameterDirection.Input, 0)
            objAccesoDatos.AgregarParametro("@BINVFAR", _producto.BInvFarmacia, ParameterDirection.Input, 0)
            objAccesoDatos.AgregarParametro("@BINVPROV", _producto.BInvProveedor, ParameterDirection.Input, 0)
            objAccesoDatos.AgregarParametro("@IINVFAR", _producto.InvFarmacia, ParameterDirection.Input, 0)
            objAccesoDatos.AgregarParametro("@IINVPROV", _producto.InvProveedor, ParameterDirection.Input, 0)

            ' The procedure's result is not read. Success means only that no exception was raised.
            objAccesoDatos.EjecutarProcedimiento("USP_ACTPRODUCTO")

            Return True
        Catch ex As Exception
            Dim objException As New Utilidad.Excepcion.Excepcion(Me.ToString & ".GuardarProducto")
            objException.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: GuardarProducto" & ex.Message)

        End Try
    End Function

    ''' <summary>
    ''' Sends an entire price list as one XML string, so the procedure handles all rows in a single
    ''' call. The element's structure is whatever the procedure expects, and no check is made here.
    ''' </summary>
    Public Function GuardarListaPrecio(ByVal xElement As XElement) As Boolean
        Dim objAccesoDatos As New AccesoDatos()
        Try
            objAccesoDatos.AgregarParametro("@LISTAPRECIO", xElement.ToString, ParameterDirection.Input, 0)
            objAccesoDatos.EjecutarProcedimiento("USP_ACT_LISTAPRECIOXML")

            Return True
        Catch ex As Exception
            Dim objException As New Utilidad.Excepcion.Excepcion(Me.ToString & ".GuardarListaPrecio")
            objException.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: GuardarListaPrecio" & ex.Message)

        End Try
    End Function

#End Region

    ''' <summary>
    ''' Searches active products by one field and returns them sorted by Descripcion. The search
    ''' text goes only into the parameter matching _buscarPor, and every other filter is sent as
    ''' NULL. An empty string becomes NULL too, so an empty search sends no text filter at all.
    ''' </summary>
    Public Function ObtenerItemsAlfabetico(ByVal texto As String, ByVal _buscarPor As EnumBuscarPor.Producto) As List(Of Producto)
        Dim resultado As IDataReader = Nothing
        Dim objAccesoDatos As New AccesoDatos()
        Dim lstEmpresa = New List(Of Producto)

        Try
            ' IIf evaluates both branches and returns Object, which lets one call pass either
            ' DBNull or the text. With Codigo, the text goes to @IPRODUCTO. With Descripcion or
            ' CodBarras, it goes to their own parameters, and @IPRODUCTO stays NULL.
            If _buscarPor = EnumBuscarPor.Producto.Codigo Then
                objAccesoDatos.AgregarParametro("@IPRODUCTO", IIf(texto = String.Empty, DBNull.Value, texto), ParameterDirection.Input, 0)
            Else
                objAccesoDatos.AgregarParametro("@IPRODUCTO", DBNull.Value, ParameterDirection.Input, 0)
            End If
            ' The procedure takes a fixed list of filters. Each one must be supplied even when
            ' unused, so every filter not chosen by _buscarPor is passed as DBNull.
            objAccesoDatos.AgregarParametro("@IFABRICANTE", DBNull.Value, ParameterDirection.Input, 0)
            If _buscarPor = EnumBuscarPor.Producto.Descripcion Then
                objAccesoDatos.AgregarParametro("@VDESCRIPCION", IIf(texto = String.Empty, DBNull.Value, texto), ParameterDirection.Input, 0)
            Else
                objAccesoDatos.AgregarParametro("@VDESCRIPCION", DBNull.Value, ParameterDirection.Input, 0)
            End If
            If _buscarPor = EnumBuscarPor.Producto.CodBarras Then
                objAccesoDatos.AgregarParametro("@VCODBARRA", IIf(texto = String.Empty, DBNull.Value, texto), ParameterDirection.Input, 0)
            Else
                objAccesoDatos.AgregarParametro("@VCODBARRA", DBNull.Value, ParameterDirection.Input, 0)
            End If
            objAccesoDatos.AgregarParametro("@ISUBCLASE", DBNull.Value, ParameterDirection.Input, 0)
            objAccesoDatos.AgregarParametro("@ITIPO", DBNull.Value, ParameterDirection.Input, 0)
            objAccesoDatos.AgregarParametro("@IPRESENTACION", DBNull.Value, ParameterDirection.Input, 0)
            objAccesoDatos.AgregarParametro("@IPRINCIPIOACTIVO", DBNull.Value, ParameterDirection.Input, 0)
            objAccesoDatos.AgregarParametro("@ISTOCKMIN", DBNull.Value, ParameterDirection.Input, 0)
            objAccesoDatos.AgregarParametro("@ISTOCKMAX", DBNull.Value, ParameterDirection.Input, 0)
            objAccesoDatos.AgregarParametro("@BACTIVO", 1, ParameterDirection.Input, 0) ''Solo mostrar activos
            objAccesoDatos.AgregarParametro("@FABRICANTE", DBNull.Value, ParameterDirection.Input, 0)
            objAccesoDatos.AgregarParametro("@ICLASE", DBNull.Value, ParameterDirection.Input, 0)
            objAccesoDatos.AgregarParametro("@CLASE", DBNull.Value, ParameterDirection.Input, 0)
            objAccesoDatos.AgregarParametro("@SUBCLASE", DBNull.Value, ParameterDirection.Input, 0)
            objAccesoDatos.AgregarParametro("@TIPO", DBNull.Value, ParameterDirection.Input, 0)
            objAccesoDatos.AgregarParametro("@PRESENTACION", DBNull.Value, ParameterDirection.Input, 0)
            objAccesoDatos.AgregarParametro("@PRINCIPIOACTIVO", DBNull.Value, ParameterDirection.Input, 0)
            objAccesoDatos.AgregarParametro("@BTRANSITO", DBNull.Value, ParameterDirection.Input, 0)
            ' Rows are read by column name through GetOrdinal, so the procedure's result set must
            ' carry every column named below. The typed getters need non-NULL values in those
            ' columns.
            resultado = objAccesoDatos.EjecutarProcedimiento("USP_CONPRODUCTO")

            ' Each row becomes a new Producto with fresh Inventario, Fabricante, Presentacion,
            ' PrincipioActivo and Tipo objects. Every result holds its own instances, none shared
            ' with other rows.
            While resultado.Read
                Dim objproducto As New Producto
                objproducto.Id = resultado.GetInt32(resultado.GetOrdinal("IPRODUCTO"))
                objproducto.Codigo = resultado.GetString(resultado.GetOrdinal("VREFERENCIA"))
                objproducto.Descripcion = resultado.GetString(resultado.GetOrdinal("VDESCRIPCION"))
                objproducto.CodigoBarras = resultado.GetString(resultado.GetOrdinal("VCODBARRA"))
                objproducto.FechaModificacion = resultado.GetDateTime(resultado.GetOrdinal("DACTREG"))
                objproducto.Inventario = New Inventario
                objproducto.Inventario.StockMinimo = resultado.GetInt32(resultado.GetOrdinal("ISTOCKMIN"))
                objproducto.Inventario.StockMaximo = resultado.GetInt32(resultado.GetOrdinal("ISTOCKMAX"))
                objproducto.Inventario.UnidadManejo = resultado.GetInt32(resultado.GetOrdinal("IUNIDADMANEJO"))
                ' TipoFalla and TipoReposicion are read with GetValue, so their values are
                ' assigned as returned by the reader without a typed conversion.
                objproducto.Inventario.TipoFalla = resultado.GetValue(resultado.GetOrdinal("TFALLA"))
                objproducto.Inventario.TipoReposicion = resultado.GetValue(resultado.GetOrdinal("TREPOSICION"))
                objproducto.Fabricante = New Fabricante
                objproducto.Fabricante.Id = resultado.GetInt32(resultado.GetOrdinal("IFABRICANTE"))
                objproducto.Fabricante.Descripcion = resultado.GetString(resultado.GetOrdinal("FABRICANTE"))
                objproducto.Presentacion = New Presentacion
                objproducto.Presentacion.IDPresentacion = resultado.GetInt32(resultado.GetOrdinal("IPRESENTACION"))
                objproducto.Presentacion.Descripcion = resultado.GetString(resultado.GetOrdinal("PRESENTACION"))
                objproducto.PrincipioActivo = New PrincipioActivo
                objproducto.PrincipioActivo.IdPrincipio = resultado.GetInt32(resultado.GetOrdinal("IPRINCIPIOACTIVO"))
                objproducto.PrincipioActivo.Descripcion = resultado.GetString(resultado.GetOrdinal("PRINCIPIOACTIVO"))
                objproducto.Tipo = New TipoProducto
                objproducto.Tipo.Id = resultado.GetInt32(resultado.GetOrdinal("ITIPO"))
                objproducto.Tipo.Descripcion = resultado.GetString(resultado.GetOrdinal("TIPO"))
                ' BACTIVO is read untyped and converted with CBool, so a bit column or a numeric
                ' column both work. Any nonzero value maps to Activo.
                If CBool(resultado.GetValue(resultado.GetOrdinal("BACTIVO"))) Then
                    objproducto.Estatus = EnumEstatus.Registro.Activo
                Else
                    objproducto.Estatus = EnumEstatus.Registro.Inactivo
                End If
                objproducto.UnidadesEnTransito = resultado.GetInt32(resultado.GetOrdinal("ITRANSITO"))
                objproducto.Usuario = resultado.GetString(resultado.GetOrdinal("USUARIO"))
                objproducto.Fecha = resultado.GetDateTime(resultado.GetOrdinal("FECHA"))
                lstEmpresa.Add(objproducto)
            End While

        Catch ex As Exception
            Dim objException As New Utilidad.Excepcion.Excepcion(Me.ToString & ".ObtenerItemsAlfabetico")
            objException.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerItemsAlfabetico" & ex.Message)
        Finally
            If resultado IsNot Nothing AndAlso resultado.IsClosed = False Then
            End If
        End Try
        ' Sorting happens after the reader loop and outside the Try. burbuja reorders this same
        ' list in place, so the returned list is already in Descripcion order.
        burbuja(lstEmpresa)
        Return lstEmpresa
    End Function

    ''' <summary>
    ''' Sorts the given list in place by Descripcion, ascending, and returns the final value of
    ''' ordenado. Because array refers to the caller's list, the swaps below reorder the caller's
    ''' list directly.
    ''' </summary>
    Public Function burbuja(ByVal list As List(Of Producto)) As Boolean
        Dim x As Integer
        Dim y As Integer
        Dim aux As New Producto
        Dim array As List(Of Producto) = list
        Dim ordenado As Boolean = False

        While Not ordenado
            ordenado = True
            ' For each position x, the inner loop compares it with every later position and swaps
            ' whenever a later description is smaller. Position x then holds the smallest
            ' remaining description, so one pass of x fully orders the list. For example, C,A,B
            ' becomes A,C,B at x=0 and A,B,C at x=1. Nothing in the loops sets ordenado back to
            ' False, so the While body runs once and the function returns True.
            For x = 0 To array.Count - 1
                y = x + 1
                For y = y To array.Count - 1
                    ' The > operator on Strings compares under the project's Option Compare
                    ' setting, which decides whether case affects the order.
                    If array(x).Descripcion > array(y).Descripcion Then
                        aux = array(x)
                        array(x) = array(y)
                        array(y) = aux
                    End If
                Next
            Next
        End While

        ' Clearing array only drops the local reference. The caller's list keeps its new order.
        array = Nothing

        Return ordenado
    End Function

    ''' <summary>
    ''' Loads the pricing and rentabilidad rows for one product and replaces _producto.Detalle with
    ''' them. That list is the one Guardar later serialises when it is non-empty. Only _producto.Id
    ''' and Descripcion are read from the argument.
    ''' </summary>
    Public Sub CargarDetalle(ByRef _producto As Producto)
        Dim resultado As IDataReader = Nothing
        Dim objAccesoDatos As New AccesoDatos
        Try
            objAccesoDatos.AgregarParametro("@ITIPO", DBNull.Value, ParameterDirection.Input, 0)
            objAccesoDatos.AgregarParametro("@IFABRICANTE", DBNull.Value, ParameterDirection.Input, 0)
            objAccesoDatos.AgregarParametro("@ICLASE", DBNull.Value, ParameterDirection.Input, 0)
            objAccesoDatos.AgregarParametro("@IPRODUCTO", _producto.Id, ParameterDirection.Input, 0)
            ' Type, manufacturer and class filters are NULL and only @IPRODUCTO is set, so the
            ' procedure's result covers just this product.
            resultado = objAccesoDatos.EjecutarProcedimiento("USP_CONPRODUCTOVENTA_RENT")

            Dim oproductoDet = New List(Of ProductoDet)

            While resultado.Read
                Dim oProd As New ProductoDet
                oProd.Producto = New Producto
                oProd.Producto.Id = _producto.Id
                oProd.Producto.Descripcion = _producto.Descripcion
                oProd.CostoBruto = resultado.GetDecimal(resultado.GetOrdinal("NCOSTOBRUTO"))
                oProd.CostoNeto = resultado.GetDecimal(resultado.GetOrdinal("NCOSTONETO"))
                oProd.PVP_ANT = resultado.GetDecimal(resultado.GetOrdinal("NPRECIO_ANT"))
                oProd.PVP_ACT = resultado.GetDecimal(resultado.GetOrdinal("NPRECIO"))
                ' PVP starts equal to the current price NPRECIO, while PVP_ANT keeps the previous
                ' price. The two stay distinct so that a later edit to PVP can still be compared
                ' with the stored values.
                oProd.PVP = oProd.PVP_ACT
                oProd.Ganancia = resultado.GetDecimal(resultado.GetOrdinal("GANANCIA"))
                oProd.Dcto = resultado.GetDecimal(resultado.GetOrdinal("DCTO"))
                oProd.Cantidad = resultado.GetInt32(resultado.GetOrdinal("ICANTIDAD"))
                oproductoDet.Add(oProd)
            End While
            ' Detalle is replaced even when the procedure returns no rows. The product then holds
            ' an empty list, which Guardar treats the same as no detail.
            _producto.Detalle = oproductoDet
        Catch ex As Exception
            Dim objException As New Utilidad.Excepcion.Excepcion(Me.ToString & ".CargarDetalle")
            objException.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: CargarDetalle" & ex.Message)

        End Try
    End Sub


End Class
